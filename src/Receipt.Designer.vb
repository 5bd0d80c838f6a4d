<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Receipt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Receipt))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.listreceiptno = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnremove = New System.Windows.Forms.Button()
        Me.btnedit = New System.Windows.Forms.Button()
        Me.btnnew = New System.Windows.Forms.Button()
        Me.panelreceipt = New System.Windows.Forms.Panel()
        Me.receiptdate = New System.Windows.Forms.DateTimePicker()
        Me.cbmode = New System.Windows.Forms.ComboBox()
        Me.txtremark = New System.Windows.Forms.TextBox()
        Me.txtpaidamt = New System.Windows.Forms.TextBox()
        Me.txtreceiptno = New System.Windows.Forms.TextBox()
        Me.txttotalpaid = New System.Windows.Forms.TextBox()
        Me.txttotaldue = New System.Windows.Forms.TextBox()
        Me.txttotalbill = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.txtbuyer = New System.Windows.Forms.TextBox()
        Me.listbuyers = New System.Windows.Forms.ListBox()
        Me.panelbuyer = New System.Windows.Forms.Panel()
        Me.btnsaveprnt = New System.Windows.Forms.Button()
        Me.txtbillno = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelreceipt.SuspendLayout()
        Me.panelbuyer.SuspendLayout()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(561, 36)
        Me.TableLayoutPanel1.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(238, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Receipt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 17)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Buyer"
        '
        'listreceiptno
        '
        Me.listreceiptno.FormattingEnabled = True
        Me.listreceiptno.ItemHeight = 16
        Me.listreceiptno.Location = New System.Drawing.Point(385, 53)
        Me.listreceiptno.Name = "listreceiptno"
        Me.listreceiptno.Size = New System.Drawing.Size(151, 100)
        Me.listreceiptno.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(297, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 17)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Receipt No."
        '
        'btnremove
        '
        Me.btnremove.Image = My.Resources.Resources.Remove_icon_16
        Me.btnremove.Location = New System.Drawing.Point(543, 121)
        Me.btnremove.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Size = New System.Drawing.Size(30, 30)
        Me.btnremove.TabIndex = 18
        Me.btnremove.UseVisualStyleBackColor = True
        '
        'btnedit
        '
        Me.btnedit.Image = My.Resources.Resources.Edit_icon__16
        Me.btnedit.Location = New System.Drawing.Point(543, 87)
        Me.btnedit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(30, 30)
        Me.btnedit.TabIndex = 17
        Me.btnedit.UseVisualStyleBackColor = True
        '
        'btnnew
        '
        Me.btnnew.Image = My.Resources.Resources.Add_icon_16
        Me.btnnew.Location = New System.Drawing.Point(543, 53)
        Me.btnnew.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnnew.Name = "btnnew"
        Me.btnnew.Size = New System.Drawing.Size(30, 30)
        Me.btnnew.TabIndex = 16
        Me.btnnew.UseVisualStyleBackColor = True
        '
        'panelreceipt
        '
        Me.panelreceipt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelreceipt.Controls.Add(Me.receiptdate)
        Me.panelreceipt.Controls.Add(Me.cbmode)
        Me.panelreceipt.Controls.Add(Me.txtremark)
        Me.panelreceipt.Controls.Add(Me.txtpaidamt)
        Me.panelreceipt.Controls.Add(Me.txtreceiptno)
        Me.panelreceipt.Controls.Add(Me.txttotalpaid)
        Me.panelreceipt.Controls.Add(Me.txttotaldue)
        Me.panelreceipt.Controls.Add(Me.txttotalbill)
        Me.panelreceipt.Controls.Add(Me.Label11)
        Me.panelreceipt.Controls.Add(Me.Label10)
        Me.panelreceipt.Controls.Add(Me.Label9)
        Me.panelreceipt.Controls.Add(Me.Label8)
        Me.panelreceipt.Controls.Add(Me.Panel2)
        Me.panelreceipt.Controls.Add(Me.Label7)
        Me.panelreceipt.Controls.Add(Me.Label6)
        Me.panelreceipt.Controls.Add(Me.Label5)
        Me.panelreceipt.Controls.Add(Me.Label4)
        Me.panelreceipt.Location = New System.Drawing.Point(12, 158)
        Me.panelreceipt.Name = "panelreceipt"
        Me.panelreceipt.Size = New System.Drawing.Size(560, 216)
        Me.panelreceipt.TabIndex = 3
        '
        'receiptdate
        '
        Me.receiptdate.CustomFormat = "dd-MMM-yyyy"
        Me.receiptdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.receiptdate.Location = New System.Drawing.Point(340, 76)
        Me.receiptdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.receiptdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.receiptdate.Name = "receiptdate"
        Me.receiptdate.Size = New System.Drawing.Size(140, 22)
        Me.receiptdate.TabIndex = 7
        '
        'cbmode
        '
        Me.cbmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmode.FormattingEnabled = True
        Me.cbmode.Items.AddRange(New Object() {"Cash", "Cheque", "DD", "Debit/Credit Card", "Transfer"})
        Me.cbmode.Location = New System.Drawing.Point(118, 146)
        Me.cbmode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbmode.Name = "cbmode"
        Me.cbmode.Size = New System.Drawing.Size(120, 24)
        Me.cbmode.TabIndex = 9
        '
        'txtremark
        '
        Me.txtremark.Location = New System.Drawing.Point(118, 180)
        Me.txtremark.MaxLength = 50
        Me.txtremark.Name = "txtremark"
        Me.txtremark.Size = New System.Drawing.Size(120, 22)
        Me.txtremark.TabIndex = 10
        '
        'txtpaidamt
        '
        Me.txtpaidamt.Location = New System.Drawing.Point(118, 112)
        Me.txtpaidamt.MaxLength = 20
        Me.txtpaidamt.Name = "txtpaidamt"
        Me.txtpaidamt.Size = New System.Drawing.Size(120, 22)
        Me.txtpaidamt.TabIndex = 8
        '
        'txtreceiptno
        '
        Me.txtreceiptno.Enabled = False
        Me.txtreceiptno.Location = New System.Drawing.Point(118, 78)
        Me.txtreceiptno.Name = "txtreceiptno"
        Me.txtreceiptno.Size = New System.Drawing.Size(120, 22)
        Me.txtreceiptno.TabIndex = 6
        '
        'txttotalpaid
        '
        Me.txttotalpaid.Enabled = False
        Me.txttotalpaid.Location = New System.Drawing.Point(142, 36)
        Me.txttotalpaid.Name = "txttotalpaid"
        Me.txttotalpaid.Size = New System.Drawing.Size(120, 22)
        Me.txttotalpaid.TabIndex = 5
        '
        'txttotaldue
        '
        Me.txttotaldue.Enabled = False
        Me.txttotaldue.Location = New System.Drawing.Point(360, 8)
        Me.txttotaldue.Name = "txttotaldue"
        Me.txttotaldue.Size = New System.Drawing.Size(120, 22)
        Me.txttotaldue.TabIndex = 4
        '
        'txttotalbill
        '
        Me.txttotalbill.Enabled = False
        Me.txttotalbill.Location = New System.Drawing.Point(142, 8)
        Me.txttotalbill.Name = "txttotalbill"
        Me.txttotalbill.Size = New System.Drawing.Size(120, 22)
        Me.txttotalbill.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 183)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 17)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Remark"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 17)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Payment Mode"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 17)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Receipt No"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(244, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 17)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Receipt Date"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(3, 66)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(550, 3)
        Me.Panel2.TabIndex = 38
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 17)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Paid Amount"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(268, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 17)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Amount Due"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 17)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Total Paid Amount"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 17)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Total Bill Amount"
        '
        'btnprint
        '
        Me.btnprint.Image = My.Resources.Resources.Printer_icon
        Me.btnprint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnprint.Location = New System.Drawing.Point(416, 379)
        Me.btnprint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(75, 34)
        Me.btnprint.TabIndex = 13
        Me.btnprint.Text = "Print"
        Me.btnprint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Image = My.Resources.Resources.Cancel_icon_16
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.Location = New System.Drawing.Point(497, 379)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 34)
        Me.btncancel.TabIndex = 14
        Me.btncancel.Text = "Close"
        Me.btncancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(335, 379)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(75, 34)
        Me.btnsave.TabIndex = 12
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'txtbuyer
        '
        Me.txtbuyer.Location = New System.Drawing.Point(63, 63)
        Me.txtbuyer.MaxLength = 30
        Me.txtbuyer.Name = "txtbuyer"
        Me.txtbuyer.Size = New System.Drawing.Size(228, 22)
        Me.txtbuyer.TabIndex = 1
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
        Me.listbuyers.Size = New System.Drawing.Size(228, 68)
        Me.listbuyers.TabIndex = 4
        '
        'panelbuyer
        '
        Me.panelbuyer.Controls.Add(Me.listbuyers)
        Me.panelbuyer.Location = New System.Drawing.Point(63, 85)
        Me.panelbuyer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panelbuyer.Name = "panelbuyer"
        Me.panelbuyer.Size = New System.Drawing.Size(228, 73)
        Me.panelbuyer.TabIndex = 79
        Me.panelbuyer.Visible = False
        '
        'btnsaveprnt
        '
        Me.btnsaveprnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaveprnt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaveprnt.Location = New System.Drawing.Point(203, 379)
        Me.btnsaveprnt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsaveprnt.Name = "btnsaveprnt"
        Me.btnsaveprnt.Size = New System.Drawing.Size(126, 34)
        Me.btnsaveprnt.TabIndex = 11
        Me.btnsaveprnt.Text = "Save && Print"
        Me.btnsaveprnt.UseVisualStyleBackColor = True
        '
        'txtbillno
        '
        Me.txtbillno.Location = New System.Drawing.Point(63, 91)
        Me.txtbillno.Name = "txtbillno"
        Me.txtbillno.Size = New System.Drawing.Size(228, 22)
        Me.txtbillno.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 17)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "Bill No"
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(297, 100)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 111
        Me.lblaction.Visible = False
        '
        'Receipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 418)
        Me.Controls.Add(Me.lblaction)
        Me.Controls.Add(Me.panelbuyer)
        Me.Controls.Add(Me.txtbillno)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnsaveprnt)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.txtbuyer)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.panelreceipt)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.btnremove)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.btnnew)
        Me.Controls.Add(Me.listreceiptno)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Receipt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receipt"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.panelreceipt.ResumeLayout(False)
        Me.panelreceipt.PerformLayout()
        Me.panelbuyer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents listreceiptno As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnremove As System.Windows.Forms.Button
    Friend WithEvents btnedit As System.Windows.Forms.Button
    Friend WithEvents btnnew As System.Windows.Forms.Button
    Friend WithEvents panelreceipt As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txttotaldue As System.Windows.Forms.TextBox
    Friend WithEvents txttotalbill As System.Windows.Forms.TextBox
    Friend WithEvents txtremark As System.Windows.Forms.TextBox
    Friend WithEvents txtpaidamt As System.Windows.Forms.TextBox
    Friend WithEvents txtreceiptno As System.Windows.Forms.TextBox
    Friend WithEvents txttotalpaid As System.Windows.Forms.TextBox
    Friend WithEvents cbmode As System.Windows.Forms.ComboBox
    Friend WithEvents receiptdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtbuyer As System.Windows.Forms.TextBox
    Friend WithEvents listbuyers As System.Windows.Forms.ListBox
    Friend WithEvents panelbuyer As System.Windows.Forms.Panel
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnsaveprnt As System.Windows.Forms.Button
    Friend WithEvents txtbillno As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblaction As System.Windows.Forms.Label
End Class
