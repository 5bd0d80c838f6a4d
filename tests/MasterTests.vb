Imports System.IO

' The masters: the firm, dealers, buyers and goods, the configuration, opening stock, serial
' numbers, the quantity sold, the day's expenses and gains, and backup and restore.
Public MustInherit Class MasterUi
    Inherits Ui

    ' A purchase bill line from dealer Mohan, with the good, dealer and bill made as needed.
    Protected Shared Sub Purchase(ByVal billno As String, ByVal day As Date, ByVal good As String, ByVal rate As Double, ByVal qty As Double, ByVal srno As String)
        ' insert or ignore leaves a good, dealer or bill already stored in place, so repeated
        ' calls with the same bill number add lines to one bill. The good always gets VAT 5 and
        ' unit Kg, whatever rate the line has.
        Sql("insert or ignore into Goods values(?, 5, 'Kg')", good)
        Sql("insert or ignore into Dealer(DealerName) values('Mohan')")
        Sql("insert or ignore into PurchaseBill(BillNo, BillDate, DealerName) values(?, ?, 'Mohan')", billno, day)
        ' Only the detail line is a plain insert, so every call adds exactly one line; the dealer
        ' is fixed to Mohan both here and on the bill.
        Sql("insert into PurchaseDetails(BillNo, BillDate, DealerName, GoodsName, Rate, Qty, SerialNo) values(?, ?, 'Mohan', ?, ?, ?, ?)", billno, day, good, rate, qty, srno)
    End Sub

    ' A sale bill line to buyer Ravi, with the good, buyer and bill made as needed.
    Protected Shared Sub Sale(ByVal billno As Integer, ByVal day As Date, ByVal good As String, ByVal rate As Double, ByVal qty As Double, ByVal srno As String)
        Sql("insert or ignore into Goods values(?, 5, 'Kg')", good)
        Sql("insert or ignore into Buyer(BuyerName) values('Ravi')")
        Sql("insert or ignore into SaleBill(BillNo, BillDate, Buyer) values(?, ?, 'Ravi')", billno, day)
        ' Sale lines carry no BillDate or buyer and are tied to their bill by BillNo alone;
        ' ActualRate and Rate get the same value, so the line records no margin.
        Sql("insert into GoodsDescription(BillNo, GoodsName, ActualRate, Rate, Qty, SerialNo) values(?, ?, ?, ?, ?, ?)", billno, good, rate, rate, qty, srno)
    End Sub
End Class

