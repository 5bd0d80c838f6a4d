' Maintains buyer records in the [Buyer] table of an OLE DB database, with BuyerName as the key
' every query uses. After each change the list box is refilled by Utilities.GetBuyers, and
' selecting an entry loads its fields through GetBuyerDetails and locks the edit panel. lblaction
' holds the mode ("New" or "Edit") that btnsave_Click reads to choose between SaveBuyer and
' UpdateBuyer. lblname keeps the name being edited, which UpdateBuyer uses as its WHERE key, so
' Edit must be clicked before Save can update a row.
Imports System.Data.OleDb

Public Class Buyer
    ''' <summary>
    ''' Every database method assigns fresh objects to con and cmd, so these fields carry nothing
    ''' from one call to the next.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        lblaction.Text = "New"
        panelbuyer.Enabled = True
        txtname.Focus()
        txtname.Text = Nothing
        txtaddress.Text = Nothing
        txtvat.Text = Nothing
        txtcontactno.Text = Nothing
        ' With no item selected, the SelectedIndexChanged handler exits at its Nothing check
        ' instead of reloading details.
        listbuyer.SelectedIndex = -1
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        ' Selecting an item has already filled the text boxes, so Edit only unlocks the panel and
        ' records the original name.
        If listbuyer.SelectedItem = Nothing Then Exit Sub
        panelbuyer.Enabled = True
        ' lblname keeps the stored name so UpdateBuyer can still find the row after txtname is
        ' changed.
        lblname.Text = listbuyer.SelectedItem
        lblaction.Text = "Edit"
        txtname.Focus()
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        Dim util As New Utilities
        If listbuyer.SelectedItem = Nothing Then Exit Sub
        If MessageBox.Show("Removing Buyer will also remove respective Bill & Receipts from the system..." + vbCrLf + vbCrLf + "Do you really want to remove this Buyer?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            RemoveBuyer(listbuyer.SelectedItem)
            util.GetBuyers(listbuyer)
            txtname.Enabled = True
            txtname.Focus()
            txtname.Text = Nothing
            txtaddress.Text = Nothing
            txtvat.Text = Nothing
            txtcontactno.Text = Nothing
            listbuyer.SelectedIndex = -1
            ' The removed name can no longer be edited, so Save inserts what is typed next.
            lblaction.Text = "New"
        End If
    End Sub

    Sub RemoveBuyer(ByVal name As String)
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr())
        cmd = New OleDbCommand("Delete from [Buyer] where BuyerName = @name", con)
        ' The delete removes every row whose BuyerName equals the selected text.
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            ' On failure the exception text is shown, and btnremove_Click still refreshes the list
            ' afterward.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim util As New Utilities
        If lblaction.Text = "New" Then
            ' VB's And does not short-circuit, so IsDuplicate runs even when IsPageValid has
            ' already returned False and shown its message.
            If IsPageValid() And Not util.IsDuplicate("Buyer", txtname.Text) Then
                SaveBuyer()
                util.GetBuyers(listbuyer)
            End If
        ElseIf lblaction.Text = "Edit" Then
            If IsPageValid() Then
                ' An unchanged name skips the duplicate check, while a changed name must pass it
                ' before the row is updated.
                If txtname.Text = lblname.Text Then
                    UpdateBuyer()
                    util.GetBuyers(listbuyer)
                ElseIf Not util.IsDuplicate("Buyer", txtname.Text) Then
                    UpdateBuyer()
                    util.GetBuyers(listbuyer)
                End If
            End If
        End If
    End Sub

    Sub SaveBuyer()
        Dim util As New Utilities
        Dim str As String = "Insert into [Buyer](BuyerName,BuyerAddress,VATNo,ContactNo) values(@name,@address,@vat,@cno)"

        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(str, con)
        ' OLE DB binds parameters by position, not by name, so the Add calls must follow the order
        ' of the placeholders in the SQL.
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
        cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = txtvat.Text
        cmd.Parameters.Add("@cno", OleDbType.VarChar).Value = txtcontactno.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The fields are cleared only after a successful insert, so a failed insert leaves the
            ' typed values in place for another try.
            txtname.Text = ""
            txtaddress.Text = ""
            txtvat.Text = ""
            txtcontactno.Text = ""
            txtname.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    Sub UpdateBuyer()
        Dim util As New Utilities
        Dim str As String = "Update [Buyer] SET BuyerName=@name, BuyerAddress=@address, VATNo=@vat, ContactNo=@cno where BuyerName=@dname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(str, con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
        cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = txtvat.Text
        cmd.Parameters.Add("@cno", OleDbType.VarChar).Value = txtcontactno.Text
        ' @dname is added last because it is the last placeholder, in the WHERE clause; with
        ' positional binding, moving it would match the wrong column.
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = lblname.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Locking the panel ends the edit, but lblaction stays "Edit", so a later Save would
            ' again update the row named in lblname.
            panelbuyer.Enabled = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    Function IsPageValid() As Boolean
        ' In VB an empty string equals Nothing, so both checks reject an empty box; VAT and
        ' contact number may be left blank.
        If txtname.Text = Nothing Then
            MsgBox("Please insert Buyer Name", vbInformation)
            Return False
        ElseIf txtaddress.Text = "" Then
            MsgBox("Please insert Buyer Address", vbInformation)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub Buyer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim util As New Utilities
        util.GetBuyers(listbuyer)
        lblaction.Text = "New"
    End Sub

    Private Sub listbuyer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listbuyer.SelectedIndexChanged
        ' This skips the SelectedIndex = -1 resets done by btnadd_Click and btnremove_Click.
        If listbuyer.SelectedItem = Nothing Then Exit Sub
        panelbuyer.Enabled = False
        GetBuyerDetails(listbuyer.SelectedItem)
    End Sub

    Sub GetBuyerDetails(ByVal name As String)
        Dim rdr As OleDbDataReader
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand("Select BuyerName, BuyerAddress, VATNo, ContactNo from [Buyer] where BuyerName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            rdr = cmd.ExecuteReader()
            ' If several rows share the name, the last row read fills the boxes; if none match,
            ' the boxes keep their earlier values.
            While rdr.Read
                txtname.Text = rdr(0).ToString
                txtaddress.Text = rdr(1).ToString
                txtvat.Text = rdr(2).ToString
                txtcontactno.Text = rdr(3).ToString
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub listbuyer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listbuyer.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The Delete key reuses the Remove button's handler, including its Yes/No
            ' confirmation.
            btnremove_Click(sender, e)
        End If
    End Sub
End Class
