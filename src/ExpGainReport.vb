Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' The other expenses and gains recorded between two dates.
''' </summary>
Public Class ExpGainReport
    Dim uti As New Utilities

    Private Sub btngetit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngetit.Click
        Dim rpt As New ExpGain_RPT
        ' These names must match text objects that ExpGain_RPT declares; any other name throws
        ' ArgumentException.
        DirectCast(rpt.ReportDefinition.ReportObjects("txtfirmname"), TextObject).Text = uti.GetFirmName
        ' .Date sets the time to midnight, and CStr of a Date at midnight gives the date alone.
        DirectCast(rpt.ReportDefinition.ReportObjects("txtdaterange"), TextObject).Text = "From: " & CStr(datefrom.Value.Date) & " To: " & CStr(dateto.Value.Date)
        Dim ds As New DataSet1
        Try
            ' Lets the rows fill without DataSet1's constraint checks.
            ds.EnforceConstraints = False
            For Each group As String In New String() {"ExpDetails", "GainDetails"}
                Dim cmd As New OleDbCommand("select SrNo,Description,TrDate,Remark,Amount from [" & group & "] where TrDate>=@fromdate and TrDate<=@todate order by TrDate", New OleDbConnection(uti.DBStr))
                ' Both bounds are at midnight, so a TrDate of 5 March at 00:00 is included when
                ' the range ends on 5 March, but one later that day is not.
                cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom.Value.Date
                cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto.Value.Date
                Dim da As New OleDbDataAdapter(cmd)
                da.Fill(ds, group)
            Next
            rpt.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rpt
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