''' <summary>
''' Each test drives one master screen through its buttons and text boxes, then checks both the
''' messages raised and the stored rows.
''' </summary>
Public Class MasterTests
    Inherits MasterUi

    <Fact>
    Public Sub FirmSavedWithAndWithoutLogo()
        Dim f As Firm = Open(Of Firm)()
        f.txtname.Text = "Acme Traders"
        f.txtaddress.Text = "Pune"
        f.txtvat.Text = "V1"
        ' With the logo box left empty the firm is stored with a null Logo, which the query's Logo
        ' is null condition checks.
        f.btnsave.PerformClick()
        Assert.Equal("Firm Successfully Updated!!", LastMessage)
        Assert.Equal("Acme Traders", Sql("select FirmName from Firm where Logo is null and VATNo = 'V1'"))

        Dim logo As String = Path.GetFullPath("logo.bin")
        ' Three known bytes, so hex(Logo) below reads 010203 only if the file's bytes are stored
        ' unchanged.
        File.WriteAllBytes(logo, New Byte() {1, 2, 3})
        ' A fresh form shows the saved name, so Firm loads the stored row when it opens.
        f = Open(Of Firm)()
        Assert.Equal("Acme Traders", f.txtname.Text)
        f.txtlogo.Text = logo
        f.btnsave.PerformClick()
        ' Still one row: a second save updates the firm rather than adding another.
        Assert.Equal(1L, Sql("select count(*) from Firm"))
        Assert.Equal("010203", Sql("select hex(Logo) from Firm where FirmName = 'Acme Traders'"))

        ' Edited without browsing again, the firm keeps its logo.
        f = Open(Of Firm)()
        f.txtaddress.Text = "Mumbai"
        f.btnsave.PerformClick()
        Assert.Equal("010203", Sql("select hex(Logo) from Firm where Address = 'Mumbai'"))

        ' A logo file gone by the time of saving is reported, and the firm stays as it was.
        f = Open(Of Firm)()
        f.txtname.Text = "Acme Stores"
        ' The path names a file that was never written, so reading it during the save has to fail.
        f.txtlogo.Text = Path.GetFullPath("gone.bin")
        f.btnsave.PerformClick()
        Assert.Contains("gone.bin", LastMessage)
        ' Finding the row by its old logo bytes under the old name shows that neither the new name
        ' nor anything else from the failed save was written.
        Assert.Equal("Acme Traders", Sql("select FirmName from Firm where hex(Logo) = '010203'"))
    End Sub

    <Fact>
    Public Sub FirmWithoutNameOrAddressIsRefused()
        Dim f As Firm = Open(Of Firm)()
        f.txtaddress.Text = "Pune"
        ' Name is checked before address: with only the address filled, the name message is
        ' raised; with the name filled and the address cleared, the address message follows.
        f.btnsave.PerformClick()
        Assert.Equal("Please insert Firm's Name", LastMessage)
        f.txtname.Text = "Acme"
        f.txtaddress.Text = ""
        f.btnsave.PerformClick()
        Assert.Equal("Please insert Firm's Address", LastMessage)
        ' Neither refused save left a Firm row.
        Assert.Equal(0L, Sql("select count(*) from Firm"))
    End Sub

    <Fact>
    Public Sub DealerAddedEditedRenamedRemoved()
        Dim f As Dealer = Open(Of Dealer)()
        ' Add then Save three times; the third Ram is refused, so two dealers remain.
        For Each name As String In {"Ram", "Shyam", "Ram"}
            f.btnadd.PerformClick()
            f.txtname.Text = name
            f.txtaddress.Text = "Pune"
            f.btnsave.PerformClick()
        Next
        Assert.Equal("Name already exists", LastMessage)
        Assert.Equal(New Object() {"Ram", "Shyam"}, f.listdealer.Items.Cast(Of Object).ToArray())

        ' Edit loads the selected dealer; saving it with its own unchanged name is not taken as a
        ' duplicate, so only the address changes.
        f.listdealer.SelectedItem = "Ram"
        f.btnedit.PerformClick()
        f.txtaddress.Text = "Mumbai"
        f.btnsave.PerformClick()
        Assert.Equal("Mumbai", Sql("select DealerAddress from Dealer where DealerName = 'Ram'"))

        f.listdealer.SelectedItem = "Ram"
        f.btnedit.PerformClick()
        f.txtname.Text = "Shyam"
        ' Renaming onto another stored dealer's name is refused.
        f.btnsave.PerformClick()
        ' Exactly two messages in the whole test: the duplicate from the loop and this one. Every
        ' successful save, including the address-only edit, raised none.
        Assert.Equal({"Name already exists", "Name already exists"}, Messages)
        ' The refused save leaves the form in edit mode, so typing a free name and saving again
        ' renames Ram and keeps the Mumbai address.
        f.txtname.Text = "Raman"
        f.btnsave.PerformClick()
        Assert.Equal("Mumbai", Sql("select DealerAddress from Dealer where DealerName = 'Raman'"))
        ' The list is rebuilt in name order, Raman before Shyam.
        Assert.Equal(New Object() {"Raman", "Shyam"}, f.listdealer.Items.Cast(Of Object).ToArray())

        ' A purchase bill for the dealer, so the removal below can be checked to delete the
        ' dealer's bills too.
        Sql("insert into PurchaseBill(BillNo, BillDate, DealerName) values('P1', ?, 'Raman')", Date.Today)
        f.listdealer.SelectedItem = "Raman"
        f.btnedit.PerformClick()
        f.btnremove.PerformClick()
        Assert.Equal(New Object() {"Shyam"}, f.listdealer.Items.Cast(Of Object).ToArray())
        Assert.Equal(0L, Sql("select count(*) from PurchaseBill"))

        ' The form is ready for a new dealer once the edited one is removed.
        f.txtname.Text = "Gopal"
        f.txtaddress.Text = "Nashik"
        f.btnsave.PerformClick()
        ' Gopal, saved last, is listed first: the list is sorted by name, not by order of entry.
        Assert.Equal(New Object() {"Gopal", "Shyam"}, f.listdealer.Items.Cast(Of Object).ToArray())
    End Sub

    <Fact>
    Public Sub BuyerAddedRenamedRemovedWithItsBillsAndReceipts()
        Dim f As Buyer = Open(Of Buyer)()
        ' The second Ravi is refused, leaving one buyer row.
        For Each name As String In {"Ravi", "Ravi"}
            f.btnadd.PerformClick()
            f.txtname.Text = name
            f.txtaddress.Text = "Goa"
            f.btnsave.PerformClick()
        Next
        Assert.Equal("Name already exists", LastMessage)
        Assert.Equal(1L, Sql("select count(*) from Buyer"))

        f.listbuyer.SelectedItem = "Ravi"
        ' Edit, then rename with a new VAT number; the address typed at creation is carried over,
        ' and the query checks it along with the new name.
        f.btnedit.PerformClick()
        f.txtname.Text = "Ravi K"
        f.txtvat.Text = "V9"
        f.btnsave.PerformClick()
        Assert.Equal("V9", Sql("select VATNo from Buyer where BuyerName = 'Ravi K' and BuyerAddress = 'Goa'"))

        ' A sale bill for the buyer and a receipt on that bill; removing the buyer must delete all
        ' three kinds of row.
        Sql("insert into SaleBill(BillNo, BillDate, Buyer) values(1, ?, 'Ravi K')", Date.Today)
        Sql("insert into Receipt(ReceiptNo, Buyer, BillNo) values(1, 'Ravi K', 1)")
        f.listbuyer.SelectedItem = "Ravi K"
        f.btnedit.PerformClick()
        f.btnremove.PerformClick()
        Assert.Empty(f.listbuyer.Items)
        ' The three counts are added together, so 0 means every one of the tables is empty, not
        ' just Buyer.
        Assert.Equal(0L, Sql("select (select count(*) from Buyer) + (select count(*) from SaleBill) + (select count(*) from Receipt)"))

        ' The form is ready for a new buyer once the edited one is removed.
        f.txtname.Text = "Mohan"
        f.txtaddress.Text = "Goa"
        f.btnsave.PerformClick()
        Assert.Equal(New Object() {"Mohan"}, f.listbuyer.Items.Cast(Of Object).ToArray())
    End Sub

    <Fact>
    Public Sub GoodAddedEditedRenamedRemoved()
        Dim f As Goods = Open(Of Goods)()
        ' Two goods both named Rice; the second is refused.
        For Each name As String In {"Rice", "Rice"}
            f.btnadd.PerformClick()
            f.txtname.Text = name
            f.txtvat.Text = "5"
            f.txtunit.Text = "Kg"
            f.btnsave.PerformClick()
        Next
        Assert.Equal("Name already exists", LastMessage)

        f.listgoods.SelectedItem = "Rice"
        f.btnedit.PerformClick()
        f.txtname.Text = "Basmati"
        ' A lone dot is refused with a message and nothing is saved. The form keeps its edit, so
        ' the next save with 12.5 both renames Rice to Basmati and sets the VAT.
        f.txtvat.Text = "."
        f.btnsave.PerformClick()
        Assert.Equal("Invalid VAT value", LastMessage)
        f.txtvat.Text = "12.5"
        f.btnsave.PerformClick()
        ' VAT is stored as the number 12.5, and the unit typed at creation stays Kg.
        Assert.Equal(12.5, Sql("select VAT from Goods where GoodsName = 'Basmati' and Unit = 'Kg'"))

        f.listgoods.SelectedItem = "Basmati"
        f.btnedit.PerformClick()
        ' A good with no purchase, sale or stock is removed, and its Goods row goes with it.
        f.btnremove.PerformClick()
        Assert.Empty(f.listgoods.Items)
        Assert.Equal(0L, Sql("select count(*) from Goods"))

        ' The form is ready for a new good once the edited one is removed.
        f.txtname.Text = "Wheat"
        f.txtvat.Text = "5"
        f.txtunit.Text = "Kg"
        f.btnsave.PerformClick()
        Assert.Equal(New Object() {"Wheat"}, f.listgoods.Items.Cast(Of Object).ToArray())
    End Sub

    <Fact>
    Public Sub GoodWithStockOrTradeIsNotRemoved()
        ' Rice: 2 bought and none sold, leaving stock 2. Dal: 2 bought and 2 sold, leaving stock 0
        ' but with trade. Both purchase lines go on the same bill P1.
        Purchase("P1", Date.Today, "Rice", 10, 2, "-")
        Purchase("P1", Date.Today, "Dal", 20, 2, "-")
        Sale(1, Date.Today, "Dal", 20, 2, "-")
        ' Tea: opening stock of 1, sold, so none is left.
        Sql("insert into Goods values('Tea', 5, 'Kg')")
        Sql("insert into PurchaseDetails(GoodsName, Rate, Qty, SerialNo) values('Tea', 30, 1, '-')")
        Sale(1, Date.Today, "Tea", 30, 1, "-")
        ' UpdateStock runs after every row is written and before the form opens; the 2 in Rice's
        ' refusal below is the 2 bought less none sold.
        Call New Utilities().UpdateStock()
        Dim f As Goods = Open(Of Goods)()
        f.listgoods.SelectedItem = "Rice"
        f.btnremove.PerformClick()
        ' Rice has both stock and a purchase yet gets the stock message, so stock is checked
        ' before trade; Dal and Tea, at zero stock, are refused for their trade.
        Assert.Equal("Current stock: 2" & vbNewLine & vbNewLine & "Cannot remove this Item!!!", LastMessage)
        f.listgoods.SelectedItem = "Dal"
        f.btnremove.PerformClick()
        Assert.Equal("Sale or Purchase is done for Dal" & vbNewLine & ". Cannot delete Dal", LastMessage)
        ' A good that is kept keeps its opening stock.
        f.listgoods.SelectedItem = "Tea"
        f.btnremove.PerformClick()
        Assert.Equal("Sale or Purchase is done for Tea" & vbNewLine & ". Cannot delete Tea", LastMessage)
        Assert.Equal(1L, Sql("select count(*) from PurchaseDetails where GoodsName = 'Tea' and BillNo is null"))
        ' No good was removed, so all three remain.
        Assert.Equal(3L, Sql("select count(*) from Goods"))
    End Sub

    <Fact>
    Public Sub ConfigurationSaved()
        ' A fresh store opens with rate difference 10 and rate-with-VAT ticked.
        Dim f As Configure = Open(Of Configure)()
        Assert.Equal("10", f.txtratediff.Text)
        Assert.True(f.chkratewithvat.Checked)
        ' A rate difference that is not a number is refused before anything is saved.
        f.txtratediff.Text = "x"
        f.btnsave.PerformClick()
        Assert.Equal("Please insert Rate Difference", LastMessage)
        f.txtratediff.Text = "15"
        f.chkratewithvat.Checked = False
        f.btnsave.PerformClick()
        Assert.Equal("Configuration Successfully Updated!!", LastMessage)
        ' Utilities.RateDiff reads back the saved 15, and no Configure row still has RateWithVAT
        ' set.
        Assert.Equal(15, New Utilities().RateDiff())
        Assert.Equal(0L, Sql("select count(*) from Configure where RateWithVAT"))
        ' Reopening shows the box unticked, so the form reads the stored row rather than its
        ' defaults.
        f = Open(Of Configure)()
        Assert.False(f.chkratewithvat.Checked)
    End Sub

    <Fact>
    Public Sub BackedUpAndRestored()
        Sql("insert into Dealer(DealerName) values('Mohan')")
        Dim f As BackupRestore = Open(Of BackupRestore)()
        ' Taken as the save dialog offers it, in the working folder: the store stays whole.
        Dim copy As String = Path.GetFullPath(f.SaveFileDialog1.FileName)
        f.Backup(copy)
        Assert.Equal("Backup Successfully Taken!!", LastMessage)
        ' Taking the backup leaves the live data in place.
        Assert.Equal("Mohan", Sql("select DealerName from Dealer"))
        Sql("delete from Dealer")
        ' Answer is the reply given to the restore question: No leaves the store as it is, so the
        ' deleted dealer stays gone, and Yes brings the copy back.
        Answer = DialogResult.No
        f.Restore(copy)
        Assert.Equal(0L, Sql("select count(*) from Dealer"))
        Answer = DialogResult.Yes
        f.Restore(copy)
        Assert.Equal("Backup Successfully Restored!!", LastMessage)
        Assert.Equal("Mohan", Sql("select DealerName from Dealer"))
    End Sub
