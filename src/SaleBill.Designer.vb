<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaleBill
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SaleBill))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtname = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtbuy = New System.Windows.Forms.TextBox
        Me.txtbillno = New System.Windows.Forms.TextBox
        Me.billdate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.listbills = New System.Windows.Forms.ListBox
        Me.panelbuyer = New System.Windows.Forms.Panel
        Me.listbuyers = New System.Windows.Forms.ListBox
        Me.dgbilldetails = New System.Windows.Forms.DataGridView
        Me.Goods = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DiscountAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VATAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ActualRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SerialNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.table = New System.Windows.Forms.TableLayoutPanel
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtsrno = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtgoods = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblqty = New System.Windows.Forms.Label
        Me.txtrate = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtqty = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnaddgoods = New System.Windows.Forms.Button
        Me.txtdiscount = New System.Windows.Forms.TextBox
        Me.panelgoods = New System.Windows.Forms.Panel
        Me.listgoods = New System.Windows.Forms.ListBox
        Me.btnsaveprnt = New System.Windows.Forms.Button
        Me.panelsummary = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtgrandtotal = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txttax = New System.Windows.Forms.TextBox
        Me.txtremark = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbmode = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtamtpaid = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtnetamt = New System.Windows.Forms.TextBox
        Me.btnprint = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.btnsave = New System.Windows.Forms.Button
        Me.btnremove = New System.Windows.Forms.Button
        Me.btnedit = New System.Windows.Forms.Button
        Me.btnnew = New System.Windows.Forms.Button
        Me.lblrate = New System.Windows.Forms.Label
        Me.listremovegoods = New System.Windows.Forms.ListBox
        Me.lblaction = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panelbuyer.SuspendLayout()
        CType(Me.dgbilldetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.table.SuspendLayout()
        Me.panelgoods.SuspendLayout()
        Me.panelsummary.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 11)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1046, 36)
        Me.TableLayoutPanel1.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(477, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sale Bill"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtname)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtbuy)
        Me.GroupBox1.Controls.Add(Me.txtbillno)
        Me.GroupBox1.Controls.Add(Me.billdate)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(582, 91)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Billing Information"
        '
        'txtname
        '
        Me.txtname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtname.Location = New System.Drawing.Point(302, 53)
        Me.txtname.MaxLength = 50
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(267, 22)
        Me.txtname.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(251, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Name"
        '
        'txtbuy
        '
        Me.txtbuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbuy.Location = New System.Drawing.Point(302, 25)
        Me.txtbuy.MaxLength = 30
        Me.txtbuy.Name = "txtbuy"
        Me.txtbuy.Size = New System.Drawing.Size(267, 22)
        Me.txtbuy.TabIndex = 1
        '
        'txtbillno
        '
        Me.txtbillno.Enabled = False
        Me.txtbillno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbillno.Location = New System.Drawing.Point(59, 25)
        Me.txtbillno.Name = "txtbillno"
        Me.txtbillno.Size = New System.Drawing.Size(167, 22)
        Me.txtbillno.TabIndex = 3
        '
        'billdate
        '
        Me.billdate.CustomFormat = "dd-MMM-yyyy"
        Me.billdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.billdate.Location = New System.Drawing.Point(59, 54)
        Me.billdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.billdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.billdate.Name = "billdate"
        Me.billdate.Size = New System.Drawing.Size(167, 22)
        Me.billdate.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Bill No"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(251, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Buyer"
        '
        'listbills
        '
        Me.listbills.FormattingEnabled = True
        Me.listbills.ItemHeight = 16
        Me.listbills.Location = New System.Drawing.Point(601, 51)
        Me.listbills.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listbills.Name = "listbills"
        Me.listbills.Size = New System.Drawing.Size(198, 100)
        Me.listbills.TabIndex = 17
        '
        'panelbuyer
        '
        Me.panelbuyer.Controls.Add(Me.listbuyers)
        Me.panelbuyer.Location = New System.Drawing.Point(316, 101)
        Me.panelbuyer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panelbuyer.Name = "panelbuyer"
        Me.panelbuyer.Size = New System.Drawing.Size(265, 85)
        Me.panelbuyer.TabIndex = 77
        Me.panelbuyer.Visible = False
        '
        'listbuyers
        '
        Me.listbuyers.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listbuyers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listbuyers.FormattingEnabled = True
        Me.listbuyers.ItemHeight = 16
        Me.listbuyers.Location = New System.Drawing.Point(0, 0)
        Me.listbuyers.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listbuyers.Name = "listbuyers"
        Me.listbuyers.Size = New System.Drawing.Size(265, 84)
        Me.listbuyers.TabIndex = 4
        '
        'dgbilldetails
        '
        Me.dgbilldetails.AllowUserToAddRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgbilldetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgbilldetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgbilldetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Goods, Me.Rate, Me.Quantity, Me.Unit, Me.Discount, Me.DiscountAmt, Me.VAT, Me.VATAmount, Me.Amount, Me.ActualRate, Me.SerialNo})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgbilldetails.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgbilldetails.Location = New System.Drawing.Point(12, 154)
        Me.dgbilldetails.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dgbilldetails.Name = "dgbilldetails"
        Me.dgbilldetails.RowTemplate.Height = 24
        Me.dgbilldetails.Size = New System.Drawing.Size(1041, 194)
        Me.dgbilldetails.TabIndex = 78
        '
        'Goods
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Goods.DefaultCellStyle = DataGridViewCellStyle3
        Me.Goods.HeaderText = "Description"
        Me.Goods.Name = "Goods"
        Me.Goods.ReadOnly = True
        Me.Goods.Width = 220
        '
        'Rate
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rate.DefaultCellStyle = DataGridViewCellStyle4
        Me.Rate.HeaderText = "Rate"
        Me.Rate.MaxInputLength = 10
        Me.Rate.Name = "Rate"
        Me.Rate.Width = 60
        '
        'Quantity
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle5
        Me.Quantity.HeaderText = "Qty"
        Me.Quantity.MaxInputLength = 10
        Me.Quantity.Name = "Quantity"
        Me.Quantity.Width = 60
        '
        'Unit
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit.DefaultCellStyle = DataGridViewCellStyle6
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.ReadOnly = True
        Me.Unit.Width = 80
        '
        'Discount
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discount.DefaultCellStyle = DataGridViewCellStyle7
        Me.Discount.HeaderText = "Discount"
        Me.Discount.Name = "Discount"
        Me.Discount.ReadOnly = True
        '
        'DiscountAmt
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountAmt.DefaultCellStyle = DataGridViewCellStyle8
        Me.DiscountAmt.HeaderText = "Discount Amount"
        Me.DiscountAmt.Name = "DiscountAmt"
        Me.DiscountAmt.ReadOnly = True
        '
        'VAT
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VAT.DefaultCellStyle = DataGridViewCellStyle9
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        Me.VAT.Width = 50
        '
        'VATAmount
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VATAmount.DefaultCellStyle = DataGridViewCellStyle10
        Me.VATAmount.HeaderText = "VAT Amount"
        Me.VATAmount.Name = "VATAmount"
        Me.VATAmount.ReadOnly = True
        Me.VATAmount.Width = 90
        '
        'Amount
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle11
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        '
        'ActualRate
        '
        Me.ActualRate.HeaderText = "ActualRate"
        Me.ActualRate.Name = "ActualRate"
        Me.ActualRate.ReadOnly = True
        Me.ActualRate.Visible = False
        '
        'SerialNo
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialNo.DefaultCellStyle = DataGridViewCellStyle12
        Me.SerialNo.HeaderText = "Serial No"
        Me.SerialNo.Name = "SerialNo"
        Me.SerialNo.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.table)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 360)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(735, 96)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Goods Information"
        '
        'table
        '
        Me.table.ColumnCount = 7
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.52831!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.4717!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.table.Controls.Add(Me.Label16, 5, 0)
        Me.table.Controls.Add(Me.txtsrno, 1, 1)
        Me.table.Controls.Add(Me.Label15, 1, 0)
        Me.table.Controls.Add(Me.Label11, 0, 0)
        Me.table.Controls.Add(Me.txtgoods, 0, 1)
        Me.table.Controls.Add(Me.Label10, 4, 0)
        Me.table.Controls.Add(Me.lblqty, 4, 1)
        Me.table.Controls.Add(Me.txtrate, 3, 1)
        Me.table.Controls.Add(Me.Label20, 3, 0)
        Me.table.Controls.Add(Me.txtqty, 2, 1)
        Me.table.Controls.Add(Me.Label12, 2, 0)
        Me.table.Controls.Add(Me.btnaddgoods, 6, 1)
        Me.table.Controls.Add(Me.txtdiscount, 5, 1)
        Me.table.Location = New System.Drawing.Point(9, 26)
        Me.table.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.table.Name = "table"
        Me.table.RowCount = 2
        Me.table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.16129!))
        Me.table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.83871!))
        Me.table.Size = New System.Drawing.Size(720, 62)
        Me.table.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(554, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 17)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "Discount"
        '
        'txtsrno
        '
        Me.txtsrno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtsrno.Enabled = False
        Me.txtsrno.Location = New System.Drawing.Point(245, 33)
        Me.txtsrno.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtsrno.MaxLength = 30
        Me.txtsrno.Name = "txtsrno"
        Me.txtsrno.Size = New System.Drawing.Size(77, 22)
        Me.txtsrno.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(248, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 17)
        Me.Label15.TabIndex = 87
        Me.Label15.Text = "Serial No."
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(96, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 17)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Goods"
        '
        'txtgoods
        '
        Me.txtgoods.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtgoods.Location = New System.Drawing.Point(3, 33)
        Me.txtgoods.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtgoods.MaxLength = 50
        Me.txtgoods.Name = "txtgoods"
        Me.txtgoods.Size = New System.Drawing.Size(236, 22)
        Me.txtgoods.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(484, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Max Qty"
        '
        'lblqty
        '
        Me.lblqty.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblqty.AutoSize = True
        Me.lblqty.Location = New System.Drawing.Point(513, 36)
        Me.lblqty.Name = "lblqty"
        Me.lblqty.Size = New System.Drawing.Size(0, 17)
        Me.lblqty.TabIndex = 83
        '
        'txtrate
        '
        Me.txtrate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtrate.Location = New System.Drawing.Point(409, 33)
        Me.txtrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtrate.MaxLength = 15
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(60, 22)
        Me.txtrate.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(420, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 17)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Rate"
        '
        'txtqty
        '
        Me.txtqty.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtqty.Location = New System.Drawing.Point(338, 33)
        Me.txtqty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtqty.MaxLength = 10
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(50, 22)
        Me.txtqty.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(333, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 17)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Quantity"
        '
        'btnaddgoods
        '
        Me.btnaddgoods.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnaddgoods.Location = New System.Drawing.Point(641, 29)
        Me.btnaddgoods.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnaddgoods.Name = "btnaddgoods"
        Me.btnaddgoods.Size = New System.Drawing.Size(60, 30)
        Me.btnaddgoods.TabIndex = 9
        Me.btnaddgoods.Text = "Add"
        Me.btnaddgoods.UseVisualStyleBackColor = True
        '
        'txtdiscount
        '
        Me.txtdiscount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtdiscount.Location = New System.Drawing.Point(553, 33)
        Me.txtdiscount.Name = "txtdiscount"
        Me.txtdiscount.Size = New System.Drawing.Size(66, 22)
        Me.txtdiscount.TabIndex = 8
        '
        'panelgoods
        '
        Me.panelgoods.Controls.Add(Me.listgoods)
        Me.panelgoods.Location = New System.Drawing.Point(24, 446)
        Me.panelgoods.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panelgoods.Name = "panelgoods"
        Me.panelgoods.Size = New System.Drawing.Size(636, 85)
        Me.panelgoods.TabIndex = 80
        Me.panelgoods.Visible = False
        '
        'listgoods
        '
        Me.listgoods.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listgoods.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listgoods.FormattingEnabled = True
        Me.listgoods.ItemHeight = 16
        Me.listgoods.Location = New System.Drawing.Point(0, 0)
        Me.listgoods.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listgoods.Name = "listgoods"
        Me.listgoods.Size = New System.Drawing.Size(636, 84)
        Me.listgoods.TabIndex = 5
        '
        'btnsaveprnt
        '
        Me.btnsaveprnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaveprnt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaveprnt.Location = New System.Drawing.Point(647, 468)
        Me.btnsaveprnt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsaveprnt.Name = "btnsaveprnt"
        Me.btnsaveprnt.Size = New System.Drawing.Size(86, 74)
        Me.btnsaveprnt.TabIndex = 13
        Me.btnsaveprnt.Text = "Save Bill, Receipt && Print Bill"
        Me.btnsaveprnt.UseVisualStyleBackColor = True
        '
        'panelsummary
        '
        Me.panelsummary.Controls.Add(Me.Label14)
        Me.panelsummary.Controls.Add(Me.txtgrandtotal)
        Me.panelsummary.Controls.Add(Me.Label13)
        Me.panelsummary.Controls.Add(Me.txttax)
        Me.panelsummary.Controls.Add(Me.txtremark)
        Me.panelsummary.Controls.Add(Me.Label9)
        Me.panelsummary.Controls.Add(Me.cbmode)
        Me.panelsummary.Controls.Add(Me.Label8)
        Me.panelsummary.Controls.Add(Me.txtamtpaid)
        Me.panelsummary.Controls.Add(Me.Label2)
        Me.panelsummary.Controls.Add(Me.Label6)
        Me.panelsummary.Controls.Add(Me.txtnetamt)
        Me.panelsummary.Location = New System.Drawing.Point(753, 360)
        Me.panelsummary.Name = "panelsummary"
        Me.panelsummary.Size = New System.Drawing.Size(222, 182)
        Me.panelsummary.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 17)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "Grand Total"
        '
        'txtgrandtotal
        '
        Me.txtgrandtotal.Enabled = False
        Me.txtgrandtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgrandtotal.Location = New System.Drawing.Point(114, 56)
        Me.txtgrandtotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtgrandtotal.MaxLength = 50
        Me.txtgrandtotal.Name = "txtgrandtotal"
        Me.txtgrandtotal.Size = New System.Drawing.Size(100, 22)
        Me.txtgrandtotal.TabIndex = 111
        Me.txtgrandtotal.Text = "0"
        Me.txtgrandtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 17)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = "Total Tax"
        '
        'txttax
        '
        Me.txttax.Enabled = False
        Me.txttax.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttax.Location = New System.Drawing.Point(114, 30)
        Me.txttax.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txttax.MaxLength = 50
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(100, 22)
        Me.txttax.TabIndex = 109
        Me.txttax.Text = "0"
        Me.txttax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtremark
        '
        Me.txtremark.Location = New System.Drawing.Point(114, 139)
        Me.txtremark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtremark.MaxLength = 50
        Me.txtremark.Name = "txtremark"
        Me.txtremark.Size = New System.Drawing.Size(100, 22)
        Me.txtremark.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 17)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "Remark"
        '
        'cbmode
        '
        Me.cbmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmode.FormattingEnabled = True
        Me.cbmode.Items.AddRange(New Object() {"Cash", "Cheque", "DD", "Debit/Credit Card", "Transfer", "NA"})
        Me.cbmode.Location = New System.Drawing.Point(114, 111)
        Me.cbmode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbmode.Name = "cbmode"
        Me.cbmode.Size = New System.Drawing.Size(100, 24)
        Me.cbmode.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Payment Mode"
        '
        'txtamtpaid
        '
        Me.txtamtpaid.Location = New System.Drawing.Point(114, 82)
        Me.txtamtpaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtamtpaid.MaxLength = 20
        Me.txtamtpaid.Name = "txtamtpaid"
        Me.txtamtpaid.Size = New System.Drawing.Size(100, 22)
        Me.txtamtpaid.TabIndex = 10
        Me.txtamtpaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 17)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Net Amount"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 17)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Amount Paid"
        '
        'txtnetamt
        '
        Me.txtnetamt.Enabled = False
        Me.txtnetamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnetamt.Location = New System.Drawing.Point(114, 4)
        Me.txtnetamt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtnetamt.MaxLength = 50
        Me.txtnetamt.Name = "txtnetamt"
        Me.txtnetamt.Size = New System.Drawing.Size(100, 22)
        Me.txtnetamt.TabIndex = 99
        Me.txtnetamt.Text = "0"
        Me.txtnetamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnprint
        '
        Me.btnprint.Image = My.Resources.Resources.Printer_icon
        Me.btnprint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnprint.Location = New System.Drawing.Point(485, 508)
        Me.btnprint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(75, 34)
        Me.btnprint.TabIndex = 15
        Me.btnprint.Text = "Print"
        Me.btnprint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Image = My.Resources.Resources.Cancel_icon_16
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.Location = New System.Drawing.Point(566, 508)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 34)
        Me.btncancel.TabIndex = 16
        Me.btncancel.Text = "Close"
        Me.btncancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(404, 508)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(75, 34)
        Me.btnsave.TabIndex = 14
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnremove
        '
        Me.btnremove.Image = My.Resources.Resources.Remove_icon_16
        Me.btnremove.Location = New System.Drawing.Point(804, 121)
        Me.btnremove.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Size = New System.Drawing.Size(30, 30)
        Me.btnremove.TabIndex = 20
        Me.btnremove.UseVisualStyleBackColor = True
        '
        'btnedit
        '
        Me.btnedit.Image = My.Resources.Resources.Edit_icon__16
        Me.btnedit.Location = New System.Drawing.Point(804, 87)
        Me.btnedit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(30, 30)
        Me.btnedit.TabIndex = 19
        Me.btnedit.UseVisualStyleBackColor = True
        '
        'btnnew
        '
        Me.btnnew.Image = My.Resources.Resources.Add_icon_16
        Me.btnnew.Location = New System.Drawing.Point(804, 52)
        Me.btnnew.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnnew.Name = "btnnew"
        Me.btnnew.Size = New System.Drawing.Size(30, 30)
        Me.btnnew.TabIndex = 18
        Me.btnnew.UseVisualStyleBackColor = True
        '
        'lblrate
        '
        Me.lblrate.AutoSize = True
        Me.lblrate.Location = New System.Drawing.Point(867, 59)
        Me.lblrate.Name = "lblrate"
        Me.lblrate.Size = New System.Drawing.Size(0, 17)
        Me.lblrate.TabIndex = 82
        Me.lblrate.Visible = False
        '
        'listremovegoods
        '
        Me.listremovegoods.FormattingEnabled = True
        Me.listremovegoods.ItemHeight = 16
        Me.listremovegoods.Location = New System.Drawing.Point(840, 113)
        Me.listremovegoods.Name = "listremovegoods"
        Me.listremovegoods.Size = New System.Drawing.Size(116, 36)
        Me.listremovegoods.TabIndex = 85
        Me.listremovegoods.Visible = False
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(861, 59)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 86
        Me.lblaction.Visible = False
        '
        'SaleBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 547)
        Me.Controls.Add(Me.lblaction)
        Me.Controls.Add(Me.panelgoods)
        Me.Controls.Add(Me.lblrate)
        Me.Controls.Add(Me.panelsummary)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btnsaveprnt)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.panelbuyer)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.listremovegoods)
        Me.Controls.Add(Me.dgbilldetails)
        Me.Controls.Add(Me.btnremove)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.btnnew)
        Me.Controls.Add(Me.listbills)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SaleBill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sale Bill"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.panelbuyer.ResumeLayout(False)
        CType(Me.dgbilldetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.table.ResumeLayout(False)
        Me.table.PerformLayout()
        Me.panelgoods.ResumeLayout(False)
        Me.panelsummary.ResumeLayout(False)
        Me.panelsummary.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtbuy As System.Windows.Forms.TextBox
    Friend WithEvents txtbillno As System.Windows.Forms.TextBox
    Friend WithEvents billdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnremove As System.Windows.Forms.Button
    Friend WithEvents btnedit As System.Windows.Forms.Button
    Friend WithEvents btnnew As System.Windows.Forms.Button
    Friend WithEvents listbills As System.Windows.Forms.ListBox
    Friend WithEvents panelbuyer As System.Windows.Forms.Panel
    Friend WithEvents listbuyers As System.Windows.Forms.ListBox
    Friend WithEvents dgbilldetails As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtrate As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents btnaddgoods As System.Windows.Forms.Button
    Friend WithEvents txtgoods As System.Windows.Forms.TextBox
    Friend WithEvents panelgoods As System.Windows.Forms.Panel
    Friend WithEvents listgoods As System.Windows.Forms.ListBox
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnsaveprnt As System.Windows.Forms.Button
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents panelsummary As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtgrandtotal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents txtremark As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbmode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtamtpaid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtnetamt As System.Windows.Forms.TextBox
    Friend WithEvents lblrate As System.Windows.Forms.Label
    Friend WithEvents lblqty As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents listremovegoods As System.Windows.Forms.ListBox
    Friend WithEvents lblaction As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtsrno As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Goods As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VATAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActualRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtdiscount As System.Windows.Forms.TextBox
End Class
