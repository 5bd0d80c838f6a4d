''' <summary>
''' Shown while the program starts: the product's name and version.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ApplicationTitle.Text = My.Application.Info.ProductName
        Version.Text = "Version " & My.Application.Info.Version.ToString(3)
    End Sub
End Class
