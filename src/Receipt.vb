' Records buyer payments as receipts in an OleDb database and prints them through a report. Typing
' in the buyer box looks up matching buyer names. Choosing one with Enter loads that buyer's
' receipt numbers and the bill, paid and due totals. The text of lblaction decides what saving
' does: "New" inserts and "Edit" updates, while picking a receipt from the list blanks it and
' locks the inputs until Edit is pressed. The connection, command, reader and report fields are
' shared by all methods, and each query method creates its own connection and command before use.
Imports System.Data.OleDb
Public Class Receipt
    ''' <summary>
    ''' Each query method replaces these and closes the connection again on both its success and
    ''' error paths.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim da As OleDbDataAdapter
    Dim dr As OleDbDataReader
    Dim uti As New Utilities
    ''' <summary>
    ''' One report instance is reused for every print, so a header subreport source set by
    ''' GetReportHead stays attached for later prints.
    ''' </summary>
    Dim receiptReport As New Receipt_RPT
    Private Sub Receipt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Entering the form shows the buyer list filtered by whatever is already typed.
        panelbuyer.Visible = True
        GetBuyerName(txtbuyer.Text)
    End Sub

    'Get Buyer Name
    Sub GetBuyerName(ByVal str As String)
        ' The list is emptied first so results from an earlier keystroke never mix with the new
        ' ones.
        listbuyers.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select BuyerName from [Buyer] where BuyerName like @name order by BuyerName", con)
        ' The match is on the start of the name: typing "Ra" sends "Ra%" and lists every buyer
        ' beginning with Ra in sorted order, and an empty box sends "%" and lists every buyer.
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = str & "%"
        Try
            con.Open()
            dr = cmd.ExecuteReader
            Do While dr.Read
                listbuyers.Items.Add(dr.Item(0).ToString)
            Loop
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    'Get Buyer Receipts
    Sub GetReceipts(ByVal buyer As String)
        listreceiptno.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        ' The match on the buyer is exact, and the numbers come back highest first, so the latest
        ' receipt is at the top of the list.
        cmd = New OleDbCommand("Select ReceiptNo from [Receipt] where Buyer=@name order by ReceiptNo desc", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = buyer
        Try
            con.Open()
            dr = cmd.ExecuteReader
            Do While dr.Read
                listreceiptno.Items.Add(dr.Item(0).ToString)
            Loop
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub txtbuyer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbuyer.TextChanged
        ' Each keystroke queries the database again and reopens the suggestion panel.
        panelbuyer.Visible = True
        GetBuyerName(txtbuyer.Text)
    End Sub

    Private Sub txtbuyer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbuyer.KeyDown
        If e.KeyCode = Keys.Down Then
            ' The Down arrow moves into the list only when it has an entry, so SelectedIndex 0 is
            ' always valid here.
            If listbuyers.Items.Count > 0 Then
                listbuyers.Focus()
                listbuyers.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub listbuyers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listbuyers.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Setting the text raises TextChanged, which queries again and shows the panel, so the
            ' panel must be hidden after this assignment, not before.
            txtbuyer.Text = listbuyers.SelectedItem
            GetReceipts(txtbuyer.Text)
            GetAmounts(txtbuyer.Text)
            panelbuyer.Visible = False
            txtbillno.Focus()
        End If
    End Sub

    'Get Amount Details
    Sub GetAmounts(ByVal buyer As String)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select SUM(GrandTotal) From [SaleBill] Where Buyer=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = buyer
        Try
            con.Open()
            ' With no matching SaleBill rows the sum is null and its text is empty; CDbl of empty
            ' text throws InvalidCastException, which the next handler turns into 0.
            txttotalbill.Text = CDbl(cmd.ExecuteScalar.ToString)
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            txttotalbill.Text = "0"
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' The same connection object is reopened for the second query because the first block
        ' closed it.
        cmd = New OleDbCommand("Select SUM(Amount) From [Receipt] Where Buyer=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = buyer
        Try
            con.Open()
            txttotalpaid.Text = CDbl(cmd.ExecuteScalar.ToString)
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            txttotalpaid.Text = "0"
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' Due is total billed minus total paid: bills of 500 and 300 with one payment of 200 give
        ' 800 - 200 = 600.
        txttotaldue.Text = CDbl(txttotalbill.Text) - CDbl(txttotalpaid.Text)
    End Sub

    Private Sub Receipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblaction.Text = "New"
        ' Receipt numbers are not typed by the user; each new receipt takes the number Utilities
        ' offers.
        txtreceiptno.Text = uti.GetNextReceiptNo().ToString
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        ' When lblaction is empty, as after picking a receipt from the list, neither branch runs
        ' and the click does nothing.
        If IsPageValid() = True Then
            If lblaction.Text = "New" Then
                SaveReceipt()
                ' Totals are reloaded afterwards so the paid and due boxes include the receipt
                ' just written.
                GetAmounts(txtbuyer.Text)
            ElseIf lblaction.Text = "Edit" Then
                UpdateReceipt()
                GetAmounts(txtbuyer.Text)
            End If
        End If
    End Sub

    'Function to check whether page is valid or not
    Function IsPageValid() As Boolean
        Dim chk As Boolean = True
        ' In VB, comparing a string to Nothing with = is true for empty text, so blank boxes fail.
        ' The checks stop at the first missing field, so only one message appears.
        If txtbuyer.Text = Nothing Then
            MsgBox("Please insert Buyer", MsgBoxStyle.Information)
            chk = False
        ElseIf txtpaidamt.Text = Nothing Then
            MsgBox("Please insert Amount", MsgBoxStyle.Information)
            chk = False
        ElseIf cbmode.SelectedIndex = -1 Then
            MsgBox("Please select Mode of Payment", MsgBoxStyle.Information)
            chk = False
        End If
        Return chk
    End Function

    'Save Receipt, telling whether it was saved
    Function SaveReceipt() As Boolean
        ' OleDb binds parameters by position, not by name, so the Add calls below must follow the
        ' placeholder order in this statement.
        Dim qry As String = "Insert into [Receipt](ReceiptNo,ReceiptDate,Amount,Mode,Remark,Buyer,BillNo,InWords) values(@rno,@rdate,@amt,@mode,@remark,@buyer,@billno,@inwords)"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.Add("@rno", OleDbType.BigInt).Value = CLng(txtreceiptno.Text)
        cmd.Parameters.Add("@rdate", OleDbType.Date).Value = receiptdate.Text
        cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(txtpaidamt.Text)
        cmd.Parameters.Add("@mode", OleDbType.VarChar).Value = cbmode.SelectedItem
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtremark.Text
        cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = txtbuyer.Text
        ' A blank bill number stores a null, so a receipt need not be linked to a sale bill.
        If txtbillno.Text = Nothing Then
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = System.DBNull.Value
        Else
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
        End If
        ' The amount is formatted to two decimals before conversion to words, so 1500 is passed as
        ' "1500.00".
        cmd.Parameters.Add("@inwords", OleDbType.VarChar).Value = uti.RupeesToWord(Format(CType(txtpaidamt.Text, Decimal), "0.00"))
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The buyer is kept after saving so further receipts for the same buyer can be entered
            ' at once.
            txtbillno.Clear()
            ' The next receipt gets the next number.
            txtreceiptno.Text = uti.GetNextReceiptNo().ToString
            txtpaidamt.Clear()
            cbmode.SelectedIndex = -1
            txtremark.Clear()
            GetReceipts(txtbuyer.Text)
            txtbillno.Focus()
            Return True
        Catch ex As Exception
            con.Close()
            ' This text is the database's message for a BillNo with no related SaleBill row; only
            ' that case gets the short bill-not-found message, and all other errors show the full
            ' exception.
            If ex.Message = "You cannot add or change a record because a related record is required in table 'SaleBill'." Then
                MsgBox("Bill No. " & txtbillno.Text & " does not exist in Sale Bill...!!", MsgBoxStyle.Critical)
            Else
                MsgBox(ex.ToString)
            End If
        End Try
        Return False
    End Function
    'Update Receipt, telling whether it was updated
    Function UpdateReceipt() As Boolean
        ' Here @rno comes last in the statement, so its parameter is added last to keep the
        ' positional binding right.
        Dim qry As String = "Update [Receipt] SET ReceiptDate=@rdate,Amount=@amt,Mode=@mode,Remark=@remark,Buyer=@buyer,BillNo=@billno,InWords=@inwords where ReceiptNo=@rno"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.Add("@rdate", OleDbType.Date).Value = receiptdate.Text
        cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(txtpaidamt.Text)
        cmd.Parameters.Add("@mode", OleDbType.VarChar).Value = cbmode.SelectedItem
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtremark.Text
        cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = txtbuyer.Text
        If txtbillno.Text = Nothing Then
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = System.DBNull.Value
        Else
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
        End If
        cmd.Parameters.Add("@inwords", OleDbType.VarChar).Value = uti.RupeesToWord(Format(CType(txtpaidamt.Text, Decimal), "0.00"))
        ' The receipt number is only the key of the row to change; the number itself is never
        ' updated.
        cmd.Parameters.Add("@rno", OleDbType.BigInt).Value = CLng(txtreceiptno.Text)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            txtbillno.Clear()
            ' The cleared form is for a new receipt, with the next number.
            lblaction.Text = "New"
            txtreceiptno.Text = uti.GetNextReceiptNo().ToString
            txtpaidamt.Clear()
            cbmode.SelectedIndex = -1
            txtremark.Clear()
            ' The buyer's receipt list is reloaded so it reflects the updated row.
            GetReceipts(txtbuyer.Text)
            txtbillno.Focus()
            Return True
        Catch ex As Exception
            con.Close()
            If ex.Message = "You cannot add or change a record because a related record is required in table 'SaleBill'." Then
                MsgBox("Bill No. " & txtbillno.Text & " does not exist in Sale Bill...!!", MsgBoxStyle.Critical)
            Else
                MsgBox(ex.ToString)
            End If
        End Try
        Return False
    End Function

    Private Sub listreceiptno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listreceiptno.SelectedIndexChanged
        ' Clearing the list also raises this event with no selection, so that case must be
        ' ignored.
        If listreceiptno.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' Blanking the action makes both save buttons ignore the shown receipt until Edit sets it
        ' back.
        lblaction.Text = Nothing
        ' The list holds text, which is converted to Long for the parameter.
        GetReceiptDetails(listreceiptno.SelectedItem)
        panelreceipt.Enabled = False
        txtbuyer.Enabled = False
        txtbillno.Enabled = False
    End Sub

    'Get Receipt Details
    Sub GetReceiptDetails(ByVal rno As Long)
        ' Columns are read by position from Select *, so the code depends on the table's column
        ' order. Position 5 is never read, so the buyer box keeps the chosen buyer.
        Dim qry As String = "Select * from [Receipt] where ReceiptNo=@rno"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.Add("@rno", OleDbType.BigInt).Value = rno
        Try
            con.Open()
            dr = cmd.ExecuteReader
            Do While dr.Read
                txtreceiptno.Text = dr.Item(0).ToString
                receiptdate.Value = dr.Item(1)
                txtpaidamt.Text = dr.Item(2).ToString
                ' Setting SelectedItem selects the matching mode entry in the combo box; a stored
                ' mode not in its list leaves no entry selected.
                cbmode.SelectedItem = dr.Item(3).ToString
                txtremark.Text = dr.Item(4).ToString
                txtbillno.Text = dr.Item(6).ToString
            Loop
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnew.Click
        listreceiptno.Items.Clear()
        txtbuyer.Clear()
        txtbillno.Clear()
        txttotalbill.Clear()
        txttotalpaid.Clear()
        txttotaldue.Clear()
        txtreceiptno.Clear()
        ' Receipt_Load, called at the end, sets the action back to New and fills in the next
        ' receipt number after these fields are cleared.
        receiptdate.Value = Today
        txtpaidamt.Clear()
        cbmode.SelectedIndex = -1
        txtremark.Clear()
        txtbuyer.Enabled = True
        txtbillno.Enabled = True
        panelreceipt.Enabled = True
        txtbuyer.Focus()
        Receipt_Load(sender, e)
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        ' Edit only unlocks the inputs; saving then updates the row whose number is shown.
        lblaction.Text = "Edit"
        panelreceipt.Enabled = True
        txtbuyer.Enabled = True
        txtbillno.Enabled = True
    End Sub

    Private Sub btnsaveprnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprnt.Click
        If IsPageValid() = True Then
            Dim rno As Long
            ' The receipt number is read before saving because SaveReceipt puts the next number in
            ' txtreceiptno on success. Only a receipt that was written is printed.
            If lblaction.Text = "New" Then
                rno = CLng(txtreceiptno.Text)
                If SaveReceipt() Then PrintReceipt(rno)
                GetAmounts(txtbuyer.Text)
            ElseIf lblaction.Text = "Edit" Then
                rno = CLng(txtreceiptno.Text)
                If UpdateReceipt() Then PrintReceipt(rno)
                GetAmounts(txtbuyer.Text)
            End If
        End If
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ' txtreceiptno holds the number loaded from the selected receipt, so a selection is
        ' required before printing.
        If listreceiptno.SelectedIndex = -1 Then
            Exit Sub
        End If
        PrintReceipt(CLng(txtreceiptno.Text))
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        If listreceiptno.SelectedIndex = -1 Then
            Exit Sub
        End If
        Dim res As MsgBoxResult = MessageBox.Show("Do you really want to remove this Receipt?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = MsgBoxResult.Yes Then
            ' After the delete the list is reloaded. Selecting the first remaining receipt loads
            ' its details through SelectedIndexChanged, and an empty list resets the form the same
            ' way the New button does.
            RemoveReceipt(listreceiptno.SelectedItem)
            GetReceipts(txtbuyer.Text)
            If listreceiptno.Items.Count > 0 Then
                listreceiptno.SelectedIndex = 0
            Else
                btnnew_Click(sender, e)
            End If
        End If
    End Sub

    'Remove Receipt
    Sub RemoveReceipt(ByVal rno As Long)
        Dim qry As String = "Delete from [Receipt] where ReceiptNo=@rno"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(qry, con)
        cmd.Parameters.Add("@rno", OleDbType.BigInt).Value = rno
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub listreceiptno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listreceiptno.KeyDown
        ' The Delete key runs the same confirm, remove and reselect steps as the Remove button.
        If e.KeyCode = Keys.Delete Then
            If listreceiptno.SelectedIndex = -1 Then
                Exit Sub
            End If
            Dim res As MsgBoxResult = MessageBox.Show("Do you really want to remove this Receipt?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = MsgBoxResult.Yes Then
                RemoveReceipt(listreceiptno.SelectedItem)
                GetReceipts(txtbuyer.Text)
                If listreceiptno.Items.Count > 0 Then
                    listreceiptno.SelectedIndex = 0
                Else
                    btnnew_Click(sender, e)
                End If
            End If
        End If
    End Sub

    'Print Report
    'Get Report Head
    Sub GetReportHead()
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("select FirmName,Address,VATNo,ContactNo,Email,CSTNo,Jurisdiction,Logo from [Firm]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ' Constraint checks are turned off so that filling one table of the typed dataset
            ' cannot fail on that dataset's other tables.
            ds.EnforceConstraints = False
            da.Fill(ds, "Firm")
            ' The firm details feed only the header subreport; the main report gets its data in
            ' PrintReceipt.
            receiptReport.OpenSubreport("reportheader.rpt").SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    'Print Receipt
    Sub PrintReceipt(ByVal rno As Long)
        Dim db As New DBDetails.DB
        ' Only the "Blank" preference fills the firm header. With any other value the header
        ' subreport keeps whatever source it already had.
        If uti.GetPrintPref = "Blank" Then
            GetReportHead()
        End If
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("select ReceiptNo,ReceiptDate,Amount,Mode,Remark,Buyer,BillNo,InWords from [Receipt] where ReceiptNo=@rno", con)
        cmd.Parameters.Add("@rno", OleDbType.BigInt).Value = rno
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            ' The filled table must be named "Receipt" to match the table the report reads.
            da.Fill(ds, "Receipt")
            receiptReport.SetDataSource(ds)
            ' Logon details come from DBDetails.DB and are applied before VerifyDatabase and
            ' Refresh, so the report is checked and refreshed with them.
            receiptReport.SetDatabaseLogon(db.GetId, db.GetPwd)
            receiptReport.VerifyDatabase()
            receiptReport.Refresh()
            ' This prints one copy, uncollated; start and end pages of 0 print every page.
            receiptReport.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
