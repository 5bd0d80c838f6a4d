<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Goods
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Goods))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.listgoods = New System.Windows.Forms.ListBox()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnedit = New System.Windows.Forms.Button()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.btnremove = New System.Windows.Forms.Button()
        Me.panelgoods = New System.Windows.Forms.Panel()
        Me.txtvat = New System.Windows.Forms.TextBox()
        Me.txtunit = New System.Windows.Forms.TextBox()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelgoods.SuspendLayout()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(744, 36)
        Me.TableLayoutPanel1.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(334, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Goods"
        '
        'listgoods
        '
        Me.listgoods.FormattingEnabled = True
        Me.listgoods.ItemHeight = 16
        Me.listgoods.Location = New System.Drawing.Point(300, 75)
        Me.listgoods.Name = "listgoods"
        Me.listgoods.Size = New System.Drawing.Size(415, 116)
        Me.listgoods.TabIndex = 6
        '
        'btncancel
        '
        Me.btncancel.Image = Global.Rapid_Inventory.My.Resources.Resources.Cancel_icon_16
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.Location = New System.Drawing.Point(195, 120)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 35)
        Me.btncancel.TabIndex = 5
        Me.btncancel.Text = "Close"
        Me.btncancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Image = Global.Rapid_Inventory.My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(117, 120)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(72, 35)
        Me.btnsave.TabIndex = 4
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnedit
        '
        Me.btnedit.Image = Global.Rapid_Inventory.My.Resources.Resources.Edit_icon__16
        Me.btnedit.Location = New System.Drawing.Point(721, 115)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(35, 35)
        Me.btnedit.TabIndex = 8
        Me.btnedit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnedit.UseVisualStyleBackColor = True
        '
        'btnadd
        '
        Me.btnadd.Image = Global.Rapid_Inventory.My.Resources.Resources.Add_icon_16
        Me.btnadd.Location = New System.Drawing.Point(721, 76)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(35, 35)
        Me.btnadd.TabIndex = 7
        Me.btnadd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'btnremove
        '
        Me.btnremove.Image = Global.Rapid_Inventory.My.Resources.Resources.Remove_icon_16
        Me.btnremove.Location = New System.Drawing.Point(721, 154)
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Size = New System.Drawing.Size(35, 35)
        Me.btnremove.TabIndex = 9
        Me.btnremove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnremove.UseVisualStyleBackColor = True
        '
        'panelgoods
        '
        Me.panelgoods.Controls.Add(Me.txtvat)
        Me.panelgoods.Controls.Add(Me.txtunit)
        Me.panelgoods.Controls.Add(Me.txtname)
        Me.panelgoods.Controls.Add(Me.Label4)
        Me.panelgoods.Controls.Add(Me.Label3)
        Me.panelgoods.Controls.Add(Me.Label2)
        Me.panelgoods.Controls.Add(Me.btncancel)
        Me.panelgoods.Controls.Add(Me.btnsave)
        Me.panelgoods.Location = New System.Drawing.Point(12, 66)
        Me.panelgoods.Name = "panelgoods"
        Me.panelgoods.Size = New System.Drawing.Size(282, 158)
        Me.panelgoods.TabIndex = 0
        '
        'txtvat
        '
        Me.txtvat.Location = New System.Drawing.Point(61, 46)
        Me.txtvat.MaxLength = 10
        Me.txtvat.Name = "txtvat"
        Me.txtvat.Size = New System.Drawing.Size(127, 22)
        Me.txtvat.TabIndex = 2
        '
        'txtunit
        '
        Me.txtunit.Location = New System.Drawing.Point(61, 83)
        Me.txtunit.MaxLength = 10
        Me.txtunit.Name = "txtunit"
        Me.txtunit.Size = New System.Drawing.Size(127, 22)
        Me.txtunit.TabIndex = 3
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(60, 9)
        Me.txtname.MaxLength = 50
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(210, 22)
        Me.txtname.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 17)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Unit"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 17)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "VAT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 17)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Name"
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(474, 207)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 46
        Me.lblaction.Visible = False
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Location = New System.Drawing.Point(377, 207)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 17)
        Me.lblname.TabIndex = 45
        Me.lblname.Visible = False
        '
        'Goods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 248)
        Me.Controls.Add(Me.lblaction)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.panelgoods)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.btnremove)
        Me.Controls.Add(Me.listgoods)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Goods"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Goods"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.panelgoods.ResumeLayout(False)
        Me.panelgoods.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents listgoods As System.Windows.Forms.ListBox
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnedit As System.Windows.Forms.Button
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents btnremove As System.Windows.Forms.Button
    Friend WithEvents panelgoods As System.Windows.Forms.Panel
    Friend WithEvents txtvat As System.Windows.Forms.TextBox
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtunit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblaction As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
End Class
