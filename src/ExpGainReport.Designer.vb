<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpGainReport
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
        Me.datefrom = New System.Windows.Forms.DateTimePicker
        Me.dateto = New System.Windows.Forms.DateTimePicker
        Me.btngetit = New System.Windows.Forms.Button
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'datefrom
        '
        Me.datefrom.CustomFormat = "dd-MMM-yyyy"
        Me.datefrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datefrom.Location = New System.Drawing.Point(10, 10)
        Me.datefrom.Size = New System.Drawing.Size(130, 22)
        Me.datefrom.TabIndex = 0
        '
        'dateto
        '
        Me.dateto.CustomFormat = "dd-MMM-yyyy"
        Me.dateto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateto.Location = New System.Drawing.Point(150, 10)
        Me.dateto.Size = New System.Drawing.Size(130, 22)
        Me.dateto.TabIndex = 1
        '
        'btngetit
        '
        Me.btngetit.Location = New System.Drawing.Point(290, 8)
        Me.btngetit.Size = New System.Drawing.Size(92, 27)
        Me.btngetit.TabIndex = 2
        Me.btngetit.Text = "Get It!"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(10, 45)
        Me.CrystalReportViewer1.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(880, 545)
        '
        'ExpGainReport
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.datefrom)
        Me.Controls.Add(Me.dateto)
        Me.Controls.Add(Me.btngetit)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "ExpGainReport"
        Me.Text = "Other Expense / Gain Report"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents datefrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateto As System.Windows.Forms.DateTimePicker
    Friend WithEvents btngetit As System.Windows.Forms.Button
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
