''' <summary>
''' Tests that drive the login window through its controls and check the message boxes, form
''' visibility and the stored password. A wrong password shows "Invalid ID or Password" and keeps
''' the window open. The right one, with an [Exp] row three days ahead, opens Main with no message,
''' and a password change needs the current password. StartProcessTests runs the real program and
''' waits for its login window.
''' </summary>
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

    <Fact>
    Public Sub RightLoginOpensMain()
        ' The [Exp] row is written before the login form opens.
        Sql("insert into [Exp] values (?)", Today.AddDays(3))
        Dim f As Login = Open(Of Login)()
        f.txtid.Text = "admin"
        f.txtpwd.Text = "admin"
        f.btnlogin.PerformClick()
        Assert.False(f.Visible)
        Assert.True(Application.OpenForms.OfType(Of Main)().Single().Visible)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ChangePasswordNeedsOldOne()
        Dim f As Login = Open(Of Login)()
        f.txtid.Text = "admin"
        f.txtpwd.Text = "nope"
        f.txtnewpwd.Text = "new1"
        f.btnchange.PerformClick()
        Assert.Equal("Invalid ID or Password", LastMessage)
        f.txtpwd.Text = "admin"
        f.btnchange.PerformClick()
        Assert.Equal("Password Successfully Changed!!", LastMessage)
        ' Reads the password straight back from the store.
        Assert.Equal("new1", Sql("select Pwd from [Login] where ID='admin'"))
    End Sub
End Class

Public Class StartProcessTests
    Inherits Ui

    ' The program as a user starts it: the splash screen, then the login window.
    <Fact>
    Public Sub StartsToTheLogin()
        Dim program As Process = StartProgram()
        Try
            Assert.NotNull(FindWindow("Rapid Inventory - Login"))
            Assert.False(program.HasExited)
        Finally
            ' Kill sits in Finally, so the program is stopped even when an assertion fails.
            program.Kill()
        End Try
    End Sub
End Class
