Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Every dealer with address, VAT number and contact number.
''' </summary>
Public Class ListDealers
    Dim uti As New Utilities

    Private Sub ListDealers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rpt As New Dealers_RPT
        ' txtfirmname is the only text object that Dealers_RPT declares.
        DirectCast(rpt.ReportDefinition.ReportObjects("txtfirmname"), TextObject).Text = uti.GetFirmName
        Dim ds As New DataSet1
        ' The connection is not opened here; Fill opens it and closes it when done.
        Dim da As New OleDbDataAdapter("select DealerName,DealerAddress,VATNo,ContactNo from [Dealer] order by DealerName", New OleDbConnection(uti.DBStr))
        Try
            ds.EnforceConstraints = False
            ' "Dealer" is the table that Dealers_RPT renders, so rows filled under another name
            ' would not appear in the report.
            da.Fill(ds, "Dealer")
            rpt.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rpt
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
