' The reports: the Report form's four reports (chosen by Label1.Text, as Main sets it), the stock
' report, the dealers list and the other expense/gain report, on data stored as the masters and
' bill forms store it.
Public Class ReportTests
    Inherits Ui

    ''' <summary>
    ''' A fixed day, so the dates in the expected report text never depend on today.
    ''' </summary>
    Private Shared ReadOnly Mar1 As New Date(2024, 3, 1)

    ' The Report form as Main opens it: Label1 set before Show.
    Private Shared Function OpenReport(ByVal title As String, ByVal from As Date, ByVal [to] As Date) As Report
        ' Label1 is set before Show, so the title is in place when the form loads; the dates are
        ' set only after the queued messages have run.
        Dim f As New Report
        f.Label1.Text = title
        f.Show()
        Application.DoEvents()
        f.datefrom.Value = from
        f.dateto.Value = [to]
        Return f
    End Function

    Private Shared Sub Firm()
        Sql("insert into Firm(FirmId,FirmName) values(1,'Om Traders')")
    End Sub

    Private Shared Sub Buyer(ByVal name As String)
        ' Each buyer gets its name plus three values derived from it, so rows can be told apart by
        ' name.
        Sql("insert into Buyer values(?,?,?,?)", name, name & " Road", "VB-" & name, "98")
    End Sub

    Private Shared Sub Dealer(ByVal name As String)
        ' The dealers list prints these four values in this order, and the purchase report repeats
        ' the VD- value.
        Sql("insert into Dealer values(?,?,?,?)", name, name & " Street", "VD-" & name, "97")
    End Sub

    Private Shared Sub SaleBill(ByVal no As Integer, ByVal d As Date, ByVal buyer As String, ByVal net As Double, ByVal tax As Double, ByVal paid As Double)
        ' GrandTotal is net plus tax: bill 1 is 2500 + 500 = 3000, the figure the ledger and sale
        ' report print.
        Sql("insert into SaleBill(BillNo,BillDate,Buyer,PName,NetAmount,TotalTax,GrandTotal,InWords,PaidAmount) values(?,?,?,'',?,?,?,'',?)", no, d, buyer, net, tax, net + tax, paid)
    End Sub

    Private Shared Sub Receipt(ByVal no As Integer, ByVal d As Date, ByVal buyer As String, ByVal amt As Double, ByVal bill As Integer)
        Sql("insert into Receipt(ReceiptNo,ReceiptDate,Amount,Mode,Remark,Buyer,BillNo) values(?,?,?,'Cash','',?,?)", no, d, amt, buyer, bill)
    End Sub

    Private Shared Sub PurchaseBill(ByVal no As String, ByVal d As Date, ByVal dealer As String, ByVal net As Double, ByVal tax As Double, ByVal paid As Double)
        ' Due is the grand total less the amount paid: A1 is 1100 − 600 = 500, A2 is 550 − 0 = 550
        ' and B1 is 2200 − 2200 = 0, the last column of the purchase report rows.
        Sql("insert into PurchaseBill(BillNo,BillDate,NetAmount,TotalTax,GrandTotal,AmountPaid,Due,Mode,Remark,DealerName) values(?,?,?,?,?,?,?,'Cash','',?)", no, d, net, tax, net + tax, paid, net + tax - paid, dealer)
    End Sub

    ' Ram: bills of 3000 and 2000 in March and one in April; receipts of 1200 and 2000 in March.
    ' Shyam: a bill of 700 and a receipt of 100 in March.
    Private Shared Sub Sales()
        Buyer("Ram") : Buyer("Shyam")
        SaleBill(1, Mar1, "Ram", 2500, 500, 1200)
        SaleBill(2, Mar1.AddDays(4), "Shyam", 600, 100, 100)
        SaleBill(3, Mar1.AddDays(9), "Ram", 1800, 200, 0)
        ' A month after Mar1 is 31 days on, one day past each 30-day range below, so this bill is
        ' always excluded.
        SaleBill(4, Mar1.AddMonths(1), "Ram", 900, 100, 0)
        Receipt(1, Mar1, "Ram", 1200, 1)
        Receipt(2, Mar1.AddDays(4), "Shyam", 100, 2)
        Receipt(3, Mar1.AddDays(20), "Ram", 2000, 1)
    End Sub

    ' Alpha: bills of 1100 and 550 in March; Beta: a bill of 2200 in March and one in May.
    Private Shared Sub Purchases()
        Dealer("Alpha") : Dealer("Beta")
        PurchaseBill("A1", Mar1.AddDays(1), "Alpha", 1000, 100, 600)
        PurchaseBill("B1", Mar1.AddDays(2), "Beta", 2000, 200, 2200)
        ' Exactly 30 days after Mar1, the last day of the ranges used below, so its inclusion
        ' shows the end date is inclusive.
        PurchaseBill("A2", Mar1.AddDays(30), "Alpha", 500, 50, 0)
        PurchaseBill("B2", Mar1.AddMonths(2), "Beta", 100, 10, 0)
    End Sub

    <Fact>
    Public Sub LedgerShowsOneBuyersSalesReceiptsAndDue()
        Firm() : Sales()
        Dim f As Report = OpenReport("Ledger", Mar1, Mar1.AddDays(30))
        Assert.Equal("Buyer", f.Label4.Text)
        ' In the ledger the list holds buyers only, with none of the All entry and separator that
        ' the purchase and sale reports add.
        Assert.Equal(New Object() {"Ram", "Shyam"}, f.cbdealer.Items.Cast(Of Object).ToArray())
        f.cbdealer.SelectedItem = "Ram"
        f.btngetit.PerformClick()
        Dim text As String = f.CrystalReportViewer1.Text
        Assert.Contains("txtfirmname: Om Traders", text)
        Assert.Contains("txtrpttitle: Ledger", text)
        ' Ram's bills 1 and 3 give 3000 + 2000 = 5000; his receipts give 1200 + 2000 = 3200; due
        ' is 5000 − 3200 = 1800. The trailing line break keeps 5000 from matching a longer number.
        Assert.Contains("totalsale: 5000" & vbCrLf, text)
        Assert.Contains("totalreceipt: 3200" & vbCrLf, text)
        Assert.Contains("totaldue: 1800" & vbCrLf, text)
        Assert.Contains("Ram |  |  |  | 1 | 01-Mar-2024 | 2500 | 500 | 3000 |", text)
        Assert.Contains("Ram |  |  |  | 3 | 10-Mar-2024 | 1800 | 200 | 2000 |", text)
        Assert.DoesNotContain("Shyam", text)
        Assert.DoesNotContain("| 4 |", text)
        ' Receipt rows print number, date, amount and buyer.
        Assert.Contains("3 | 21-Mar-2024 | 2000 | Ram", text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SalePurchaseShowsBothTotals()
        Firm() : Sales() : Purchases()
        Dim f As Report = OpenReport("Sale-Purchase Report", Mar1, Mar1.AddDays(30))
        f.btngetit.PerformClick()
        Dim text As String = f.CrystalReportViewer1.Text
        Assert.Contains("txtrpttitle: Sale-Purchase Statement", text)
        ' Purchases in range come to 1100 + 2200 + 550 = 3850, and sales to 3000 + 700 + 2000 =
        ' 5700; B2 and bill 4 fall outside the range.
        Assert.Contains("totalpurchase: 3850" & vbCrLf, text)
        Assert.Contains("totalsale: 5700" & vbCrLf, text)
        Assert.Contains("A2 | 31-Mar-2024 | 500 | 50 | 550 | Alpha", text)
        Assert.DoesNotContain("B2", text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PurchaseReportListsOneDealerOrAll()
        Firm() : Purchases()
        Dim f As Report = OpenReport("Purchase Report", Mar1, Mar1.AddDays(30))
        Assert.Equal(New Object() {"All", "------------------------------", "Alpha", "Beta"}, f.cbdealer.Items.Cast(Of Object).ToArray())
        f.btngetit.PerformClick()
        ' With no entry chosen, Get It leaves the viewer empty and raises no message.
        Assert.Equal("", f.CrystalReportViewer1.Text)
        f.cbdealer.SelectedItem = "Alpha"
        f.btngetit.PerformClick()
        Dim text As String = f.CrystalReportViewer1.Text
        Assert.Contains("txtrpttitle: Purchase Statement", text)
        Assert.Contains("A1 | 02-Mar-2024 | 1000 | 100 | 1100 | Alpha | VD-Alpha | 500", text)
        Assert.Contains("A2 | 31-Mar-2024 | 500 | 50 | 550 | Alpha | VD-Alpha | 550", text)
        Assert.DoesNotContain("Beta", text)

        ' All lists every dealer's bills in the range.
        f.cbdealer.SelectedItem = "All"
        f.btngetit.PerformClick()
        text = f.CrystalReportViewer1.Text
        Assert.Contains("A1 |", text)
        Assert.Contains("B1 | 03-Mar-2024 | 2000 | 200 | 2200 | Beta | VD-Beta | 0", text)
        Assert.Contains("A2 |", text)
        Assert.DoesNotContain("B2", text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SaleReportListsEveryBuyersBills()
        Firm() : Sales()
        Dim f As Report = OpenReport("Sale Report", Mar1, Mar1.AddDays(30))
        Assert.Equal("Buyer", f.Label4.Text)
        Assert.Equal(New Object() {"All", "------------------------------", "Ram", "Shyam"}, f.cbdealer.Items.Cast(Of Object).ToArray())
        ' Unlike the purchase report, Get It here lists every buyer's bills with no entry chosen.
        f.btngetit.PerformClick()
        Dim text As String = f.CrystalReportViewer1.Text
        Assert.Contains("txtrpttitle: Sale Statement", text)
        Assert.Contains("Ram |  |  |  | 1 | 01-Mar-2024 | 2500 | 500 | 3000 |", text)
        Assert.Contains("Shyam |  |  |  | 2 | 05-Mar-2024 | 600 | 100 | 700 |", text)
        Assert.Contains("Ram |  |  |  | 3 | 10-Mar-2024 | 1800 | 200 | 2000 |", text)
        Assert.DoesNotContain("| 4 |", text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DateRangeWithNothingInItShowsNoRowsAndZeroTotals()
        Firm() : Sales() : Purchases()
        ' A range a year later holds no bills or receipts at all.
        Dim from As Date = Mar1.AddYears(1)
        Dim ledger As Report = OpenReport("Ledger", from, from.AddDays(30))
        ledger.cbdealer.SelectedItem = "Ram"
        ledger.btngetit.PerformClick()
        Dim text As String = ledger.CrystalReportViewer1.Text
        ' An empty range still prints the totals, as 0.
        Assert.Contains("totalsale: 0" & vbCrLf, text)
        Assert.Contains("totalreceipt: 0" & vbCrLf, text)
        Assert.Contains("totaldue: 0" & vbCrLf, text)
        Assert.DoesNotContain("Ram |", text)

        Dim sp As Report = OpenReport("Sale-Purchase Report", from, from.AddDays(30))
        sp.btngetit.PerformClick()
        Assert.Contains("totalpurchase: 0" & vbCrLf, sp.CrystalReportViewer1.Text)
        Assert.Contains("totalsale: 0" & vbCrLf, sp.CrystalReportViewer1.Text)

        Dim p As Report = OpenReport("Purchase Report", from, from.AddDays(30))
        p.cbdealer.SelectedItem = "All"
        p.btngetit.PerformClick()
        Assert.DoesNotContain("Alpha", p.CrystalReportViewer1.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub StockReportShowsStockAfterSales()
        Firm()
        Sql("insert into Goods values('Rice',5,'Kg'),('Soap',12.5,'Pcs')")
        Dealer("Alpha") : Buyer("Ram")
        PurchaseBill("A1", Mar1, "Alpha", 1000, 0, 0)
        Sql("insert into PurchaseDetails(BillNo,BillDate,DealerName,GoodsName,Rate,Qty,Unit,VAT,VATAmt,Amount,SerialNo) values('A1',?,'Alpha','Rice',40,20,'Kg',5,40,800,'-'),('A1',?,'Alpha','Soap',10,20,'Pcs',12.5,25,200,'-')", Mar1, Mar1)
        SaleBill(1, Mar1, "Ram", 300, 0, 0)
        ' Bill 1 sells 5 Kg of Rice, and no Soap is sold.
        Sql("insert into GoodsDescription(BillNo,GoodsName,ActualRate,Rate,Qty,Unit,Discount,DiscountAmt,VAT,VATAmt,Amount,SerialNo) values(1,'Rice',40,44,5,'Kg',0,0,'5',11,220,'-')")
        Dim f As StockReport = Open(Of StockReport)()
        Dim text As String = f.CrystalReportViewer1.Text
        Assert.Contains("txtfirmname: Om Traders", text)
        ' Rice shows 20 bought less 5 sold, leaving 15, at purchase rate 40; Soap keeps its 20.
        ' The - is the serial number the lines carry.
        Assert.Contains("Rice | 40 | - | 15" & vbCrLf, text)
        Assert.Contains("Soap | 10 | - | 20" & vbCrLf, text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DealersListShowsEveryDealer()
        Firm()
        ' Beta is inserted first, but the list prints Alpha's row directly before Beta's, so it is
        ' sorted by name.
        Dealer("Beta") : Dealer("Alpha")
        Dim text As String = Open(Of ListDealers)().CrystalReportViewer1.Text
        Assert.Contains("txtfirmname: Om Traders", text)
        Assert.Contains("Alpha | Alpha Street | VD-Alpha | 97" & vbCrLf & "Beta | Beta Street | VD-Beta | 97", text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ExpGainReportShowsExpensesAndGainsBetweenTwoDates()
        Firm()
        Sql("insert into ExpGroup values('Rent'),('Tea')")
        Sql("insert into GainGroup values('Interest')")
        ' Entry 3 falls a month after Mar1, outside the range; the gain on the range's last day is
        ' included.
        Sql("insert into ExpDetails values(1,'Rent',?,'shop',5000),(2,'Tea',?,'',80),(3,'Rent',?,'',5000)", Mar1, Mar1.AddDays(3), Mar1.AddMonths(1))
        Sql("insert into GainDetails values(1,'Interest',?,'bank',250)", Mar1.AddDays(30))
        Dim f As ExpGainReport = Open(Of ExpGainReport)()
        f.datefrom.Value = Mar1
        f.dateto.Value = Mar1.AddDays(30)
        f.btngetit.PerformClick()
        Dim text As String = f.CrystalReportViewer1.Text
        Assert.Contains("txtfirmname: Om Traders", text)
        Assert.Contains("-- ExpDetails --", text)
        Assert.Contains("1 | Rent | 01-Mar-2024 | 5000 | shop", text)
        Assert.Contains("2 | Tea | 04-Mar-2024 | 80 |", text)
        Assert.DoesNotContain("3 | Rent", text)
        Assert.Contains("1 | Interest | 31-Mar-2024 | 250 | bank", text)
        Assert.Empty(Messages)
    End Sub
End Class
