Imports System.Data.OleDb

''' <summary>
''' Maintains the Goods table: name, VAT rate and unit, keyed by GoodsName.
''' </summary>
Public Class Goods
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim uti As New Utilities

    ''' <summary>
    ''' This form is loaded.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Goods are retrieved.
    ''' Action is set to New.</remarks>
    Private Sub Goods_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        uti.GetGoods(listgoods)
        ' The hidden lblaction holds "New" or "Edit", and btnsave_Click decides between insert and
        ' update from it.
        lblaction.Text = "New"
    End Sub

    ''' <summary>
    ''' An item is selected in the list.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>If the item is null,<br></br>
    ''' then return.<br></br>
    ''' Else, disable Goods Panel.</remarks>
    Private Sub listgoods_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listgoods.SelectedIndexChanged
        ' Clearing the selection also raises this event with no item. Returning here keeps the
        ' panel enabled after Add.
        If listgoods.SelectedItem = Nothing Then
            Return
        Else
            ' A selected Good is shown read-only until Edit enables the panel again.
            panelgoods.Enabled = False
            GetGoodsDetails(listgoods.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Get Details of a Good.
    ''' </summary>
    ''' <param name="name">Name of the Good</param>
    ''' <remarks>If a Good is selected,
    ''' the Gods Details are displayed.</remarks>
    Public Sub GetGoodsDetails(ByVal name As String)
        Dim uti As New Utilities
        Dim reader As OleDbDataReader
        con = New OleDbConnection(uti.DBStr)

        cmd = New OleDbCommand("Select GoodsName, VAT, Unit from [Goods] where GoodsName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name


        Try
            con.Open()
            reader = cmd.ExecuteReader()
            ' If more than one row has the name, the last one read fills the boxes. If none is
            ' found, the boxes keep their previous text.
            While reader.Read
                txtname.Text = reader(0).ToString
                txtvat.Text = reader(1).ToString
                txtunit.Text = reader(2).ToString
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Add button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>txtnae is focused.<br></br>
    ''' Textboxes are cleared.</remarks>
    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        lblaction.Text = "New"

        panelgoods.Enabled = True
        txtname.Focus()
        txtname.Text = Nothing
        txtvat.Text = Nothing
        txtunit.Text = Nothing
        ' Done after enabling the panel. The SelectedIndexChanged it raises returns early, so the
        ' panel stays open for entry.
        listgoods.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Edit button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>If no item is selected,<br></br>
    ''' then return.<br></br>
    ''' Else, enable goodsPanel and set Action to Edit.</remarks>
    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        If listgoods.SelectedItem = Nothing Then
            Return
        Else
            panelgoods.Enabled = True
            ' Keeps the original name in the hidden label, because txtname may be changed before
            ' Save.
            lblname.Text = listgoods.SelectedItem
            lblaction.Text = "Edit"
            txtname.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Remove button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Stock is verified.<br></br>
    ''' It is then removed,</remarks>
    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        Dim uti As New Utilities

        If listgoods.SelectedItem = Nothing Then
            Return
        Else
            'check stock
            Dim gstock As Double = uti.GetGoodsStock(listgoods.SelectedItem)
            ' Only a positive stock blocks removal. Zero or negative stock goes on to the
            ' confirmation, and linked sale or purchase records are then handled inside
            ' RemoveGood.
            If gstock > 0.00 Then
                'If the good is sold/purchased, cannot remove item
                MsgBox("Current stock: " & gstock.ToString & vbNewLine & vbNewLine & "Cannot remove this Item!!!", vbInformation)
            Else
                If MessageBox.Show("Do you really want to remove this Good?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The opening stock goes only with the Good itself.
                    If RemoveGood(listgoods.SelectedItem) Then RemoveOpeningStock(listgoods.SelectedItem)

                    uti.GetGoods(listgoods)

                    txtname.Enabled = True
                    txtname.Focus()
                    txtname.Text = Nothing
                    txtvat.Text = Nothing
                    txtunit.Text = Nothing
                    listgoods.SelectedIndex = -1
                    ' The fields are cleared, so Save inserts what is typed next.
                    lblaction.Text = "New"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Remove Good.
    ''' </summary>
    ''' <param name="name">Name of the Good</param>
    ''' <returns>Whether the Good was removed.</returns>
    ''' <remarks>The Good is removed.</remarks>
    Public Function RemoveGood(ByVal name As String) As Boolean
        Dim uti As New Utilities
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Delete from [Goods] where GoodsName = @name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Return True
        Catch ex As Exception
            con.Close()
            Dim goodsStockError As String = "The record cannot be deleted or changed because table 'GoodsStock' includes related records."
            Dim purchaseDetailsError As String = "The record cannot be deleted or changed because table 'PurchaseDetails' includes related records."
            Dim goodsDescriptionError As String = "The record cannot be deleted or changed because table 'GoodsDescription' includes related records."
            ' These three related-record messages are put to the user in plain words. Any other
            ' failure of the delete shows its error.
            If ex.Message = goodsStockError Or ex.Message = purchaseDetailsError Or ex.Message = goodsDescriptionError Then
                MsgBox("Sale or Purchase is done for " & name & vbNewLine & ". Cannot delete " & name, MsgBoxStyle.Critical)
            Else
                MsgBox(ex.ToString)
            End If
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Remove Opening Stock.
    ''' </summary>
    ''' <param name="name">Name of the Good</param>
    ''' <remarks>Items without a Bill Number are the opening Stock.</remarks>
    Public Sub RemoveOpeningStock(ByVal name As String)

        Dim uti As New Utilities
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Delete from [PurchaseDetails] where GoodsName = @name and BillNo IS NULL", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name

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
    ''' Cancel button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Form is closed.</remarks>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>If Action is New,<br></br>
    ''' then if form is valid and the name is not duplicate, save it.<br></br>
    ''' Else, if form is valid<br></br>
    ''' then if the in-text items have not changed, OR<br></br>
    ''' if the name was changed and it is not duplicate, update it.</remarks>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim uti As New Utilities
        If lblaction.Text = "New" Then
            If IsPageValid() And Not uti.IsDuplicate("Goods", txtname.Text) Then
                SaveGood()
                uti.GetGoods(listgoods)
            End If
        ElseIf lblaction.Text = "Edit" Then
            If IsPageValid() Then
                ' An unchanged name skips the duplicate check, so only the VAT or unit of the
                ' current Good can be edited.
                If txtname.Text = lblname.Text Then
                    UpdateGood()
                    uti.GetGoods(listgoods)
                ElseIf Not uti.IsDuplicate("Goods", txtname.Text) Then
                    UpdateGood()
                    uti.GetGoods(listgoods)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Check for Page Validity.
    ''' </summary>
    ''' <returns>Value of Validity.</returns>
    ''' <remarks>If any value is invalid<br></br>
    ''' then, appropriate message is displayed.</remarks>
    Public Function IsPageValid() As Boolean
        ' In VB an empty string compares equal to Nothing, so an empty name is caught here.
        If txtname.Text = Nothing Then
            MsgBox("Please insert Good's Name", vbInformation)
            Return False
        ElseIf txtvat.Text = "" Then
            MsgBox("Please insert VAT", vbInformation)
            Return False
        ElseIf uti.CharCount(txtvat.Text, ".") > 1 Or Not IsNumeric(txtvat.Text) Then
            MsgBox("Invalid VAT value", vbInformation)
            Return False
        ElseIf txtunit.Text = "" Then
            MsgBox("Please insert Unit of Measurement", vbInformation)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Save a Good.
    ''' </summary>
    ''' <remarks>The Good is saved in Database.</remarks>
    Public Sub SaveGood()
        Dim uti As New Utilities
        Dim sql As String = "Insert into [Goods](GoodsName,VAT,Unit) values(@name,@vat,@unit)"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(sql, con)

        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        ' Rounds to two places with halves going up in size, not to the even digit. For example,
        ' 7.125 is stored as 7.13, not 7.12.
        cmd.Parameters.Add("@vat", OleDbType.Double).Value = Math.Round(CDbl(txtvat.Text), 2, MidpointRounding.AwayFromZero)
        cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = txtunit.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            txtname.Text = ""
            txtvat.Text = ""
            txtunit.Text = ""
            txtname.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Update a Good.
    ''' </summary>
    ''' <remarks>The Good is updated in Database.<br></br>
    ''' GoodsPanel is disabled.</remarks>
    Public Sub UpdateGood()
        Dim uti As New Utilities
        Dim sql As String = "Update [Goods] SET GoodsName=@name, VAT=@vat, Unit=@unit where GoodsName=@dname"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(sql, con)

        ' OleDb matches parameters by position, not by name, so the Add calls must follow the
        ' placeholder order in the SQL text.
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        cmd.Parameters.Add("@vat", OleDbType.Double).Value = Math.Round(CDbl(txtvat.Text), 2, MidpointRounding.AwayFromZero)
        cmd.Parameters.Add("@unit", OleDbType.VarChar).Value = txtunit.Text
        ' This is the name held when Edit was pressed. It finds the row even when the name itself
        ' is being changed.
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = lblname.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            panelgoods.Enabled = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' It is checked that only digits are entered for VAT.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txtvat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvat.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If

        ' Runs after the digit filter and overrides it, so Backspace (8) and the decimal point
        ' (46) still reach the box. The digits '0' to '9' are codes 48 to 57.
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' A key is pressed in the List of Items.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>If Delete is pressed, the selected Good is removed.</remarks>
    Private Sub listgoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listgoods.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete goes through the same stock check and confirmation as the Remove button.
            btnremove_Click(sender, e)
        End If
    End Sub
End Class
