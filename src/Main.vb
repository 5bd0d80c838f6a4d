' Acts as the MDI parent window of the application. Nearly every menu item and toolbar label
' creates a fresh child form, sets its MdiParent to this window and shows it, so repeated clicks
' open separate copies. Main_Load checks demo and registration state through Security before the
' window is used, and FormClosing ends the whole application when this window closes. The license
' surrender handler is the one longer flow. It reads firm name and email from the database, asks a
' SOAP service to validate and then perform the surrender, and on success replaces the local
' registration value with a random nine-digit number.
Imports System.Data.OleDb
Imports SecurityCode.Security
Imports System.ServiceModel
Public Class Main

    ''' <summary>
    ''' Pattern shared by the child-form handlers below: a new instance is made on each click and
    ''' attached through MdiParent before Show, so it opens inside this window's MDI client area.
    ''' </summary>
    Private Sub ConfigureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureToolStripMenuItem.Click
        Dim con As New Configure
        con.MdiParent = Me
        con.Show()
    End Sub

    Private Sub FirmToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirmToolStripMenuItem1.Click
        Dim a As New Firm
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub DealerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DealerToolStripMenuItem1.Click
        Dim a As New Dealer
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub BuyerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyerToolStripMenuItem.Click
        Dim a As New Buyer
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub GoodsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoodsToolStripMenuItem.Click
        Dim a As New Goods
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit raises FormClosing on this window with reason ApplicationExitCall,
        ' which Main_FormClosing lets through without calling Exit again.
        Application.Exit()
    End Sub

    Private Sub PurchaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseToolStripMenuItem.Click
        Dim a As New PurchaseBill
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub SaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleToolStripMenuItem.Click
        Dim a As New SaleBill
        a.MdiParent = Me
        a.Show()
    End Sub

    ''' <summary>
    ''' The lbl* labels and ToolStripLabel1 to 4 duplicate menu items; each pair creates the same
    ''' form type independently.
    ''' </summary>
    Private Sub lblsalebill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblsalebill.Click
        Dim a As New SaleBill
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub lblpurchasebill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblpurchasebill.Click
        Dim a As New PurchaseBill
        a.MdiParent = Me
        a.Show()
    End Sub
    Private Sub lblreceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblreceipt.Click
        Dim a As Receipt = New Receipt
        a.MdiParent = Me
        a.Show()
    End Sub
    Private Sub ReceiptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptToolStripMenuItem.Click
        Dim a As Receipt = New Receipt
        a.MdiParent = Me
        a.Show()
    End Sub
    Private Sub lblstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblstock.Click
        Dim a As Stock = New Stock
        a.MdiParent = Me
        a.Show()
    End Sub
    Private Sub AnalyseRequiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalyseRequiToolStripMenuItem.Click
        Dim a As New AnalyseReq
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        Dim a As AnalyseReq = New AnalyseReq
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub PurchaseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReportToolStripMenuItem.Click
        ' The four report items below all open the same Report form and differ only in the heading
        ' text put into Label1 before Show.
        Dim a As New Report
        a.Label1.Text = "Purchase Report"
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub SaleReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleReportToolStripMenuItem.Click
        Dim a As New Report
        a.Label1.Text = "Sale Report"
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub SaleLedgerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaleLedgerToolStripMenuItem.Click
        Dim a As New Report
        a.Label1.Text = "Ledger"
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub SalePurchaseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalePurchaseReportToolStripMenuItem.Click
        Dim a As New Report
        a.Label1.Text = "Sale-Purchase Report"
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub DealersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DealersToolStripMenuItem.Click
        Dim a As New ListDealers
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub AboutRapidEnventoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutRapidEnventoryToolStripMenuItem.Click
        Dim a As New About
        a.MdiParent = Me
        a.Show()
    End Sub

    ''' <summary>
    ''' Runs once on load. Only when the demo has expired and no registration is found is the main
    ''' window hidden and Register shown modally, so this handler waits until that dialog closes. In
    ''' every other case the window opens normally.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sec As Security = New Security
        If (sec.DemoExpired()) Then
            If (Not sec.IsRegistered()) Then
                Me.Hide()
                ' Not made an MDI child here, because WinForms does not allow a form with
                ' MdiParent set to be shown with ShowDialog.
                Dim reg As Register = New Register
                reg.ShowDialog()
            End If
        End If
    End Sub

    Private Sub SearchTrackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTrackToolStripMenuItem.Click
        Dim a As New Search
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        Dim a As Search = New Search
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub StockToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockToolStripMenuItem1.Click
        Dim a As Stock = New Stock
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub OtherExpenseGainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherExpenseGainToolStripMenuItem.Click
        Dim a As ExpenseGain = New ExpenseGain
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub ToolStripLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel3.Click
        Dim a As ExpenseGain = New ExpenseGain
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this window by any other means ends the application. The guard stops a second
        ' Exit call when Exit itself raised this event.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    ''' <summary>
    ''' Opens ExpGainReport, unlike OtherExpenseGainToolStripMenuItem, which opens the ExpenseGain
    ''' form.
    ''' </summary>
    Private Sub OtherExpenseGainToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherExpenseGainToolStripMenuItem1.Click
        Dim a As ExpGainReport = New ExpGainReport
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub BackupRestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupRestoreToolStripMenuItem.Click
        Dim a As BackupRestore = New BackupRestore
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub ToolStripLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel4.Click
        Dim a As Discount = New Discount
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub DiscountCalcToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountCalcToolStripMenuItem.Click
        Dim a As Discount = New Discount
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub PrintConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintConfigToolStripMenuItem.Click
        Dim a As PrintConfig = New PrintConfig
        a.MdiParent = Me
        a.Show()
    End Sub

    Private Sub TestToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
        Dim util As Utilities = New Utilities
        ' Surrenders the license after a Yes/No confirmation; answering No does nothing at all.
        If MessageBox.Show("Do you really want to surrender your license?", "Rapid Inv", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim str As String = String.Empty
            Dim code As String = String.Empty
            Dim conn As OleDbConnection = New OleDbConnection(util.DBStr())
            ' Reads every Firm row. The loop overwrites str and code on each row, so the last row
            ' returned supplies name and email, and an empty table leaves both empty.
            Dim command As OleDbCommand = New OleDbCommand("Select FirmName,Email from [Firm]", conn)
            Dim reader As OleDbDataReader
            Try
                conn.Open()
                reader = command.ExecuteReader()
                While (reader.Read())
                    str = reader.Item(0).ToString()
                    code = reader.Item(1).ToString()
                End While
                reader.Close()
                conn.Close()
            Catch ex As Exception
                MsgBox(ex.ToString())
                conn.Close()
            End Try
            ' Both values must be non-empty before the service is contacted. VB treats a String
            ' compared with Nothing as compared with an empty string, so each pair of tests checks
            ' the same thing.
            If (str = Nothing Or str = "" Or code = Nothing Or code = "") Then
                MsgBox("Please insert following details in Firm" + vbNewLine + "-Firm Name" + vbNewLine + "-Email Address", MsgBoxStyle.Critical)
            Else
                ' The client takes its binding and address from the endpoint configuration named
                ' by the constructor argument.
                Dim proxy As Rapid_Inventory.LanraVio.LanraVioSoapClient = New Rapid_Inventory.LanraVio.LanraVioSoapClient("LanraVioSoap")
                Dim rsp As String = proxy.RapidInv_Validate_Surrender(code, str)
                ' Surrender is attempted only when validation returns exactly this text; any other
                ' response string is shown as the error message.
                If (rsp = "Validation Successful!!") Then
                    ' If this returns False, no local state is changed and only the failure
                    ' message is shown.
                    Dim rp As Boolean = proxy.RapidInv_Surrender(code, str)
                    If (rp = True) Then
                        Dim sec As Security = New Security
                        Dim rndm As Random = New Random
                        Dim candidate As String = String.Empty
                        ' Random.Next yields a non-negative Int32, and the loop keeps drawing
                        ' until its decimal text has exactly nine digits. For example, 123456789
                        ' is accepted, while 12345678 (eight digits) and 1234567890 (ten digits)
                        ' are redrawn, so the result always lies from 100000000 to 999999999.
                        While (True)
                            candidate = rndm.Next.ToString()
                            If (candidate.Length = 9) Then
                                Exit While
                            End If
                        End While
                        ' The same candidate goes to WriteIntoReg and to InsertDBEntry, and
                        ' DeleteDBEntry runs between them, before the insert.
                        sec.WriteIntoReg(candidate)
                        sec.DeleteDBEntry()
                        sec.InsertDBEntry(candidate)
                        MsgBox("Your license has been surrendered successfully!!", MsgBoxStyle.Information)
                    Else
                        MsgBox("Unable to surrender your license. Please contact at " + "support@vendor.example", MsgBoxStyle.Critical)
                    End If
                Else
                    MsgBox(rsp, MsgBoxStyle.Critical)
                End If
            End If
        End If
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ' Unlike the Register dialog in Main_Load, this one opens as an MDI child, with its lbl
        ' text set to Register before Show.
        Dim a As Register = New Register
        a.MdiParent = Me
        a.lbl.Text = "Register"
        a.Show()
    End Sub

    Private Sub StockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReportToolStripMenuItem.Click
        Dim a As StockReport = New StockReport
        a.MdiParent = Me
        a.Show()
    End Sub
End Class
