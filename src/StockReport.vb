Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' The stock of every good by rate and serial number, recounted first by Utilities.UpdateStock.
''' </summary>
Public Class StockReport
    Dim uti As New Utilities

    Private Sub StockReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The recount runs before the query, so the rows read are the ones UpdateStock leaves in
        ' GoodsStock.
        uti.UpdateStock()
        Dim rpt As New Stock_RPT
        ' Sets the only text object that Stock_RPT declares.
        DirectCast(rpt.ReportDefinition.ReportObjects("txtfirmname"), TextObject).Text = uti.GetFirmName
        Dim ds As New DataSet1
        ' The query orders by GoodsName only and sets no order among rows of one good with
        ' different rates or serial numbers.
        Dim da As New OleDbDataAdapter("select GoodsName,Rate,SerialNo,Qty from [GoodsStock] order by GoodsName", New OleDbConnection(uti.DBStr))
        Try
            ds.EnforceConstraints = False
            da.Fill(ds, "GoodsStock")
            rpt.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rpt
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
