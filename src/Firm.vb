' Keeps one firm record in the Firm table and lets this form show and replace it. On load,
' GetFirmDetails copies the row into the text boxes and keeps the stored logo in the logo field.
' Saving first checks the name and address. It then builds an insert in the shared con and cmd
' fields, using either the kept logo or the bytes of a file picked with the browse button. Finally
' it deletes every row and runs the insert.
Imports System.Data.OleDb
Imports System.IO
Public Class Firm
    ''' <summary>
    ''' btnsave_Click and GetFirmDetails share con and cmd. Each creates new objects before opening
    ''' them, so neither relies on what the other left behind.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim uti As New Utilities
    ''' <summary>
    ''' The stored logo, read by GetFirmDetails, so that a save without browsing keeps it.
    ''' </summary>
    Dim logo As Object = DBNull.Value
    Public Sub RemoveFirmDetails()
        ' A connection and command of its own, so that btnsave's insert, built before this runs,
        ' is left as it is.
        Dim con As New OleDbConnection(uti.DBStr)
        Dim cmd As New OleDbCommand("Delete from [Firm]", con)
        ' The connection is closed on both paths. An error is only shown, and btnsave_Click then
        ' goes on to run its insert, because this sub returns normally.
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
        ' When validation fails, nothing is built or deleted, so the stored row stays as it is.
        If IsPageValid() = True Then
            Dim qry As String
            Dim bytes As Byte()
            'For saving without logo
            If txtlogo.Text = Nothing Then
                ' OLE DB binds parameters by position, not by name, so the Parameters.Add order
                ' must match the column list. The stored logo is kept.
                qry = "Insert into [Firm](FirmId,FirmName,Address,VATNo,CSTNo,Jurisdiction,ContactNo,Email,Logo) values(@id,@name,@address,@vat,@cst,@juri,@no,@mail,@logo)"
                con = New OleDbConnection(uti.DBStr)
                cmd = New OleDbCommand(qry, con)
                ' FirmId is set to 1 on every save, in both branches.
                cmd.Parameters.Add("@id", OleDbType.Integer).Value = "1"
                cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
                cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
                cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = txtvat.Text
                cmd.Parameters.Add("@cst", OleDbType.VarChar).Value = txtcst.Text
                cmd.Parameters.Add("@juri", OleDbType.VarChar).Value = txtjuri.Text
                cmd.Parameters.Add("@no", OleDbType.VarChar).Value = txtno.Text
                cmd.Parameters.Add("@mail", OleDbType.VarChar).Value = txtmail.Text
                ' logo holds DBNull.Value unless GetFirmDetails found a row with a logo, so a firm
                ' never given one keeps an empty Logo column.
                cmd.Parameters.Add("@logo", OleDbType.Binary).Value = logo

            Else
            ' GetFirmDetails never fills txtlogo, so this branch runs only after a file was
            ' confirmed in OpenFileDialog1.
            Dim path As String = txtlogo.Text
            Dim fs As FileStream
            ' A logo file that cannot be opened is reported, and the firm is left as it is.
            Try
                fs = New FileStream(path, FileMode.Open, FileAccess.Read)
            Catch ex As Exception
                MsgBox(ex.ToString)
                Exit Sub
            End Try
            Dim sr As New StreamReader(fs)
            ' VB array bounds are upper bounds, so the minus one gives an array of exactly
            ' fs.Length bytes. A 2048-byte file yields indices 0 to 2047.
            bytes = New Byte(CInt(fs.Length - 1)) {}
            Try
                ' A read error is shown, but the save goes on with whatever the array holds.
                fs.Read(bytes, 0, CInt(fs.Length))
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            qry = "Insert into [Firm](FirmId,FirmName,Address,VATNo,CSTNo,Jurisdiction,ContactNo,Email,Logo) values(@id,@name,@address,@vat,@cst,@juri,@no,@mail,@logo)"
            con = New OleDbConnection(uti.DBStr)
            cmd = New OleDbCommand(qry, con)
            cmd.Parameters.Add("@id", OleDbType.Integer).Value = "1"
            cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
            cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
            cmd.Parameters.Add("@vat", OleDbType.VarChar).Value = txtvat.Text
            cmd.Parameters.Add("@cst", OleDbType.VarChar).Value = txtcst.Text
            cmd.Parameters.Add("@juri", OleDbType.VarChar).Value = txtjuri.Text
            cmd.Parameters.Add("@no", OleDbType.VarChar).Value = txtno.Text
            cmd.Parameters.Add("@mail", OleDbType.VarChar).Value = txtmail.Text
            ' The size argument equals the array length, so the whole file is bound to the Logo
            ' column.
            cmd.Parameters.Add("@logo", OleDbType.Binary, CInt(fs.Length)).Value = bytes
            ' Closing the StreamReader also closes fs, after the bytes are already in the array.
            sr.Close()
            End If
            ' Deletes every row just before the insert, so the insert leaves one record, always
            ' with FirmId 1.
            Call RemoveFirmDetails()
            Try
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Firm Successfully Updated!!", MsgBoxStyle.Information)
                ' The form closes only after a successful insert. On error it stays open with the
                ' entries still typed in.
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.ToString)
                con.Close()
            End Try
        End If
    End Sub

    Private Sub Firm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call GetFirmDetails()
    End Sub
    Public Sub GetFirmDetails()
        con = New OleDbConnection(uti.DBStr)
        ' txtlogo starts empty; the stored logo is kept aside, and a save without browsing
        ' inserts the row with it.
        cmd = New OleDbCommand("Select FirmId, FirmName, Address, VATNo, CSTNo, Jurisdiction, ContactNo, Email, Logo from [Firm]", con)
        Try
            Dim reader As OleDbDataReader
            con.Open()
            reader = cmd.ExecuteReader()
            ' Each row overwrites the controls, so with several rows the last one read wins. With
            ' no rows the boxes keep their contents and logo stays DBNull.Value.
            While (reader.Read())
                lblid.Text = reader(0).ToString
                txtname.Text = reader(1).ToString
                txtaddress.Text = reader(2).ToString
                txtvat.Text = reader(3).ToString
                txtcst.Text = reader(4).ToString
                txtjuri.Text = reader(5).ToString
                txtno.Text = reader(6).ToString
                txtmail.Text = reader(7).ToString
                ' For an empty Logo column this is DBNull.Value, otherwise the stored value.
                ' btnsave_Click passes it back unchanged when no new file is chosen.
                logo = reader(8)
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    Public Function IsPageValid() As Boolean
        ' The checks run in order and stop at the first blank field, so only one message shows. A
        ' name made only of spaces passes, and the other fields may be empty.
        If txtname.Text = "" Then
            MsgBox("Please insert Firm's Name", MsgBoxStyle.Information)
            Return False
        ElseIf txtaddress.Text = "" Then
            MsgBox("Please insert Firm's Address", MsgBoxStyle.Information)
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click
        ' The dialog result is ignored. FileOk fires only when a file is confirmed, so cancelling
        ' leaves txtlogo as it was.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        txtlogo.Text = OpenFileDialog1.FileName
    End Sub
End Class
