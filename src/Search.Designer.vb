<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Search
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Search))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtsrno = New System.Windows.Forms.TextBox
        Me.gtngetit = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblpgoodsname = New System.Windows.Forms.Label
        Me.lblprate = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblpbillno = New System.Windows.Forms.Label
        Me.lblpbilldate = New System.Windows.Forms.Label
        Me.lbldealername = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblperr = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblserr = New System.Windows.Forms.Label
        Me.lblsgoodsname = New System.Windows.Forms.Label
        Me.lblsrate = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblsbillno = New System.Windows.Forms.Label
        Me.lblsbilldate = New System.Windows.Forms.Label
        Me.lblbuyer = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(504, 36)
        Me.TableLayoutPanel1.TabIndex = 89
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(174, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search / Track"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "Serial No:"
        '
        'txtsrno
        '
        Me.txtsrno.Location = New System.Drawing.Point(88, 60)
        Me.txtsrno.Name = "txtsrno"
        Me.txtsrno.Size = New System.Drawing.Size(278, 22)
        Me.txtsrno.TabIndex = 0
        '
        'gtngetit
        '
        Me.gtngetit.Location = New System.Drawing.Point(372, 57)
        Me.gtngetit.Name = "gtngetit"
        Me.gtngetit.Size = New System.Drawing.Size(75, 28)
        Me.gtngetit.TabIndex = 1
        Me.gtngetit.Text = "Get It!"
        Me.gtngetit.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Image = My.Resources.Resources.Cancel_icon_16
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.Location = New System.Drawing.Point(441, 438)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 35)
        Me.btncancel.TabIndex = 4
        Me.btncancel.Text = "Close"
        Me.btncancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.lblpgoodsname)
        Me.GroupBox1.Controls.Add(Me.lblprate)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblpbillno)
        Me.GroupBox1.Controls.Add(Me.lblpbilldate)
        Me.GroupBox1.Controls.Add(Me.lbldealername)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 91)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(501, 168)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Purchase Details"
        '
        'lblpgoodsname
        '
        Me.lblpgoodsname.AutoSize = True
        Me.lblpgoodsname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpgoodsname.Location = New System.Drawing.Point(103, 109)
        Me.lblpgoodsname.Name = "lblpgoodsname"
        Me.lblpgoodsname.Size = New System.Drawing.Size(0, 17)
        Me.lblpgoodsname.TabIndex = 9
        '
        'lblprate
        '
        Me.lblprate.AutoSize = True
        Me.lblprate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprate.Location = New System.Drawing.Point(103, 136)
        Me.lblprate.Name = "lblprate"
        Me.lblprate.Size = New System.Drawing.Size(0, 17)
        Me.lblprate.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 17)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Rate"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 17)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Dealer Name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Goods Name"
        '
        'lblpbillno
        '
        Me.lblpbillno.AutoSize = True
        Me.lblpbillno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpbillno.Location = New System.Drawing.Point(103, 28)
        Me.lblpbillno.Name = "lblpbillno"
        Me.lblpbillno.Size = New System.Drawing.Size(0, 17)
        Me.lblpbillno.TabIndex = 4
        '
        'lblpbilldate
        '
        Me.lblpbilldate.AutoSize = True
        Me.lblpbilldate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpbilldate.Location = New System.Drawing.Point(103, 55)
        Me.lblpbilldate.Name = "lblpbilldate"
        Me.lblpbilldate.Size = New System.Drawing.Size(0, 17)
        Me.lblpbilldate.TabIndex = 3
        '
        'lbldealername
        '
        Me.lbldealername.AutoSize = True
        Me.lbldealername.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldealername.Location = New System.Drawing.Point(103, 82)
        Me.lbldealername.Name = "lbldealername"
        Me.lbldealername.Size = New System.Drawing.Size(0, 17)
        Me.lbldealername.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Bill Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Bill No."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.lblsgoodsname)
        Me.GroupBox2.Controls.Add(Me.lblsrate)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lblsbillno)
        Me.GroupBox2.Controls.Add(Me.lblsbilldate)
        Me.GroupBox2.Controls.Add(Me.lblbuyer)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 265)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(501, 168)
        Me.GroupBox2.TabIndex = 92
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sale Details"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblperr)
        Me.Panel1.Location = New System.Drawing.Point(135, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 71)
        Me.Panel1.TabIndex = 10
        Me.Panel1.Visible = False
        '
        'lblperr
        '
        Me.lblperr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblperr.AutoSize = True
        Me.lblperr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblperr.ForeColor = System.Drawing.Color.Red
        Me.lblperr.Location = New System.Drawing.Point(37, 27)
        Me.lblperr.Name = "lblperr"
        Me.lblperr.Size = New System.Drawing.Size(0, 20)
        Me.lblperr.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblserr)
        Me.Panel2.Location = New System.Drawing.Point(135, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 71)
        Me.Panel2.TabIndex = 21
        Me.Panel2.Visible = False
        '
        'lblserr
        '
        Me.lblserr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblserr.AutoSize = True
        Me.lblserr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblserr.ForeColor = System.Drawing.Color.Red
        Me.lblserr.Location = New System.Drawing.Point(37, 27)
        Me.lblserr.Name = "lblserr"
        Me.lblserr.Size = New System.Drawing.Size(0, 20)
        Me.lblserr.TabIndex = 0
        '
        'lblsgoodsname
        '
        Me.lblsgoodsname.AutoSize = True
        Me.lblsgoodsname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsgoodsname.Location = New System.Drawing.Point(103, 108)
        Me.lblsgoodsname.Name = "lblsgoodsname"
        Me.lblsgoodsname.Size = New System.Drawing.Size(0, 17)
        Me.lblsgoodsname.TabIndex = 20
        '
        'lblsrate
        '
        Me.lblsrate.AutoSize = True
        Me.lblsrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsrate.Location = New System.Drawing.Point(103, 135)
        Me.lblsrate.Name = "lblsrate"
        Me.lblsrate.Size = New System.Drawing.Size(0, 17)
        Me.lblsrate.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 17)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Rate"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 17)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Buyer Name"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 17)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Goods Name"
        '
        'lblsbillno
        '
        Me.lblsbillno.AutoSize = True
        Me.lblsbillno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsbillno.Location = New System.Drawing.Point(103, 27)
        Me.lblsbillno.Name = "lblsbillno"
        Me.lblsbillno.Size = New System.Drawing.Size(0, 17)
        Me.lblsbillno.TabIndex = 15
        '
        'lblsbilldate
        '
        Me.lblsbilldate.AutoSize = True
        Me.lblsbilldate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsbilldate.Location = New System.Drawing.Point(103, 54)
        Me.lblsbilldate.Name = "lblsbilldate"
        Me.lblsbilldate.Size = New System.Drawing.Size(0, 17)
        Me.lblsbilldate.TabIndex = 14
        '
        'lblbuyer
        '
        Me.lblbuyer.AutoSize = True
        Me.lblbuyer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbuyer.Location = New System.Drawing.Point(103, 81)
        Me.lblbuyer.Name = "lblbuyer"
        Me.lblbuyer.Size = New System.Drawing.Size(0, 17)
        Me.lblbuyer.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 17)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Bill Date"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 17)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Bill No."
        '
        'Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 478)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.gtngetit)
        Me.Controls.Add(Me.txtsrno)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Search"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtsrno As System.Windows.Forms.TextBox
    Friend WithEvents gtngetit As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblpbillno As System.Windows.Forms.Label
    Friend WithEvents lblpbilldate As System.Windows.Forms.Label
    Friend WithEvents lbldealername As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblpgoodsname As System.Windows.Forms.Label
    Friend WithEvents lblprate As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblperr As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblserr As System.Windows.Forms.Label
    Friend WithEvents lblsgoodsname As System.Windows.Forms.Label
    Friend WithEvents lblsrate As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblsbillno As System.Windows.Forms.Label
    Friend WithEvents lblsbilldate As System.Windows.Forms.Label
    Friend WithEvents lblbuyer As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
