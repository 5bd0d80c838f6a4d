Public Class StartTests
    Inherits Ui

    <Fact>
    Public Sub WrongLoginSaysSoAndStays()
        Dim f As Login = Open(Of Login)()
        f.txtid.Text = "admin"
        f.txtpwd.Text = "nope"
        f.btnlogin.PerformClick()
        Assert.Equal("Invalid ID or Password", LastMessage)
        Assert.True(f.Visible)
    End Sub
End Class
