' Shows the stock held for each good and records new stock entries in an OleDb database, whose
' connection string comes from uti.DBStr. Picking a good fills listrates with that good's distinct
' rates from GoodsStock. Picking a rate then fills listqty with the summed quantity for that good
' and rate. The add-stock button opens panelstock, and pressing Enter in either of its boxes
' validates them, writes a PurchaseDetails row, calls uti.UpdateStock and reloads the rates. The
' con, cmd and dr fields are shared by all of these steps, and each query replaces them with new
' objects.
Option Explicit On
Option Infer Off

Imports System.Data.OleDb

Public Class Stock
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim uti As New Utilities

    Private Sub Stock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        uti.UpdateStock() : uti.GetGoods(listgoods)
    End Sub

    Private Sub listgoods_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listgoods.SelectedIndexChanged
        ' Clearing the list raises this event with no selection, and the early exit keeps GetRates
        ' from running on Nothing.
        If listgoods.SelectedIndex = -1 Then Exit Sub
        ' listqty is cleared too, so the quantity from the previously chosen good and rate does
        ' not stay on screen.
        listrates.Items.Clear() : listqty.Items.Clear()
        GetRates(listgoods.SelectedItem)
    End Sub

    Public Sub GetRates(ByVal goodsname As String)
        listrates.Items.Clear()

        con = New OleDbConnection(uti.DBStr())
        ' Distinct lists each rate once, even when GoodsStock holds several rows for the good at
        ' that rate; GetQty later adds those rows together.
        cmd = New OleDbCommand("Select Distinct(Rate) from [GoodsStock] where GoodsName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goodsname

        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read()
                    listrates.Items.Add(dr(0).ToString)
                Loop
            End If
            dr.Close()
            con.Close()
        Catch ex As Exception
            ' No reader exists yet when the open or the query itself fails.
            If dr IsNot Nothing Then dr.Close()
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub listrates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listrates.SelectedIndexChanged
        If listrates.SelectedIndex = -1 Then Exit Sub
        ' SelectedItem holds the rate as text, and it is converted implicitly to the Double
        ' parameter of GetQty.
        GetQty(listgoods.SelectedItem, listrates.SelectedItem)
    End Sub

    Public Sub GetQty(ByVal goodsname As String, ByVal rate As Double)
        listqty.Items.Clear()

        con = New OleDbConnection(uti.DBStr())
        ' Sum with no Group By returns exactly one row, so listqty gets a single item. When no
        ' rows match, the sum is null and the item is blank.
        cmd = New OleDbCommand("Select Sum(Qty) from [GoodsStock] where GoodsName=@name and Rate=@rate", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goodsname
        ' OleDb binds parameters by position, so they are added in the same order as their
        ' placeholders in the query.
        cmd.Parameters.Add("@rate", OleDbType.Double).Value = rate
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read()
                    listqty.Items.Add(dr(0).ToString)
                Loop
            End If
            dr.Close()
            con.Close()
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnaddstock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnaddstock.Click
        txtrate.Enabled = True : txtrate.Clear() : txtqty.Clear()
        ' When no good is selected, nothing happens. When a rate is selected, that rate is filled
        ' in and locked, so only the quantity is typed. Otherwise both values are typed, starting
        ' with the rate.
        If listgoods.SelectedIndex = -1 Then
        ElseIf listrates.SelectedIndex <> -1 Then
            panelstock.Visible = True : lblname.Text = listgoods.SelectedItem
            txtrate.Text = listrates.SelectedItem : txtrate.Enabled = False : txtqty.Focus()
        Else : panelstock.Visible = True : lblname.Text = listgoods.SelectedItem : txtrate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handles both boxes on panelstock: Escape hides the panel without saving, and Enter tries to
    ''' save.
    ''' </summary>
    Private Sub txtrate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtqty.KeyDown, txtrate.KeyDown
        If e.KeyCode = Keys.Escape Then panelstock.Visible = False
        If e.KeyCode = Keys.Enter Then
            If IsPagevalid() Then
                Dim vat As Double = uti.GetVAT(lblname.Text)
                ' VAT is taken out of a VAT-inclusive total. For example, rate 100, qty 2 and VAT
                ' 5 give 200 × 5 / 105 = 9.52. The text boxes are converted implicitly, before the
                ' Try; IsPagevalid lets only numbers through.
                Dim vatamt As Double = (txtrate.Text * txtqty.Text * vat) / (100 + vat)
                Dim sql As String = "Insert into [PurchaseDetails](BillNo,BillDate,DealerName,GoodsName,Rate,Qty,Unit,VAT,VATAmt,Amount,SerialNo) values(@billno,@billdate,@dealer,@goods,@rate,@qty,@unit,@vat,@vatamt,@amt,@srno)"
                con = New OleDbConnection(uti.DBStr()) : cmd = New OleDbCommand(sql, con)
                ' These parameters follow the Insert's column order because OleDb binds by
                ' position. The bill number, bill date and dealer are written as nulls.
                cmd.Parameters.Add("@billno", OleDbType.Integer).Value = DBNull.Value
                cmd.Parameters.Add("@billdate", OleDbType.Date).Value = DBNull.Value
                cmd.Parameters.Add("@dealer", OleDbType.VarChar).Value = DBNull.Value
                cmd.Parameters.Add("@goods", OleDbType.VarChar).Value = lblname.Text
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(txtrate.Text)
                cmd.Parameters.Add("@qty", OleDbType.Double).Value = CDbl(txtqty.Text)
                cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = uti.GetUnit(lblname.Text)
                cmd.Parameters.Add("@vat", OleDbType.Double).Value = vat
                cmd.Parameters.Add("@vatamt", OleDbType.Double).Value = Math.Round(vatamt, 2, MidpointRounding.AwayFromZero)
                ' Amount is the total less VAT, using the unrounded VAT. With the example above,
                ' 200 − 9.5238 gives 190.48.
                cmd.Parameters.Add("@amt", OleDbType.Double).Value = Math.Round((txtrate.Text * txtqty.Text) - vatamt, 2, MidpointRounding.AwayFromZero)
                cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = "-"
                Try
                    con.Open() : cmd.ExecuteNonQuery() : con.Close()
                Catch ex As Exception
                    MsgBox(ex.ToString) : con.Close()
                End Try
                ' Runs after the Try whether or not the insert succeeded. GetRates then reloads
                ' listrates so that a newly entered rate shows up.
                uti.UpdateStock()
                GetRates(listgoods.SelectedItem)
                ' Only an entry that is taken closes the panel; a refused one stays open to be put
                ' right.
                panelstock.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the rate before the quantity and stops at the first bad box, so each attempt shows
    ''' one message.
    ''' </summary>
    Function IsPagevalid() As Boolean
        Dim isValid As Boolean = True
        ' In Visual Basic, an empty string compares equal to Nothing, so a blank box fails this
        ' check, as does one that is not a number.
        If txtrate.Text = Nothing Or Not IsNumeric(txtrate.Text) Then
            MsgBox("Please enter Rate", MsgBoxStyle.Information)
            isValid = False

        ElseIf txtqty.Text = Nothing Or Not IsNumeric(txtqty.Text) Then
            MsgBox("Please enter Quantity", MsgBoxStyle.Information)
            isValid = False
        End If
        Return isValid
    End Function

End Class
