<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Stock))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.listgoods = New System.Windows.Forms.ListBox
        Me.listrates = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.listqty = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btncancel = New System.Windows.Forms.Button
        Me.btnaddstock = New System.Windows.Forms.Button
        Me.panelstock = New System.Windows.Forms.Panel
        Me.lblname = New System.Windows.Forms.Label
        Me.txtqty = New System.Windows.Forms.TextBox
        Me.txtrate = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelstock.SuspendLayout()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(640, 36)
        Me.TableLayoutPanel1.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(250, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Stock Details"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 17)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Goods"
        '
        'listgoods
        '
        Me.listgoods.FormattingEnabled = True
        Me.listgoods.ItemHeight = 16
        Me.listgoods.Location = New System.Drawing.Point(12, 86)
        Me.listgoods.Name = "listgoods"
        Me.listgoods.Size = New System.Drawing.Size(410, 116)
        Me.listgoods.TabIndex = 0
        '
        'listrates
        '
        Me.listrates.FormattingEnabled = True
        Me.listrates.ItemHeight = 16
        Me.listrates.Location = New System.Drawing.Point(428, 86)
        Me.listrates.Name = "listrates"
        Me.listrates.Size = New System.Drawing.Size(109, 116)
        Me.listrates.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(428, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 17)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Rates"
        '
        'listqty
        '
        Me.listqty.FormattingEnabled = True
        Me.listqty.ItemHeight = 16
        Me.listqty.Location = New System.Drawing.Point(543, 86)
        Me.listqty.Name = "listqty"
        Me.listqty.Size = New System.Drawing.Size(109, 116)
        Me.listqty.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(543, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 17)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Quantity"
        '
        'btncancel
        '
        Me.btncancel.Image = My.Resources.Resources.Cancel_icon_16
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.Location = New System.Drawing.Point(577, 207)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 34)
        Me.btncancel.TabIndex = 4
        Me.btncancel.Text = "Close"
        Me.btncancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btnaddstock
        '
        Me.btnaddstock.Image = My.Resources.Resources.Add_icon_16
        Me.btnaddstock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnaddstock.Location = New System.Drawing.Point(405, 207)
        Me.btnaddstock.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnaddstock.Name = "btnaddstock"
        Me.btnaddstock.Size = New System.Drawing.Size(166, 34)
        Me.btnaddstock.TabIndex = 3
        Me.btnaddstock.Text = "Add Opening Stock"
        Me.btnaddstock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnaddstock.UseVisualStyleBackColor = True
        '
        'panelstock
        '
        Me.panelstock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panelstock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelstock.Controls.Add(Me.lblname)
        Me.panelstock.Controls.Add(Me.txtqty)
        Me.panelstock.Controls.Add(Me.txtrate)
        Me.panelstock.Controls.Add(Me.Label6)
        Me.panelstock.Controls.Add(Me.Label5)
        Me.panelstock.Location = New System.Drawing.Point(186, 103)
        Me.panelstock.Name = "panelstock"
        Me.panelstock.Size = New System.Drawing.Size(215, 80)
        Me.panelstock.TabIndex = 5
        Me.panelstock.Visible = False
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Location = New System.Drawing.Point(4, 3)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 17)
        Me.lblname.TabIndex = 32
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(110, 53)
        Me.txtqty.MaxLength = 10
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(100, 22)
        Me.txtqty.TabIndex = 7
        '
        'txtrate
        '
        Me.txtrate.Location = New System.Drawing.Point(4, 53)
        Me.txtrate.MaxLength = 15
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(100, 22)
        Me.txtrate.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(107, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 17)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Qty"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 17)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Rate"
        '
        'Stock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 244)
        Me.Controls.Add(Me.panelstock)
        Me.Controls.Add(Me.btnaddstock)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.listqty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.listrates)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.listgoods)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Stock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Details"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.panelstock.ResumeLayout(False)
        Me.panelstock.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents listgoods As System.Windows.Forms.ListBox
    Friend WithEvents listrates As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents listqty As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnaddstock As System.Windows.Forms.Button
    Friend WithEvents panelstock As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents txtrate As System.Windows.Forms.TextBox
    Friend WithEvents lblname As System.Windows.Forms.Label
End Class
