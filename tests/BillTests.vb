Imports System.IO

' Bills of issue: purchase bills, sale bills with their receipts and printing, receipts, and the
' print preference.
Public Class BillTests
    Inherits Ui

    ' Masters every bill here needs: a dealer, a buyer and goods at 12 % (Pen) and 5 % (Ink).
    Private Shared Sub Masters()
        ' Dealer and Buyer rows are inserted by position, so these four values must follow each
        ' table's column order. The Firm row fills only name and address, and the blank print
        ' preference later prints them as the receipt header.
        Sql("insert into [Dealer] values ('Dealer A', 'Market Road', 'V1', '111')")
        Sql("insert into [Buyer] values ('Ram', 'Hill Street', 'V2', '222')")
        Sql("insert into [Goods] values ('Pen', 12, 'Nos')")
        Sql("insert into [Goods] values ('Ink', 5, 'Btl')")
        Sql("insert into [Firm](FirmName, Address) values ('Acme Traders', 'Main Street')")
    End Sub

    ' Opening stock (a purchase line with no bill): 5 Pen at 100 and 4 Ink at 50.
    Private Shared Sub OpeningStock()
        ' The bill number is left out and the serial '-' marks no serial, so these lines are stock
        ' that belongs to no bill. That '-' reappears in stock list entries such as 'Pen|100|-'.
        Sql("insert into [PurchaseDetails](GoodsName, Rate, Qty, Unit, VAT, VATAmt, Amount, SerialNo) values ('Pen', 100, 5, 'Nos', 12, 0, 0, '-')")
        Sql("insert into [PurchaseDetails](GoodsName, Rate, Qty, Unit, VAT, VATAmt, Amount, SerialNo) values ('Ink', 50, 4, 'Btl', 5, 0, 0, '-')")
        ' UpdateStock is called so that GoodsStock reflects rows inserted straight into
        ' PurchaseDetails by SQL. The sale tests pick their stock entries from it.
        Call New Utilities().UpdateStock()
    End Sub

    ''' <summary>
    ''' Rounding to 2 places lets money worked out in floating point compare exactly with literals
    ''' such as 9.82 or 52.5. CDbl turns a scalar of any numeric column type into a Double.
    ''' </summary>
    Private Shared Function Num(ByVal text As String, ParamArray values As Object()) As Double
        Return Math.Round(CDbl(Sql(text, values)), 2)
    End Function

    ' What the printer stand-in receives while the action runs.
    Private Shared Function Printed(ByVal action As Action) As String
        ' Console.Out is swapped only while the action runs and is restored in Finally, so a
        ' failing click still leaves later output on the real console. The captured text is read
        ' after the restore.
        Dim was As TextWriter = Console.Out
        Dim out As New StringWriter
        Console.SetOut(out)
        Try
            action()
        Finally
            Console.SetOut(was)
        End Try
        Return out.ToString()
    End Function

    Private Shared Sub PickDealer(ByVal f As PurchaseBill)
        ' The name is typed before the list is used, so index 0 is Dealer A even when Dealer B
        ' also exists. Enter on the list fills the dealer's address and bill list, which the tests
        ' read next.
        f.txtname.Text = "Dealer A"
        f.listdealers.SelectedIndex = 0
        Press(f.listdealers, Keys.Enter)
    End Sub

    Private Shared Sub AddPurchaseLine(ByVal f As PurchaseBill, ByVal goods As String, ByVal qty As String, ByVal rate As String, ByVal ratetype As Integer)
        ' ratetype is the rate-type combo index. 0 takes the rate per unit and 1 takes it for the
        ' whole quantity, which is why a box of 10 Ink for 525 comes out at 52.5 a unit.
        f.txtgoods.Text = goods
        f.txtqty.Text = qty
        f.txtrate.Text = rate
        f.cbratetype.SelectedIndex = ratetype
        f.btnaddgoods.PerformClick()
    End Sub

    Private Shared Sub PickBuyer(ByVal f As SaleBill)
        ' As with dealers, the buyer's name is typed first so that index 0 is Ram before Enter
        ' loads the buyer's bills.
        f.txtbuy.Text = "Ram"
        f.listbuyers.SelectedIndex = 0
        Press(f.listbuyers, Keys.Enter)
    End Sub

    Private Shared Sub PickStock(ByVal f As SaleBill, ByVal line As String)
        ' Only the first letter is typed before the exact 'name|rate|serial' entry is looked up by
        ' its text. An entry absent from the list gives IndexOf -1, which clears the selection.
        f.txtgoods.Text = line.Substring(0, 1)
        f.listgoods.SelectedIndex = f.listgoods.Items.IndexOf(line)
        Press(f.listgoods, Keys.Enter)
    End Sub

    Private Shared Sub AddSaleLine(ByVal f As SaleBill, ByVal line As String, ByVal qty As String, ByVal discount As String)
        ' Quantity and discount are typed after the stock pick, because the pick fills the rate
        ' from the stock rate plus its markup.
        PickStock(f, line)
        f.txtqty.Text = qty
        f.txtdiscount.Text = discount
        f.btnaddgoods.PerformClick()
    End Sub

    <Fact>
    Public Sub PurchaseBillIsSavedViewedEditedAndRemovedWithItsStock()
        Masters()
        Dim f As PurchaseBill = Open(Of PurchaseBill)()
        PickDealer(f)
        Assert.Equal("Market Road", f.txtaddress.Text)
        f.txtbillno.Text = "P1"
        ' Rates with VAT: 2 Pen at 112 (VAT 24, amount 200), and a box of 10 Ink for 525 (52.5 a
        ' unit, VAT 25, amount 500).
        AddPurchaseLine(f, "Pen", "2", "112", 0)
        AddPurchaseLine(f, "Ink", "10", "525", 1)
        ' Rates without VAT: 2 Pen at 50 shows 56 a unit, VAT 12, amount 100.
        Sql("update [Configure] set RateWithVAT = 0")
        AddPurchaseLine(f, "Pen", "2", "50", 0)
        ' The two Pen lines stay separate rows because their rates differ. Net is 200 + 500 + 100
        ' = 800, tax is 24 + 25 + 12 = 61, grand total is 861, and 861 - 500 paid leaves due 361.
        Assert.Equal(3, f.dgbilldetails.Rows.Count)
        Assert.Equal("800", f.txtnetamt.Text)
        Assert.Equal("61", f.txttax.Text)
        Assert.Equal("861", f.txtgrandtotal.Text)
        f.txtamtpaid.Text = "500"
        Assert.Equal("361", f.txtdue.Text)
        f.cbmode.SelectedItem = "Cash"
        f.btnsave.PerformClick()
        Assert.Empty(Messages)
        ' The save persists the due amount, all three lines and the stock: Ink at 52.5 a unit, and
        ' Pen at 56, the VAT-inclusive rate from the third line.
        Assert.Equal(361, Num("select Due from [PurchaseBill] where BillNo = 'P1'"))
        Assert.Equal(3L, Sql("select count(*) from [PurchaseDetails] where BillNo = 'P1'"))
        Assert.Equal(10, Num("select Qty from [GoodsStock] where GoodsName = 'Ink' and Rate = 52.5"))
        Assert.Equal(2, Num("select Qty from [GoodsStock] where GoodsName = 'Pen' and Rate = 56"))

        ' Picking the dealer again reloads its bills, and selecting P1 shows the saved totals and
        ' rows before the edit.
        PickDealer(f)
        f.listbills.SelectedIndex = 0
        Assert.Equal("861", f.txtgrandtotal.Text)
        Assert.Equal(3, f.dgbilldetails.Rows.Count)
        f.btnedit.PerformClick()
        ' 3 more Pen at 50 without VAT join the stock line at 56.
        AddPurchaseLine(f, "Pen", "3", "50", 0)
        ' The extra 3 Pen at 50 add amount 150 and VAT 18, so the grand total becomes 861 + 168 =
        ' 1029. Paying it all leaves due 0, and the stock line at 56 grows from 2 to 5.
        f.txtamtpaid.Text = "1029"
        f.btnsave.PerformClick()
        Assert.Empty(Messages)
        Assert.Equal(0, Num("select Due from [PurchaseBill] where BillNo = 'P1'"))
        Assert.Equal(4L, Sql("select count(*) from [PurchaseDetails] where BillNo = 'P1'"))
        Assert.Equal(5, Num("select Qty from [GoodsStock] where GoodsName = 'Pen' and Rate = 56"))

        PickDealer(f)
        f.listbills.SelectedIndex = 0
        ' After the confirmation prompt, removal deletes the bill's lines and its stock. No
        ' opening stock was inserted here, so GoodsStock ends empty and the dealer's bill list is
        ' cleared.
        f.btnremove.PerformClick()
        Assert.Equal("Do you really want to remove this Bill?", LastMessage)
        Assert.Equal(0L, Sql("select count(*) from [PurchaseDetails]"))
        Assert.Equal(0L, Sql("select count(*) from [GoodsStock]"))
        Assert.Equal(0, f.listbills.Items.Count)
    End Sub

    <Fact>
    Public Sub PurchaseBillNumberIsKeptApartByDealer()
        Masters()
        ' Dealer B's bill P1 has a Pen with serial number S1.
        Sql("insert into [Dealer] values ('Dealer B', 'Lake Road', 'V3', '333')")
        ' Dealer B's bill is inserted directly with P1, the same number Dealer A will use, along
        ' with its serial S1.
        Sql("insert into [PurchaseBill](BillNo, BillDate, DealerName) values ('P1', ?, 'Dealer B')", Date.Today)
        Sql("insert into [PurchaseDetails](BillNo, BillDate, DealerName, GoodsName, Rate, Qty, SerialNo) values ('P1', ?, 'Dealer B', 'Pen', 100, 1, 'S1')", Date.Today)
        Sql("insert into [SerialNo] values ('S1', 'Pen', 'P1', 100)")
        Dim f As PurchaseBill = Open(Of PurchaseBill)()
        ' The same bill is entered twice. The first save succeeds; the second reuses P1 for Dealer
        ' A and raises the one message, leaving its line and number on the form.
        For i As Integer = 1 To 2
            PickDealer(f)
            f.txtbillno.Text = "P1"
            f.txtsrno.Text = "S2"
            AddPurchaseLine(f, "Pen", "1", "112", 0)
            f.txtamtpaid.Text = "0"
            f.cbmode.SelectedItem = "Cash"
            f.btnsave.PerformClick()
        Next
        ' Dealer A's P1 is saved once; the second save fails and the bill stays on the form.
        Assert.Single(Messages)
        ' The two PurchaseBill rows are Dealer B's and Dealer A's single P1.
        Assert.Equal(2L, Sql("select count(*) from [PurchaseBill]"))
        Assert.Equal(1, f.dgbilldetails.Rows.Count)
        Assert.Equal("P1", f.txtbillno.Text)

        ' Editing Dealer A's P1 leaves Dealer B's serial numbers alone.
        PickDealer(f)
        ' Saving the edit without changes must keep both dealers' serial numbers.
        f.listbills.SelectedIndex = 0
        f.btnedit.PerformClick()
        f.btnsave.PerformClick()
        Assert.Single(Messages)
        ' Serials are sorted in the subquery before group_concat, so the joined string has a fixed
        ' order to compare.
        Assert.Equal("S1,S2", Sql("select group_concat(SerialNo) from (select SerialNo from [SerialNo] order by SerialNo)"))

        ' The cleared form takes a new bill, not another edit.
        PickDealer(f)
        ' The message count stays at one after this save, so saving P2 as a new bill raised
        ' nothing.
        f.txtbillno.Text = "P2"
        AddPurchaseLine(f, "Ink", "1", "105", 0)
        f.txtamtpaid.Text = "0"
        f.cbmode.SelectedItem = "Cash"
        f.btnsave.PerformClick()
        Assert.Single(Messages)
        Assert.Equal(1L, Sql("select count(*) from [PurchaseDetails] where BillNo = 'P2'"))
    End Sub

    <Fact>
    Public Sub SaleBillFromStockIsSavedWithReceiptViewedEditedAndRemoved()
        Masters()
        OpeningStock()
        Dim f As SaleBill = Open(Of SaleBill)()
        PickBuyer(f)
        Assert.Equal("Ram", f.txtname.Text)
        ' 'Pen|100|-' is the opening stock line with 5 in stock, so asking for 6 is refused and no
        ' row is added.
        PickStock(f, "Pen|100|-")
        ' The stock rate 100 plus RateDiff 10 %.
        Assert.Equal("110", f.txtrate.Text)
        Assert.Equal("5", f.lblqty.Text)
        f.txtqty.Text = "6"
        f.btnaddgoods.PerformClick()
        Assert.Equal("Quantity not in Stock", LastMessage)
        Assert.Equal(0, f.dgbilldetails.Rows.Count)
        ' 2 at 110 with VAT in it: 23.57 VAT backed out, 5 % discount 9.82, VAT 22.39 on 186.61.
        f.txtqty.Text = "2"
        f.txtdiscount.Text = "5"
        f.btnaddgoods.PerformClick()
        Assert.Equal(1, Messages.Count)
        Assert.Equal(1, f.dgbilldetails.Rows.Count)
        Assert.Equal("186.61", f.txtnetamt.Text)
        Assert.Equal("22.39", f.txttax.Text)
        f.txtamtpaid.Text = "100"
        f.cbmode.SelectedItem = "Cash"
        f.btnsave.PerformClick()
        Assert.Equal(1, Messages.Count)
        ' Bill 1 is saved with its discount on the goods line at actual rate 100, a Cash receipt
        ' for the 100 paid, and Pen stock 5 - 2 = 3. The form then moves on to number 2.
        Assert.Equal(209, Num("select GrandTotal from [SaleBill] where BillNo = 1"))
        Assert.Equal(9.82, Num("select DiscountAmt from [GoodsDescription] where BillNo = 1 and ActualRate = 100"))
        Assert.Equal(100, Num("select Amount from [Receipt] where BillNo = 1 and Mode = 'Cash'"))
        Assert.Equal(3, Num("select Qty from [GoodsStock] where GoodsName = 'Pen'"))
        Assert.Equal("2", f.txtbillno.Text)

        ' Reopening bill 1 shows quantity 2 in grid column 2 and lists its Pen entry in
        ' listremovegoods.
        PickBuyer(f)
        f.listbills.SelectedIndex = 0
        Assert.Equal(1, f.dgbilldetails.Rows.Count)
        Assert.Equal("2", f.dgbilldetails(2, 0).Value)
        Assert.Equal("Pen|100|-", f.listremovegoods.Items(0))
        f.btnedit.PerformClick()
        AddSaleLine(f, "Ink|50|-", "4", "0")
        ' Saving the edit adds the Ink line and takes all 4 Ink from stock, while the receipt
        ' count stays at one.
        f.btnsave.PerformClick()
        Assert.Equal(1, Messages.Count)
        Assert.Equal(2L, Sql("select count(*) from [GoodsDescription] where BillNo = 1"))
        Assert.Equal(0, Num("select Qty from [GoodsStock] where GoodsName = 'Ink'"))
        Assert.Equal(1L, Sql("select count(*) from [Receipt]"))

        PickBuyer(f)
        f.listbills.SelectedIndex = 0
        ' Removal warns about stock, then deletes the bill, its lines and its receipt, and puts
        ' the 2 Pen back so stock returns to 5.
        f.btnremove.PerformClick()
        Assert.StartsWith("Removing this Bill will update the stock", LastMessage)
        Assert.Equal(0L, Sql("select count(*) from [SaleBill]"))
        Assert.Equal(0L, Sql("select count(*) from [GoodsDescription]"))
        Assert.Equal(0L, Sql("select count(*) from [Receipt]"))
        Assert.Equal(5, Num("select Qty from [GoodsStock] where GoodsName = 'Pen'"))
    End Sub

    <Fact>
    Public Sub SaleBillWithAUsedNumberStaysAndAfterAnEditANewBillIsSaved()
        Masters()
        OpeningStock()
        Dim f As SaleBill = Open(Of SaleBill)()
        ' Both passes use bill number 1. The first saves; the second is refused with the one
        ' message, so its line stays on the grid.
        For Each billno As String In {"1", "1"}
            PickBuyer(f)
            AddSaleLine(f, "Pen|100|-", "1", "0")
            f.txtbillno.Text = billno
            f.txtamtpaid.Text = "0"
            f.cbmode.SelectedItem = "Cash"
            f.btnsave.PerformClick()
        Next
        ' The second bill 1 is refused and stays on the form.
        Assert.Single(Messages)
        Assert.Equal(1L, Sql("select count(*) from [SaleBill]"))
        Assert.Equal(1, f.dgbilldetails.Rows.Count)

        PickBuyer(f)
        f.listbills.SelectedIndex = 0
        ' Editing and saving bill 1 unchanged must return the form to new-bill mode. The next save
        ' then adds bill 2 with a receipt for the 10 paid rather than overwriting bill 1.
        f.btnedit.PerformClick()
        f.btnsave.PerformClick()
        ' The cleared form takes a new bill, not another edit.
        PickBuyer(f)
        AddSaleLine(f, "Ink|50|-", "2", "0")
        f.txtamtpaid.Text = "10"
        f.cbmode.SelectedItem = "Cash"
        f.btnsave.PerformClick()
        Assert.Single(Messages)
        Assert.Equal(2L, Sql("select count(*) from [SaleBill]"))
        Assert.Equal(10, Num("select Amount from [Receipt] where BillNo = 2"))
    End Sub

    <Fact>
    Public Sub SaleBillSavedAndPrintedWithItsReceipt()
        Masters()
        OpeningStock()
        Dim f As SaleBill = Open(Of SaleBill)()
        PickBuyer(f)
        ' Each rate is the stock rate plus 10 %, both VAT-inclusive: Pen 110 and Ink 55.
        AddSaleLine(f, "Pen|100|-", "1", "0")
        AddSaleLine(f, "Ink|50|-", "2", "0")
        f.txtamtpaid.Text = "50"
        f.cbmode.SelectedItem = "Cheque"
        ' Save-and-print runs inside Printed so the report output is captured. The receipt
        ' question is asked after the save, and the Receipt report follows the bill.
        Dim out As String = Printed(Sub() f.btnsaveprnt.PerformClick())
        Assert.Equal("Do you want to print Receipt?", LastMessage)
        Assert.Equal(1L, Sql("select count(*) from [SaleBill]"))
        Assert.Contains("== SaleBill_RPT ==", out)
        ' Pen: 110 with 12 % VAT in it is 98.21 and 11.79; Ink: 2 at 55 with 5 % is 104.76 and 5.24.
        Assert.Contains("vat1: 12 %" & vbCrLf & "amt1: 98.21" & vbCrLf & "tax1: 11.79", out)
        Assert.Contains("vat2: 5 %" & vbCrLf & "amt2: 104.76" & vbCrLf & "tax2: 5.24", out)
        Assert.Contains("Hill Street", out)
        Assert.Contains("Acme Traders", out)
        ' Line rows show per-unit amounts without VAT: Ink 104.76 / 2 = 52.38, and Pen 98.21.
        Assert.Contains(vbCrLf & "Ink | 52.38", out)
        Assert.Contains(vbCrLf & "Pen | 98.21", out)
        Assert.Contains("== Receipt_RPT ==", out)
        Assert.Contains("| 50 | Ram | Cheque |", out)
    End Sub

    <Fact>
    Public Sub ReceiptForBuyerIsSavedEditedPrintedAndRemoved()
        Masters()
        ' Ram's two bills total 500 + 300 = 800, with 200 paid by receipt 1. So the form starts at
        ' receipt number 2, and the buyer shows due 600.
        Sql("insert into [SaleBill](BillNo, BillDate, Buyer, GrandTotal, PaidAmount) values (1, ?, 'Ram', 500, 200)", Date.Today)
        Sql("insert into [SaleBill](BillNo, BillDate, Buyer, GrandTotal, PaidAmount) values (2, ?, 'Ram', 300, 0)", Date.Today)
        Sql("insert into [Receipt](ReceiptNo, ReceiptDate, Amount, Mode, Buyer, BillNo) values (1, ?, 200, 'Cash', 'Ram', 1)", Date.Today)
        Dim f As Receipt = Open(Of Receipt)()
        Assert.Equal("2", f.txtreceiptno.Text)
        f.txtbuyer.Text = "Ram"
        f.listbuyers.SelectedIndex = 0
        Press(f.listbuyers, Keys.Enter)
        Assert.Equal({"800", "200", "600"}, {f.txttotalbill.Text, f.txttotalpaid.Text, f.txttotaldue.Text})
        ' Bill 9 is checked against the sale bills and refused. Bill 2 then saves, raising paid to
        ' 300 and cutting due to 500.
        f.txtbillno.Text = "9"
        f.txtpaidamt.Text = "100"
        f.cbmode.SelectedItem = "DD"
        f.btnsave.PerformClick()
        Assert.Equal("Bill No. 9 does not exist in Sale Bill...!!", LastMessage)
        f.txtbillno.Text = "2"
        f.btnsave.PerformClick()
        Assert.Equal(1, Messages.Count)
        Assert.Equal({"800", "300", "500"}, {f.txttotalbill.Text, f.txttotalpaid.Text, f.txttotaldue.Text})
        ' The receipt list shows the newest receipt first.
        Assert.Equal({"2", "1"}, f.listreceiptno.Items.Cast(Of String)())

        f.listreceiptno.SelectedIndex = 0
        Assert.Equal("100", f.txtpaidamt.Text)
        Assert.Equal("2", f.txtbillno.Text)
        f.btnedit.PerformClick()
        ' Raising receipt 2 from 100 to 150 cuts due to 800 - 200 - 150 = 450.
        f.txtpaidamt.Text = "150"
        f.btnsave.PerformClick()
        Assert.Equal(1, Messages.Count)
        Assert.Equal(150, Num("select Amount from [Receipt] where ReceiptNo = 2 and BillNo = 2 and Mode = 'DD'"))
        Assert.Equal("450", f.txttotaldue.Text)

        f.listreceiptno.SelectedIndex = 0
        Dim out As String = Printed(Sub() f.btnprint.PerformClick())
        Assert.Contains("== Receipt_RPT ==", out)
        Assert.Contains("| 150 | Ram | DD |", out)
        ' After the prompt, removal leaves only receipt 1.
        f.btnremove.PerformClick()
        Assert.Equal("Do you really want to remove this Receipt?", LastMessage)
        Assert.Equal(1L, Sql("select count(*) from [Receipt]"))
        Assert.Equal("1", f.txtreceiptno.Text)
    End Sub

    <Fact>
    Public Sub ReceiptsEnteredOneAfterAnother()
        Masters()
        Sql("insert into [SaleBill](BillNo, BillDate, Buyer, GrandTotal, PaidAmount) values (1, ?, 'Ram', 500, 0)", Date.Today)
        Dim f As Receipt = Open(Of Receipt)()
        f.txtbuyer.Text = "Ram"
        f.listbuyers.SelectedIndex = 0
        Press(f.listbuyers, Keys.Enter)
        ' Two receipts against bill 1 in a row, with no reselecting between them, must both save.
        ' That leaves due 500 - 100 - 50 = 350, with receipts 2 and 1 listed newest first.
        For Each paid As String In {"100", "50"}
            f.txtbillno.Text = "1"
            f.txtpaidamt.Text = paid
            f.cbmode.SelectedItem = "Cash"
            f.btnsave.PerformClick()
        Next
        Assert.Empty(Messages)
        Assert.Equal({"2", "1"}, f.listreceiptno.Items.Cast(Of String)())
        Assert.Equal("350", f.txttotaldue.Text)
    End Sub

    <Fact>
    Public Sub PrintConfigDecidesWhetherTheFirmHeaderPrints()
        Masters()
        Sql("insert into [SaleBill](BillNo, BillDate, Buyer, GrandTotal, PaidAmount) values (1, ?, 'Ram', 500, 200)", Date.Today)
        Sql("insert into [Receipt](ReceiptNo, ReceiptDate, Amount, Mode, Buyer, BillNo) values (1, ?, 200, 'Cash', 'Ram', 1)", Date.Today)
        Dim f As PrintConfig = Open(Of PrintConfig)()
        ' Blank is the default preference. PrePrinted leaves the firm header off a printed
        ' receipt.
        Assert.True(f.rbblank.Checked)
        f.rbpreprinted.Checked = True
        f.btnsave.PerformClick()
        Assert.Equal("Print Preference Successfully Updated!!", LastMessage)
        Assert.Equal("PrePrinted", Sql("select PrintPref from [PrintPreference]"))
        Dim out As String = Printed(Sub() Call New Receipt().PrintReceipt(1))
        Assert.Contains("| 200 | Ram | Cash |", out)
        Assert.DoesNotContain("Acme Traders", out)

        ' Reopening the form reads the saved preference back, and switching to Blank brings back
        ' the 'Acme Traders | Main Street' header.
        f = Open(Of PrintConfig)()
        Assert.True(f.rbpreprinted.Checked)
        f.rbblank.Checked = True
        f.btnsave.PerformClick()
        Assert.Equal("Blank", Sql("select PrintPref from [PrintPreference]"))
        out = Printed(Sub() Call New Receipt().PrintReceipt(1))
        Assert.Contains("Acme Traders | Main Street", out)
    End Sub
End Class
