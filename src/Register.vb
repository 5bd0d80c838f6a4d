Imports System.Data.OleDb
Public Class Register
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim uti As New Utilities
    ''' <summary>
    ''' Registration runs only if the online check passes and then the six code fields pass
    ''' IsCodeValid; only when both succeed is the Security table unlocked.
    ''' </summary>
    Private Sub btnreg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnreg.Click
        If Register_Online() = True Then
            Dim code As New SecurityCode.Code
            If code.IsCodeValid(txtnum.Text, txtpart1.Text, txtpart2.Text, txtpart3.Text, txtpart4.Text, txtpart5.Text) = True Then
                ' There is no WHERE clause, so every row in Security gets Status set to Unlock.
                Dim qr As String = "Update [Security] SET Status=@status"
                con = New OleDbConnection(uti.DBStr)
                cmd = New OleDbCommand(qr, con)
                cmd.Parameters.Add("@status", OleDbType.VarChar).Value = "Unlock"
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    con.Close()
                End Try
                MsgBox("Successfully Registered!!" & vbNewLine & "Please restart your application", vbInformation)
                ' Closing the form fires Register_FormClosing, which exits the application unless
                ' lbl reads "Register".
                Me.Close()
            Else
                MsgBox("Invalid Code!!", vbCritical)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the firm details, validates them with the web service, then registers. It returns True
    ''' only when validation returns the exact success text and registration returns True. A missing
    ''' detail or a failed validation shows a message and returns False.
    ''' </summary>
    Function Register_Online() As Boolean
        Register_Online = False
        Dim DR As OleDbDataReader
        Dim Number, Code, Email As String
        Code = String.Empty
        Number = String.Empty
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select FirmName,Email from [Firm]", con)
        Try
            con.Open()
            DR = cmd.ExecuteReader
            ' If Firm has several rows, the last one read is kept. Code holds FirmName and Number
            ' holds Email.
            While DR.Read
                Code = DR(0).ToString
                Number = DR(1).ToString
            End While
            DR.Close()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
        ' A database error in the Try leaves both values empty, so that case also ends at this
        ' message.
        If Code = Nothing Or Code = "" Or Number = Nothing Or Number = "" Then
            MsgBox("Please insert following details in Firm" & vbNewLine & "-Firm Name" & vbNewLine & "-Email Address", vbCritical)
        Else
            Dim str As String = String.Empty
            Dim hit As New LanraVio.LanraVioSoapClient("LanraVioSoap")
            ' The arguments go Email first, then FirmName.
            Dim Result As String = hit.RapidInv_Validate(Number, Code)
            If Result = "Validation Successful!!" Then
                If hit.RapidInv_Register(Number, Code) = True Then
                    Register_Online = True
                End If
            Else
                MsgBox(Result)
            End If
        End If
    End Function
    ''' <summary>
    ''' Shows the stored Num in txtnum so it can be sent to request a code. If Security is empty,
    ''' ExecuteScalar returns Nothing and ToString throws, which is handled by the Catch.
    ''' </summary>
    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select Num from [Security]", con)
        Try
            con.Open()
            txtnum.Text = cmd.ExecuteScalar.ToString
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Register_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form any other way ends the whole application.
        If Not lbl.Text = "Register" And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Does the same firm lookup and validation as Register_Online. Instead of registering, it
    ''' fetches the code for txtnum and splits it into the five part boxes.
    ''' </summary>
    Private Sub linkcode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkcode.LinkClicked
        Dim DR As OleDbDataReader
        Dim Number, Code, Email As String
        Code = String.Empty
        Number = String.Empty
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select FirmName,Email from [Firm]", con)
        Try
            con.Open()
            DR = cmd.ExecuteReader
            While DR.Read
                Code = DR(0).ToString
                Number = DR(1).ToString
            End While
            DR.Close()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
        If Code = Nothing Or Code = "" Or Number = Nothing Or Number = "" Then
            MsgBox("Please insert following details in Firm" & vbNewLine & "-Firm Name" & vbNewLine & "-Email Address", vbCritical)
        Else
            Dim str As String = String.Empty
            Dim hit As New LanraVio.LanraVioSoapClient("LanraVioSoap")
            Dim Result As String = hit.RapidInv_Validate(Number, Code)
            If Result = "Validation Successful!!" Then
                ' The returned code must contain at least four hyphens. With fewer, IndexOf gives
                ' -1 and Substring throws.
                str = hit.RapidInv_GetCode(txtnum.Text)
                txtpart1.Text = str.Substring(0, str.IndexOf("-"))
                ' Drops the first part and its hyphen. For "AB-CD-EF-GH-IJ", IndexOf is 2, so
                ' Substring(3, 11) leaves "CD-EF-GH-IJ".
                str = str.Substring(str.IndexOf("-") + 1, str.Length - str.IndexOf("-") - 1)
                txtpart2.Text = str.Substring(0, str.IndexOf("-"))
                str = str.Substring(str.IndexOf("-") + 1, str.Length - str.IndexOf("-") - 1)
                txtpart3.Text = str.Substring(0, str.IndexOf("-"))
                str = str.Substring(str.IndexOf("-") + 1, str.Length - str.IndexOf("-") - 1)
                txtpart4.Text = str.Substring(0, str.IndexOf("-"))
                str = str.Substring(str.IndexOf("-") + 1, str.Length - str.IndexOf("-") - 1)
                ' After four cuts, whatever remains becomes the fifth part, including any further
                ' hyphens; in the example this is "IJ".
                txtpart5.Text = str
            Else
                MsgBox(Result, vbCritical)
            End If
        End If
    End Sub
End Class
