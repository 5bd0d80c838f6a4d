''' <summary>
''' The program's first window: an ID and a password, checked against the Login table. A right
''' pair opens the main window; the password can be changed once the old one is given.
''' </summary>
Public Class Login
    Dim uti As New Utilities

    Private Sub btnlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlogin.Click
        If uti.IsLoginValid(txtid.Text, txtpwd.Text) Then
            Try
                Dim a As New Main
                a.Show()
            Catch ex As ObjectDisposedException
                ' The trial check in Main's load ended the program before the window showed. Its
                ' Application.Exit, when called from the Register window's modal loop, is lost on
                ' Mono, so the program is ended here.
                End
            End Try
            Me.Close()
        Else
            MsgBox("Invalid ID or Password", MsgBoxStyle.Critical)
            txtpwd.Clear()
            txtpwd.Focus()
        End If
    End Sub

    Private Sub btnchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchange.Click
        If Not uti.IsLoginValid(txtid.Text, txtpwd.Text) Then
            MsgBox("Invalid ID or Password", MsgBoxStyle.Critical)
        ElseIf txtnewpwd.Text = Nothing Then
            MsgBox("Please insert New Password", MsgBoxStyle.Information)
        Else
            uti.UpdateNewPassword(txtid.Text, txtnewpwd.Text)
            MsgBox("Password Successfully Changed!!", MsgBoxStyle.Information)
            txtpwd.Clear()
            txtnewpwd.Clear()
        End If
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
End Class
