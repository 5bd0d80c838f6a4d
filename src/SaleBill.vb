' Runs a sale-bill entry form. The user picks a buyer and stock entries, and each picked line is
' priced with VAT and discount into the grid, while the net, tax and grand-total boxes keep
' running totals. Saving writes the bill header, an optional receipt and one GoodsDescription row
' per grid line in a single transaction, then calls uti.UpdateStock and reloads the in-memory
' stock map. Picking a bill number from the buyer's list loads that bill read-only, and Edit
' unlocks it and adds its own quantities back to the stock map. Printing fills one shared report
' object from several queries before sending it to the printer.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Public Class SaleBill
    ''' <summary>
    ''' con, cmd and dr are shared by every database method and reassigned on each call. The methods
    ''' run one after another, and the one that needs two readers at once opens its own second
    ''' connection for the outer reader.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim uti As New Utilities
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' Percentage added on top of a stock rate when a goods entry is picked. With a stock rate of
    ''' 20 and diff 5, the offered rate is 21.
    ''' </summary>
    Dim diff As Integer
    ''' <summary>
    ''' Maps "GoodsName|Rate|SerialNo" keys, the same text the goods suggestions show, to the
    ''' quantity available for that stock entry. Both lblqty and the grid's quantity check read from
    ''' it.
    ''' </summary>
    Dim goodstable As New Hashtable
    ''' <summary>
    ''' One report object is reused for every print, and each print overwrites its data sources and
    ''' its VAT text slots.
    ''' </summary>
    Dim bill As New SaleBill_RPT
    ''' <summary>
    ''' This holds the number of the receipt inserted by the last SaveSaleBill, or 0 when it
    ''' inserted none.
    ''' </summary>
    Dim receiptno As Long
    ''' <summary>
    ''' Quantity of the grid row before a cell edit. CellEndEdit writes it back when the new
    ''' quantity exceeds the stock map.
    ''' </summary>
    Dim initialQty As Double


    Private Sub SaleBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblaction.Text = "New"
        GetSaleBills(txtnetamt.Text)
        diff = uti.RateDiff
        txtbillno.Text = uti.GetNextBillNo().ToString
        GetGoodsInHashTable()
    End Sub

    ''' <summary>
    ''' Rebuilds goodstable from the GoodsStock rows with a quantity above zero, keyed on the first
    ''' three columns, with the fourth column stored as text. A repeated key makes Hashtable.Add
    ''' throw, so the catch shows the error and the map stays partly loaded.
    ''' </summary>
    Public Sub GetGoodsInHashTable()
        goodstable.Clear()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select * from [GoodsStock] where Qty > @qty order by GoodsName desc", con)
        cmd.Parameters.Add("@qty", OleDbType.Double).Value = 0
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                goodstable.Add(dr(0).ToString & "|" & dr(1).ToString & "|" & dr(2).ToString, dr(3).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For each grid line, adds the line's quantity to the stock-map value for its key, so in edit
    ''' mode the bill's own quantities can be sold again. Example: stock 5 and a bill line of 3
    ''' gives 8. A missing key reads as Nothing, which converts to 0, so the line's quantity becomes
    ''' a new entry.
    ''' </summary>
    Public Sub UpdateHashTable()
        For Each row As DataGridViewRow In dgbilldetails.Rows
            Dim qty As Double = goodstable(row.Cells(0).Value.ToString & "|" & row.Cells(9).Value.ToString & "|" & row.Cells(10).Value.ToString)
            goodstable.Remove(row.Cells(0).Value.ToString & "|" & row.Cells(9).Value.ToString & "|" & row.Cells(10).Value.ToString)
            ' Remove followed by Add replaces the entry, and the stored value is now a Double
            ' instead of text.
            goodstable.Add(row.Cells(0).Value.ToString & "|" & row.Cells(9).Value.ToString & "|" & row.Cells(10).Value.ToString, qty + CDbl(row.Cells(2).Value.ToString))
        Next
    End Sub

    ''' <summary>
    ''' Resets the form for a new bill. The totals are set to "0" rather than emptied because
    ''' GetGoodsDetails and the grid handlers add to them with CDbl. Clearing txtbuy fires its
    ''' TextChanged handler, which reloads the buyer suggestions.
    ''' </summary>
    Public Sub ClearComponents()
        txtbuy.Clear()
        txtname.Clear()
        txtbillno.Text = uti.GetNextBillNo().ToString
        billdate.Value = Date.Today.Date
        dgbilldetails.Rows.Clear()
        txtgoods.Clear()
        txtrate.Clear()
        txtqty.Clear()
        txtsrno.Clear()
        txtnetamt.Text = "0"
        txttax.Text = "0"
        txtgrandtotal.Text = "0"
        txtamtpaid.Clear()
        cbmode.SelectedIndex = -1
        txtremark.Clear()
        panelbuyer.Focus()
        txtbuy.Focus()
        lblqty.Text = Nothing
        listremovegoods.Items.Clear()
        listbills.Items.Clear()
    End Sub

    ''' <summary>
    ''' Lists the bill numbers for one buyer in descending order, so index 0 is always the highest
    ''' bill number.
    ''' </summary>
    Public Sub GetSaleBills(ByVal name As String)
        listbills.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select BillNo from [SaleBill] where Buyer = @name order by BillNo desc", con)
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
    ''' Refreshes the buyer suggestions while the name is typed, and shows the panel only when at
    ''' least one name matches.
    ''' </summary>
    Private Sub txtbuy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbuy.TextChanged
        GetBuyerName(txtbuy.Text)
        If listbuyers.Items.Count > 0 Then
            panelbuyer.Visible = True
        Else
            panelbuyer.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills listbuyers with buyer names that match the typed text followed by the % wildcard in a
    ''' LIKE pattern, sorted by name.
    ''' </summary>
    Public Sub GetBuyerName(ByVal str As String)
        listbuyers.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select BuyerName from [Buyer] where BuyerName like @name order by BuyerName", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = str & "%"
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                listbuyers.Items.Add(dr(0).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Up or Down moves focus into the suggestion list at its first item. Escape hides the list and
    ''' moves on to the bill number.
    ''' </summary>
    Private Sub txtbuy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbuy.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If listbuyers.Items.Count > 0 Then
                listbuyers.Focus()
                listbuyers.SelectedIndex = 0
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            panelbuyer.Visible = False
            txtbillno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter takes the highlighted buyer, loads that buyer's bills and copies the name into
    ''' txtname. For "Cash", txtname is left alone so a person's name can be typed.
    ''' </summary>
    Private Sub listbuyers_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listbuyers.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtbuy.Text = listbuyers.SelectedItem
            GetSaleBills(txtbuy.Text)
            panelbuyer.Visible = False
            If txtbuy.Text = "Cash" Then
                txtname.Focus()
            Else
                txtname.Text = txtbuy.Text
                txtname.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            panelbuyer.Visible = False
            txtbillno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Entering the goods box always shows the goods suggestions, filtered by the box's current
    ''' text.
    ''' </summary>
    Private Sub txtgoods_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgoods.Enter
        panelgoods.Visible = True
        GetGoods(txtgoods.Text)
    End Sub

    Private Sub txtbuy_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbuy.Enter
        GetBuyerName(txtbuy.Text)
        If listbuyers.Items.Count > 0 Then
            panelbuyer.Visible = True
        Else
            panelbuyer.Visible = False
        End If
    End Sub

    Private Sub txtgoods_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgoods.TextChanged
        panelgoods.Visible = True
        GetGoods(txtgoods.Text)
    End Sub

    ''' <summary>
    ''' Fills listgoods with "GoodsName|Rate|SerialNo" entries that are in stock. The entries are
    ''' built exactly like the goodstable keys, so a selected item can be looked up there.
    ''' RemoveGoodsEntries then hides the entries already on the bill.
    ''' </summary>
    Public Sub GetGoods(ByVal str As String)
        listgoods.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select * from [GoodsStock] where GoodsName like @name and Qty > @qty order by GoodsName", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = str & "%"
        cmd.Parameters.Add("@qty", OleDbType.Double).Value = 0
        Try
            con.Open()
            dr = cmd.ExecuteReader()
            While dr.Read()
                listgoods.Items.Add(dr(0).ToString & "|" & dr(1).ToString & "|" & dr(2).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        RemoveGoodsEntries()
    End Sub

    ''' <summary>
    ''' Removes from the suggestions every key held in listremovegoods, which keeps one key per
    ''' stock entry already placed on the bill.
    ''' </summary>
    Public Sub RemoveGoodsEntries()
        For i As Integer = listremovegoods.Items.Count - 1 To 0 Step -1
            listgoods.Items.Remove(listremovegoods.Items(i))
        Next
    End Sub

    ''' <summary>
    ''' Escape abandons the current pick, clears the goods text, the rate and the stock label, and
    ''' jumps to the amount paid.
    ''' </summary>
    Private Sub txtgoods_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgoods.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If listgoods.Items.Count > 0 Then
                listgoods.Focus()
                listgoods.SelectedIndex = 0
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            panelgoods.Visible = False
            lblqty.Text = Nothing
            txtrate.Clear()
            txtgoods.Clear()
            txtamtpaid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter splits the selected key at its "|" separators, so goods names must not contain "|".
    ''' Example "Soap|20|A1" with diff 5 gives txtgoods "Soap", lblrate "20", txtrate 21 and txtsrno
    ''' "A1". Setting txtgoods fires its TextChanged handler, which shows the goods panel again, so
    ''' the panel is hidden only after the text is set.
    ''' </summary>
    Private Sub listgoods_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listgoods.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim str As String
            str = listgoods.SelectedItem
            txtsrno.Clear()
            txtqty.Clear()
            txtqty.ReadOnly = False
            txtgoods.Text = str.Substring(0, str.IndexOf("|"))
            str = str.Substring(str.IndexOf("|") + 1, str.Length - str.IndexOf("|") - 1)
            lblrate.Text = str.Substring(0, str.IndexOf("|"))
            ' The offered rate is the stock rate plus diff percent of it. The unchanged stock rate
            ' stays in lblrate and is stored with the line as ActualRate.
            txtrate.Text = CDbl(lblrate.Text) + (CDbl(lblrate.Text) * diff / 100)
            str = str.Substring(str.IndexOf("|") + 1, str.Length - str.IndexOf("|") - 1)
            txtsrno.Text = str
            panelgoods.Visible = False
            txtqty.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            panelgoods.Visible = False
            lblqty.Text = Nothing
            txtamtpaid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Validates the pending line, prices it into the grid through GetGoodsDetails, and records its
    ''' key in listremovegoods so the same stock entry cannot be picked twice. A blank discount
    ''' becomes "0" before any check, so the price calculation always has a number.
    ''' </summary>
    Private Sub btnaddgoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddgoods.Click
        If txtdiscount.Text = Nothing Then txtdiscount.Text = "0"
        If txtgoods.Text = Nothing Then
            MsgBox("Please select Goods from the list", MsgBoxStyle.Information)
            Return
        End If
        If txtrate.Text = Nothing Then
            MsgBox("Please insert rate", MsgBoxStyle.Information)
            Return
        End If
        ' A count of "." above one rejects text such as "1.2.3".
        If uti.CharCount(txtrate.Text, ".") > 1 Then
            MsgBox("Invalid Rate Amount", MsgBoxStyle.Information)
            Return
        End If
        If txtqty.Text = Nothing Then
            MsgBox("Please Insert Quantity", MsgBoxStyle.Information)
            Return
        End If
        If uti.CharCount(txtqty.Text, ".") > 1 Then
            MsgBox("Invalid Quantity", MsgBoxStyle.Information)
            Return
        End If
        ' lblqty holds the stock-map quantity for the picked entry, set when the list selection
        ' changed. Asking for more than that stops the add.
        If CDbl(lblqty.Text) < CDbl(txtqty.Text) Then
            MsgBox("Quantity not in Stock", MsgBoxStyle.Information)
            Return
        End If
        GetGoodsDetails(txtgoods.Text)
        listremovegoods.Items.Add(txtgoods.Text & "|" & lblrate.Text & "|" & txtsrno.Text)
        txtgoods.Text = Nothing
        txtrate.Text = Nothing
        txtqty.Text = Nothing
        lblqty.Text = Nothing
        txtdiscount.Text = Nothing
        txtsrno.Clear()
        txtgoods.Focus()
    End Sub

    ''' <summary>
    ''' Adds one priced grid line for the named goods, taking the VAT rate and unit from Goods and
    ''' the rate, quantity and discount from the entry boxes. The entered rate includes VAT. Example
    ''' with rate 112, qty 2, VAT 12 and discount 10: included tax 24.00, net unit rate 100,
    ''' discount 20.00, VAT after discount 21.60, line amount 180.00. The net total then grows by
    ''' 180 and the tax total by 21.60.
    ''' </summary>
    Public Sub GetGoodsDetails(ByVal goodsname As String)
        Dim str As String = "Select GoodsName, VAT, Unit from [Goods] where GoodsName=@name"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(str, con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goodsname
        Dim amt As Double, vatrate As Double, taxamt As Double
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ' Each matching row gets a new grid row inserted at index 0, which is then
                ' written, so row 0 is always the line just added.
                dgbilldetails.Rows.Insert(0)
                dgbilldetails(0, 0).Value = dr(0).ToString
                dgbilldetails(6, 0).Value = dr(1).ToString
                dgbilldetails(3, 0).Value = dr(2).ToString
                dgbilldetails(4, 0).Value = txtdiscount.Text

                dgbilldetails(2, 0).Value = txtqty.Text
                vatrate = CDbl(dr(1).ToString)
                ' Tax contained in a VAT-inclusive total, computed as total × vat / (100 + vat),
                ' for example 224 × 12 / 112 = 24.
                taxamt = Math.Round(CDbl(txtrate.Text) * CDbl(txtqty.Text) * vatrate / (100 + vatrate), 2)
                dgbilldetails(1, 0).Value = (CDbl(txtrate.Text) - (taxamt / CDbl(txtqty.Text)))
                ' The discount is taken on the amount without tax, so VAT is charged only on what
                ' remains.
                amt = Math.Round(((CDbl(txtrate.Text) * CDbl(txtqty.Text)) - taxamt) * CDbl(txtdiscount.Text) / 100, 2, MidpointRounding.AwayFromZero)
                dgbilldetails(5, 0).Value = amt
                ' From here on, taxamt holds the VAT charged after discount rather than the
                ' included tax, and the totals below use this value. It rounds half to even, while
                ' the discount and the line amount round away from zero.
                taxamt = Math.Round(((CDbl(txtrate.Text) * CDbl(txtqty.Text)) - amt - taxamt) * vatrate / 100, 2, MidpointRounding.ToEven)
                dgbilldetails(7, 0).Value = taxamt
                ' The line amount is the net unit rate times quantity, less the discount, and
                ' excludes VAT.
                dgbilldetails(8, 0).Value = Math.Round(((CDbl(dgbilldetails(1, 0).Value) * CDbl(txtqty.Text)) - amt), 2, MidpointRounding.AwayFromZero)
                ' Columns 9 and 10 keep the stock rate and the serial number, so the row's
                ' stock-map key can be rebuilt from the grid later.
                dgbilldetails(9, 0).Value = lblrate.Text
                dgbilldetails(10, 0).Value = txtsrno.Text
            End While
            con.Close()
            dr.Close()
            ' After the loop, the totals read row 0 and the last computed amt and taxamt, which
            ' all belong to the line just inserted. The grand total is recomputed as net plus tax
            ' rather than accumulated.
            txtnetamt.Text = Math.Round(CDbl(txtnetamt.Text) + CDbl(dgbilldetails(1, 0).Value) * CDbl(txtqty.Text) - amt, 2, MidpointRounding.AwayFromZero)
            txttax.Text = CDbl(txttax.Text) + taxamt
            txtgrandtotal.Text = CDbl(txtnetamt.Text) + CDbl(txttax.Text)
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves through the entry boxes in the order quantity, rate, discount, and Enter in the
    ''' discount box adds the line, giving a keyboard-only entry path.
    ''' </summary>
    Private Sub txtqty_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtqty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtrate.Focus()
        End If
    End Sub

    Private Sub dgbilldetails_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgbilldetails.CellBeginEdit
        ' Column 2 is read whichever cell is being edited, so initialQty always holds the row's
        ' quantity before the edit.
        initialQty = CDbl(dgbilldetails(2, e.RowIndex).Value.ToString)
    End Sub

    ''' <summary>
    ''' Checks an edited quantity against the stock map, then reprices the row. The row's old amount
    ''' and VAT leave the totals, are recomputed from column 1 (already net of VAT), quantity,
    ''' discount and VAT rate, and are added back. Example with rate 100, quantity 3, discount 10
    ''' and VAT 12: discount 30.00, VAT 32.40, amount 270.00.
    ''' </summary>
    Private Sub dgbilldetails_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgbilldetails.CellEndEdit
        ' A key missing from the map reads as 0, so any positive quantity is then refused.
        Dim qty As Double = goodstable(dgbilldetails(0, e.RowIndex).Value.ToString & "|" & dgbilldetails(9, e.RowIndex).Value.ToString & "|" & dgbilldetails(10, e.RowIndex).Value.ToString)
        If CDbl(dgbilldetails(2, e.RowIndex).Value.ToString) > qty Then
            ' The repricing below uses this restored quantity.
            dgbilldetails(2, e.RowIndex).Value = initialQty.ToString
            MsgBox("Quantity not in Stock" & vbNewLine & "Max. Quantity: " & qty.ToString, MsgBoxStyle.Critical)
        End If

        ' The row's old contribution is removed before the new one is computed, so after the edit
        ' the totals reflect only the row's current values.
        txtnetamt.Text = CDbl(txtnetamt.Text) - CDbl(dgbilldetails(8, e.RowIndex).Value)
        txttax.Text = CDbl(txttax.Text) - CDbl(dgbilldetails(7, e.RowIndex).Value)
        txtgrandtotal.Text = CDbl(txtgrandtotal.Text) - (CDbl(dgbilldetails(7, e.RowIndex).Value) + CDbl(dgbilldetails(8, e.RowIndex).Value))

        Dim amt, taxamt, tax As Double
        ' Unlike GetGoodsDetails, no included tax is taken out here, because column 1 already
        ' holds the rate without tax.
        amt = Math.Round(CDbl(dgbilldetails(1, e.RowIndex).Value) * CDbl(dgbilldetails(2, e.RowIndex).Value) * CDbl(dgbilldetails(4, e.RowIndex).Value) / 100, 2, MidpointRounding.AwayFromZero)
        tax = CDbl(dgbilldetails(6, e.RowIndex).Value.ToString)

        taxamt = Math.Round(((CDbl(dgbilldetails(1, e.RowIndex).Value) * CDbl(dgbilldetails(2, e.RowIndex).Value)) - amt) * tax / 100, 2, MidpointRounding.AwayFromZero)
        dgbilldetails(5, e.RowIndex).Value = amt
        dgbilldetails(7, e.RowIndex).Value = taxamt
        dgbilldetails(8, e.RowIndex).Value = Math.Round((CDbl(dgbilldetails(1, e.RowIndex).Value) * CDbl(dgbilldetails(2, e.RowIndex).Value)) - amt, 2, MidpointRounding.AwayFromZero)

        ' Here the grand total is accumulated from the new line amount and VAT, rather than
        ' recomputed as net plus tax.
        txtnetamt.Text = Math.Round(CDbl(txtnetamt.Text) + CDbl(dgbilldetails(8, e.RowIndex).Value), 2, MidpointRounding.AwayFromZero)
        txttax.Text = Math.Round(CDbl(txttax.Text) + taxamt, 2, MidpointRounding.AwayFromZero)
        txtgrandtotal.Text = Math.Round(CDbl(txtgrandtotal.Text) + CDbl(dgbilldetails(8, e.RowIndex).Value) + taxamt, 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Deleting a line frees its stock entry. The key leaves listremovegoods, the suggestions are
    ''' reloaded so the entry can be picked again, and the line's amount and VAT come off the
    ''' totals. The stock-map value is left unchanged.
    ''' </summary>
    Private Sub dgbilldetails_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgbilldetails.UserDeletingRow
        Dim goodskey As String = e.Row.Cells(0).Value.ToString & "|" & e.Row.Cells(9).Value.ToString & "|" & e.Row.Cells(10).Value.ToString
        listremovegoods.Items.Remove(goodskey)
        GetGoods(txtgoods.Text)
        panelgoods.Visible = False

        txtnetamt.Text = CDbl(txtnetamt.Text) - CDbl(e.Row.Cells(8).Value)
        txttax.Text = CDbl(txttax.Text) - CDbl(e.Row.Cells(7).Value)
        txtgrandtotal.Text = CDbl(txtgrandtotal.Text) - (CDbl(e.Row.Cells(7).Value) + CDbl(e.Row.Cells(8).Value))

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' An empty amount becomes "0", which is the exact text SaveSaleBill checks to skip the
    ''' receipt. IsPageValid still requires a payment mode for it.
    ''' </summary>
    Private Sub txtamtpaid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtamtpaid.Leave
        If txtamtpaid.Text = Nothing Then txtamtpaid.Text = "0"
    End Sub

    ''' <summary>
    ''' Allows only digits, backspace (8) and "." (46), and refuses a second ".". For example,
    ''' typing "12.5" is accepted, and a further "." is dropped.
    ''' </summary>
    Private Sub txtamtpaid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtamtpaid.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
        If CStr(e.KeyChar) = "." And (uti.CharCount(txtamtpaid.Text, ".") = 1) Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If IsPageValid() Then
            ' A bill that could not be written stays on the form. An edited bill, once written,
            ' makes way for a new one.
            If lblaction.Text = "New" Then
                If Not SaveSaleBill() Then Return
                ClearComponents()
            ElseIf lblaction.Text = "Edit" Then
                If Not UpdateSaleBill() Then Return
                btnnew_Click(sender, e)
            End If
            ' This point is also reached when lblaction is empty, as for a bill opened from the
            ' list but not put into Edit. Nothing is written then, but the stock update and the
            ' map reload still run.
            uti.UpdateStock()
            GetGoodsInHashTable()
        End If
    End Sub

    ''' <summary>
    ''' Returns False at the first failed check, after showing why. In Edit the payment-mode box is
    ''' disabled, so it is set to "NA" first to pass the mode check. ret is never changed, so
    ''' reaching the end returns True.
    ''' </summary>
    Public Function IsPageValid() As Boolean
        Dim ret As Boolean = True
        If lblaction.Text = "Edit" Then cbmode.SelectedItem = "NA"
        If dgbilldetails.Rows.Count <= 0 Then
            MsgBox("Cannot save Empty Bill", MsgBoxStyle.Information)
            Return False
        End If
        If txtbuy.Text = Nothing Then
            MsgBox("Please insert Buyer Name", MsgBoxStyle.Information)
            Return False
        End If
        If txtbillno.Text = Nothing Then
            MsgBox("Please insert Bill No", MsgBoxStyle.Information)
            Return False
        End If
        ' New bills need a paid amount. Any non-empty amount, including "0", also needs a payment
        ' mode.
        If txtamtpaid.Text = Nothing Then
            If lblaction.Text = "New" Then
                MsgBox("Please insert Paid Amount", MsgBoxStyle.Information)
                Return False
            End If
        Else
            If cbmode.SelectedIndex = -1 Then
                MsgBox("Please select Mode of Payment", MsgBoxStyle.Information)
                Return False
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Writes the bill header, a receipt for a non-"0" payment and one GoodsDescription row per
    ''' grid line in one transaction, committing only if all of them succeed. The function value
    ''' stays False unless the commit is reached. On any failure inside the Try, everything is
    ''' rolled back and the error is shown.
    ''' </summary>
    Public Function SaveSaleBill() As Boolean
        con = New OleDbConnection(uti.DBStr)
        con.Open()
        Dim str As String
        Dim tx As OleDbTransaction = con.BeginTransaction()
        receiptno = 0
        Try
            str = "Insert into [SaleBill](BillNo,BillDate,Buyer,PName,NetAmount,TotalTax,GrandTotal,InWords,PaidAmount) values(@billno,@billdate,@buyer,@pname,@netamt,@totalatax,@grandtotal,@inwords,@paidamt)"
            cmd = New OleDbCommand(str, con, tx)
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CInt(txtbillno.Text)
            cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
            cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = txtbuy.Text
            cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = txtname.Text
            cmd.Parameters.Add("@netamt", OleDbType.Double).Value = CDbl(txtnetamt.Text)
            cmd.Parameters.Add("@totalatax", OleDbType.Double).Value = CDbl(txttax.Text)
            cmd.Parameters.Add("@grandtotal", OleDbType.Double).Value = CDbl(txtgrandtotal.Text)
            ' The amount in words is made from the grand total formatted to two decimals, for
            ' example "1234.50".
            cmd.Parameters.Add("@inwords", OleDbType.VarChar).Value = uti.RupeesToWord(Format(CDec(txtgrandtotal.Text), "0.00"))
            cmd.Parameters.Add("@paidamt", OleDbType.Double).Value = CDbl(txtamtpaid.Text)
            cmd.ExecuteNonQuery()

            ' Only the exact text "0" skips the receipt insert, which leaves receiptno at 0.
            If txtamtpaid.Text = "0" Then GoTo nullreceipt

            str = "Insert into [Receipt](ReceiptNo,ReceiptDate,Amount,Mode,Remark,Buyer,BillNo) values(@rno,@rdate,@amt,@mode,@remark,@buyer,@billno)"
            cmd = New OleDbCommand(str, con, tx)
            ' The receipt number is obtained before the insert and kept in receiptno, so
            ' btnsaveprnt can print that receipt.
            receiptno = uti.GetNextReceiptNo
            cmd.Parameters.Add("@rno", OleDbType.BigInt).Value = receiptno
            cmd.Parameters.Add("@rdate", OleDbType.Date).Value = billdate.Text
            cmd.Parameters.Add("@amt", OleDbType.Double).Value = txtamtpaid.Text
            cmd.Parameters.Add("@mode", OleDbType.VarChar).Value = cbmode.SelectedItem.ToString
            cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtremark.Text
            cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = txtbuy.Text
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
            cmd.ExecuteNonQuery()

nullreceipt:
            ' Walks the grid from bottom to top. New lines are inserted at the top, so the
            ' earliest added line is written first.
            For i As Integer = dgbilldetails.Rows.Count - 1 To 0 Step -1
                str = "Insert into GoodsDescription(BillNo,GoodsName,ActualRate,Rate,Qty,Unit,Discount,DiscountAmt,VAT,VATAmt,Amount,SerialNo) values(@billno,@gname,@actualrate,@rate,@qty,@unit,@disc,@discamt,@vat,@vatamt,@amt,@srno)"
                cmd = New OleDbCommand(str, con, tx)
                cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
                cmd.Parameters.Add("@gname", OleDbType.VarChar).Value = dgbilldetails(0, i).Value.ToString
                ' ActualRate is the stock rate from column 9. Together with the name and serial
                ' number, it rebuilds the stock key when the bill is loaded again.
                cmd.Parameters.Add("@actualrate", OleDbType.Double).Value = dgbilldetails(9, i).Value.ToString
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(dgbilldetails(1, i).Value)
                cmd.Parameters.Add("@qty", OleDbType.Double).Value = CDbl(dgbilldetails(2, i).Value)
                cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = dgbilldetails(3, i).Value.ToString
                cmd.Parameters.Add("@disc", OleDbType.Integer).Value = CInt(dgbilldetails(4, i).Value.ToString)
                cmd.Parameters.Add("@discamt", OleDbType.Double).Value = CDbl(dgbilldetails(5, i).Value.ToString)
                cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = dgbilldetails(6, i).Value.ToString
                cmd.Parameters.Add("@vatamt", OleDbType.Double).Value = CDbl(dgbilldetails(7, i).Value.ToString)
                cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(dgbilldetails(8, i).Value.ToString)
                cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dgbilldetails(10, i).Value.ToString
                cmd.ExecuteNonQuery()
            Next
            tx.Commit()
            SaveSaleBill = True
        Catch ex As Exception
            tx.Rollback()
            MsgBox(ex.ToString)
        End Try
        con.Close()
    End Function

    ''' <summary>
    ''' Rewrites an existing bill inside one transaction. The header is updated by BillNo, all of
    ''' its GoodsDescription rows are deleted, and the grid lines are inserted afresh. Receipts are
    ''' not touched, and the function returns True only after the commit.
    ''' </summary>
    Public Function UpdateSaleBill() As Boolean
        con = New OleDbConnection(uti.DBStr)
        con.Open()
        Dim str As String
        Dim tx As OleDbTransaction = con.BeginTransaction()
        Try
            str = "Update [SaleBill] SET BillDate=@billdate,Buyer=@buyer,PName=@pname,NetAmount=@netamt,TotalTax=@totalatax,GrandTotal=@grandtotal,InWords=@inwords,PaidAmount=@paidamt where BillNo=@billno"
            cmd = New OleDbCommand(str, con, tx)
            cmd.Parameters.Add("@billdate", OleDbType.Date).Value = billdate.Text
            cmd.Parameters.Add("@buyer", OleDbType.VarChar).Value = txtbuy.Text
            cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = txtname.Text
            cmd.Parameters.Add("@netamt", OleDbType.Double).Value = CDbl(txtnetamt.Text)
            cmd.Parameters.Add("@totalatax", OleDbType.Double).Value = CDbl(txttax.Text)
            cmd.Parameters.Add("@grandtotal", OleDbType.Double).Value = CDbl(txtgrandtotal.Text)
            cmd.Parameters.Add("@inwords", OleDbType.VarChar).Value = uti.RupeesToWord(Format(CDec(txtgrandtotal.Text), "0.00"))
            cmd.Parameters.Add("@paidamt", OleDbType.Double).Value = CDbl(txtamtpaid.Text)
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
            cmd.ExecuteNonQuery()

            ' Deleting and then reinserting drops lines removed from the grid and applies changed
            ' quantities, without matching old rows one by one.
            str = "Delete from [GoodsDescription] where BillNo=@billno"
            cmd = New OleDbCommand(str, con, tx)
            cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
            cmd.ExecuteNonQuery()

            For i As Integer = dgbilldetails.Rows.Count - 1 To 0 Step -1
                str = "Insert into GoodsDescription(BillNo,GoodsName,ActualRate,Rate,Qty,Unit,Discount,DiscountAmt,VAT,VATAmt,Amount,SerialNo) values(@billno,@gname,@actualrate,@rate,@qty,@unit,@disc,@discamt,@vat,@vatamt,@amt,@srno)"
                cmd = New OleDbCommand(str, con, tx)
                cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = CLng(txtbillno.Text)
                cmd.Parameters.Add("@gname", OleDbType.VarChar).Value = dgbilldetails(0, i).Value.ToString
                cmd.Parameters.Add("@actualrate", OleDbType.Double).Value = dgbilldetails(9, i).Value.ToString
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(dgbilldetails(1, i).Value)
                cmd.Parameters.Add("@qty", OleDbType.Double).Value = CDbl(dgbilldetails(2, i).Value)
                cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = dgbilldetails(3, i).Value.ToString
                cmd.Parameters.Add("@disc", OleDbType.Integer).Value = CInt(dgbilldetails(4, i).Value.ToString)
                cmd.Parameters.Add("@discamt", OleDbType.Double).Value = CDbl(dgbilldetails(5, i).Value.ToString)
                cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = dgbilldetails(6, i).Value.ToString
                cmd.Parameters.Add("@vatamt", OleDbType.Double).Value = CDbl(dgbilldetails(7, i).Value.ToString)
                cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(dgbilldetails(8, i).Value.ToString)
                cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dgbilldetails(10, i).Value.ToString
                cmd.ExecuteNonQuery()
            Next
            tx.Commit()
            UpdateSaleBill = True
        Catch ex As Exception
            tx.Rollback()
            MsgBox(ex.ToString)
        End Try
        con.Close()
    End Function

    ''' <summary>
    ''' Opening a bill from the list shows it read-only: the editing areas are disabled and
    ''' lblaction is cleared. Header fields load first, then the grid is cleared and refilled with
    ''' the bill's lines.
    ''' </summary>
    Private Sub listbills_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listbills.SelectedIndexChanged
        If listbills.SelectedIndex = -1 Then Return
        GroupBox1.Enabled = False
        panelsummary.Enabled = False
        dgbilldetails.Enabled = False
        GroupBox2.Enabled = False
        panelgoods.Visible = False
        lblaction.Text = Nothing
        GetSaleBill(listbills.SelectedItem)
        dgbilldetails.Rows.Clear()
        GetSaleDetails(listbills.SelectedItem)
    End Sub

    ''' <summary>
    ''' Fills the header fields from the SaleBill row with this number. If no row matches, the
    ''' fields keep their previous values.
    ''' </summary>
    Public Sub GetSaleBill(ByVal billno As Long)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select BillDate,Buyer,PName,NetAmount,TotalTax,GrandTotal,PaidAmount from [SaleBill] where BillNo=@billno", con)
        cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                txtbillno.Text = billno
                billdate.Value = CDate(dr(0).ToString)
                txtbuy.Text = dr(1).ToString
                txtname.Text = dr(2).ToString
                txtnetamt.Text = dr(3).ToString
                txttax.Text = dr(4).ToString
                txtgrandtotal.Text = dr(5).ToString
                txtamtpaid.Text = dr(6).ToString
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the bill's lines into the grid, each inserted at the top, in the same column layout
    ''' GetGoodsDetails uses. Each line's stock key also goes into listremovegoods, so those entries
    ''' stay out of the goods suggestions.
    ''' </summary>
    Public Sub GetSaleDetails(ByVal billno As Long)
        listremovegoods.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select GoodsName, Rate, Qty, Unit, Discount, DiscountAmt, VAT, VATAmt, Amount, ActualRate, SerialNo from [GoodsDescription] where BillNo=@billno", con)
        cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                dgbilldetails.Rows.Insert(0)
                dgbilldetails(0, 0).Value = dr(0).ToString
                dgbilldetails(1, 0).Value = dr(1).ToString
                dgbilldetails(2, 0).Value = dr(2).ToString
                dgbilldetails(3, 0).Value = dr(3).ToString
                dgbilldetails(4, 0).Value = dr(4).ToString
                dgbilldetails(5, 0).Value = dr(5).ToString
                dgbilldetails(6, 0).Value = dr(6).ToString
                dgbilldetails(7, 0).Value = dr(7).ToString
                dgbilldetails(8, 0).Value = dr(8).ToString
                dgbilldetails(9, 0).Value = dr(9).ToString
                dgbilldetails(10, 0).Value = dr(10).ToString
                ' The key is built from GoodsName, ActualRate and SerialNo, matching the entries
                ' GetGoods produces.
                listremovegoods.Items.Add(dr(0).ToString & "|" & dr(9).ToString & "|" & dr(10).ToString)
            End While
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to new-bill mode, with rate and quantity (columns 1 and 2) as the editable
    ''' grid cells. Reloading goodstable drops any quantities that UpdateHashTable added for an
    ''' edited bill.
    ''' </summary>
    Private Sub btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnew.Click
        ClearComponents()
        lblaction.Text = "New"
        GroupBox1.Enabled = True
        panelsummary.Enabled = True
        dgbilldetails.Enabled = True
        dgbilldetails.Columns(1).ReadOnly = False
        dgbilldetails.Columns(2).ReadOnly = False
        GroupBox2.Enabled = True
        cbmode.Enabled = True
        txtremark.Enabled = True
        dgbilldetails.Rows.Clear()
        txtbuy.Clear()
        txtbuy.Focus()
        GetGoodsInHashTable()
    End Sub

    ''' <summary>
    ''' Unlocks the loaded bill for changes, but keeps payment mode and remark disabled because
    ''' UpdateSaleBill changes no receipt. The goods refresh hides the bill's own entries. The map
    ''' must be loaded from stock before UpdateHashTable adds the bill's quantities.
    ''' </summary>
    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        If listbills.SelectedIndex = -1 Then Return
        lblaction.Text = "Edit"
        GroupBox1.Enabled = True
        panelsummary.Enabled = True
        dgbilldetails.Enabled = True
        GroupBox2.Enabled = True
        cbmode.Enabled = False
        txtremark.Enabled = False
        GetGoods(txtgoods.Text)
        ' goodstable is loaded afresh, so a second Edit does not add the bill's quantities twice.
        GetGoodsInHashTable()
        UpdateHashTable()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the bill through RemoveBill and calls uti.UpdateStock. If the
    ''' list held more than one bill before the removal, it is reloaded and its top, highest number
    ''' is selected, which loads that bill. Otherwise the form resets to a new bill.
    ''' </summary>
    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        If listbills.SelectedIndex = -1 Then Return
        If MessageBox.Show("Removing this Bill will update the stock of items mentioned in the Bill..." & vbNewLine & _
                           "It will also remove all the receipts against this Bill... " & vbNewLine & vbNewLine & _
                           "Do you really want to remove this Bill?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            RemoveBill(listbills.SelectedItem)
            uti.UpdateStock()
            If listbills.Items.Count > 1 Then
                GetSaleBills(txtbuy.Text)
                listbills.SelectedIndex = 0
            Else
                ClearComponents()
                btnnew_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the SaleBill row with this number. This statement touches no other table.
    ''' </summary>
    Public Sub RemoveBill(ByVal billno As Long)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Delete from [SaleBill] where BillNo=@billno", con)
        cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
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
    ''' Shows the stock-map quantity for the highlighted entry, which btnaddgoods compares against
    ''' the entered quantity.
    ''' </summary>
    Private Sub listgoods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listgoods.SelectedIndexChanged
        lblqty.Text = goodstable(listgoods.SelectedItem.ToString).ToString
    End Sub

    ''' <summary>
    ''' Returns the quantity of the GoodsStock row matching the name and rate, converted with CInt,
    ''' which rounds to a whole number with halves going to even, so 2.5 gives 2. A value CInt
    ''' cannot convert, such as empty text from a DBNull, gives 0. Other errors are shown and also
    ''' leave qty at 0.
    ''' </summary>
    Public Function GetMaxQty(ByVal name As String, ByVal goodsrate As Double) As Double
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select Qty From [GoodsStock] Where GoodsName=@name and Rate=@rate", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        cmd.Parameters.Add("@rate", OleDbType.Double).Value = goodsrate
        Dim qty As Double
        Try
            con.Open()
            qty = CInt(cmd.ExecuteScalar().ToString())
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            qty = 0
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return qty
    End Function

    ''' <summary>
    ''' Same flow as btnsave_Click, but it prints the saved bill and, for a new bill, offers the
    ''' receipt before the form resets.
    ''' </summary>
    Private Sub btnsaveprnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprnt.Click
        If IsPageValid() Then
            ' A bill that could not be written stays on the form and is not printed.
            If lblaction.Text = "New" Then
                If Not SaveSaleBill() Then Return
                ' Printing comes after the save, so the report queries read the committed rows.
                PrintBill(txtbillno.Text)
                ' receiptno is 0 when SaveSaleBill inserted no receipt, as for a zero payment;
                ' then there is no receipt to print.
                If receiptno <> 0 AndAlso MessageBox.Show("Do you want to print Receipt?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim receiptform As New Receipt
                    receiptform.PrintReceipt(receiptno)
                End If
                ClearComponents()
            ElseIf lblaction.Text = "Edit" Then
                If Not UpdateSaleBill() Then Return
                PrintBill(txtbillno.Text)
                btnnew_Click(sender, e)
            End If
            uti.UpdateStock()
            GetGoodsInHashTable()
        End If
    End Sub

    ''' <summary>
    ''' Prints the bill currently loaded from the list, and does nothing when no bill is selected.
    ''' </summary>
    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        If listbills.SelectedIndex = -1 Then Return
        PrintBill(txtbillno.Text)
    End Sub

    ''' <summary>
    ''' Loads the firm details into the report-header subreport. PrintBill calls this only when the
    ''' print preference is "Blank". Constraints are turned off so that filling only these columns
    ''' does not fail the typed dataset's constraints.
    ''' </summary>
    Public Sub GetReportHead()
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("select FirmName,Address,VATNo,ContactNo,Email,CSTNo,Jurisdiction,Logo from [Firm]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "Firm")
            bill.OpenSubreport("ReportHeader.rpt").SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the bill's lines to the goods subreport from GoodsDescription rather than from the
    ''' grid, so only saved lines print.
    ''' </summary>
    Public Sub GetGoodsDescForPrint(ByVal billno As Long)
        Dim ds1 As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("select GoodsName,Rate,Qty,Unit,Discount,DiscountAmt,Vat,VatAmt,Amount,SerialNo from [GoodsDescription] where BillNo=@billno", con)
        cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds1.EnforceConstraints = False
            da.Fill(ds1, "GoodsDescription")
            bill.OpenSubreport("GoodsDesc.rpt").SetDataSource(ds1)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the report's VAT summary. The text slots vat1–vat8, amt1–amt8 and tax1–tax8 are first
    ''' blanked so values from a previous print do not remain. Each distinct VAT rate on the bill
    ''' then takes the next slot with its rate, summed amount and summed VAT. A bill with rates 5
    ''' and 12 fills slots 1 and 2 and leaves 3 to 8 empty.
    ''' </summary>
    Public Sub SegregateVat(ByVal billno As Long)
        For i As Integer = 1 To 8
            Dim vatobj As TextObject = DirectCast(bill.ReportDefinition.ReportObjects("vat" & i.ToString), TextObject)
            vatobj.Text = String.Empty
            Dim amt As TextObject = DirectCast(bill.ReportDefinition.ReportObjects("amt" & i.ToString), TextObject)
            amt.Text = String.Empty
            Dim taxamt As TextObject = DirectCast(bill.ReportDefinition.ReportObjects("tax" & i.ToString), TextObject)
            taxamt.Text = String.Empty
        Next

        Dim taxcat As Integer = 0
        ' The distinct-rate reader stays open while each rate's sums are read, so it runs on its
        ' own connection, con1, while the shared con serves the inner query.
        Dim con1 As New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select Distinct(VAT) from [GoodsDescription] where BillNo=@billno", con1)
        cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
        Try
            con1.Open()
            Dim dr1 As OleDbDataReader = cmd.ExecuteReader
            While dr1.Read
                taxcat += 1
                con = New OleDbConnection(uti.DBStr)
                cmd = New OleDbCommand("SELECT sum(amount), sum(vatamt) FROM GoodsDescription where BillNo=@billno and VAT=@vat", con)
                cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
                cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = dr1(0).ToString
                Try
                    con.Open()
                    dr = cmd.ExecuteReader
                    While dr.Read
                        Dim vatobj As TextObject = DirectCast(bill.ReportDefinition.ReportObjects("vat" & taxcat.ToString), TextObject)
                        vatobj.Text = dr1(0).ToString & " %"
                        Dim amt As TextObject = DirectCast(bill.ReportDefinition.ReportObjects("amt" & taxcat.ToString), TextObject)
                        amt.Text = dr(0).ToString
                        Dim taxamt As TextObject = DirectCast(bill.ReportDefinition.ReportObjects("tax" & taxcat.ToString), TextObject)
                        taxamt.Text = dr(1).ToString
                    End While
                Catch ex As Exception
                    con.Close()
                    MsgBox(ex.ToString)
                End Try
                dr.Close()
                con.Close()
            End While
            dr1.Close()
            con1.Close()
        Catch ex As Exception
            con1.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds and prints the bill in this order: the optional firm header, the line subreport, the
    ''' VAT slots, then the main SaleBill row joined to Buyer on the buyer name. The join yields a
    ''' row only when the bill's buyer name exists in Buyer. The report then logs on with the id and
    ''' password from DBDetails.DB, is verified and refreshed, and prints one copy of all pages
    ''' (start and end page 0).
    ''' </summary>
    Public Sub PrintBill(ByVal billno As Long)
        Dim db As New DBDetails.DB
        If uti.GetPrintPref = "Blank" Then
            GetReportHead()
        End If
        GetGoodsDescForPrint(billno)
        SegregateVat(billno)

        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("select s.BillNo,s.BillDate,s.NetAmount,s.TotalTax,s.GrandTotal,s.PaidAmount,s.InWords,s.Pname,b.BuyerName,b.BuyerAddress,b.VATNo,b.ContactNo from [salebill] s, [Buyer] b where s.Buyer=b.BuyerName and s.BillNo=@billno", con)
        cmd.Parameters.Add("@billno", OleDbType.BigInt).Value = billno
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "SaleBill")
            bill.SetDataSource(ds)
            bill.SetDatabaseLogon(db.GetId, db.GetPwd)
            bill.VerifyDatabase()
            bill.Refresh()
            bill.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub txtrate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtdiscount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Delete on the bill list runs the same confirmation and removal as the Remove button.
    ''' </summary>
    Private Sub listbills_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listbills.KeyDown
        If e.KeyCode = Keys.Delete Then
            btnremove_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Moving to the amount paid hides the goods suggestions.
    ''' </summary>
    Private Sub txtamtpaid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtamtpaid.Enter
        panelgoods.Visible = False
    End Sub


    ''' <summary>
    ''' Enter in the discount box defaults a blank discount to "0" and adds the line, which ends the
    ''' keyboard entry path.
    ''' </summary>
    Private Sub txtdiscount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdiscount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtdiscount.Text = Nothing Then txtdiscount.Text = "0"
            btnaddgoods_Click(sender, e)
        End If
    End Sub
End Class
