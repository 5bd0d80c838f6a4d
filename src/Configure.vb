Imports System.Data.OleDb
''' <summary>
''' Edits the one [Configure] row: RateDiff, the percentage SaleBill adds to the stock rate, and
''' RateWithVAT, whether purchase rates include VAT.
''' </summary>
Public Class Configure
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim uti As New Utilities

    Private Sub Configure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con = New OleDbConnection(uti.DBStr)
        ' There is no WHERE clause, so one row is expected. With several rows, the loop leaves the
        ' last row's values on screen; with none, the controls keep their designer values.
        cmd = New OleDbCommand("Select RateDiff, RateWithVAT from [Configure]", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            While dr.Read()
                txtratediff.Text = dr(0).ToString
                ' CBool of a null RateWithVAT throws InvalidCastException, which the Catch reports
                ' after closing the connection.
                chkratewithvat.Checked = CBool(dr(1))
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        ' IsNumeric also accepts decimals, which CInt below rounds to even: 2.5 is saved as 2 and
        ' 3.5 as 4.
        If Not IsNumeric(txtratediff.Text) Then
            MsgBox("Please insert Rate Difference", MsgBoxStyle.Information)
            Exit Sub
        End If
        con = New OleDbConnection(uti.DBStr)
        ' Without a WHERE clause, every row of [Configure] gets the new values.
        cmd = New OleDbCommand("Update [Configure] SET RateDiff=@diff, RateWithVAT=@vat", con)
        cmd.Parameters.Add("@diff", OleDbType.Integer).Value = CInt(txtratediff.Text)
        cmd.Parameters.Add("@vat", OleDbType.Boolean).Value = chkratewithvat.Checked
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Configuration Successfully Updated!!", MsgBoxStyle.Information)
            ' The form closes only after a successful update; on an error it stays open with the
            ' entered values.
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
