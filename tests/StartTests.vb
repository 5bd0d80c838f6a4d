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

Public Class StartProcessTests
    Inherits Ui

    ' The program as a user starts it: the splash screen, then the login window.
    <Fact>
    Public Sub StartsToTheLogin()
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(Login).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            Dim shown As Boolean = False
            For i As Integer = 1 To 150
                Dim search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""Rapid Inventory - Login""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                search.WaitForExit()
                shown = search.ExitCode = 0
                If shown Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.True(shown)
            Assert.False(program.HasExited)
        Finally
            program.Kill()
        End Try
    End Sub
End Class
