' Builds Crystal reports from an OLE DB database, and Label1's text decides which of four reports
' the form runs. On load it fills cbdealer with buyer or dealer names. The Get It button then
' passes the date range, and for some reports the selected name, to a Generate method. Purchase
' and Sale statements create a fresh report object, fill one DataSet1 table through a
' parameterized query, set the header text objects and hand the report to CrystalReportViewer1.
' Ledger and Sale-Purchase reuse the form-level reports saleledger and salepurchase: helper
' functions fill their subreports and return summed amounts, which are written into total text
' objects.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Public Class Report
    ''' <summary>
    ''' These three fields are shared by every query method and overwritten on each call. Each
    ''' method creates its own connection and command before using them, so none relies on a value
    ''' left behind by another.
    ''' </summary>
    Dim da As OleDbDataAdapter
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim uti As New Utilities
    ''' <summary>
    ''' Both report objects are created once per form and reused on every run of the Ledger and
    ''' Sale-Purchase reports. Each run overwrites their text objects and subreport data sources
    ''' instead of building a new report.
    ''' </summary>
    Dim saleledger As New SaleLedger_RPT
    Dim salepurchase As New SalePurchase_RPT
    Dim db As New DBDetails.DB

    Private Sub Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load reads Label1.Text once, so the combo's contents follow whatever text it holds at
        ' that moment. In Ledger mode the Else branch runs first, so uti.GetDealers is called
        ' before uti.GetBuyers on the same combo.
        If Label1.Text = "Sale Report" Or Label1.Text = "Sale-Purchase Report" Then
            Label4.Text = "Buyer"
            Call GetBuyers(cbdealer)
        Else
            uti.GetDealers(cbdealer)
        End If
        If Label1.Text = "Ledger" Then
            Label4.Text = "Buyer"
            uti.GetBuyers(cbdealer)
        End If
    End Sub
    ''' <summary>
    ''' Appends buyer names in alphabetical order without clearing cb first. On any failure the
    ''' exception text is shown in a message box, and the combo keeps whatever names were added
    ''' before the error.
    ''' </summary>
    Sub GetBuyers(ByRef cb As ComboBox)
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr)

        cmd = New OleDbCommand("Select BuyerName from [Buyer] order by BuyerName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While (dr.Read())
                cb.Items.Add(dr.Item(0).ToString)
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try


    End Sub

    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btngetit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btngetit.Click
        ' Purchase and Ledger need a selected name; with none (SelectedIndex -1) the click does
        ' nothing. Sale and Sale-Purchase ignore the combo, and any other label text matches no
        ' case. Taking .Date drops the picker's time of day, so the upper bound is midnight of the
        ' end date. A bill stored with a later time on that day fails the <= @todate test.
        Select Case Label1.Text
            Case "Purchase Report"
                If cbdealer.SelectedIndex <> -1 Then
                    GeneratePurchaseStatement(cbdealer.SelectedItem, datefrom.Value.Date, dateto.Value.Date)
                End If
            Case "Sale Report"
                GenerateSaleStatement(datefrom.Value.Date, dateto.Value.Date)
            Case "Ledger"
                If cbdealer.SelectedIndex <> -1 Then
                    GenerateSaleLedgerStatement(cbdealer.SelectedItem, datefrom.Value.Date, dateto.Value.Date)
                End If
            Case "Sale-Purchase Report"
                GenerateSalePurchaseStatement(datefrom.Value.Date, dateto.Value.Date)
        End Select
    End Sub
    ''' <summary>
    ''' A dealer value of "All" selects every dealer; any other value filters on that exact name.
    ''' The join with [Dealer] leaves out purchase bills whose DealerName has no matching Dealer
    ''' row.
    ''' </summary>
    Sub GeneratePurchaseStatement(ByVal dealer As String, ByVal datefrom As Date, ByVal dateto As Date)
        Dim rpt As New Purchase_RPT
        Dim ts As CrystalDecisions.CrystalReports.Engine.TextObject
        ts = rpt.ReportDefinition.ReportObjects.Item("txtfirmname")
        ts.Text = uti.GetFirmName
        ts = rpt.ReportDefinition.ReportObjects.Item("txtrpttitle")
        ts.Text = "Purchase Statement"
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)

        If dealer = "All" Then
            cmd = New OleDbCommand("select p.BillNo,p.BillDate,p.NetAmount,p.TotalTax,p.GrandTotal,p.Due,p.DealerName,d.VATNo from [Dealer] d, [PurchaseBill] p where d.DealerName=p.DealerName and p.[BillDate] >= @fromdate And p.[BillDate] <= @todate order by p.BillDate", con)
            ' OLE DB binds parameters by position, not by name. The Add calls must therefore
            ' follow the order of the placeholders in the SQL text: from date, to date, then
            ' dealer.
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
            cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
        Else
            cmd = New OleDbCommand("select p.BillNo,p.BillDate,p.NetAmount,p.TotalTax,p.GrandTotal,p.Due,p.DealerName,d.VATNo from [Dealer] d, [PurchaseBill] p where d.DealerName=p.DealerName and p.[BillDate] >= @fromdate And p.[BillDate] <= @todate and d.DealerName=@dealer order by p.BillDate", con)
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
            cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
            cmd.Parameters.Add("@dealer", OleDbType.VarChar).Value = dealer
        End If
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ' With constraints off, Fill can load a result that covers only some of the typed
            ' table's columns, or rows that would break its constraints, without throwing.
            ds.EnforceConstraints = False
            da.Fill(ds, "PurchaseBill")
            rpt.SetDataSource(ds)
            ts = rpt.ReportDefinition.ReportObjects.Item("txtdaterange")
            ' CStr formats each date in the current culture and omits the time when it is
            ' midnight. Since the dates were truncated with .Date, only the date part appears.
            ts.Text = "From: " & CStr(datefrom) & " To: " & CStr(dateto)
            ' Order matters here. The data source is set first, then logon, verification and
            ' refresh, and only then is the viewer given the report. If any step throws, the
            ' viewer keeps whatever report it showed before.
            rpt.SetDatabaseLogon(db.GetId(), db.GetPwd())
            rpt.VerifyDatabase()
            rpt.Refresh()
            CrystalReportViewer1.ReportSource = rpt
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Covers all buyers, ordered by bill number. Sale bills whose Buyer value has no row in
    ''' [Buyer] are dropped by the join.
    ''' </summary>
    Sub GenerateSaleStatement(ByVal datefrom As Date, ByVal dateto As Date)
        Dim rpt As New Sale_RPT
        Dim ts As CrystalDecisions.CrystalReports.Engine.TextObject
        ts = rpt.ReportDefinition.ReportObjects.Item("txtfirmname")
        ts.Text = uti.GetFirmName
        ts = rpt.ReportDefinition.ReportObjects.Item("txtrpttitle")
        ts.Text = "Sale Statement"
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)

        cmd = New OleDbCommand("select s.BillNo,s.BillDate,s.NetAmount,s.TotalTax,s.GrandTotal,b.BuyerName from [SaleBill] s, [Buyer] b where s.Buyer=b.BuyerName and [BillDate]>=@fromdate And [BillDate]<=@todate order by BillNo", con)
        cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
        cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "SaleBill")
            rpt.SetDataSource(ds)
            ts = rpt.ReportDefinition.ReportObjects.Item("txtdaterange")
            ts.Text = "From: " & CStr(datefrom) & " To: " & CStr(dateto)
            rpt.SetDatabaseLogon(db.GetId(), db.GetPwd())
            rpt.VerifyDatabase()
            rpt.Refresh()
            CrystalReportViewer1.ReportSource = rpt
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Besides returning the total, this fills the SaleBill_Ledger.rpt subreport of the shared
    ''' saleledger report. Each value is added as a string, which VB converts to Double using the
    ''' current culture; for example, 100.5 and 200 give 300.5. After a failure the message is shown
    ''' and the sum built up so far is returned, which is 0 if the error came before the loop.
    ''' </summary>
    Function GetSaleBill_Ledger(ByVal buyer As String, ByVal datefrom As Date, ByVal dateto As Date) As Double
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)

        cmd = New OleDbCommand("select s.BillNo,s.BillDate,s.NetAmount,s.TotalTax,s.GrandTotal,b.BuyerName from [SaleBill] s, [Buyer] b where s.Buyer=b.BuyerName and s.[BillDate]>=@fromdate And s.[BillDate]<=@todate and b.BuyerName=@buyer order by s.BillNo", con)
        cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
        cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
        cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = buyer
        Dim sumSale As Double
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "SaleBill")
            saleledger.OpenSubreport("SaleBill_Ledger.rpt").SetDataSource(ds)
            Dim row As DataRow
            For Each row In ds.Tables("SaleBill").Rows
                ' row(8) indexes the columns of the typed SaleBill table in DataSet1, not the
                ' select list, because Fill maps the result columns by name onto that existing
                ' table. A null value adds nothing, and the rows after it still count.
                If Not IsDBNull(row(8)) Then sumSale += row(8).ToString
            Next
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return sumSale
    End Function
    ''' <summary>
    ''' Fills the Receipt_Ledger.rpt subreport of saleledger and returns the summed Amount, read as
    ''' position 2 of the typed Receipt table. Null amounts are skipped, and failures are handled as
    ''' in GetSaleBill_Ledger.
    ''' </summary>
    Function GetReceipt_Ledger(ByVal buyer As String, ByVal datefrom As Date, ByVal dateto As Date) As Double
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)

        cmd = New OleDbCommand("select r.ReceiptNo,r.ReceiptDate,r.Amount,r.Buyer from [Receipt] r, [Buyer] b where r.Buyer=b.BuyerName and r.[ReceiptDate]>=@fromdate And r.[ReceiptDate]<=@todate and b.BuyerName=@buyer order by r.ReceiptNo", con)
        cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
        cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
        cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = buyer
        Dim sumReceipt As Double
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "Receipt")
            saleledger.OpenSubreport("Receipt_Ledger.rpt").SetDataSource(ds)
            Dim row As DataRow
            For Each row In ds.Tables("Receipt").Rows
                If Not IsDBNull(row(2)) Then sumReceipt += row(2).ToString
            Next
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return sumReceipt
    End Function
    ''' <summary>
    ''' Header text is set first, then the sale and receipt totals, each query filling its own
    ''' subreport. The due amount is sales minus receipts: sales of 5000 and receipts of 3200 give
    ''' 1800, and receipts above sales give a negative due. Totals use Double.ToString, so no fixed
    ''' decimal places are shown, for example 1800.5.
    ''' </summary>
    Sub GenerateSaleLedgerStatement(ByVal buyer As String, ByVal datefrom As Date, ByVal dateto As Date)
        Dim ts As CrystalDecisions.CrystalReports.Engine.TextObject
        ts = saleledger.ReportDefinition.ReportObjects.Item("txtfirmname")
        ts.Text = uti.GetFirmName
        ts = saleledger.ReportDefinition.ReportObjects.Item("txtrpttitle")
        ts.Text = "Ledger"
        ts = saleledger.ReportDefinition.ReportObjects.Item("txtdaterange")
        ts.Text = "From: " & CStr(datefrom) & " To: " & CStr(dateto)

        Dim saleamt As Double
        Dim receiptamt As Double
        Dim dueamt As Double
        '---get Sale amount---
        saleamt = GetSaleBill_Ledger(buyer, datefrom, dateto)
        ts = saleledger.ReportDefinition.ReportObjects.Item("totalsale")
        ts.Text = saleamt.ToString
        '---get Receipt amount---
        receiptamt = GetReceipt_Ledger(buyer, datefrom, dateto)
        ts = saleledger.ReportDefinition.ReportObjects.Item("totalreceipt")
        ts.Text = receiptamt.ToString
        '---set due amount---
        dueamt = saleamt - receiptamt
        ts = saleledger.ReportDefinition.ReportObjects.Item("totaldue")
        ts.Text = dueamt.ToString

        ' The same saleledger instance is assigned on every run, carrying the values just written.
        CrystalReportViewer1.ReportSource = saleledger
    End Sub
    ''' <summary>
    ''' Unlike the ledger query, this has no join or buyer filter, so every sale bill in the range
    ''' counts. It fills the SalePurchase_Sale.rpt subreport of salepurchase and sums the same typed
    ''' column 8 used for the ledger.
    ''' </summary>
    Function GetSale(ByVal datefrom As Date, ByVal dateto As Date) As Double
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)

        cmd = New OleDbCommand("select BillDate,NetAmount,TotalTax,GrandTotal from [SaleBill] where [BillDate] >= @fromdate And [BillDate] <= @todate order by BillDate", con)
        cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
        cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
        Dim sumSale As Double
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "SaleBill")
            salepurchase.OpenSubreport("SalePurchase_Sale.rpt").SetDataSource(ds)
            Dim row As DataRow
            For Each row In ds.Tables("SaleBill").Rows
                If Not IsDBNull(row(8)) Then sumSale += row(8).ToString
            Next
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return sumSale
    End Function
    ''' <summary>
    ''' Fills the SalePurchase_Purchase.rpt subreport of salepurchase with every purchase bill in
    ''' the range, regardless of dealer, and returns their summed amount.
    ''' </summary>
    Function GetPurchase(ByVal datefrom As Date, ByVal dateto As Date) As Double
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)

        cmd = New OleDbCommand("select p.BillNo,p.DealerName,p.BillDate, p.NetAmount, p.TotalTax, p.GrandTotal from [PurchaseBill] p where p.[BillDate] >= @fromdate And p.[BillDate] <= @todate order by p.BillDate", con)
        cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom
        cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto
        Dim sumPurchase As Double
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "PurchaseBill")
            salepurchase.OpenSubreport("SalePurchase_Purchase.rpt").SetDataSource(ds)
            Dim row As DataRow
            For Each row In ds.Tables("PurchaseBill").Rows
                ' row(4) is a position in the typed PurchaseBill table, not in the select list. A
                ' null value adds nothing, as above.
                If Not IsDBNull(row(4)) Then sumPurchase += row(4).ToString
            Next
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return sumPurchase
    End Function
    ''' <summary>
    ''' The purchase total is fetched before the sale total. Each helper opens its own connection,
    ''' so a failure in one still lets the other run and write its total.
    ''' </summary>
    Sub GenerateSalePurchaseStatement(ByVal datefrom As Date, ByVal dateto As Date)
        Dim ts As CrystalDecisions.CrystalReports.Engine.TextObject
        ts = salepurchase.ReportDefinition.ReportObjects.Item("txtfirmname")
        ts.Text = uti.GetFirmName
        ts = salepurchase.ReportDefinition.ReportObjects.Item("txtrpttitle")
        ts.Text = "Sale-Purchase Statement"
        ts = salepurchase.ReportDefinition.ReportObjects.Item("txtdaterange")
        ts.Text = "From: " & CStr(datefrom) & " To: " & CStr(dateto)

        Dim purchase As Double
        Dim sale As Double
        '---get purchase---
        purchase = GetPurchase(datefrom, dateto)
        ts = salepurchase.ReportDefinition.ReportObjects.Item("totalpurchase")
        ts.Text = purchase.ToString
        '---get sale---
        sale = GetSale(datefrom, dateto)
        ts = salepurchase.ReportDefinition.ReportObjects.Item("totalsale")
        ts.Text = sale.ToString

        CrystalReportViewer1.ReportSource = salepurchase
    End Sub
End Class
