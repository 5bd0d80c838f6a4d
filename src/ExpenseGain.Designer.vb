<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseGain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExpenseGain))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Expense = New System.Windows.Forms.TabPage
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnexpgetit = New System.Windows.Forms.Button
        Me.expensedate = New System.Windows.Forms.DateTimePicker
        Me.btnexpedit = New System.Windows.Forms.Button
        Me.listexpense = New System.Windows.Forms.ListBox
        Me.btnexpadd = New System.Windows.Forms.Button
        Me.btnexpremove = New System.Windows.Forms.Button
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lblexpsrno = New System.Windows.Forms.Label
        Me.lblexpenseaction = New System.Windows.Forms.Label
        Me.listexpensegroup = New System.Windows.Forms.ListBox
        Me.expdate = New System.Windows.Forms.DateTimePicker
        Me.txtexpamt = New System.Windows.Forms.TextBox
        Me.txtexpdesc = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Gain = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btngaingetit = New System.Windows.Forms.Button
        Me.dategn = New System.Windows.Forms.DateTimePicker
        Me.btngainedit = New System.Windows.Forms.Button
        Me.listgain = New System.Windows.Forms.ListBox
        Me.btngainadd = New System.Windows.Forms.Button
        Me.btngainremove = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblgainsrno = New System.Windows.Forms.Label
        Me.lblgnaction = New System.Windows.Forms.Label
        Me.listgaingroup = New System.Windows.Forms.ListBox
        Me.gaindate = New System.Windows.Forms.DateTimePicker
        Me.txtgainamt = New System.Windows.Forms.TextBox
        Me.txtgaindesc = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Groups = New System.Windows.Forms.TabPage
        Me.panelgain = New System.Windows.Forms.Panel
        Me.lblgainaction = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtgaingroup = New System.Windows.Forms.TextBox
        Me.btneditgaingroup = New System.Windows.Forms.Button
        Me.listgngroup = New System.Windows.Forms.ListBox
        Me.btnnewgaingroup = New System.Windows.Forms.Button
        Me.btnremovegaingroup = New System.Windows.Forms.Button
        Me.panelexp = New System.Windows.Forms.Panel
        Me.lblexpaction = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtexpgroup = New System.Windows.Forms.TextBox
        Me.btneditexpgroup = New System.Windows.Forms.Button
        Me.listexpgroup = New System.Windows.Forms.ListBox
        Me.btnnewexpgroup = New System.Windows.Forms.Button
        Me.btnremoveexpgroup = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Button7 = New System.Windows.Forms.Button
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.Button8 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Button11 = New System.Windows.Forms.Button
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Button12 = New System.Windows.Forms.Button
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker
        Me.Button13 = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Button16 = New System.Windows.Forms.Button
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtexpremark = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtgainremark = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Expense.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Gain.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Groups.SuspendLayout()
        Me.panelgain.SuspendLayout()
        Me.panelexp.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(815, 36)
        Me.TableLayoutPanel1.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(297, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Other Expense / Gain"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Expense)
        Me.TabControl1.Controls.Add(Me.Gain)
        Me.TabControl1.Controls.Add(Me.Groups)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 65)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(839, 235)
        Me.TabControl1.TabIndex = 0
        '
        'Expense
        '
        Me.Expense.Controls.Add(Me.Panel9)
        Me.Expense.Controls.Add(Me.Panel10)
        Me.Expense.Location = New System.Drawing.Point(4, 29)
        Me.Expense.Name = "Expense"
        Me.Expense.Padding = New System.Windows.Forms.Padding(3)
        Me.Expense.Size = New System.Drawing.Size(831, 202)
        Me.Expense.TabIndex = 3
        Me.Expense.Text = "Expense"
        Me.Expense.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.btnexpgetit)
        Me.Panel9.Controls.Add(Me.expensedate)
        Me.Panel9.Controls.Add(Me.btnexpedit)
        Me.Panel9.Controls.Add(Me.listexpense)
        Me.Panel9.Controls.Add(Me.btnexpadd)
        Me.Panel9.Controls.Add(Me.btnexpremove)
        Me.Panel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel9.Location = New System.Drawing.Point(392, 6)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(431, 163)
        Me.Panel9.TabIndex = 6
        '
        'btnexpgetit
        '
        Me.btnexpgetit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexpgetit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexpgetit.Location = New System.Drawing.Point(289, 124)
        Me.btnexpgetit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnexpgetit.Name = "btnexpgetit"
        Me.btnexpgetit.Size = New System.Drawing.Size(96, 33)
        Me.btnexpgetit.TabIndex = 12
        Me.btnexpgetit.Text = "Get It !"
        Me.btnexpgetit.UseVisualStyleBackColor = True
        '
        'expensedate
        '
        Me.expensedate.CustomFormat = "dd-MMM-yyyy"
        Me.expensedate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.expensedate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.expensedate.Location = New System.Drawing.Point(3, 127)
        Me.expensedate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.expensedate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.expensedate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.expensedate.Name = "expensedate"
        Me.expensedate.Size = New System.Drawing.Size(280, 23)
        Me.expensedate.TabIndex = 11
        '
        'btnexpedit
        '
        Me.btnexpedit.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.btnexpedit.Location = New System.Drawing.Point(391, 46)
        Me.btnexpedit.Name = "btnexpedit"
        Me.btnexpedit.Size = New System.Drawing.Size(35, 35)
        Me.btnexpedit.TabIndex = 9
        Me.btnexpedit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexpedit.UseVisualStyleBackColor = True
        '
        'listexpense
        '
        Me.listexpense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listexpense.FormattingEnabled = True
        Me.listexpense.ItemHeight = 16
        Me.listexpense.Location = New System.Drawing.Point(3, 3)
        Me.listexpense.Name = "listexpense"
        Me.listexpense.Size = New System.Drawing.Size(382, 116)
        Me.listexpense.TabIndex = 7
        '
        'btnexpadd
        '
        Me.btnexpadd.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.btnexpadd.Location = New System.Drawing.Point(391, 7)
        Me.btnexpadd.Name = "btnexpadd"
        Me.btnexpadd.Size = New System.Drawing.Size(35, 35)
        Me.btnexpadd.TabIndex = 8
        Me.btnexpadd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexpadd.UseVisualStyleBackColor = True
        '
        'btnexpremove
        '
        Me.btnexpremove.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.btnexpremove.Location = New System.Drawing.Point(391, 85)
        Me.btnexpremove.Name = "btnexpremove"
        Me.btnexpremove.Size = New System.Drawing.Size(35, 35)
        Me.btnexpremove.TabIndex = 10
        Me.btnexpremove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexpremove.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.listexpensegroup)
        Me.Panel10.Controls.Add(Me.txtexpremark)
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.lblexpsrno)
        Me.Panel10.Controls.Add(Me.lblexpenseaction)
        Me.Panel10.Controls.Add(Me.expdate)
        Me.Panel10.Controls.Add(Me.txtexpamt)
        Me.Panel10.Controls.Add(Me.txtexpdesc)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel10.Location = New System.Drawing.Point(8, 6)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(378, 163)
        Me.Panel10.TabIndex = 1
        '
        'lblexpsrno
        '
        Me.lblexpsrno.AutoSize = True
        Me.lblexpsrno.Location = New System.Drawing.Point(59, 133)
        Me.lblexpsrno.Name = "lblexpsrno"
        Me.lblexpsrno.Size = New System.Drawing.Size(0, 17)
        Me.lblexpsrno.TabIndex = 52
        Me.lblexpsrno.Visible = False
        '
        'lblexpenseaction
        '
        Me.lblexpenseaction.AutoSize = True
        Me.lblexpenseaction.Location = New System.Drawing.Point(3, 133)
        Me.lblexpenseaction.Name = "lblexpenseaction"
        Me.lblexpenseaction.Size = New System.Drawing.Size(0, 17)
        Me.lblexpenseaction.TabIndex = 51
        Me.lblexpenseaction.Visible = False
        '
        'listexpensegroup
        '
        Me.listexpensegroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listexpensegroup.FormattingEnabled = True
        Me.listexpensegroup.ItemHeight = 16
        Me.listexpensegroup.Location = New System.Drawing.Point(88, 43)
        Me.listexpensegroup.Name = "listexpensegroup"
        Me.listexpensegroup.Size = New System.Drawing.Size(285, 84)
        Me.listexpensegroup.TabIndex = 5
        Me.listexpensegroup.Visible = False
        '
        'expdate
        '
        Me.expdate.CustomFormat = "dd-MMM-yyyy"
        Me.expdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.expdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.expdate.Location = New System.Drawing.Point(88, 51)
        Me.expdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.expdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.expdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.expdate.Name = "expdate"
        Me.expdate.Size = New System.Drawing.Size(174, 23)
        Me.expdate.TabIndex = 3
        '
        'txtexpamt
        '
        Me.txtexpamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpamt.Location = New System.Drawing.Point(88, 114)
        Me.txtexpamt.Name = "txtexpamt"
        Me.txtexpamt.Size = New System.Drawing.Size(174, 23)
        Me.txtexpamt.TabIndex = 5
        '
        'txtexpdesc
        '
        Me.txtexpdesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpdesc.Location = New System.Drawing.Point(88, 19)
        Me.txtexpdesc.Name = "txtexpdesc"
        Me.txtexpdesc.Size = New System.Drawing.Size(285, 23)
        Me.txtexpdesc.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 17)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "Amount"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 17)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Date"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 17)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Description"
        '
        'Gain
        '
        Me.Gain.Controls.Add(Me.Panel3)
        Me.Gain.Controls.Add(Me.Panel4)
        Me.Gain.Location = New System.Drawing.Point(4, 29)
        Me.Gain.Name = "Gain"
        Me.Gain.Padding = New System.Windows.Forms.Padding(3)
        Me.Gain.Size = New System.Drawing.Size(831, 202)
        Me.Gain.TabIndex = 2
        Me.Gain.Text = "Gain"
        Me.Gain.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btngaingetit)
        Me.Panel3.Controls.Add(Me.dategn)
        Me.Panel3.Controls.Add(Me.btngainedit)
        Me.Panel3.Controls.Add(Me.listgain)
        Me.Panel3.Controls.Add(Me.btngainadd)
        Me.Panel3.Controls.Add(Me.btngainremove)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(392, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(433, 163)
        Me.Panel3.TabIndex = 6
        '
        'btngaingetit
        '
        Me.btngaingetit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngaingetit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngaingetit.Location = New System.Drawing.Point(289, 123)
        Me.btngaingetit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btngaingetit.Name = "btngaingetit"
        Me.btngaingetit.Size = New System.Drawing.Size(98, 34)
        Me.btngaingetit.TabIndex = 12
        Me.btngaingetit.Text = "Get It !"
        Me.btngaingetit.UseVisualStyleBackColor = True
        '
        'dategn
        '
        Me.dategn.CustomFormat = "dd-MMM-yyyy"
        Me.dategn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dategn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dategn.Location = New System.Drawing.Point(3, 127)
        Me.dategn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dategn.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.dategn.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.dategn.Name = "dategn"
        Me.dategn.Size = New System.Drawing.Size(280, 23)
        Me.dategn.TabIndex = 11
        '
        'btngainedit
        '
        Me.btngainedit.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.btngainedit.Location = New System.Drawing.Point(393, 46)
        Me.btngainedit.Name = "btngainedit"
        Me.btngainedit.Size = New System.Drawing.Size(35, 35)
        Me.btngainedit.TabIndex = 9
        Me.btngainedit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngainedit.UseVisualStyleBackColor = True
        '
        'listgain
        '
        Me.listgain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listgain.FormattingEnabled = True
        Me.listgain.ItemHeight = 16
        Me.listgain.Location = New System.Drawing.Point(3, 3)
        Me.listgain.Name = "listgain"
        Me.listgain.Size = New System.Drawing.Size(384, 116)
        Me.listgain.TabIndex = 7
        '
        'btngainadd
        '
        Me.btngainadd.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.btngainadd.Location = New System.Drawing.Point(393, 7)
        Me.btngainadd.Name = "btngainadd"
        Me.btngainadd.Size = New System.Drawing.Size(35, 35)
        Me.btngainadd.TabIndex = 8
        Me.btngainadd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngainadd.UseVisualStyleBackColor = True
        '
        'btngainremove
        '
        Me.btngainremove.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.btngainremove.Location = New System.Drawing.Point(393, 85)
        Me.btngainremove.Name = "btngainremove"
        Me.btngainremove.Size = New System.Drawing.Size(35, 35)
        Me.btngainremove.TabIndex = 10
        Me.btngainremove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngainremove.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.listgaingroup)
        Me.Panel4.Controls.Add(Me.txtgainremark)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.lblgainsrno)
        Me.Panel4.Controls.Add(Me.lblgnaction)
        Me.Panel4.Controls.Add(Me.gaindate)
        Me.Panel4.Controls.Add(Me.txtgainamt)
        Me.Panel4.Controls.Add(Me.txtgaindesc)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(8, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(378, 163)
        Me.Panel4.TabIndex = 1
        '
        'lblgainsrno
        '
        Me.lblgainsrno.AutoSize = True
        Me.lblgainsrno.Location = New System.Drawing.Point(3, 140)
        Me.lblgainsrno.Name = "lblgainsrno"
        Me.lblgainsrno.Size = New System.Drawing.Size(0, 17)
        Me.lblgainsrno.TabIndex = 54
        Me.lblgainsrno.Visible = False
        '
        'lblgnaction
        '
        Me.lblgnaction.AutoSize = True
        Me.lblgnaction.Location = New System.Drawing.Point(58, 140)
        Me.lblgnaction.Name = "lblgnaction"
        Me.lblgnaction.Size = New System.Drawing.Size(0, 17)
        Me.lblgnaction.TabIndex = 53
        Me.lblgnaction.Visible = False
        '
        'listgaingroup
        '
        Me.listgaingroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listgaingroup.FormattingEnabled = True
        Me.listgaingroup.ItemHeight = 16
        Me.listgaingroup.Location = New System.Drawing.Point(88, 43)
        Me.listgaingroup.Name = "listgaingroup"
        Me.listgaingroup.Size = New System.Drawing.Size(285, 84)
        Me.listgaingroup.TabIndex = 5
        Me.listgaingroup.Visible = False
        '
        'gaindate
        '
        Me.gaindate.CustomFormat = "dd-MMM-yyyy"
        Me.gaindate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gaindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.gaindate.Location = New System.Drawing.Point(88, 51)
        Me.gaindate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gaindate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.gaindate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.gaindate.Name = "gaindate"
        Me.gaindate.Size = New System.Drawing.Size(174, 23)
        Me.gaindate.TabIndex = 3
        '
        'txtgainamt
        '
        Me.txtgainamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgainamt.Location = New System.Drawing.Point(88, 108)
        Me.txtgainamt.Name = "txtgainamt"
        Me.txtgainamt.Size = New System.Drawing.Size(174, 23)
        Me.txtgainamt.TabIndex = 5
        '
        'txtgaindesc
        '
        Me.txtgaindesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgaindesc.Location = New System.Drawing.Point(88, 19)
        Me.txtgaindesc.Name = "txtgaindesc"
        Me.txtgaindesc.Size = New System.Drawing.Size(285, 23)
        Me.txtgaindesc.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Amount"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 17)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Date"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 17)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Description"
        '
        'Groups
        '
        Me.Groups.Controls.Add(Me.panelgain)
        Me.Groups.Controls.Add(Me.panelexp)
        Me.Groups.Location = New System.Drawing.Point(4, 29)
        Me.Groups.Name = "Groups"
        Me.Groups.Padding = New System.Windows.Forms.Padding(3)
        Me.Groups.Size = New System.Drawing.Size(831, 202)
        Me.Groups.TabIndex = 0
        Me.Groups.Text = "Groups"
        Me.Groups.UseVisualStyleBackColor = True
        '
        'panelgain
        '
        Me.panelgain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelgain.Controls.Add(Me.lblgainaction)
        Me.panelgain.Controls.Add(Me.Label4)
        Me.panelgain.Controls.Add(Me.txtgaingroup)
        Me.panelgain.Controls.Add(Me.btneditgaingroup)
        Me.panelgain.Controls.Add(Me.listgngroup)
        Me.panelgain.Controls.Add(Me.btnnewgaingroup)
        Me.panelgain.Controls.Add(Me.btnremovegaingroup)
        Me.panelgain.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelgain.Location = New System.Drawing.Point(433, 8)
        Me.panelgain.Name = "panelgain"
        Me.panelgain.Size = New System.Drawing.Size(351, 188)
        Me.panelgain.TabIndex = 7
        '
        'lblgainaction
        '
        Me.lblgainaction.AutoSize = True
        Me.lblgainaction.Location = New System.Drawing.Point(252, 1)
        Me.lblgainaction.Name = "lblgainaction"
        Me.lblgainaction.Size = New System.Drawing.Size(0, 17)
        Me.lblgainaction.TabIndex = 50
        Me.lblgainaction.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Gain Groups"
        '
        'txtgaingroup
        '
        Me.txtgaingroup.Location = New System.Drawing.Point(6, 154)
        Me.txtgaingroup.Name = "txtgaingroup"
        Me.txtgaingroup.Size = New System.Drawing.Size(299, 22)
        Me.txtgaingroup.TabIndex = 8
        '
        'btneditgaingroup
        '
        Me.btneditgaingroup.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.btneditgaingroup.Location = New System.Drawing.Point(311, 75)
        Me.btneditgaingroup.Name = "btneditgaingroup"
        Me.btneditgaingroup.Size = New System.Drawing.Size(35, 35)
        Me.btneditgaingroup.TabIndex = 11
        Me.btneditgaingroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btneditgaingroup.UseVisualStyleBackColor = True
        '
        'listgngroup
        '
        Me.listgngroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listgngroup.FormattingEnabled = True
        Me.listgngroup.ItemHeight = 16
        Me.listgngroup.Location = New System.Drawing.Point(3, 32)
        Me.listgngroup.Name = "listgngroup"
        Me.listgngroup.Size = New System.Drawing.Size(302, 116)
        Me.listgngroup.TabIndex = 9
        '
        'btnnewgaingroup
        '
        Me.btnnewgaingroup.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.btnnewgaingroup.Location = New System.Drawing.Point(311, 36)
        Me.btnnewgaingroup.Name = "btnnewgaingroup"
        Me.btnnewgaingroup.Size = New System.Drawing.Size(35, 35)
        Me.btnnewgaingroup.TabIndex = 10
        Me.btnnewgaingroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnnewgaingroup.UseVisualStyleBackColor = True
        '
        'btnremovegaingroup
        '
        Me.btnremovegaingroup.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.btnremovegaingroup.Location = New System.Drawing.Point(311, 114)
        Me.btnremovegaingroup.Name = "btnremovegaingroup"
        Me.btnremovegaingroup.Size = New System.Drawing.Size(35, 35)
        Me.btnremovegaingroup.TabIndex = 12
        Me.btnremovegaingroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnremovegaingroup.UseVisualStyleBackColor = True
        '
        'panelexp
        '
        Me.panelexp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelexp.Controls.Add(Me.lblexpaction)
        Me.panelexp.Controls.Add(Me.Label3)
        Me.panelexp.Controls.Add(Me.txtexpgroup)
        Me.panelexp.Controls.Add(Me.btneditexpgroup)
        Me.panelexp.Controls.Add(Me.listexpgroup)
        Me.panelexp.Controls.Add(Me.btnnewexpgroup)
        Me.panelexp.Controls.Add(Me.btnremoveexpgroup)
        Me.panelexp.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelexp.Location = New System.Drawing.Point(51, 9)
        Me.panelexp.Name = "panelexp"
        Me.panelexp.Size = New System.Drawing.Size(351, 188)
        Me.panelexp.TabIndex = 1
        '
        'lblexpaction
        '
        Me.lblexpaction.AutoSize = True
        Me.lblexpaction.Location = New System.Drawing.Point(255, 0)
        Me.lblexpaction.Name = "lblexpaction"
        Me.lblexpaction.Size = New System.Drawing.Size(0, 17)
        Me.lblexpaction.TabIndex = 37
        Me.lblexpaction.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 17)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Expense Groups"
        '
        'txtexpgroup
        '
        Me.txtexpgroup.Location = New System.Drawing.Point(6, 154)
        Me.txtexpgroup.Name = "txtexpgroup"
        Me.txtexpgroup.Size = New System.Drawing.Size(299, 22)
        Me.txtexpgroup.TabIndex = 2
        '
        'btneditexpgroup
        '
        Me.btneditexpgroup.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.btneditexpgroup.Location = New System.Drawing.Point(311, 75)
        Me.btneditexpgroup.Name = "btneditexpgroup"
        Me.btneditexpgroup.Size = New System.Drawing.Size(35, 35)
        Me.btneditexpgroup.TabIndex = 5
        Me.btneditexpgroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btneditexpgroup.UseVisualStyleBackColor = True
        '
        'listexpgroup
        '
        Me.listexpgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listexpgroup.FormattingEnabled = True
        Me.listexpgroup.ItemHeight = 16
        Me.listexpgroup.Location = New System.Drawing.Point(3, 32)
        Me.listexpgroup.Name = "listexpgroup"
        Me.listexpgroup.Size = New System.Drawing.Size(302, 116)
        Me.listexpgroup.TabIndex = 3
        '
        'btnnewexpgroup
        '
        Me.btnnewexpgroup.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.btnnewexpgroup.Location = New System.Drawing.Point(311, 36)
        Me.btnnewexpgroup.Name = "btnnewexpgroup"
        Me.btnnewexpgroup.Size = New System.Drawing.Size(35, 35)
        Me.btnnewexpgroup.TabIndex = 4
        Me.btnnewexpgroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnnewexpgroup.UseVisualStyleBackColor = True
        '
        'btnremoveexpgroup
        '
        Me.btnremoveexpgroup.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.btnremoveexpgroup.Location = New System.Drawing.Point(311, 114)
        Me.btnremoveexpgroup.Name = "btnremoveexpgroup"
        Me.btnremoveexpgroup.Size = New System.Drawing.Size(35, 35)
        Me.btnremoveexpgroup.TabIndex = 6
        Me.btnremoveexpgroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnremoveexpgroup.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Button7)
        Me.Panel5.Controls.Add(Me.DateTimePicker4)
        Me.Panel5.Controls.Add(Me.Button8)
        Me.Panel5.Controls.Add(Me.ListBox1)
        Me.Panel5.Controls.Add(Me.Button9)
        Me.Panel5.Controls.Add(Me.Button10)
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(343, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(329, 163)
        Me.Panel5.TabIndex = 39
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(215, 124)
        Me.Button7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(111, 34)
        Me.Button7.TabIndex = 47
        Me.Button7.Text = "Get It !"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CustomFormat = "dd-MMM-yyyy"
        Me.DateTimePicker4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Location = New System.Drawing.Point(3, 127)
        Me.DateTimePicker4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DateTimePicker4.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker4.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(206, 23)
        Me.DateTimePicker4.TabIndex = 47
        '
        'Button8
        '
        Me.Button8.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.Button8.Location = New System.Drawing.Point(291, 46)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(35, 35)
        Me.Button8.TabIndex = 42
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(3, 3)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(282, 116)
        Me.ListBox1.TabIndex = 0
        '
        'Button9
        '
        Me.Button9.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.Button9.Location = New System.Drawing.Point(291, 7)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(35, 35)
        Me.Button9.TabIndex = 41
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.Button10.Location = New System.Drawing.Point(291, 85)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(35, 35)
        Me.Button10.TabIndex = 43
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button11)
        Me.Panel6.Controls.Add(Me.DateTimePicker5)
        Me.Panel6.Controls.Add(Me.TextBox5)
        Me.Panel6.Controls.Add(Me.TextBox6)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(8, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(329, 163)
        Me.Panel6.TabIndex = 38
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Image = Global.Rapid_Inventory.My.Resources.Resources.Save_icon_16
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(88, 123)
        Me.Button11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 34)
        Me.Button11.TabIndex = 38
        Me.Button11.Text = "Save"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = True
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.CustomFormat = "dd-MMM-yyyy"
        Me.DateTimePicker5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Location = New System.Drawing.Point(88, 51)
        Me.DateTimePicker5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DateTimePicker5.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker5.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(238, 23)
        Me.DateTimePicker5.TabIndex = 46
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(88, 82)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 23)
        Me.TextBox5.TabIndex = 45
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(88, 19)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(238, 23)
        Me.TextBox6.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 17)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Amount"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 17)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Description"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button12)
        Me.Panel7.Controls.Add(Me.DateTimePicker6)
        Me.Panel7.Controls.Add(Me.Button13)
        Me.Panel7.Controls.Add(Me.ListBox2)
        Me.Panel7.Controls.Add(Me.Button14)
        Me.Panel7.Controls.Add(Me.Button15)
        Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(343, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(329, 163)
        Me.Panel7.TabIndex = 39
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(215, 124)
        Me.Button12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(111, 34)
        Me.Button12.TabIndex = 47
        Me.Button12.Text = "Get It !"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.CustomFormat = "dd-MMM-yyyy"
        Me.DateTimePicker6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker6.Location = New System.Drawing.Point(3, 127)
        Me.DateTimePicker6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DateTimePicker6.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker6.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(206, 23)
        Me.DateTimePicker6.TabIndex = 47
        '
        'Button13
        '
        Me.Button13.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.Button13.Location = New System.Drawing.Point(291, 46)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(35, 35)
        Me.Button13.TabIndex = 42
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        Me.ListBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(3, 3)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(282, 116)
        Me.ListBox2.TabIndex = 0
        '
        'Button14
        '
        Me.Button14.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.Button14.Location = New System.Drawing.Point(291, 7)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(35, 35)
        Me.Button14.TabIndex = 41
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.Button15.Location = New System.Drawing.Point(291, 85)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(35, 35)
        Me.Button15.TabIndex = 43
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Button16)
        Me.Panel8.Controls.Add(Me.DateTimePicker7)
        Me.Panel8.Controls.Add(Me.TextBox7)
        Me.Panel8.Controls.Add(Me.TextBox8)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(8, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(329, 163)
        Me.Panel8.TabIndex = 38
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Image = Global.Rapid_Inventory.My.Resources.Resources.Save_icon_16
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(88, 123)
        Me.Button16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 34)
        Me.Button16.TabIndex = 38
        Me.Button16.Text = "Save"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.UseVisualStyleBackColor = True
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.CustomFormat = "dd-MMM-yyyy"
        Me.DateTimePicker7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker7.Location = New System.Drawing.Point(88, 51)
        Me.DateTimePicker7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DateTimePicker7.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker7.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.Size = New System.Drawing.Size(238, 23)
        Me.DateTimePicker7.TabIndex = 46
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(88, 82)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 23)
        Me.TextBox7.TabIndex = 45
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(88, 19)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(238, 23)
        Me.TextBox8.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "Amount"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 17)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Date"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 17)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Description"
        '
        'txtexpremark
        '
        Me.txtexpremark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpremark.Location = New System.Drawing.Point(88, 85)
        Me.txtexpremark.MaxLength = 50
        Me.txtexpremark.Name = "txtexpremark"
        Me.txtexpremark.Size = New System.Drawing.Size(174, 23)
        Me.txtexpremark.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Remark"
        '
        'txtgainremark
        '
        Me.txtgainremark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgainremark.Location = New System.Drawing.Point(88, 79)
        Me.txtgainremark.MaxLength = 50
        Me.txtgainremark.Name = "txtgainremark"
        Me.txtgainremark.Size = New System.Drawing.Size(174, 23)
        Me.txtgainremark.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 17)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "Remark"
        '
        'ExpenseGain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 300)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExpenseGain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Other Expense / Gain"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Expense.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Gain.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Groups.ResumeLayout(False)
        Me.panelgain.ResumeLayout(False)
        Me.panelgain.PerformLayout()
        Me.panelexp.ResumeLayout(False)
        Me.panelexp.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Groups As System.Windows.Forms.TabPage
    Friend WithEvents panelexp As System.Windows.Forms.Panel
    Friend WithEvents panelgain As System.Windows.Forms.Panel
    Friend WithEvents listgngroup As System.Windows.Forms.ListBox
    Friend WithEvents btneditgaingroup As System.Windows.Forms.Button
    Friend WithEvents btnnewgaingroup As System.Windows.Forms.Button
    Friend WithEvents btnremovegaingroup As System.Windows.Forms.Button
    Friend WithEvents Gain As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btngaingetit As System.Windows.Forms.Button
    Friend WithEvents dategn As System.Windows.Forms.DateTimePicker
    Friend WithEvents btngainedit As System.Windows.Forms.Button
    Friend WithEvents listgain As System.Windows.Forms.ListBox
    Friend WithEvents btngainadd As System.Windows.Forms.Button
    Friend WithEvents btngainremove As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents gaindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtgainamt As System.Windows.Forms.TextBox
    Friend WithEvents txtgaindesc As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Expense As System.Windows.Forms.TabPage
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnexpgetit As System.Windows.Forms.Button
    Friend WithEvents expensedate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnexpedit As System.Windows.Forms.Button
    Friend WithEvents listexpense As System.Windows.Forms.ListBox
    Friend WithEvents btnexpadd As System.Windows.Forms.Button
    Friend WithEvents btnexpremove As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents expdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtexpamt As System.Windows.Forms.TextBox
    Friend WithEvents txtexpdesc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btneditexpgroup As System.Windows.Forms.Button
    Friend WithEvents listexpgroup As System.Windows.Forms.ListBox
    Friend WithEvents btnnewexpgroup As System.Windows.Forms.Button
    Friend WithEvents btnremoveexpgroup As System.Windows.Forms.Button
    Friend WithEvents txtgaingroup As System.Windows.Forms.TextBox
    Friend WithEvents txtexpgroup As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents listexpensegroup As System.Windows.Forms.ListBox
    Friend WithEvents listgaingroup As System.Windows.Forms.ListBox
    Friend WithEvents lblexpaction As System.Windows.Forms.Label
    Friend WithEvents lblgainaction As System.Windows.Forms.Label
    Friend WithEvents lblexpenseaction As System.Windows.Forms.Label
    Friend WithEvents lblexpsrno As System.Windows.Forms.Label
    Friend WithEvents lblgainsrno As System.Windows.Forms.Label
    Friend WithEvents lblgnaction As System.Windows.Forms.Label
    Friend WithEvents txtexpremark As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtgainremark As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
