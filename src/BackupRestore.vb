Imports System.IO
''' <summary>
''' Copies the database file (RapidInv.mdb, as Utilities.DBStr names it) to a file the user picks,
''' and back.
''' </summary>
Public Class BackupRestore
    ''' <summary>
    ''' A relative name, so both copies look for the database in the current working directory
    ''' rather than beside the executable.
    ''' </summary>
    Const DBFile As String = "RapidInv.mdb"

    Private Sub btnbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbackup.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then Backup(SaveFileDialog1.FileName)
    End Sub

    Private Sub btnrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestore.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then Restore(OpenFileDialog1.FileName)
    End Sub

    Sub Backup(ByVal path As String)
        Try
            ' Overwrite is True, so an existing file at the chosen path is replaced without
            ' another prompt.
            File.Copy(DBFile, path, True)
            MsgBox("Backup Successfully Taken!!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Sub Restore(ByVal path As String)
        ' The copy runs only after Yes; answering No leaves the database untouched.
        If MessageBox.Show("Restoring will replace all the current data..." & vbNewLine & vbNewLine & "Do you really want to restore this Backup?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The chosen file replaces the database as it is, and its contents are not checked
                ' before the copy.
                File.Copy(path, DBFile, True)
                MsgBox("Backup Successfully Restored!!", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
End Class
