<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupRestore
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
        Me.btnbackup = New System.Windows.Forms.Button
        Me.btnrestore = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'btnbackup
        '
        Me.btnbackup.Location = New System.Drawing.Point(20, 20)
        Me.btnbackup.Size = New System.Drawing.Size(110, 35)
        Me.btnbackup.TabIndex = 0
        Me.btnbackup.Text = "Backup"
        '
        'btnrestore
        '
        Me.btnrestore.Location = New System.Drawing.Point(140, 20)
        Me.btnrestore.Size = New System.Drawing.Size(110, 35)
        Me.btnrestore.TabIndex = 1
        Me.btnrestore.Text = "Restore"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "RapidInvBackup.mdb"
        Me.SaveFileDialog1.Filter = "Backup (*.mdb)|*.mdb"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Backup (*.mdb)|*.mdb"
        '
        'BackupRestore
        '
        Me.ClientSize = New System.Drawing.Size(270, 75)
        Me.Controls.Add(Me.btnbackup)
        Me.Controls.Add(Me.btnrestore)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "BackupRestore"
        Me.Text = "Backup / Restore"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnbackup As System.Windows.Forms.Button
    Friend WithEvents btnrestore As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
