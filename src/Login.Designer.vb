<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtid = New System.Windows.Forms.TextBox
        Me.txtpwd = New System.Windows.Forms.TextBox
        Me.txtnewpwd = New System.Windows.Forms.TextBox
        Me.btnlogin = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.btnchange = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Text = "ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 87)
        Me.Label3.Text = "New Password"
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(130, 20)
        Me.txtid.Size = New System.Drawing.Size(180, 22)
        Me.txtid.TabIndex = 0
        '
        'txtpwd
        '
        Me.txtpwd.Location = New System.Drawing.Point(130, 52)
        Me.txtpwd.Size = New System.Drawing.Size(180, 22)
        Me.txtpwd.TabIndex = 1
        Me.txtpwd.UseSystemPasswordChar = True
        '
        'txtnewpwd
        '
        Me.txtnewpwd.Location = New System.Drawing.Point(130, 84)
        Me.txtnewpwd.Size = New System.Drawing.Size(180, 22)
        Me.txtnewpwd.TabIndex = 4
        Me.txtnewpwd.UseSystemPasswordChar = True
        '
        'btnlogin
        '
        Me.btnlogin.Location = New System.Drawing.Point(130, 120)
        Me.btnlogin.Size = New System.Drawing.Size(85, 27)
        Me.btnlogin.TabIndex = 2
        Me.btnlogin.Text = "Login"
        '
        'btncancel
        '
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.Location = New System.Drawing.Point(225, 120)
        Me.btncancel.Size = New System.Drawing.Size(85, 27)
        Me.btncancel.TabIndex = 3
        Me.btncancel.Text = "Cancel"
        '
        'btnchange
        '
        Me.btnchange.Location = New System.Drawing.Point(130, 155)
        Me.btnchange.Size = New System.Drawing.Size(180, 27)
        Me.btnchange.TabIndex = 5
        Me.btnchange.Text = "Change Password"
        '
        'Login
        '
        Me.AcceptButton = Me.btnlogin
        Me.CancelButton = Me.btncancel
        Me.ClientSize = New System.Drawing.Size(340, 200)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.txtpwd)
        Me.Controls.Add(Me.txtnewpwd)
        Me.Controls.Add(Me.btnlogin)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnchange)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rapid Inventory - Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtpwd As System.Windows.Forms.TextBox
    Friend WithEvents txtnewpwd As System.Windows.Forms.TextBox
    Friend WithEvents btnlogin As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnchange As System.Windows.Forms.Button
End Class
