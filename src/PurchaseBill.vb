' Records dealer purchase bills in an OleDb database and lets the user view, edit or remove
' earlier ones. The user picks a dealer from a list filtered by the typed prefix. Goods lines are
' then added to a grid, and the running net, tax and grand totals are kept as text in text boxes.
' Saving writes the bill header, serial numbers and detail lines in one transaction, and an update
' replaces the detail lines by deleting and re-inserting them. The shared con, cmd and dr fields
' get new objects from each query method, and lblaction carries the New/Edit/view mode between the
' buttons.
Imports System.Data.OleDb
Public Class PurchaseBill
    ''' <summary>
    ''' Shared by every query method. Each method builds a fresh connection from uti.DBStr(), then
    ''' opens and closes it within the same call, so no connection outlives one method.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Supplies the connection string, the goods existence check, character counting and the stock
    ''' recalculation used after saves and removals.
    ''' </summary>
    Dim uti As New Utilities

    ''' <summary>
    ''' Shows the picker even when no dealer matches, unlike txtname_TextChanged, which hides it on
    ''' an empty list.
    ''' </summary>
    Private Sub txtname_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Enter
        GetDealerName(txtname.Text)
        Panel1.Visible = True
    End Sub

    ''' <summary>
    ''' Reuses the Enter handler so the dealer list is filled and visible as soon as the form opens.
    ''' </summary>
    Private Sub PurchaseBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblaction.Text = "New"

        txtname_Enter(sender, e)
    End Sub

    ''' <summary>
    ''' Appending "%" makes LIKE a prefix match: "Ra" becomes "Ra%". An empty string becomes "%",
    ''' which lists every dealer in name order. OleDb binds parameters by the order they are added,
    ''' not by name.
    ''' </summary>
    Sub GetDealerName(ByVal str As String)
        listdealers.Items.Clear()
        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Select DealerName from [Dealer] where DealerName like @name order by DealerName", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = str & "%"

        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                listdealers.Items.Add(dr(0).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub listdealers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listdealers.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Setting txtname fires txtname_TextChanged, which re-queries and may show Panel1
            ' again. That is why Panel1 is hidden only after this line and the two loads.
            txtname.Text = listdealers.SelectedItem
            GetDealerAddress(txtname.Text)
            GetPurchaseBills(txtname.Text)
            Panel1.Visible = False
            txtbillno.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            Panel1.Visible = False
            txtbillno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Exact-name lookup. ExecuteScalar returns the first column of the first row. If no dealer has
    ''' this name it returns Nothing, and the ToString call then raises an exception that the Catch
    ''' reports.
    ''' </summary>
    Public Sub GetDealerAddress(ByVal name As String)

        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Select DealerAddress from [Dealer] where DealerName = @name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            txtaddress.Text = cmd.ExecuteScalar.ToString
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the bill list with every bill number stored under this exact dealer name. No ORDER BY
    ''' is given, so the order is whatever the provider returns.
    ''' </summary>
    Sub GetPurchaseBills(ByVal name As String)
        listbills.Items.Clear()


        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Select BillNo from [PurchaseBill] where DealerName = @name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            dr = cmd.ExecuteReader

            While dr.Read
                listbills.Items.Add(dr(0).ToString)
            End While
            dr.Close()
            con.Close()

        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs a query on every change of the text, and shows the picker only when at least one dealer
    ''' matches the prefix.
    ''' </summary>
    Private Sub txtname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtname.TextChanged
        GetDealerName(txtname.Text)
        If listdealers.Items.Count > 0 Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If

    End Sub

    Private Sub txtname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyDown
        ' Up or Down moves into the dealer list and selects its first entry, so Enter there can
        ' pick it at once. Nothing happens if the list is empty.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If listdealers.Items.Count > 0 Then
                listdealers.Focus()
                listdealers.SelectedIndex = 0
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            Panel1.Visible = False
            txtbillno.Focus()
        End If
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If IsPageValid() Then
            ' lblaction is the mode flag: "New", "Edit", or empty while a bill is only being
            ' viewed. When it is empty, neither branch runs.
            ' A bill that could not be written stays on the form.
            If lblaction.Text = "New" Then
                ' SavePurchaseBill returns False unless its transaction committed, so on failure
                ' the form keeps the bill for another try.
                If Not SavePurchaseBill() Then Return
                ClearComponents()

            ElseIf lblaction.Text = "Edit" Then
                If Not UpdatePurchaseBill() Then Return
                ' Edit mode leaves the header panel disabled. It is enabled again here once the
                ' update is written, and the cleared form takes a new bill.
                panelpurchase.Enabled = True
                ClearComponents()
                lblaction.Text = "New"

            End If
            ' Stock is recomputed after every save that is written, whichever branch ran.
            uti.UpdateStock()
        End If

    End Sub

    ''' <summary>
    ''' Resets the form for a new bill. The three totals are set to "0" rather than cleared, because
    ''' GetGoodsDetails, CellEndEdit and the delete handler add to them with CDbl, which fails on
    ''' empty text.
    ''' </summary>
    Sub ClearComponents()
        txtname.Clear()
        txtaddress.Clear()
        txtbillno.Clear()
        billdate.Value = Date.Today.Date
        dgbilldetails.Rows.Clear()
        txtgoods.Clear()
        txtsrno.Clear()
        txtrate.Clear()
        txtqty.Clear()
        cbratetype.SelectedIndex = 0
        ' txtgrandtotal's and txtamtpaid's TextChanged handlers both write txtdue, so txtdue is
        ' cleared after both of them.
        txtnetamt.Text = "0"
        txttax.Text = "0"
        txtgrandtotal.Text = "0"
        txtamtpaid.Clear()
        txtdue.Clear()
        cbmode.SelectedIndex = -1
        txtremark.Clear()
        panelpurchase.Focus()
        ' Focusing txtname fires its Enter handler, which refreshes the dealer list and shows the
        ' picker. Clearing txtname has already re-run the prefix query with an empty text.
        txtname.Focus()
        listbills.Items.Clear()

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, so one message is shown per
    ''' attempt. Only emptiness is checked here, not the numeric form of the values.
    ''' </summary>
    Function IsPageValid() As Boolean
        Dim isvalid As Boolean = True

        If dgbilldetails.Rows.Count <= 0 Then
            MsgBox("Cannot save Empty Bill", MsgBoxStyle.Information)
            isvalid = False
        ElseIf txtname.Text = vbNullString Then
            MsgBox("Please insert Dealer Name", MsgBoxStyle.Information)
            isvalid = False
        ElseIf txtbillno.Text = vbNullString Then
            MsgBox("Please insert Bill No", MsgBoxStyle.Information)
            isvalid = False
        ElseIf txtamtpaid.Text = vbNullString Then
            MsgBox("Please insert Paid Amount", MsgBoxStyle.Information)
            isvalid = False
        ElseIf cbmode.SelectedIndex = -1 Then
            MsgBox("Please select Mode of Payment", MsgBoxStyle.Information)
            isvalid = False

        End If

        Return isvalid
    End Function

    ''' <summary>
    ''' A VB function returns False by default. The result is set to True only after Commit, and
    ''' btnsave_Click relies on that to decide whether to clear the form.
    ''' </summary>
    Public Function SavePurchaseBill() As Boolean
        con = New OleDbConnection(uti.DBStr())
        Dim tr As OleDbTransaction
        Dim sql As String
        con.Open()
        tr = con.BeginTransaction()

        Try
            ' The header row, the serial-number rows and the detail rows all run on transaction
            ' tr. A failure at any step rolls back every insert already made for this bill.
            sql = "Insert into [PurchaseBill](BillNo,BillDate,NetAmount,TotalTax,GrandTotal,AmountPaid,Due,Mode,Remark,DealerName) values(@billno,@billdate,@amt,@tax,@grandtotal,@amtpaid,@due,@mode,@remark,@dealername)"
            cmd = New OleDbCommand(sql, con, tr)

            ' The amount fields are passed as text with a Double type, and the date as the
            ' picker's text with a Date type, leaving the conversion to the provider at execution.
            cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = txtbillno.Text
            cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
            cmd.Parameters.Add("@amt", OleDbType.Double).Value = txtnetamt.Text
            cmd.Parameters.Add("@tax", OleDbType.Double).Value = txttax.Text
            cmd.Parameters.Add("@grandtotal", OleDbType.Double).Value = txtgrandtotal.Text
            cmd.Parameters.Add("@amtpaid", OleDbType.Double).Value = txtamtpaid.Text
            cmd.Parameters.Add("@due", OleDbType.Double).Value = txtdue.Text
            cmd.Parameters.Add("@mode", OleDbType.VarChar).Value = cbmode.SelectedItem
            cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtremark.Text
            cmd.Parameters.Add("@dealername", OleDbType.VarChar).Value = txtname.Text
            cmd.ExecuteNonQuery()

            ' GetGoodsDetails inserts each new line at row 0, so walking from the last row to the
            ' first writes lines in the order they were added. "-" is the marker it stores when no
            ' serial number was entered, and such lines get no SerialNo row.
            For i As Integer = dgbilldetails.Rows.Count - 1 To 0 Step -1
                If dgbilldetails.Item(7, i).Value.ToString <> "-" Then

                    sql = "Insert into [SerialNo] (SerialNo,GoodsName,PurchaseBillNo,Rate) values(@srno,@gname,@pno,@rate)"
                    cmd = New OleDbCommand(sql, con, tr)
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dgbilldetails.Item(7, i).Value.ToString
                    cmd.Parameters.Add("@gname", OleDbType.VarChar).Value = dgbilldetails.Item(0, i).Value.ToString
                    cmd.Parameters.Add("@pno", OleDbType.VarChar).Value = txtbillno.Text
                    cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(dgbilldetails.Item(1, i).Value)
                    cmd.ExecuteNonQuery()

                End If
            Next

            For i As Integer = dgbilldetails.Rows.Count - 1 To 0 Step -1
                sql = "Insert into [PurchaseDetails](BillNo,BillDate,DealerName,GoodsName,Rate,Qty,Unit,VAT,VATAmt,Amount,SerialNo) values(@billno,@billdate,@dealer,@goods,@rate,@qty,@unit,@vat,@vatamt,@amt,@srno)"
                cmd = New OleDbCommand(sql, con, tr)
                cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = txtbillno.Text
                cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
                cmd.Parameters.Add("@dealer", OleDbType.VarChar).Value = txtname.Text
                cmd.Parameters.Add("@goods", OleDbType.VarChar).Value = dgbilldetails.Item(0, i).Value.ToString
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(dgbilldetails.Item(1, i).Value)
                cmd.Parameters.Add("@qty", OleDbType.Double).Value = CDbl(dgbilldetails.Item(2, i).Value)
                cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = dgbilldetails.Item(3, i).Value.ToString
                cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = dgbilldetails.Item(4, i).Value.ToString
                cmd.Parameters.Add("@vatamt", OleDbType.Double).Value = CDbl(dgbilldetails.Item(5, i).Value.ToString)
                cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(dgbilldetails.Item(6, i).Value.ToString)
                ' An empty serial cell is stored as "-", the same marker used in the grid, so the
                ' column always holds a value.
                If dgbilldetails.Item(7, i).Value.ToString = vbNullString Then
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = "-"
                Else
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dgbilldetails.Item(7, i).Value.ToString
                End If
                cmd.ExecuteNonQuery()
            Next
            tr.Commit()
            SavePurchaseBill = True
        Catch ex As Exception
            ' Rollback discards the header and any lines already inserted. The result stays False,
            ' and the connection is closed below either way.
            tr.Rollback()
            MsgBox(ex.ToString)
        End Try
        con.Close()

    End Function

    ''' <summary>
    ''' Rewrites an existing bill in one transaction. It updates the header totals and payment
    ''' fields, deletes the bill's detail lines, prunes serial numbers, then re-inserts serials and
    ''' lines from the grid. The bill number, date and dealer are used only as keys, so they must
    ''' still equal the loaded bill's values.
    ''' </summary>
    Public Function UpdatePurchaseBill() As Boolean
        con = New OleDbConnection(uti.DBStr())
        Dim tr As OleDbTransaction
        Dim sql As String
        con.Open()
        tr = con.BeginTransaction()

        Try

            sql = "Update [PurchaseBill] SET NetAmount=@amt,TotalTax=@tax,GrandTotal=@grandtotal,AmountPaid=@amtpaid,Due=@due,Mode=@mode,Remark=@remark where BillNo=@billno and BillDate=@billdate and DealerName=@dealername"
            ' Parameters are added in placeholder order: the seven SET values first, then the
            ' three WHERE keys. OleDb binds by position, so reordering these Add calls would put
            ' values into the wrong columns.
            cmd = New OleDbCommand(sql, con, tr)
            cmd.Parameters.Add("@amt", OleDbType.Double).Value = txtnetamt.Text
            cmd.Parameters.Add("@tax", OleDbType.Double).Value = txttax.Text
            cmd.Parameters.Add("@grandtotal", OleDbType.Double).Value = txtgrandtotal.Text
            cmd.Parameters.Add("@amtpaid", OleDbType.Double).Value = txtamtpaid.Text
            cmd.Parameters.Add("@due", OleDbType.Double).Value = txtdue.Text
            cmd.Parameters.Add("@mode", OleDbType.VarChar).Value = cbmode.SelectedItem
            cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtremark.Text
            cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = txtbillno.Text
            cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
            cmd.Parameters.Add("@dealername", OleDbType.VarChar).Value = txtname.Text
            cmd.ExecuteNonQuery()


            ' Every detail line of this bill is removed and then re-inserted from the grid below.
            ' Lines the user deleted therefore vanish, and edited lines take their new values.
            sql = "Delete From [PurchaseDetails] where BillNo=@billno and BillDate=@billdate and DealerName=@dealername"
            cmd = New OleDbCommand(sql, con, tr)
            cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = txtbillno.Text
            cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
            cmd.Parameters.Add("@dealername", OleDbType.VarChar).Value = txtname.Text
            cmd.ExecuteNonQuery()

            ' SerialNo rows carry only the bill number. This bill's lines are already deleted
            ' above, so a serial number still on a line of that number belongs to another dealer's
            ' bill and is kept.
            sql = "Delete From [SerialNo] where PurchaseBillNo=@pno and SerialNo not in (select SerialNo from [PurchaseDetails] where BillNo=@billno)"
            cmd = New OleDbCommand(sql, con, tr)
            cmd.Parameters.Add("@pno", OleDbType.VarChar).Value = txtbillno.Text
            cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = txtbillno.Text
            cmd.ExecuteNonQuery()

            ' Same rule as in SavePurchaseBill: only lines whose serial cell is not "-" get a
            ' SerialNo row, written last row first.
            For i As Integer = dgbilldetails.Rows.Count - 1 To 0 Step -1
                If dgbilldetails.Item(7, i).Value.ToString <> "-" Then

                    sql = "Insert into [SerialNo] (SerialNo,GoodsName,PurchaseBillNo,Rate) values(@srno,@gname,@pno,@rate)"
                    cmd = New OleDbCommand(sql, con, tr)
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dgbilldetails.Item(7, i).Value.ToString
                    cmd.Parameters.Add("@gname", OleDbType.VarChar).Value = dgbilldetails.Item(0, i).Value.ToString
                    cmd.Parameters.Add("@pno", OleDbType.VarChar).Value = txtbillno.Text
                    cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(dgbilldetails.Item(1, i).Value)
                    cmd.ExecuteNonQuery()

                End If
            Next

            ' Re-inserts every grid line with the same columns and "-" marker as SavePurchaseBill.
            ' The bill's old lines are gone by now, so no key clash with them arises.
            For i As Integer = dgbilldetails.Rows.Count - 1 To 0 Step -1
                sql = "Insert into [PurchaseDetails](BillNo,BillDate,DealerName,GoodsName,Rate,Qty,Unit,VAT,VATAmt,Amount,SerialNo) values(@billno,@billdate,@dealer,@goods,@rate,@qty,@unit,@vat,@vatamt,@amt,@srno)"
                cmd = New OleDbCommand(sql, con, tr)
                cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = txtbillno.Text
                cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
                cmd.Parameters.Add("@dealer", OleDbType.VarChar).Value = txtname.Text
                cmd.Parameters.Add("@goods", OleDbType.VarChar).Value = dgbilldetails.Item(0, i).Value.ToString
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(dgbilldetails.Item(1, i).Value)
                cmd.Parameters.Add("@qty", OleDbType.Double).Value = CDbl(dgbilldetails.Item(2, i).Value)
                cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = dgbilldetails.Item(3, i).Value.ToString
                cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = dgbilldetails.Item(4, i).Value.ToString
                cmd.Parameters.Add("@vatamt", OleDbType.Double).Value = CDbl(dgbilldetails.Item(5, i).Value.ToString)
                cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(dgbilldetails.Item(6, i).Value.ToString)
                If dgbilldetails.Item(7, i).Value.ToString = vbNullString Then
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = "-"
                Else
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dgbilldetails.Item(7, i).Value.ToString
                End If
                cmd.ExecuteNonQuery()
            Next
            tr.Commit()
            UpdatePurchaseBill = True
        Catch ex As Exception
            tr.Rollback()
            MsgBox(ex.ToString)
        End Try
        con.Close()

    End Function

    Private Sub txtgoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgoods.KeyDown
        ' Down moves into the goods list and selects its first item. Escape abandons item entry:
        ' it clears the goods text and jumps to the amount paid.
        If e.KeyCode = Keys.Down Then
            If listgoods.Items.Count > 0 Then
                listgoods.Focus()
                listgoods.SelectedIndex = 0
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            Panel2.Visible = False
            txtgoods.Text = vbNullString
            txtamtpaid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke re-runs the goods prefix query. Panel2's visibility is left to the Enter and
    ''' KeyDown handlers.
    ''' </summary>
    Private Sub txtgoods_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgoods.TextChanged
        GetGoodsName(txtgoods.Text)
    End Sub


    ''' <summary>
    ''' Same prefix match as GetDealerName, run against the Goods table: "%" is appended, so empty
    ''' text lists all goods in name order.
    ''' </summary>
    Sub GetGoodsName(ByVal str As String)
        listgoods.Items.Clear()
        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Select GoodsName from [Goods] where GoodsName like @name order by GoodsName", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = str & "%"

        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                listgoods.Items.Add(dr(0).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The panel is shown first, then filled with the goods matching whatever text is already in
    ''' the box.
    ''' </summary>
    Private Sub txtgoods_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgoods.Enter
        Panel2.Visible = True
        GetGoodsName(txtgoods.Text)

    End Sub

    Private Sub listgoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listgoods.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Setting the text fires txtgoods_TextChanged, which refreshes the list before the
            ' panel is hidden. Focus then moves to the serial number, the first of the serial,
            ' quantity and rate chain whose Enter keys lead to adding the line.
            txtgoods.Text = listgoods.SelectedItem
            Panel2.Visible = False
            txtsrno.Focus()

        End If
        If e.KeyCode = Keys.Escape Then
            txtgoods.Text = vbNullString
            Panel2.Visible = False
            txtamtpaid.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The first failing check shows its message and focuses the field at fault. The KeyPress
    ''' filters already limit rate and quantity to digits, periods and Backspace, so the CharCount
    ''' checks reject the one remaining bad form: a value with more than one period.
    ''' </summary>
    Private Sub btnaddgoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddgoods.Click
        If txtgoods.Text = vbNullString Then
            MsgBox("Please insert Goods", MsgBoxStyle.Information)
            txtgoods.Focus()
        ElseIf Not uti.IsGoodExists(txtgoods.Text) Then
            MsgBox("Please Insert Correct Purchase Goods", MsgBoxStyle.Information)
            txtgoods.Focus()
        ElseIf txtrate.Text = vbNullString Then
            MsgBox("Please Insert Rate", MsgBoxStyle.Information)
            txtrate.Focus()
        ElseIf uti.CharCount(txtrate.Text, ".") > 1 Then
            MsgBox("Invalid Rate Value", MsgBoxStyle.Information)
            txtrate.Focus()
        ElseIf txtqty.Text = vbNullString Then
            MsgBox("Please insert Quantity", MsgBoxStyle.Information)
            txtqty.Focus()
        ElseIf uti.CharCount(txtqty.Text, ".") > 1 Then
            MsgBox("Invalid Qty Value", MsgBoxStyle.Information)
            txtqty.Focus()
        ElseIf cbratetype.SelectedIndex = -1 Then
            MsgBox("Select rate type", MsgBoxStyle.Information)
            cbratetype.Focus()

        Else
            ' GetGoodsDetails reads txtrate, txtqty, txtsrno and cbratetype, so these inputs are
            ' reset only after it returns. Rate type goes back to index 0, the type that leaves
            ' the entered rate unchanged.
            GetGoodsDetails(txtgoods.Text)

            txtgoods.Text = vbNullString
            txtrate.Text = vbNullString
            txtqty.Text = vbNullString
            cbratetype.SelectedIndex = 0
            txtsrno.Clear()
            txtgoods.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Reads the Configure setting that says whether entered rates already include VAT. With
    ''' several rows the last one read wins. With no row, or on an error, the result is False.
    ''' </summary>
    Function RateWithVAT() As Boolean
        Dim dreader As OleDbDataReader
        Dim rateVAT As Boolean
        Dim cls As New Utilities
        ' A connection of its own: GetGoodsDetails calls this while its reader on con is open.
        Dim con As New OleDbConnection(cls.DBStr())
        cmd = New OleDbCommand("Select RateWithVAT from [Configure]", con)
        Try
            con.Open()
            dreader = cmd.ExecuteReader
            While dreader.Read
                ' The text is turned into a Boolean by Visual Basic's implicit conversion, so the
                ' stored value must read as True, False or a number.
                rateVAT = dreader(0).ToString
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return rateVAT
    End Function

    ''' <summary>
    ''' Adds one grid line at row 0 and then adds it into the totals. Columns are: 0 goods, 1 rate,
    ''' 2 qty, 3 unit, 4 VAT percent, 5 VAT amount, 6 amount before VAT, 7 serial. btnaddgoods_Click
    ''' checks that the goods exists before calling this, so the loop inserts the row that the total
    ''' update later reads at index 0.
    ''' </summary>
    Sub GetGoodsDetails(ByVal goods As String)
        Dim sql As String = "Select GoodsName, VAT, Unit from [Goods] where GoodsName=@name"
        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand(sql, con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goods
        Dim vat, vatShare As Double
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                dgbilldetails.Rows.Insert(0)
                dgbilldetails.Item(0, 0).Value = dr(0).ToString
                dgbilldetails.Item(4, 0).Value = dr(1).ToString
                dgbilldetails.Item(3, 0).Value = dr(2).ToString
                dgbilldetails.Item(2, 0).Value = txtqty.Text
                If txtsrno.Text = vbNullString Then
                    dgbilldetails.Item(7, 0).Value = "-"
                Else
                    dgbilldetails.Item(7, 0).Value = txtsrno.Text
                End If
                ' Rate type 1 means the entered rate is the total for the whole quantity. It is
                ' turned into a unit rate and written back into txtrate: 500 for 4 units becomes
                ' 125.
                If cbratetype.SelectedIndex = 1 Then
                    txtrate.Text = CDbl(txtrate.Text) / CDbl(txtqty.Text)
                End If
                vat = CDbl(dr(1).ToString)

                ' VAT-inclusive rate: the rate is shown as entered, and the VAT is taken out of
                ' the gross. Rate 112, qty 2, VAT 12: gross 224, VAT 224*12/112 = 24.00, amount
                ' 200.00.
                If RateWithVAT() Then
                    dgbilldetails.Item(1, 0).Value = txtrate.Text
                    vatShare = CDbl(txtrate.Text) * CDbl(txtqty.Text) * vat / (100 + vat)

                    dgbilldetails.Item(5, 0).Value = Math.Round(vatShare, 2, MidpointRounding.AwayFromZero)

                    dgbilldetails.Item(6, 0).Value = Math.Round(CDbl(txtrate.Text) * CDbl(txtqty.Text) - vatShare, 2, MidpointRounding.AwayFromZero)
                Else
                    vatShare = CDbl(txtrate.Text) * vat / 100

                    dgbilldetails.Item(1, 0).Value = CDbl(txtrate.Text) + vatShare

                    dgbilldetails.Item(5, 0).Value = Math.Round(vatShare * CDbl(txtqty.Text), 2, MidpointRounding.AwayFromZero)

                    dgbilldetails.Item(6, 0).Value = Math.Round((CDbl(txtrate.Text) + vatShare) * CDbl(txtqty.Text) - vatShare * CDbl(txtqty.Text), 2, MidpointRounding.AwayFromZero)
                End If
            End While
            con.Close()
            dr.Close()

            ' vatShare here is the value left from the last row read. For the examples above, net
            ' rises by 224 - 24 = 200.
            If RateWithVAT() Then
                ' Both branches add the unrounded line amount, which is the shown rate times
                ' quantity less the line's VAT. In this branch vatShare already holds the VAT
                ' for the whole line. In the other branch it holds VAT per unit, hence the extra
                ' multiply by quantity.
                txtnetamt.Text = Math.Round(CDbl(txtnetamt.Text) + CDbl(dgbilldetails.Item(1, 0).Value) * CDbl(dgbilldetails.Item(2, 0).Value) - vatShare, 2, MidpointRounding.AwayFromZero)
            Else
                txtnetamt.Text = Math.Round(CDbl(txtnetamt.Text) + CDbl(dgbilldetails.Item(1, 0).Value) * CDbl(dgbilldetails.Item(2, 0).Value) - vatShare * CDbl(txtqty.Text), 2, MidpointRounding.AwayFromZero)
            End If

            ' Tax adds the rounded column-5 value, 24.00 in the examples. The grand total is then
            ' rebuilt as net plus tax, 224.00, and setting it fires txtgrandtotal_TextChanged,
            ' which refreshes the due amount.
            txttax.Text = Math.Round(CDbl(txttax.Text) + CDbl(dgbilldetails.Item(5, 0).Value), 2, MidpointRounding.AwayFromZero)
            txtgrandtotal.Text = Math.Round(CDbl(txtnetamt.Text) + CDbl(txttax.Text), 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub



    ''' <summary>
    ''' Enter in the rate box ends the serial, quantity and rate chain by adding the line, just as
    ''' the Add button does.
    ''' </summary>
    Private Sub txtrate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrate.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnaddgoods_Click(sender, e)

        End If
    End Sub

    Private Sub txtqty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtqty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtrate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Character codes 48 to 57 are the digits 0 to 9, so any other key is blocked first. Backspace
    ''' (8) and the period (46) are then let through again. Repeated periods are caught later by
    ''' btnaddgoods_Click.
    ''' </summary>
    Private Sub txtrate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrate.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    Private Sub txtqty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtqty.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter as the rate box. In addition, a second period is refused while the text
    ''' already holds one.
    ''' </summary>
    Private Sub txtamtpaid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtamtpaid.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
        If e.KeyChar = "." And uti.CharCount(txtamtpaid.Text, ".") = 1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Due is the grand total less the amount paid, rounded to two places: grand 224, paid 100
    ''' gives 124. Empty paid text leaves the whole grand total due.
    ''' </summary>
    Private Sub txtamtpaid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtamtpaid.TextChanged
        If txtamtpaid.Text = vbNullString Then
            txtdue.Text = CDbl(txtgrandtotal.Text)
        Else
            txtdue.Text = Math.Round(CDbl(txtgrandtotal.Text) - CDbl(txtamtpaid.Text), 2, MidpointRounding.AwayFromZero)
        End If

    End Sub

    ''' <summary>
    ''' Runs before the row is removed, while its cells can still be read. The row's amount and VAT
    ''' come off net and tax, and their sum comes off the grand total: 200 and 24 drop the grand
    ''' total by 224.
    ''' </summary>
    Private Sub dgbilldetails_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgbilldetails.UserDeletingRow
        txtnetamt.Text = CDbl(txtnetamt.Text) - CDbl(e.Row.Cells(6).Value)
        txttax.Text = CDbl(txttax.Text) - CDbl(e.Row.Cells(5).Value)

        txtgrandtotal.Text = CDbl(txtgrandtotal.Text) - (CDbl(e.Row.Cells(5).Value) + CDbl(e.Row.Cells(6).Value))
    End Sub

    ''' <summary>
    ''' Emptying the box on entry lets typing replace the old value. The TextChanged handler then
    ''' shows the whole grand total as due.
    ''' </summary>
    Private Sub txtamtpaid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtamtpaid.Enter
        txtamtpaid.Text = vbNullString
    End Sub

    ''' <summary>
    ''' An empty box is turned into "0" on leaving it, so IsPageValid's paid-amount check passes and
    ''' the save has a number to convert.
    ''' </summary>
    Private Sub txtamtpaid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtamtpaid.Leave
        If txtamtpaid.Text = vbNullString Then
            txtamtpaid.Text = "0"
        End If

    End Sub



    Private Sub listbills_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listbills.SelectedIndexChanged
        ' Clearing or refilling listbills fires this event with no selection, and this exit keeps
        ' that from loading a bill.
        If listbills.SelectedItem = Nothing Then
            Exit Sub
        End If

        ' A loaded bill is only viewed. The form is locked, and lblaction is emptied so Save does
        ' nothing until Edit or New sets a mode again.
        panelpurchase.Enabled = False
        panelsummary.Enabled = False

        dgbilldetails.Enabled = False
        GroupBox2.Enabled = False
        lblaction.Text = vbNullString
        GetPurchaseBill(listbills.SelectedItem, txtname.Text)
        ' The grid is emptied between the two loads because GetPurchaseDetails inserts on top of
        ' any rows already there. The totals come from the stored header, not from summing the
        ' lines.
        dgbilldetails.Rows.Clear()
        GetPurchaseDetails(listbills.SelectedItem, txtname.Text)

    End Sub

    ''' <summary>
    ''' Matches on bill number and dealer only, not the date. If several rows match, each read
    ''' overwrites the fields and the last one is what stays on the form.
    ''' </summary>
    Sub GetPurchaseBill(ByVal billno As String, ByVal dealer As String)
        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Select BillDate,NetAmount,TotalTax,GrandTotal,AmountPaid,Due,Mode,Remark from [PurchaseBill] where BillNo=@billno and DealerName=@name", con)
        cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = billno
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = dealer
        Try
            con.Open()
            dr = cmd.ExecuteReader

            While dr.Read
                txtbillno.Text = billno
                billdate.Value = dr(0).ToString
                txtnetamt.Text = dr(1).ToString
                txttax.Text = dr(2).ToString
                txtgrandtotal.Text = dr(3).ToString
                txtamtpaid.Text = dr(4).ToString
                txtdue.Text = dr(5).ToString
                cbmode.SelectedItem = dr(6).ToString
                txtremark.Text = dr(7).ToString
            End While
            dr.Close()
            con.Close()

        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each row read is inserted at row 0, so the grid shows the lines in reverse read order. Every
    ''' value is placed as text.
    ''' </summary>
    Sub GetPurchaseDetails(ByVal billno As String, ByVal dealer As String)
        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Select GoodsName, Rate, Qty, Unit, VAT, VATAmt, Amount, SerialNo from [PurchaseDetails] where BillNo=@billno and DealerName=@name", con)
        cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = billno
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = dealer
        Try
            con.Open()
            dr = cmd.ExecuteReader

            While dr.Read
                dgbilldetails.Rows.Insert(0)
                dgbilldetails.Item(0, 0).Value = dr(0).ToString
                dgbilldetails.Item(1, 0).Value = dr(1).ToString
                dgbilldetails.Item(2, 0).Value = dr(2).ToString
                dgbilldetails.Item(3, 0).Value = dr(3).ToString
                dgbilldetails.Item(4, 0).Value = dr(4).ToString
                dgbilldetails.Item(5, 0).Value = dr(5).ToString
                dgbilldetails.Item(6, 0).Value = dr(6).ToString
                dgbilldetails.Item(7, 0).Value = dr(7).ToString
            End While
            con.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The Enter handler refreshes the dealer list, ClearComponents resets every field, and the
    ''' panels locked while viewing a bill are enabled again.
    ''' </summary>
    Private Sub btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnew.Click
        lblaction.Text = "New"
        txtname_Enter(sender, e)
        ClearComponents()
        panelpurchase.Enabled = True
        panelsummary.Enabled = True
        dgbilldetails.Enabled = True
        GroupBox2.Enabled = True
        txtname.Focus()
    End Sub

    ''' <summary>
    ''' Needs a selected bill. Only the summary, grid and GroupBox2 are enabled; panelpurchase stays
    ''' disabled, as set when the bill was loaded.
    ''' </summary>
    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        If listbills.SelectedIndex = -1 Then
            Exit Sub
        End If
        lblaction.Text = "Edit"
        panelsummary.Enabled = True

        dgbilldetails.Enabled = True

        GroupBox2.Enabled = True

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the due amount in step whenever a total changes. Unlike the txtamtpaid handler, this
    ''' result is not rounded.
    ''' </summary>
    Private Sub txtgrandtotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgrandtotal.TextChanged
        If txtamtpaid.Text = vbNullString Then
            txtdue.Text = CDbl(txtgrandtotal.Text) - 0
        Else
            txtdue.Text = CDbl(txtgrandtotal.Text) - CDbl(txtamtpaid.Text)
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected bill and a Yes answer. After deleting, the bill list is reloaded and stock
    ''' is recomputed.
    ''' </summary>
    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        If listbills.SelectedIndex = -1 Then
            Exit Sub
        End If
        If MessageBox.Show("Do you really want to remove this Bill?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The picker's text is converted to the Date parameter. It still holds the date loaded
            ' with the selected bill.
            RemovePurchaseBill(listbills.SelectedItem, billdate.Text, txtname.Text)
            GetPurchaseBills(txtname.Text)
            uti.UpdateStock()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the PurchaseBill row that matches all three keys. Errors are shown rather than
    ''' thrown, so the caller goes on to refresh the list and recompute stock either way.
    ''' </summary>
    Sub RemovePurchaseBill(ByVal billno As String, ByVal bdate As Date, ByVal dealer As String)
        con = New OleDbConnection(uti.DBStr())
        cmd = New OleDbCommand("Delete from [PurchaseBill] where BillNo=@billno and DealerName=@name and BillDate=@date", con)
        cmd.Parameters.Add("@billno", OleDbType.VarChar).Value = billno
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = dealer
        cmd.Parameters.Add("@date", OleDbType.Date).Value = bdate
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Backs the row's old amount and VAT out of the totals, recomputes the row, then adds the new
    ''' values back. Cells 5 and 6 still hold their old values here, since only the edited cell has
    ''' changed.
    ''' </summary>
    Private Sub dgbilldetails_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgbilldetails.CellEndEdit
        txtnetamt.Text = CDbl(txtnetamt.Text) - CDbl(dgbilldetails(6, e.RowIndex).Value)
        txttax.Text = CDbl(txttax.Text) - CDbl(dgbilldetails(5, e.RowIndex).Value)
        txtgrandtotal.Text = CDbl(txtgrandtotal.Text) - (CDbl(dgbilldetails(5, e.RowIndex).Value) + CDbl(dgbilldetails(6, e.RowIndex).Value))


        Dim vat As Double = CDbl(dgbilldetails.Item(4, e.RowIndex).Value)

        Dim vatAmt As Double

        ' Uses the VAT-inclusive formula, the same one GetGoodsDetails uses when RateWithVAT is
        ' True. Rate 112, qty changed to 3, VAT 12: VAT 336*12/112 = 36.00, amount 300.00, and the
        ' grand total rises by 336.
        vatAmt = Math.Round(CDbl(dgbilldetails.Item(1, e.RowIndex).Value) * CDbl(dgbilldetails.Item(2, e.RowIndex).Value) * vat / (100 + vat), 2, MidpointRounding.AwayFromZero)

        dgbilldetails.Item(5, e.RowIndex).Value = vatAmt
        dgbilldetails.Item(6, e.RowIndex).Value = Math.Round(CDbl(dgbilldetails.Item(1, e.RowIndex).Value) * CDbl(dgbilldetails.Item(2, e.RowIndex).Value) - vatAmt, 2, MidpointRounding.AwayFromZero)

        txtnetamt.Text = Math.Round(CDbl(txtnetamt.Text) + CDbl(dgbilldetails.Item(6, e.RowIndex).Value), 2, MidpointRounding.AwayFromZero)
        txttax.Text = Math.Round(CDbl(txttax.Text) + vatAmt, 2, MidpointRounding.AwayFromZero)
        txtgrandtotal.Text = Math.Round(CDbl(txtgrandtotal.Text) + CDbl(dgbilldetails.Item(6, e.RowIndex).Value) + vatAmt, 2, MidpointRounding.AwayFromZero)
    End Sub

    Private Sub txtsrno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsrno.KeyDown
        ' Enter moves on from the serial number to the quantity, the next step of item entry.
        If e.KeyCode = Keys.Enter Then
            txtqty.Focus()
        End If
    End Sub

    Private Sub listbills_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listbills.KeyDown
        ' Delete on a selected bill behaves like the Remove button, including the confirmation
        ' prompt.
        If e.KeyCode = Keys.Delete Then
            btnremove_Click(sender, e)
        End If
    End Sub
End Class
