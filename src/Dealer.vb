' Manages dealer records in the Dealer table. Utilities.GetDealers fills the list, and selecting a
' name loads its row into the text boxes through GetDealerDetails. Add and Edit unlock the panel,
' and Save either inserts or updates depending on lblaction, then reloads the list. Edit must come
' after a selection, because lblname carries the old name into UpdateDealer. The con and cmd
' fields are shared and rebuilt by each data method, and each method opens and closes its own
' connection.
Imports System.Data.OleDb

''' <summary>
''' Dealer records form. The hidden label lblaction holds the mode ("New" or "Edit") and lblname
''' holds the name being edited. Rows are matched by DealerName throughout.
''' </summary>
Public Class Dealer
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        lblaction.Text = "New"
        paneldealer.Enabled = True
        txtname.Focus()
        txtname.Text = Nothing
        txtaddress.Text = Nothing
        txtvat.Text = Nothing
        txtcontactno.Text = Nothing
        ' Clearing the selection fires SelectedIndexChanged, but that handler exits when nothing
        ' is selected, so the emptied boxes stay empty.
        listdealer.SelectedIndex = -1
    End Sub

    Private Sub btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnedit.Click
        ' With no selection there is no dealer to edit.
        If listdealer.SelectedItem = Nothing Then Exit Sub
        paneldealer.Enabled = True
        ' This keeps the pre-edit name, which UpdateDealer later uses to find the row even if
        ' txtname is changed.
        lblname.Text = listdealer.SelectedItem
        lblaction.Text = "Edit"
        txtname.Focus()
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        Dim util As New Utilities
        If listdealer.SelectedItem = Nothing Then Exit Sub
        If MessageBox.Show("Removing Dealer will also remove respective Purchase Bills from the system..." + vbCrLf + vbCrLf + "Do you really want to remove this Dealer?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The row is deleted first and the list reloaded after, so the removed name disappears
            ' from the list.
            RemoveDealer(listdealer.SelectedItem)
            util.GetDealers(listdealer)
            txtname.Enabled = True
            txtname.Focus()
            txtname.Text = Nothing
            txtaddress.Text = Nothing
            txtvat.Text = Nothing
            txtcontactno.Text = Nothing
            listdealer.SelectedIndex = -1
            ' The removed name can no longer be edited, so Save inserts what is typed next.
            lblaction.Text = "New"
        End If
    End Sub

    Sub RemoveDealer(ByVal name As String)
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr())
        cmd = New OleDbCommand("Delete from [Dealer] where DealerName = @name", con)
        ' OleDb binds parameters by the order they are added, not by name, so each Add must follow
        ' the placeholder order in the SQL.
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

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim util As New Utilities
        If lblaction.Text = "New" Then
            ' An insert needs valid fields and a name not already present; the list is reloaded so
            ' the new dealer appears.
            If IsPageValid() And Not util.IsDuplicate("Dealer", txtname.Text) Then
                SaveDealer()
                util.GetDealers(listdealer)
            End If
        ElseIf lblaction.Text = "Edit" Then
            If IsPageValid() Then
                ' An unchanged name skips the duplicate check, which would otherwise match this
                ' dealer's own row.
                If txtname.Text = lblname.Text Then
                    UpdateDealer()
                    util.GetDealers(listdealer)
                ElseIf Not util.IsDuplicate("Dealer", txtname.Text) Then
                    UpdateDealer()
                    util.GetDealers(listdealer)
                End If
            End If
        End If
    End Sub

    Sub SaveDealer()
        Dim util As New Utilities
        Dim str As String = "Insert into [Dealer](DealerName,DealerAddress,VATNo,ContactNo) values(@name,@address,@vat,@cno)"

        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(str, con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
        cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = txtvat.Text
        cmd.Parameters.Add("@cno", OleDbType.VarChar).Value = txtcontactno.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The boxes are cleared only after a successful insert, so a failed insert keeps what
            ' was typed.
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

    Sub UpdateDealer()
        Dim util As New Utilities
        ' @dname comes last in the SQL, so its parameter must also be added last.
        Dim str As String = "Update [Dealer] SET DealerName=@name, DealerAddress=@address, VATNo=@vat, ContactNo=@cno where DealerName=@dname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(str, con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
        cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = txtvat.Text
        cmd.Parameters.Add("@cno", OleDbType.VarChar).Value = txtcontactno.Text
        ' This is the name from before the edit, so a renamed dealer still matches its old row.
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = lblname.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The panel locks again only on success, so after a failure the fields can still be
            ' corrected.
            paneldealer.Enabled = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    Function IsPageValid() As Boolean
        ' In VB, Nothing compares equal to an empty string, so an empty name fails here while a
        ' name of spaces passes; VAT and contact number are optional.
        If txtname.Text = Nothing Then
            MsgBox("Please insert Dealer Name", vbInformation)
            Return False
        ElseIf txtaddress.Text = "" Then
            MsgBox("Please insert Dealer Address", vbInformation)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub Dealer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim util As New Utilities
        util.GetDealers(listdealer)
        ' Starting in New mode means Save inserts unless Edit has been pressed.
        lblaction.Text = "New"
    End Sub

    Private Sub listdealer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listdealer.SelectedIndexChanged
        If listdealer.SelectedItem = Nothing Then Exit Sub
        ' Viewing a dealer locks the fields; the user must press Edit to change them.
        paneldealer.Enabled = False
        GetDealerDetails(listdealer.SelectedItem)
    End Sub

    Sub GetDealerDetails(ByVal name As String)
        Dim rdr As OleDbDataReader
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand("Select DealerName, DealerAddress, VATNo, ContactNo from [Dealer] where DealerName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            rdr = cmd.ExecuteReader()
            ' If several rows share the name, the last one read wins; with no match, the boxes
            ' keep their previous text.
            While rdr.Read
                ' ToString turns a DBNull column into an empty string.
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

    Private Sub listdealer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listdealer.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The Delete key reuses the Remove button's path, including its confirmation question.
            btnremove_Click(sender, e)
        End If
    End Sub
End Class
