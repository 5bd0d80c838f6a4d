' The main window (behind a trial date ahead): its menus and toolbar open their screens inside it,
' the discount calculator, About, and Exit.
Public Class MainTests
    Inherits Ui

    ''' <summary>
    ''' Writes an Exp row three days after today and one Security row before Open, so both are in
    ''' the store when Main loads; each test here that opens Main goes through this helper.
    ''' </summary>
    Private Function OpenMain() As Main
        Sql("insert into [Exp] values (?)", Today.AddDays(3))
        Sql("insert into [Security] values (123456789, 'Lock')")
        Return Open(Of Main)()
    End Function

    <Fact>
    Public Sub EachMenuAndToolbarItemOpensItsScreenInside()
        Dim f As Main = OpenMain()
        ' Each row pairs a clickable item with the form type it must open. For the four items that
        ' share the Report form, it also holds the title Label1 must carry. Toolbar labels repeat
        ' screens the menus already open, so those types appear twice.
        Dim items As New List(Of Tuple(Of ToolStripItem, Type, String)) From {
            Tuple.Create(Of ToolStripItem, Type, String)(f.FirmToolStripMenuItem1, GetType(Firm), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.DealerToolStripMenuItem1, GetType(Dealer), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.BuyerToolStripMenuItem, GetType(Buyer), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.GoodsToolStripMenuItem, GetType(Goods), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.ConfigureToolStripMenuItem, GetType(Configure), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.StockToolStripMenuItem1, GetType(Stock), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.SearchTrackToolStripMenuItem, GetType(Search), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.OtherExpenseGainToolStripMenuItem, GetType(ExpenseGain), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.BackupRestoreToolStripMenuItem, GetType(BackupRestore), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.SaleToolStripMenuItem, GetType(SaleBill), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.PurchaseToolStripMenuItem, GetType(PurchaseBill), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.ReceiptToolStripMenuItem, GetType(Receipt), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.AnalyseRequiToolStripMenuItem, GetType(AnalyseReq), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.DiscountCalcToolStripMenuItem, GetType(Discount), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.PrintConfigToolStripMenuItem, GetType(PrintConfig), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.RegisterToolStripMenuItem, GetType(Register), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.PurchaseReportToolStripMenuItem, GetType(Report), "Purchase Report"),
            Tuple.Create(Of ToolStripItem, Type, String)(f.SaleReportToolStripMenuItem, GetType(Report), "Sale Report"),
            Tuple.Create(Of ToolStripItem, Type, String)(f.SalePurchaseReportToolStripMenuItem, GetType(Report), "Sale-Purchase Report"),
            Tuple.Create(Of ToolStripItem, Type, String)(f.SaleLedgerToolStripMenuItem, GetType(Report), "Ledger"),
            Tuple.Create(Of ToolStripItem, Type, String)(f.StockReportToolStripMenuItem, GetType(StockReport), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.DealersToolStripMenuItem, GetType(ListDealers), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.OtherExpenseGainToolStripMenuItem1, GetType(ExpGainReport), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.AboutRapidEnventoryToolStripMenuItem, GetType(About), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.lblsalebill, GetType(SaleBill), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.lblpurchasebill, GetType(PurchaseBill), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.lblreceipt, GetType(Receipt), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.lblstock, GetType(Stock), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.ToolStripLabel1, GetType(AnalyseReq), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.ToolStripLabel2, GetType(Search), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.ToolStripLabel3, GetType(ExpenseGain), Nothing),
            Tuple.Create(Of ToolStripItem, Type, String)(f.ToolStripLabel4, GetType(Discount), Nothing)}
        For Each it In items
            ' Taken before the click so that children opened by earlier rows, which stay open, are
            ' not counted as this row's result.
            Dim before As Form() = f.MdiChildren
            it.Item1.PerformClick()
            ' Lets queued window messages run so the form opened by the click is shown and listed
            ' as a child before MdiChildren is read again.
            Application.DoEvents()
            ' Except compares forms by reference, so a second click that reused an instance
            ' already open would leave this empty and fail the next check; each click must add
            ' exactly one new child.
            Dim opened As Form() = f.MdiChildren.Except(before).ToArray()
            ' Passing the item's text as the message makes a failure name the item that went
            ' wrong.
            Assert.True(opened.Length = 1, it.Item1.Text)
            Assert.IsType(it.Item2, opened(0))
            Assert.True(opened(0).Visible, it.Item1.Text)
            ' The cast only runs for rows with a title, and every such row expects a Report, so it
            ' never meets another form type.
            If it.Item3 IsNot Nothing Then Assert.Equal(it.Item3, CType(opened(0), Report).Label1.Text)
        Next
        ' Checked once after the loop: no click anywhere may have raised a message.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub DiscountGivesDiscountAndNet()
        ' The labels follow the text boxes with no button pressed: 10 percent of 250 gives 25, and
        ' 250 less 25 gives 225. A discount that is not a number blanks the net amount rather than
        ' keeping the last result.
        Dim f As Discount = Open(Of Discount)()
        f.txtamount.Text = "250"
        f.txtdiscount.Text = "10"
        Assert.Equal("25", f.lbldiscount.Text)
        Assert.Equal("225", f.lblnetamount.Text)
        f.txtdiscount.Text = "x"
        Assert.Equal("", f.lblnetamount.Text)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim f As About = Open(Of About)()
        Assert.Equal("Rapid Inventory", f.lbltitle.Text)
        Assert.Equal("Version 1.0.0", f.lblversion.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesEverything()
        Dim f As Main = OpenMain()
        ' A child is opened first, so the check below covers an MDI child as well as Main itself.
        f.FirmToolStripMenuItem1.PerformClick()
        f.ExitToolStripMenuItem.PerformClick()
        ' Every form still listed in OpenForms must be disposed once Exit has run.
        Assert.All(Application.OpenForms.Cast(Of Form), Sub(x) Assert.True(x.IsDisposed))
        ' A second Main and a separate top-level Login, which is not its child, show that closing
        ' Main also disposes forms it does not hold as children.
        Dim g As Main = OpenMain()
        Dim other As Login = Open(Of Login)()
        g.Close()
        Assert.True(other.IsDisposed)
    End Sub
End Class
