<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Register))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnreg = New System.Windows.Forms.Button
        Me.txtpart2 = New System.Windows.Forms.TextBox
        Me.txtpart1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtnum = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtpart3 = New System.Windows.Forms.TextBox
        Me.txtpart5 = New System.Windows.Forms.TextBox
        Me.txtpart4 = New System.Windows.Forms.TextBox
        Me.linkcode = New System.Windows.Forms.LinkLabel
        Me.lbl = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.RapidInv
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(255, 209)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(276, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(240, 68)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Get License from," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EXAMPLE SOFTWARE SERVICES, SAMPLETOWN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "support@vendor.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "+91-0000000000"
        '
        'btnreg
        '
        Me.btnreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnreg.Location = New System.Drawing.Point(494, 98)
        Me.btnreg.Name = "btnreg"
        Me.btnreg.Size = New System.Drawing.Size(94, 31)
        Me.btnreg.TabIndex = 5
        Me.btnreg.Text = "Register"
        Me.btnreg.UseVisualStyleBackColor = True
        '
        'txtpart2
        '
        Me.txtpart2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpart2.Location = New System.Drawing.Point(433, 55)
        Me.txtpart2.MaxLength = 5
        Me.txtpart2.Name = "txtpart2"
        Me.txtpart2.Size = New System.Drawing.Size(66, 23)
        Me.txtpart2.TabIndex = 1
        '
        'txtpart1
        '
        Me.txtpart1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpart1.Location = New System.Drawing.Point(361, 55)
        Me.txtpart1.MaxLength = 5
        Me.txtpart1.Name = "txtpart1"
        Me.txtpart1.Size = New System.Drawing.Size(66, 23)
        Me.txtpart1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(275, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 20)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Code:"
        '
        'txtnum
        '
        Me.txtnum.Enabled = False
        Me.txtnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnum.Location = New System.Drawing.Point(361, 13)
        Me.txtnum.Name = "txtnum"
        Me.txtnum.Size = New System.Drawing.Size(354, 30)
        Me.txtnum.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(275, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Number:"
        '
        'txtpart3
        '
        Me.txtpart3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpart3.Location = New System.Drawing.Point(505, 55)
        Me.txtpart3.MaxLength = 5
        Me.txtpart3.Name = "txtpart3"
        Me.txtpart3.Size = New System.Drawing.Size(66, 23)
        Me.txtpart3.TabIndex = 2
        '
        'txtpart5
        '
        Me.txtpart5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpart5.Location = New System.Drawing.Point(649, 55)
        Me.txtpart5.MaxLength = 5
        Me.txtpart5.Name = "txtpart5"
        Me.txtpart5.Size = New System.Drawing.Size(66, 23)
        Me.txtpart5.TabIndex = 4
        '
        'txtpart4
        '
        Me.txtpart4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpart4.Location = New System.Drawing.Point(577, 55)
        Me.txtpart4.MaxLength = 5
        Me.txtpart4.Name = "txtpart4"
        Me.txtpart4.Size = New System.Drawing.Size(66, 23)
        Me.txtpart4.TabIndex = 3
        '
        'linkcode
        '
        Me.linkcode.AutoSize = True
        Me.linkcode.Location = New System.Drawing.Point(647, 81)
        Me.linkcode.Name = "linkcode"
        Me.linkcode.Size = New System.Drawing.Size(68, 17)
        Me.linkcode.TabIndex = 34
        Me.linkcode.TabStop = True
        Me.linkcode.Text = "Get Code"
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.Location = New System.Drawing.Point(664, 183)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(0, 17)
        Me.lbl.TabIndex = 35
        Me.lbl.Visible = False
        '
        'Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 209)
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.linkcode)
        Me.Controls.Add(Me.txtpart5)
        Me.Controls.Add(Me.txtpart4)
        Me.Controls.Add(Me.txtpart3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnreg)
        Me.Controls.Add(Me.txtpart2)
        Me.Controls.Add(Me.txtpart1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnreg As System.Windows.Forms.Button
    Friend WithEvents txtpart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtpart1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtpart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtpart5 As System.Windows.Forms.TextBox
    Friend WithEvents txtpart4 As System.Windows.Forms.TextBox
    Friend WithEvents linkcode As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl As System.Windows.Forms.Label
End Class
