' Keeps expense and gain entries by date, plus the group names that serve as their descriptions,
' in OleDb tables, on a form with Expense, Gain and Groups tabs. Group tables feed prefix-filtered
' suggestion lists as the user types a description, and saved entries are listed for a chosen
' filter date as delimited strings that the selection handlers parse back into the entry fields.
' The action labels hold "New" or "Edit" and decide whether Enter inserts or updates. A group
' rename also needs the old name, stored in namesBeforeEdit before UpdateGroup runs. Each database
' method opens its own connection and shows any exception in a message box.
Imports System.Data.OleDb
Public Class ExpenseGain

    ''' <summary>
    ''' Each database method reassigns these at its start, so no open connection or reader carries
    ''' over from one call to the next.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Supplies the connection string and, through GetNextSrNo, the key for new entries.
    ''' </summary>
    Dim uti As New Utilities

    ''' <summary>
    ''' Each time a tab is shown, its entry fields reset to "New" mode and its list reloads, so an
    ''' edit left pending on another tab is dropped.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' The case is chosen by the tab's caption text, so renaming a tab caption stops its case
        ' from running.
        Dim selectedtab As String = TabControl1.SelectedTab.Text()
        Select Case selectedtab

            Case "Expense"
                Panel10.Enabled = True
                txtexpdesc.Clear()
                expdate.Value = Date.Today.Date
                txtexpamt.Clear()
                Panel10.Focus()
                txtexpdesc.Focus()
                lblexpenseaction.Text = "New"
                ' expensedate is the filter picker for the list, separate from expdate, which
                ' holds the date of the entry being typed.
                ListExpGain(listexpense, "ExpDetails", expensedate.Text)

            Case "Gain"
                Panel4.Enabled = True
                txtgaindesc.Clear()
                gaindate.Value = Date.Today.Date
                txtgainamt.Clear()
                Panel4.Focus()
                txtgaindesc.Focus()
                lblgnaction.Text = "New"
                ListExpGain(listgain, "GainDetails", dategn.Text)

            Case "Groups"
                lblexpaction.Text = "New"
                lblgainaction.Text = "New"
                GetGroups(listexpgroup, "", "ExpGroup")
                GetGroups(listgngroup, "", "GainGroup")

        End Select

    End Sub

    ''' <summary>
    ''' Fills the list with names from the given group table that start with str, sorted by name. An
    ''' empty str gives the pattern "%", which lists every group. On an error, the list keeps
    ''' whatever rows were added before the failure.
    ''' </summary>
    Sub GetGroups(ByRef list As ListBox, ByVal str As String, ByVal group As String)
        list.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        ' The table name is joined into the SQL text rather than passed as a parameter, so callers
        ' pass only the fixed names "ExpGroup" and "GainGroup".
        cmd = New OleDbCommand("Select GroupName from [" + group + "] where GroupName like @name order by GroupName", con)
        ' Appending "%" makes the match a prefix test, so "Tr" becomes "Tr%" and matches both
        ' "Travel" and "Transport".
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = str + "%"
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                list.Items.Add(dr(0).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every entry of the given details table whose TrDate equals tempdate, sorted by
    ''' description. The caller's picker text is converted to Date when the call is made.
    ''' </summary>
    Sub ListExpGain(ByRef list As ListBox, ByVal group As String, ByVal tempdate As Date)
        list.Items.Clear()
        con = New OleDbConnection(uti.DBStr)
        ' The table name is joined into the SQL text, and callers pass only "ExpDetails" or
        ' "GainDetails".
        cmd = New OleDbCommand("Select SrNo,Description,Remark,Amount from [" + group + "] where TrDate=@date order by Description", con)
        cmd.Parameters.Add("@date", OleDbType.Date).Value = tempdate
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ' Builds each row as "Description|Amount->SrNo|Remark". Both list selection
                ' handlers split this exact format, so any change here must be matched there.
                list.Items.Add(dr(1).ToString + "|" + dr(3).ToString + "->" + dr(0).ToString + "|" + dr(2).ToString)
            End While
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Expense tab first, then loads its list directly, because selecting an index that is
    ''' already current may not raise SelectedIndexChanged.
    ''' </summary>
    Private Sub ExpenseGain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblexpenseaction.Text = "New"
        TabControl1.SelectedIndex = 0
        ListExpGain(listexpense, "ExpDetails", expensedate.Text)
    End Sub

    ''' <summary>
    ''' Enter saves or renames the group, depending on the mode label. Escape clears the text and
    ''' returns to "New". Down moves into the filtered list.
    ''' </summary>
    Private Sub txtexpgroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtexpgroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' listexpgroup is filtered with the typed text as a prefix, so only a group of exactly
            ' that name counts as existing. For example, "Tra" may be added while "Travel" is
            ' stored.
            If listexpgroup.Items.Contains(txtexpgroup.Text) Then
                MsgBox("Group already exists!!", MsgBoxStyle.Critical)
            Else
                ' If the label holds neither "New" nor "Edit", nothing is written, but the reset
                ' below still runs.
                If lblexpaction.Text = "New" Then
                    SaveGroup("ExpGroup", txtexpgroup.Text)
                ElseIf lblexpaction.Text = "Edit" Then
                    UpdateGroup("ExpGroup", txtexpgroup.Text)
                End If
                lblexpaction.Text = "New"
                txtexpgroup.Clear()
                txtexpgroup.Focus()
                ' Clearing the text first means the empty prefix reloads the full list, so a newly
                ' added or renamed name shows up.
                GetGroups(listexpgroup, txtexpgroup.Text, "ExpGroup")
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtexpgroup.Clear()
            txtexpgroup.Focus()
            lblexpaction.Text = "New"
        End If
        ' Down also drops any pending edit, so a later Enter in the text box inserts a new group
        ' instead of renaming one.
        If e.KeyCode = Keys.Down Then
            lblexpaction.Text = "New"
            If listexpgroup.Items.Count > 0 Then
                listexpgroup.Focus()
                listexpgroup.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts one group name into the given group table. The duplicate test is done by the caller
    ''' against its filtered list, not here.
    ''' </summary>
    Sub SaveGroup(ByVal group As String, ByVal name As String)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Insert into [" + group + "](GroupName) values (@name)", con)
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

    Sub UpdateGroup(ByVal group As String, ByVal name As String)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Update [" + group + "] SET GroupName=@name where GroupName=@temp", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        cmd.Parameters.Add("@temp", OleDbType.VarChar).Value = namesBeforeEdit(group)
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
    ''' Typing filters the group list by the text as a prefix. Clear() also raises this event when
    ''' the text was not empty, which reloads the list.
    ''' </summary>
    Private Sub txtexpgroup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtexpgroup.TextChanged
        GetGroups(listexpgroup, txtexpgroup.Text, "ExpGroup")
    End Sub

    Private Sub btnnewexpgroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnewexpgroup.Click
        lblexpaction.Text = "New"
        txtexpgroup.Clear()
    End Sub

    ''' <summary>
    ''' Holds, for each group table, the name as it was before editing, so an expense group edit
    ''' and a gain group edit keep their own. The edit buttons set it and UpdateGroup reads it.
    ''' </summary>
    Shared namesBeforeEdit As New Hashtable

    ''' <summary>
    ''' Copies the selected name into the text box and records it as the old name, which UpdateGroup
    ''' matches in its where clause once Enter is pressed.
    ''' </summary>
    Private Sub btneditexpgroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditexpgroup.Click
        If listexpgroup.SelectedIndex <> -1 Then
            lblexpaction.Text = "Edit"
            txtexpgroup.Text = listexpgroup.SelectedItem
            ' The key must be the same string that UpdateGroup receives as its group argument,
            ' "ExpGroup" here.
            namesBeforeEdit("ExpGroup") = txtexpgroup.Text
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the selected group name and reloads the list with the current
    ''' text as its prefix.
    ''' </summary>
    Private Sub btnremoveexpgroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremoveexpgroup.Click
        If listexpgroup.SelectedIndex <> -1 Then
            If MessageBox.Show("Removing this group will Delete all related Expenses!! " + vbNewLine + vbNewLine + "Do you really want to remove this Group?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RemoveGroup(listexpgroup.SelectedItem, "ExpGroup")
                GetGroups(listexpgroup, txtexpgroup.Text, "ExpGroup")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes every row of the group table whose name equals name exactly.
    ''' </summary>
    Sub RemoveGroup(ByVal name As String, ByVal group As String)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Delete from [" + group + "] where GroupName=@name", con)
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
    ''' Gives the Delete key in the list the same confirm-and-remove path as the remove button.
    ''' </summary>
    Private Sub listexpgroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listexpgroup.KeyDown
        If e.KeyCode = Keys.Delete Then
            If listexpgroup.SelectedIndex <> -1 Then
                If MessageBox.Show("Removing this group will Delete all related Expenses!! " + vbNewLine + vbNewLine + "Do you really want to remove this Group?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    RemoveGroup(listexpgroup.SelectedItem, "ExpGroup")
                    GetGroups(listexpgroup, txtexpgroup.Text, "ExpGroup")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the expense group handler, but on GainGroup with its own mode label
    ''' and list, and with the same exact-name duplicate test.
    ''' </summary>
    Private Sub txtgaingroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgaingroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            If listgngroup.Items.Contains(txtgaingroup.Text) Then
                MsgBox("Group already exists!!", MsgBoxStyle.Critical)
            Else
                If lblgainaction.Text = "New" Then
                    SaveGroup("GainGroup", txtgaingroup.Text)
                ElseIf lblgainaction.Text = "Edit" Then
                    UpdateGroup("GainGroup", txtgaingroup.Text)
                End If
                lblgainaction.Text = "New"
                txtgaingroup.Clear()
                txtgaingroup.Focus()
                GetGroups(listgngroup, txtgaingroup.Text, "GainGroup")
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtgaingroup.Clear()
            txtgaingroup.Focus()
            lblgainaction.Text = "New"
        End If
        If e.KeyCode = Keys.Down Then
            lblgainaction.Text = "New"
            If listgngroup.Items.Count > 0 Then
                listgngroup.Focus()
                listgngroup.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub btnnewgaingroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnewgaingroup.Click
        lblgainaction.Text = "New"
        txtgaingroup.Clear()
    End Sub

    ''' <summary>
    ''' Stores the old name under "GainGroup", the key UpdateGroup reads when it renames a gain
    ''' group.
    ''' </summary>
    Private Sub btneditgaingroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditgaingroup.Click
        If listgngroup.SelectedIndex <> -1 Then
            lblgainaction.Text = "Edit"
            txtgaingroup.Text = listgngroup.SelectedItem
            namesBeforeEdit("GainGroup") = txtgaingroup.Text
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected gain group after confirmation, then reloads the list with the current
    ''' prefix.
    ''' </summary>
    Private Sub btnremovegaingroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremovegaingroup.Click
        If listgngroup.SelectedIndex <> -1 Then
            If MessageBox.Show("Removing this group will Delete all related Expenses!! " + vbNewLine + vbNewLine + "Do you really want to remove this Group?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RemoveGroup(listgngroup.SelectedItem, "GainGroup")
                GetGroups(listgngroup, txtgaingroup.Text, "GainGroup")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the Delete key in the list the same confirm-and-remove path as the remove button.
    ''' </summary>
    Private Sub listgngroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listgngroup.KeyDown
        If e.KeyCode = Keys.Delete Then
            If listgngroup.SelectedIndex <> -1 Then
                If MessageBox.Show("Removing this group will Delete all related Expenses!! " + vbNewLine + vbNewLine + "Do you really want to remove this Group?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    RemoveGroup(listgngroup.SelectedItem, "GainGroup")
                    GetGroups(listgngroup, txtgaingroup.Text, "GainGroup")
                End If
            End If
        End If
    End Sub

    Private Sub txtgaingroup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgaingroup.TextChanged
        GetGroups(listgngroup, txtgaingroup.Text, "GainGroup")
    End Sub

#Region "Expense"

    ''' <summary>
    ''' Entering the description box opens the suggestion list, filtered by any text already typed.
    ''' </summary>
    Private Sub txtexpdesc_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtexpdesc.Enter
        listexpensegroup.Visible = True
        GetGroups(listexpensegroup, txtexpdesc.Text, "ExpGroup")
    End Sub

    ''' <summary>
    ''' Down moves into the suggestion list with the first name selected, so Enter there can fill
    ''' the description.
    ''' </summary>
    Private Sub txtexpdesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtexpdesc.KeyDown
        If e.KeyCode = Keys.Escape Then
            listexpensegroup.Visible = False
            txtexpdesc.Clear()
            txtexpdesc.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            If listexpensegroup.Items.Count > 0 Then
                listexpensegroup.Focus()
                listexpensegroup.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every text change refreshes the suggestions and shows the list, including changes made from
    ''' code.
    ''' </summary>
    Private Sub txtexpdesc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtexpdesc.TextChanged
        GetGroups(listexpensegroup, txtexpdesc.Text, "ExpGroup")
        listexpensegroup.Visible = True
    End Sub

    ''' <summary>
    ''' Setting the description text raises TextChanged, which makes the list visible again, so it
    ''' is hidden only after the text is set.
    ''' </summary>
    Private Sub listexpensegroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listexpensegroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            If listexpensegroup.SelectedIndex <> -1 Then
                txtexpdesc.Text = listexpensegroup.SelectedItem
                listexpensegroup.Visible = False
                expdate.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtexpdesc.Focus()
            listexpensegroup.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through the fields in order: date, then remark, then amount, where a second
    ''' Enter saves.
    ''' </summary>
    Private Sub expdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles expdate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtexpremark.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the amount box ends entry. The fields are checked, then the entry is inserted or
    ''' updated by mode, and the form resets to "New".
    ''' </summary>
    Private Sub txtexpamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtexpamt.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsPageValid_Exp() Then
                If lblexpenseaction.Text = "New" Then
                    SaveExpense()
                ElseIf lblexpenseaction.Text = "Edit" Then
                    UpdateExpense()
                End If
                lblexpenseaction.Text = "New"
                ' The list reloads for the filter date, not the entry's date, so an entry saved
                ' for another day shows only once that day is chosen.
                ListExpGain(listexpense, "ExpDetails", expensedate.Text)
                txtexpdesc.Clear()
                txtexpamt.Clear()
                txtexpdesc.Focus()
                txtexpremark.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object holding a Boolean. For example, "12.5"
    ''' passes the numeric test, while "12a" and "" fail.
    ''' </summary>
    Function IsPageValid_Exp()
        ' In VB a string compares equal to Nothing when it is empty, so an empty field fails. A
        ' field holding only spaces passes. The amount must be a number.
        If txtexpdesc.Text = Nothing Then
            Return False
        ElseIf txtexpamt.Text = Nothing Or Not IsNumeric(txtexpamt.Text) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Inserts a new expense row from the entry fields, with its key taken from the helper.
    ''' </summary>
    Sub SaveExpense()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Insert into [ExpDetails](SrNo,Description,TrDate,Remark,Amount) values (@srno,@desc,@trdate,@remark,@amt)", con)
        ' The key is what UpdateExpense and RemoveEntry later match in SrNo to find the row.
        cmd.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(uti.GetNextSrNo("ExpDetails"))
        cmd.Parameters.Add("@desc", OleDbType.VarChar).Value = txtexpdesc.Text
        ' The picker's displayed text, not its Value, is given as the date, so the picker's format
        ' decides how the date is read.
        cmd.Parameters.Add("@trdate", OleDbType.Date).Value = expdate.Text
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtexpremark.Text
        ' CDbl runs while the parameter is built, before the Try, so a non-numeric amount would
        ' throw here; IsPageValid_Exp keeps such an amount out.
        cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(txtexpamt.Text)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Sub UpdateExpense()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Update [ExpDetails] SET Description=@desc, TrDate=@trdate, Remark=@remark,Amount=@amt where SrNo=@srno", con)
        cmd.Parameters.Add("@desc", OleDbType.VarChar).Value = txtexpdesc.Text
        cmd.Parameters.Add("@trdate", OleDbType.Date).Value = expdate.Text
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtexpremark.Text
        cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(txtexpamt.Text)
        ' The key is parsed from the label text, so it refers to the entry most recently selected
        ' in the list.
        cmd.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(lblexpsrno.Text)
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
    ''' Clears the fields and returns to "New" with today's date, re-enabling the panel that a list
    ''' selection disables.
    ''' </summary>
    Private Sub btnexpadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexpadd.Click
        lblexpenseaction.Text = "New"
        Panel10.Enabled = True
        txtexpdesc.Clear()
        expdate.Value = System.DateTime.Now.Date
        txtexpamt.Clear()
        txtexpremark.Clear()
        txtexpdesc.Focus()
    End Sub

    ''' <summary>
    ''' Only switches the mode and enables the panel. The fields already hold the row that was
    ''' filled in when it was selected.
    ''' </summary>
    Private Sub btnexpedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexpedit.Click
        If listexpense.SelectedIndex <> -1 Then
            lblexpenseaction.Text = "Edit"
            Panel10.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list for the date now in the filter picker.
    ''' </summary>
    Private Sub btnexpgetit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexpgetit.Click
        ListExpGain(listexpense, "ExpDetails", expensedate.Text)
    End Sub

    ''' <summary>
    ''' A selected row is shown with the panel disabled, so it is read-only until Edit enables it.
    ''' The suggestion list is hidden last, because setting the description raises TextChanged,
    ''' which shows it.
    ''' </summary>
    Private Sub listexpense_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listexpense.SelectedIndexChanged
        If listexpense.SelectedIndex <> -1 Then
            Dim str As String = listexpense.SelectedItem
            Panel10.Enabled = False
            ' Parses the row format from ListExpGain. For "Rent|1500->12|Shop", the first "|" ends
            ' the description, "->" ends the amount, ">" starts the key and the next "|" starts
            ' the remark. This relies on the description holding no "|".
            txtexpdesc.Text = str.Substring(0, str.IndexOf("|"))
            str = str.Substring(str.IndexOf("|") + 1, str.Length - str.IndexOf("|") - 1)
            txtexpamt.Text = str.Substring(0, str.IndexOf("->"))
            str = str.Substring(str.IndexOf(">") + 1, str.Length - str.IndexOf(">") - 1)
            lblexpsrno.Text = str.Substring(0, str.IndexOf("|"))
            txtexpremark.Text = str.Substring(str.IndexOf("|") + 1, str.Length - str.IndexOf("|") - 1)
            listexpensegroup.Visible = False
        End If
    End Sub

    Sub RemoveEntry(ByVal srno As Long, ByVal group As String)
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Delete from [" + group + "] where SrNo=@srno", con)
        ' srno is a Long, but callers pass the label text, which is converted to Long when
        ' RemoveEntry is called.
        cmd.Parameters.Add("@name", OleDbType.BigInt).Value = srno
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
    ''' Deletes the entry whose key the last selection put in lblexpsrno, then reloads the list for
    ''' the filter date.
    ''' </summary>
    Private Sub btnexpremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexpremove.Click
        If listexpense.SelectedIndex <> -1 Then
            If MessageBox.Show("Removing this entry will Delete Expenses!! " + vbNewLine + vbNewLine + "Do you really want to remove this entry?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RemoveEntry(lblexpsrno.Text, "ExpDetails")
                ListExpGain(listexpense, "ExpDetails", expensedate.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the Delete key the same confirm-and-remove path as the remove button, with a row
    ''' required to be selected.
    ''' </summary>
    Private Sub listexpense_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listexpense.KeyDown
        If e.KeyCode = Keys.Delete AndAlso listexpense.SelectedIndex <> -1 Then
            If MessageBox.Show("Removing this entry will Delete Expenses!! " + vbNewLine + vbNewLine + "Do you really want to remove this entry?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RemoveEntry(lblexpsrno.Text, "ExpDetails")
                ListExpGain(listexpense, "ExpDetails", expensedate.Text)
            End If
        End If
    End Sub

#End Region

#Region "Gain"
    ''' <summary>
    ''' Works the same way as the expense description box, but with gain group names as the
    ''' suggestions.
    ''' </summary>
    Private Sub txtgaindesc_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgaindesc.Enter
        listgaingroup.Visible = True
        GetGroups(listgaingroup, txtgaindesc.Text, "GainGroup")
    End Sub

    ''' <summary>
    ''' Escape hides the suggestions and clears the text. Down moves into the list with the first
    ''' name selected.
    ''' </summary>
    Private Sub txtgaindesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgaindesc.KeyDown
        If e.KeyCode = Keys.Escape Then
            listgaingroup.Visible = False
            txtgaindesc.Clear()
            txtgaindesc.Focus()
        End If
        If e.KeyCode = Keys.Down Then
            If listgaingroup.Items.Count > 0 Then
                listgaingroup.Focus()
                listgaingroup.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the gain suggestions on every text change, including text set from code, and shows
    ''' the list.
    ''' </summary>
    Private Sub txtgaindesc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgaindesc.TextChanged
        GetGroups(listgaingroup, txtgaindesc.Text, "GainGroup")
        listgaingroup.Visible = True
    End Sub

    ''' <summary>
    ''' Enter moves from the date to the remark field, which then moves to the amount.
    ''' </summary>
    Private Sub gaindate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gaindate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtgainremark.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks, saves or updates by mode, then reloads the list for the dategn filter date, not for
    ''' the entry's own date.
    ''' </summary>
    Private Sub txtgainamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgainamt.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsPageValid_Gain() Then
                If lblgnaction.Text = "New" Then
                    SaveGain()
                ElseIf lblgnaction.Text = "Edit" Then
                    UpdateGain()
                End If
                lblgnaction.Text = "New"
                ListExpGain(listgain, "GainDetails", dategn.Text)
                txtgaindesc.Clear()
                txtgainamt.Clear()
                txtgaindesc.Focus()
                txtgainremark.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rules as IsPageValid_Exp to the gain fields: a description is needed, and a
    ''' numeric amount.
    ''' </summary>
    Function IsPageValid_Gain()
        If txtgaindesc.Text = Nothing Then
            Return False
        ElseIf txtgainamt.Text = Nothing Or Not IsNumeric(txtgainamt.Text) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Inserts a gain row with a key from the helper. The amount is converted before the Try, so it
    ''' relies on IsPageValid_Gain having run first.
    ''' </summary>
    Sub SaveGain()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Insert into [GainDetails](SrNo,Description,TrDate,Remark,Amount) values (@srno,@desc,@trdate,@remark,@amt)", con)
        cmd.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(uti.GetNextSrNo("GainDetails"))
        cmd.Parameters.Add("@desc", OleDbType.VarChar).Value = txtgaindesc.Text
        cmd.Parameters.Add("@trdate", OleDbType.Date).Value = gaindate.Text
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtgainremark.Text
        cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(txtgainamt.Text)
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
    ''' Updates the gain row whose key is in lblgainsrno. The parameter order follows the
    ''' placeholder order, as OleDb fills them by position.
    ''' </summary>
    Sub UpdateGain()
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Update [GainDetails] SET Description=@desc, TrDate=@trdate, Remark=@remark, Amount=@amt where SrNo=@srno", con)
        cmd.Parameters.Add("@desc", OleDbType.VarChar).Value = txtgaindesc.Text
        cmd.Parameters.Add("@trdate", OleDbType.Date).Value = gaindate.Text
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtgainremark.Text
        cmd.Parameters.Add("@amt", OleDbType.Double).Value = CDbl(txtgainamt.Text)
        cmd.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(lblgainsrno.Text)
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
    ''' Sets the description before hiding the list, because setting it raises TextChanged, which
    ''' shows the list again.
    ''' </summary>
    Private Sub listgaingroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listgaingroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            If listgaingroup.SelectedIndex <> -1 Then
                txtgaindesc.Text = listgaingroup.SelectedItem
                listgaingroup.Visible = False
                gaindate.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtgaindesc.Focus()
            listgaingroup.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the gain fields to "New" with today's date and re-enables the panel.
    ''' </summary>
    Private Sub btngainadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngainadd.Click
        lblgnaction.Text = "New"
        Panel4.Enabled = True
        txtgaindesc.Clear()
        gaindate.Value = DateTime.Now.Date
        txtgainamt.Clear()
        txtgainremark.Clear()
        txtgaindesc.Focus()
    End Sub

    ''' <summary>
    ''' Enables editing of the row already loaded by the selection handler. The update runs on Enter
    ''' in the amount box.
    ''' </summary>
    Private Sub btngainedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngainedit.Click
        If listgain.SelectedIndex <> -1 Then
            lblgnaction.Text = "Edit"
            Panel4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the gain entry whose key the last selection put in lblgainsrno, then reloads the
    ''' list for the filter date.
    ''' </summary>
    Private Sub btngainremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngainremove.Click
        If listgain.SelectedIndex <> -1 Then
            If MessageBox.Show("Removing this entry will Delete Gains!! " + vbNewLine + vbNewLine + "Do you really want to remove this entry?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RemoveEntry(lblgainsrno.Text, "GainDetails")
                ListExpGain(listgain, "GainDetails", dategn.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the gain list for the date now in the dategn filter.
    ''' </summary>
    Private Sub btngaingetit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngaingetit.Click
        ListExpGain(listgain, "GainDetails", dategn.Text)
    End Sub

    ''' <summary>
    ''' Splits the selected row back into the gain fields and the key label, with the panel disabled
    ''' until Edit is pressed.
    ''' </summary>
    Private Sub listgain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listgain.SelectedIndexChanged
        If listgain.SelectedIndex <> -1 Then
            Dim str As String = listgain.SelectedItem
            Panel4.Enabled = False
            txtgaindesc.Text = str.Substring(0, str.IndexOf("|"))
            str = str.Substring(str.IndexOf("|") + 1, str.Length - str.IndexOf("|") - 1)
            ' Same parse as the Expense list: "->" ends the amount and ">" starts the key.
            txtgainamt.Text = str.Substring(0, str.IndexOf("->"))
            str = str.Substring(str.IndexOf(">") + 1, str.Length - str.IndexOf(">") - 1)
            lblgainsrno.Text = str.Substring(0, str.IndexOf("|"))
            txtgainremark.Text = str.Substring(str.IndexOf("|") + 1, str.Length - str.IndexOf("|") - 1)
            listgaingroup.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Gives the Delete key in the gain list the same confirm-and-remove path as the remove button.
    ''' </summary>
    Private Sub listgain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listgain.KeyDown
        If e.KeyCode = Keys.Delete AndAlso listgain.SelectedIndex <> -1 Then
            If MessageBox.Show("Removing this entry will Delete Gains!! " + vbNewLine + vbNewLine + "Do you really want to remove this entry?", "Rapid Inventory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RemoveEntry(lblgainsrno.Text, "GainDetails")
                ListExpGain(listgain, "GainDetails", dategn.Text)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Enter in the remark moves to the amount, the last field before saving.
    ''' </summary>
    Private Sub txtexpremark_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtexpremark.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtexpamt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the gain remark moves to the amount, where the next Enter saves.
    ''' </summary>
    Private Sub txtgainremark_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgainremark.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtgainamt.Focus()
        End If
    End Sub

End Class