End Class

Public Class StockTests
    Inherits MasterUi

    <Fact>
    Public Sub OpeningStockAddedAndShownByRateAndQuantity()
        Sql("insert into Goods values('Rice', 5, 'Kg')")
        Dim f As Stock = Open(Of Stock)()
        f.listgoods.SelectedItem = "Rice"
        ' After Add Stock, Enter in the quantity box submits. With no rate, the rate message is
        ' raised; with a rate but a word for quantity, the quantity message follows.
        f.btnaddstock.PerformClick()
        f.txtqty.Text = "2"
        Press(f.txtqty, Keys.Enter)
        Assert.Equal("Please enter Rate", LastMessage)
        f.txtrate.Text = "100"
        f.txtqty.Text = "two"
        Press(f.txtqty, Keys.Enter)
        Assert.Equal("Please enter Quantity", LastMessage)

        f.btnaddstock.PerformClick()
        f.txtrate.Text = "100"
        f.txtqty.Text = "2"
        Press(f.txtqty, Keys.Enter)
        ' Rate 100 for 2 Kg at the good's 5 percent VAT: 200 taken as VAT-inclusive gives 200 /
        ' 1.05 = 190.48 as Amount and 200 − 190.48 = 9.52 as VATAmt. The line has no BillNo and
        ' takes the good's unit.
        Assert.Equal(190.48, Sql("select Amount from PurchaseDetails where BillNo is null and VATAmt = 9.52 and Unit = 'Kg'"))
        ' Choosing a rate fills the quantity list for that rate.
        f.listrates.SelectedItem = "100"
        Assert.Equal(New Object() {"2"}, f.listqty.Items.Cast(Of Object).ToArray())

        f.btnaddstock.PerformClick()
        ' With a rate already chosen, Add Stock locks the rate box, so the new line takes 100.
        Assert.False(f.txtrate.Enabled)
        f.txtqty.Text = "3"
        Press(f.txtqty, Keys.Enter)
        f.listrates.SelectedItem = "100"
        Assert.Equal(New Object() {"100"}, f.listrates.Items.Cast(Of Object).ToArray())
        ' Stock at the same rate is merged: still one rate, 100, with quantity 2 + 3 = 5.
        Assert.Equal(New Object() {"5"}, f.listqty.Items.Cast(Of Object).ToArray())
    End Sub

    <Fact>
    Public Sub SerialNumberTrackedThroughPurchaseAndSale()
        Dim bought As Date = Date.Today.AddDays(-3)
        ' Bought three days ago on bill P7 and sold today on bill 4, both under serial SN1.
        Purchase("P7", bought, "Phone", 900, 1, "SN1")
        Sale(4, Date.Today, "Phone", 1000, 1, "SN1")
        Dim f As Search = Open(Of Search)()
        f.txtsrno.Text = "SN1"
        f.gtngetit.PerformClick()
        ' Dates are compared as short date strings in the current culture, and the rate shows as
        ' 900 with no decimals.
        Assert.Equal({"P7", bought.ToShortDateString(), "Mohan", "Phone", "900"}, {f.lblpbillno.Text, f.lblpbilldate.Text, f.lbldealername.Text, f.lblpgoodsname.Text, f.lblprate.Text})
        Assert.Equal({"4", Date.Today.ToShortDateString(), "Ravi", "Phone", "1000"}, {f.lblsbillno.Text, f.lblsbilldate.Text, f.lblbuyer.Text, f.lblsgoodsname.Text, f.lblsrate.Text})

        f.txtsrno.Text = "SN2"
        ' Enter in the serial box searches just as the button does.
        Press(f.txtsrno, Keys.Enter)
        Assert.Equal("Purchase Details Not Found", f.lblperr.Text)
        Assert.Equal("Sale Details Not Found", f.lblserr.Text)
        Assert.True(f.Panel1.Visible And f.Panel2.Visible)
        ' The bill numbers from the SN1 search are cleared, so a failed search leaves no stale
        ' details.
        Assert.Equal("", f.lblpbillno.Text & f.lblsbillno.Text)
    End Sub

    <Fact>
    Public Sub QuantitySoldBetweenPastDates()
        ' Rice: 3 ten days ago, 2 five days ago and 7 yesterday; Dal: 4 five days ago on the same
        ' bill 2.
        Sale(1, Date.Today.AddDays(-10), "Rice", 10, 3, "-")
        Sale(2, Date.Today.AddDays(-5), "Rice", 10, 2, "-")
        Sale(2, Date.Today.AddDays(-5), "Dal", 10, 4, "-")
        Sale(3, Date.Today.AddDays(-1), "Rice", 10, 7, "-")
        Dim f As AnalyseReq = Open(Of AnalyseReq)()
        ' Get It with no good selected is refused.
        f.btngetit.PerformClick()
        Assert.Equal("Please select Goods", LastMessage)
        f.listgoods.SelectedItem = "Rice"
        f.fromdate.Value = Date.Today.AddDays(-10)
        f.todate.Value = Date.Today
        f.btngetit.PerformClick()
        ' A range ending today is refused; the end has to be in the past.
        Assert.Equal("From Date & To date should be Past", LastMessage)
        f.todate.Value = Date.Today.AddDays(-2)
        f.btngetit.PerformClick()
        ' From ten days ago to two days ago gives 3 + 2 = 5; yesterday's 7 falls outside the
        ' range, and Dal is not counted.
        Assert.Equal("5", f.lblreq.Text)
    End Sub
