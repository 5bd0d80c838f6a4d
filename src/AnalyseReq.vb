' Totals how much of one selected good was sold on sale bills dated within a past date range. On
' load it refreshes stock and fills the goods list. The button checks the input, then
' GetRequiredQty sums the good's quantity bill by bill and shows the total. Changing the selection
' clears the shown total.
Imports System.Data.OleDb

Public Class AnalyseReq
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim uti As New Utilities

    Private Sub AnalyseReq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        uti.UpdateStock()
        uti.GetGoods(listgoods)
    End Sub

    Private Sub btngetit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngetit.Click
        If IsPageValid() Then
            lblreq.Text = GetRequiredQty(listgoods.SelectedItem, fromdate.Text, todate.Text)
        End If
    End Sub

    Function IsPageValid() As Boolean
        Dim isvalid As Boolean = True
        If listgoods.SelectedIndex = -1 Then
            MsgBox("Please select Goods", MsgBoxStyle.Information)
            isvalid = False
        ElseIf CDate(fromdate.Text) >= Date.Today Or CDate(todate.Text) >= Date.Today Then
            MsgBox("From Date & To date should be Past", MsgBoxStyle.Information)
            isvalid = False
        End If
        Return isvalid
    End Function

    Function GetRequiredQty(ByVal goodsname As String, ByVal fromdt As Date, ByVal todt As Date) As Double
        Dim req As Double
        Dim qty As Double
        con = New OleDbConnection(uti.DBStr())
        con.Open()
        Dim str As String
        Dim trx = con.BeginTransaction
        Try
            ' The range includes both ends; if the from date is after the to date, no bills match
            ' and the result stays 0.
            str = "Select BillNo from SaleBill where [BillDate]>=@fromdate and [BillDate]<=@todate"
            cmd = New OleDbCommand(str, con, trx)
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = fromdt
            cmd.Parameters.Add("@todate", OleDbType.Date).Value = todt
            dr = cmd.ExecuteReader
            While dr.Read
                str = "SELECT SUM(Qty) FROM [GoodsDescription] where GoodsName=@goodsname and BillNo=@billno"
                cmd = New OleDbCommand(str, con, trx)
                cmd.Parameters.Add("@goodsname", OleDbType.VarChar).Value = goodsname
                cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(dr(0).ToString)
                Try
                    ' A bill with no line for this good gives a null SUM whose empty text makes
                    ' CDbl throw, so that bill counts as 0; for example, bills with 3 and with
                    ' none give a total of 3.
                    qty = CDbl(cmd.ExecuteScalar.ToString)
                Catch ex As InvalidCastException
                    qty = 0
                End Try
                req = req + qty
            End While

        Catch ex As Exception
            ' On any other error the total summed so far is still returned.
            MsgBox(ex.ToString)
        End Try
        con.Close()
        Return req
    End Function

    Private Sub listgoods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                    listgoods.SelectedIndexChanged
        ' Clears the old total so it isn't read as the new good's figure.
        lblreq.Text = Nothing
    End Sub
End Class
