Imports System.Data.OleDb
''' <summary>
''' Sets the one [PrintPreference] row: "Blank" prints the firm's header on bills and receipts,
''' "PrePrinted" leaves it to the stationery.
''' </summary>
Public Class PrintConfig
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim uti As New Utilities

    Private Sub PrintConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any stored value other than exactly "Blank" selects PrePrinted, since string comparison
        ' is case-sensitive by default.
        rbblank.Checked = (uti.GetPrintPref = "Blank")
        ' Sets the other button explicitly so that exactly one of the two is checked.
        rbpreprinted.Checked = Not rbblank.Checked
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        con = New OleDbConnection(uti.DBStr)
        ' There is no WHERE clause, so every row of the table receives the preference.
        cmd = New OleDbCommand("Update [PrintPreference] SET PrintPref=@pref", con)
        ' Only these two texts are ever written, and "Blank" is the one the load compares with.
        cmd.Parameters.Add("@pref", OleDbType.VarChar).Value = If(rbblank.Checked, "Blank", "PrePrinted")
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Print Preference Successfully Updated!!", MsgBoxStyle.Information)
            Me.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
End Class
