<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MasterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DealerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuyerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoodsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchTrackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherExpenseGainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupRestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BillsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FutureRequirementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalyseRequiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiscountCalcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaleReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalePurchaseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaleLedgerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DealersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherExpenseGainToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutRapidEnventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblsalebill = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblpurchasebill = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblreceipt = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblstock = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasterToolStripMenuItem1, Me.BillsToolStripMenuItem, Me.FutureRequirementToolStripMenuItem, Me.UtilitiesToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1155, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MasterToolStripMenuItem1
        '
        Me.MasterToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirmToolStripMenuItem1, Me.DealerToolStripMenuItem1, Me.BuyerToolStripMenuItem, Me.GoodsToolStripMenuItem, Me.ConfigureToolStripMenuItem, Me.StockToolStripMenuItem1, Me.SearchTrackToolStripMenuItem, Me.OtherExpenseGainToolStripMenuItem, Me.BackupRestoreToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.MasterToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MasterToolStripMenuItem1.Name = "MasterToolStripMenuItem1"
        Me.MasterToolStripMenuItem1.Size = New System.Drawing.Size(66, 24)
        Me.MasterToolStripMenuItem1.Text = "&Master"
        '
        'FirmToolStripMenuItem1
        '
        Me.FirmToolStripMenuItem1.Name = "FirmToolStripMenuItem1"
        Me.FirmToolStripMenuItem1.Size = New System.Drawing.Size(241, 24)
        Me.FirmToolStripMenuItem1.Text = "Firm"
        '
        'DealerToolStripMenuItem1
        '
        Me.DealerToolStripMenuItem1.Name = "DealerToolStripMenuItem1"
        Me.DealerToolStripMenuItem1.Size = New System.Drawing.Size(241, 24)
        Me.DealerToolStripMenuItem1.Text = "&Dealer"
        '
        'BuyerToolStripMenuItem
        '
        Me.BuyerToolStripMenuItem.Name = "BuyerToolStripMenuItem"
        Me.BuyerToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.BuyerToolStripMenuItem.Text = "&Buyer"
        '
        'GoodsToolStripMenuItem
        '
        Me.GoodsToolStripMenuItem.Name = "GoodsToolStripMenuItem"
        Me.GoodsToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.GoodsToolStripMenuItem.Text = "&Goods"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        Me.ConfigureToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.ConfigureToolStripMenuItem.Text = "&Configure"
        '
        'StockToolStripMenuItem1
        '
        Me.StockToolStripMenuItem1.Name = "StockToolStripMenuItem1"
        Me.StockToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.StockToolStripMenuItem1.Size = New System.Drawing.Size(241, 24)
        Me.StockToolStripMenuItem1.Text = "S&tock"
        '
        'SearchTrackToolStripMenuItem
        '
        Me.SearchTrackToolStripMenuItem.Name = "SearchTrackToolStripMenuItem"
        Me.SearchTrackToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.SearchTrackToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.SearchTrackToolStripMenuItem.Text = "&Search / Track"
        '
        'OtherExpenseGainToolStripMenuItem
        '
        Me.OtherExpenseGainToolStripMenuItem.Name = "OtherExpenseGainToolStripMenuItem"
        Me.OtherExpenseGainToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.OtherExpenseGainToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.OtherExpenseGainToolStripMenuItem.Text = "&Other Expense / Gain"
        '
        'BackupRestoreToolStripMenuItem
        '
        Me.BackupRestoreToolStripMenuItem.Name = "BackupRestoreToolStripMenuItem"
        Me.BackupRestoreToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.BackupRestoreToolStripMenuItem.Text = "Back&up / Restore"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(238, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'BillsToolStripMenuItem
        '
        Me.BillsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaleToolStripMenuItem, Me.PurchaseToolStripMenuItem, Me.ReceiptToolStripMenuItem})
        Me.BillsToolStripMenuItem.Name = "BillsToolStripMenuItem"
        Me.BillsToolStripMenuItem.Size = New System.Drawing.Size(48, 24)
        Me.BillsToolStripMenuItem.Text = "&Bills"
        '
        'SaleToolStripMenuItem
        '
        Me.SaleToolStripMenuItem.Name = "SaleToolStripMenuItem"
        Me.SaleToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.SaleToolStripMenuItem.Size = New System.Drawing.Size(160, 24)
        Me.SaleToolStripMenuItem.Text = "&Sale"
        '
        'PurchaseToolStripMenuItem
        '
        Me.PurchaseToolStripMenuItem.Name = "PurchaseToolStripMenuItem"
        Me.PurchaseToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.PurchaseToolStripMenuItem.Size = New System.Drawing.Size(160, 24)
        Me.PurchaseToolStripMenuItem.Text = "&Purchase"
        '
        'ReceiptToolStripMenuItem
        '
        Me.ReceiptToolStripMenuItem.Name = "ReceiptToolStripMenuItem"
        Me.ReceiptToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ReceiptToolStripMenuItem.Size = New System.Drawing.Size(160, 24)
        Me.ReceiptToolStripMenuItem.Text = "&Receipt"
        '
        'FutureRequirementToolStripMenuItem
        '
        Me.FutureRequirementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnalyseRequiToolStripMenuItem})
        Me.FutureRequirementToolStripMenuItem.Name = "FutureRequirementToolStripMenuItem"
        Me.FutureRequirementToolStripMenuItem.Size = New System.Drawing.Size(151, 24)
        Me.FutureRequirementToolStripMenuItem.Text = "&Future Requirement"
        '
        'AnalyseRequiToolStripMenuItem
        '
        Me.AnalyseRequiToolStripMenuItem.Name = "AnalyseRequiToolStripMenuItem"
        Me.AnalyseRequiToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.AnalyseRequiToolStripMenuItem.Size = New System.Drawing.Size(242, 24)
        Me.AnalyseRequiToolStripMenuItem.Text = "&Analyse Requirement"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiscountCalcToolStripMenuItem, Me.PrintConfigToolStripMenuItem, Me.TestToolStripMenuItem, Me.RegisterToolStripMenuItem})
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(71, 24)
        Me.UtilitiesToolStripMenuItem.Text = "&Utilities"
        '
        'DiscountCalcToolStripMenuItem
        '
        Me.DiscountCalcToolStripMenuItem.Name = "DiscountCalcToolStripMenuItem"
        Me.DiscountCalcToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.DiscountCalcToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.DiscountCalcToolStripMenuItem.Text = "&Discount Calc"
        '
        'PrintConfigToolStripMenuItem
        '
        Me.PrintConfigToolStripMenuItem.Name = "PrintConfigToolStripMenuItem"
        Me.PrintConfigToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.PrintConfigToolStripMenuItem.Text = "&Print Config"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.TestToolStripMenuItem.Text = "&Surrender License"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.RegisterToolStripMenuItem.Text = "&Register - Rapid Inv"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseReportToolStripMenuItem, Me.SaleReportToolStripMenuItem, Me.SalePurchaseReportToolStripMenuItem, Me.SaleLedgerToolStripMenuItem, Me.StockReportToolStripMenuItem, Me.DealersToolStripMenuItem, Me.OtherExpenseGainToolStripMenuItem1})
        Me.ReportsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.ReportsToolStripMenuItem.Text = "&Reports"
        '
        'PurchaseReportToolStripMenuItem
        '
        Me.PurchaseReportToolStripMenuItem.Name = "PurchaseReportToolStripMenuItem"
        Me.PurchaseReportToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.PurchaseReportToolStripMenuItem.Text = "&Purchase Report"
        '
        'SaleReportToolStripMenuItem
        '
        Me.SaleReportToolStripMenuItem.Name = "SaleReportToolStripMenuItem"
        Me.SaleReportToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.SaleReportToolStripMenuItem.Text = "&Sale Report"
        '
        'SalePurchaseReportToolStripMenuItem
        '
        Me.SalePurchaseReportToolStripMenuItem.Name = "SalePurchaseReportToolStripMenuItem"
        Me.SalePurchaseReportToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.SalePurchaseReportToolStripMenuItem.Text = "Sale-Purchase Report"
        '
        'SaleLedgerToolStripMenuItem
        '
        Me.SaleLedgerToolStripMenuItem.Name = "SaleLedgerToolStripMenuItem"
        Me.SaleLedgerToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.SaleLedgerToolStripMenuItem.Text = "&Ledger"
        '
        'StockReportToolStripMenuItem
        '
        Me.StockReportToolStripMenuItem.Name = "StockReportToolStripMenuItem"
        Me.StockReportToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.StockReportToolStripMenuItem.Text = "S&tock Report"
        '
        'DealersToolStripMenuItem
        '
        Me.DealersToolStripMenuItem.Name = "DealersToolStripMenuItem"
        Me.DealersToolStripMenuItem.Size = New System.Drawing.Size(219, 24)
        Me.DealersToolStripMenuItem.Text = "&Dealers"
        '
        'OtherExpenseGainToolStripMenuItem1
        '
        Me.OtherExpenseGainToolStripMenuItem1.Name = "OtherExpenseGainToolStripMenuItem1"
        Me.OtherExpenseGainToolStripMenuItem1.Size = New System.Drawing.Size(219, 24)
        Me.OtherExpenseGainToolStripMenuItem1.Text = "&Other Expense/Gain"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutRapidEnventoryToolStripMenuItem})
        Me.AboutToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'AboutRapidEnventoryToolStripMenuItem
        '
        Me.AboutRapidEnventoryToolStripMenuItem.Name = "AboutRapidEnventoryToolStripMenuItem"
        Me.AboutRapidEnventoryToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.AboutRapidEnventoryToolStripMenuItem.Text = "&About Rapid Inventory"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblsalebill, Me.ToolStripSeparator1, Me.lblpurchasebill, Me.ToolStripSeparator2, Me.lblreceipt, Me.ToolStripSeparator3, Me.lblstock, Me.ToolStripSeparator4, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 28)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1155, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblsalebill
        '
        Me.lblsalebill.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsalebill.Name = "lblsalebill"
        Me.lblsalebill.Size = New System.Drawing.Size(88, 22)
        Me.lblsalebill.Text = "F1. Sale Bill"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'lblpurchasebill
        '
        Me.lblpurchasebill.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpurchasebill.Name = "lblpurchasebill"
        Me.lblpurchasebill.Size = New System.Drawing.Size(123, 22)
        Me.lblpurchasebill.Text = "F2. Purchase Bill"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblreceipt
        '
        Me.lblreceipt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreceipt.Name = "lblreceipt"
        Me.lblreceipt.Size = New System.Drawing.Size(86, 22)
        Me.lblreceipt.Text = "F3. Receipt"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'lblstock
        '
        Me.lblstock.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstock.Name = "lblstock"
        Me.lblstock.Size = New System.Drawing.Size(124, 22)
        Me.lblstock.Text = "F4. Stock Details"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripLabel1.Text = "F5. Analyse Requirement"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripLabel2.Text = "F6. Search / Track"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripLabel3.Text = "F7. Other Expense/Gain"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripLabel4.Text = "F8. Discount Calc"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1155, 723)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rapid Inventory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MasterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DealerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoodsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BillsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblsalebill As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblpurchasebill As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblreceipt As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblstock As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FutureRequirementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalyseRequiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PurchaseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaleReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DealersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutRapidEnventoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaleLedgerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalePurchaseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchTrackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StockToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents OtherExpenseGainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherExpenseGainToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupRestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiscountCalcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