End Class

Public Class ExpenseGainTests
    Inherits MasterUi

    ''' <summary>
    ''' Seeds one expense group and one gain group before the form opens, so its group lists start
    ''' filled.
    ''' </summary>
    Private Function OpenWithGroups(ByVal group As String, ByVal gain As String) As ExpenseGain
        Sql("insert into ExpGroup values(?)", group)
        Sql("insert into GainGroup values(?)", gain)
        Return Open(Of ExpenseGain)()
    End Function

    <Fact>
    Public Sub ExpenseRecordedEditedRemoved()
        Dim f As ExpenseGain = OpenWithGroups("Travel", "Interest")
        ' A Rent group is added on the Groups tab first, so the group exists before the entry
        ' below uses Rent as its description.
        f.TabControl1.SelectedTab = f.Groups
        f.txtexpgroup.Text = "Rent"
        Press(f.txtexpgroup, Keys.Enter)
        f.TabControl1.SelectedTab = f.Expense
        f.btnexpadd.PerformClick()
        f.txtexpdesc.Text = "Rent"
        f.txtexpremark.Text = "Shop"
        ' An amount that is not a number is not taken.
        f.txtexpamt.Text = "15OO"
        Press(f.txtexpamt, Keys.Enter)
        Assert.Empty(f.listexpense.Items)
        f.txtexpamt.Text = "1500"
        Press(f.txtexpamt, Keys.Enter)
        ' The entry joins the description, the amount, a 1 after the arrow and the remark; the
        ' stored row is dated today.
        Assert.Equal(New Object() {"Rent|1500->1|Shop"}, f.listexpense.Items.Cast(Of Object).ToArray())
        Assert.Equal(Date.Today, CDate(Sql("select TrDate from ExpDetails")))

        f.listexpense.SelectedIndex = 0
        f.btnexpedit.PerformClick()
        f.txtexpamt.Text = "1600"
        ' Editing replaces the one entry in place with the new amount rather than adding a second.
        Press(f.txtexpamt, Keys.Enter)
        Assert.Equal(New Object() {"Rent|1600->1|Shop"}, f.listexpense.Items.Cast(Of Object).ToArray())

        f.listexpense.SelectedIndex = 0
        f.btnexpremove.PerformClick()
        Assert.Empty(f.listexpense.Items)
        Assert.Equal(0L, Sql("select count(*) from ExpDetails"))
    End Sub

    <Fact>
    Public Sub GainRecordedEditedRemoved()
        Dim f As ExpenseGain = OpenWithGroups("Rent", "Interest")
        f.TabControl1.SelectedTab = f.Gain
        f.btngainadd.PerformClick()
        f.txtgaindesc.Text = "Interest"
        f.txtgainremark.Text = "Bank"
        f.txtgainamt.Text = "250"
        Press(f.txtgainamt, Keys.Enter)
        Assert.Equal(New Object() {"Interest|250->1|Bank"}, f.listgain.Items.Cast(Of Object).ToArray())

        f.listgain.SelectedIndex = 0
        f.btngainedit.PerformClick()
        f.txtgainamt.Text = "300"
        Press(f.txtgainamt, Keys.Enter)
        ' The edited gain is read back by SrNo 1, the number shown after the arrow.
        Assert.Equal(300.0, Sql("select Amount from GainDetails where SrNo = 1"))

        f.listgain.SelectedIndex = 0
        f.btngainremove.PerformClick()
        Assert.Empty(f.listgain.Items)
        ' Removal deletes the stored row as well as the list entry.
        Assert.Equal(0L, Sql("select count(*) from GainDetails"))
    End Sub

    <Fact>
    Public Sub GroupsAddedRenamedAndRemovedWithTheirEntries()
        Dim f As ExpenseGain = OpenWithGroups("Rent", "Interest")
        f.TabControl1.SelectedTab = f.Groups
        f.txtexpgroup.Text = "Rent"
        Press(f.txtexpgroup, Keys.Enter)
        ' On Enter, an expense group that already exists is refused.
        Assert.Equal("Group already exists!!", LastMessage)
        f.txtexpgroup.Text = "Travel"
        Press(f.txtexpgroup, Keys.Enter)
        ' Group lists are in name order: Travel after Rent, and Commission before Interest.
        Assert.Equal(New Object() {"Rent", "Travel"}, f.listexpgroup.Items.Cast(Of Object).ToArray())
        f.txtgaingroup.Text = "Commission"
        Press(f.txtgaingroup, Keys.Enter)
        Assert.Equal(New Object() {"Commission", "Interest"}, f.listgngroup.Items.Cast(Of Object).ToArray())

        ' One entry for each group, each carrying the group's name as its description.
        Sql("insert into ExpDetails values(1, 'Rent', ?, '', 10)", Date.Today)
        Sql("insert into GainDetails values(1, 'Commission', ?, '', 20)", Date.Today)
        f.listexpgroup.SelectedItem = "Rent"
        f.btneditexpgroup.PerformClick()
        f.txtexpgroup.Text = "House Rent"
        Press(f.txtexpgroup, Keys.Enter)
        ' Renaming the group rewrites the description of its entries.
        Assert.Equal("House Rent", Sql("select Description from ExpDetails"))

        f.listexpgroup.SelectedItem = "House Rent"
        f.btnremoveexpgroup.PerformClick()
        f.listgngroup.SelectedItem = "Commission"
        f.btnremovegaingroup.PerformClick()
        Assert.Equal(New Object() {"Travel"}, f.listexpgroup.Items.Cast(Of Object).ToArray())
        Assert.Equal(New Object() {"Interest"}, f.listgngroup.Items.Cast(Of Object).ToArray())
        ' Removing each group deleted its one entry, so the summed counts are 0.
        Assert.Equal(0L, Sql("select (select count(*) from ExpDetails) + (select count(*) from GainDetails)"))
    End Sub
End Class
