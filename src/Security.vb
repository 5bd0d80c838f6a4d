Imports System.Data.OleDb
Imports Microsoft.Win32


''' <summary>
''' Combines a registry value, an OleDb database and the remote service to decide whether the
''' application is registered and whether its trial period has ended. The con and cmd fields are
''' shared and replaced on every method call, so one instance should not run these methods
''' concurrently.
''' </summary>
Public Class Security
    Dim uti As New Utilities
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    ''' <summary>
    ''' Starts from True, and any mismatch makes it False. On mismatch it also writes a fresh number
    ''' to the registry and reseeds the database row with status Lock, so the next run will match
    ''' but still be locked until the stored status changes.
    ''' </summary>
    Function IsRegistered() As Boolean
        IsRegistered = True
        If ReadAndCompare() = False Then
            IsRegistered = False
            Dim num As Integer
            Dim str As String
            Dim rmd As New Random()
            str = String.Empty
            ' Random.Next returns a non-negative Int32 of up to 10 digits. The loop keeps drawing
            ' until one has exactly 9: 123456789 is kept, while 1234567890 or 12345 are redrawn.
            Do Until str.Length = 9
                num = rmd.Next()
                str = num.ToString()
            Loop
            ' Registry is written first, then the old rows are deleted and the new one inserted,
            ' leaving a single Security row for the scalar queries to read.
            WriteIntoReg(str)
            DeleteDBEntry()
            InsertDBEntry(str)
        Else
            ' The numbers match, so registration now depends only on the stored Status.
            If IsSystemLock() = True Then
                IsRegistered = False
            Else
                IsRegistered = True
            End If
        End If
    End Function
    Function IsSystemLock() As Boolean
        Dim flag As Boolean = False
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select Status from [Security]", con)
        Try
            con.Open()
            ' ExecuteScalar reads the first row's Status. An empty table yields Nothing, whose
            ' ToString throws, and that path reports locked.
            If cmd.ExecuteScalar.ToString = "Lock" Then
                flag = True
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            flag = True
            Return flag
        End Try
        Return flag
    End Function
    ''' <summary>
    ''' Stores the number reversed. ReadAndCompare reverses it back before comparing with the
    ''' database.
    ''' </summary>
    Sub WriteIntoReg(ByVal num As String)
        Dim registrykey As RegistryKey
        registrykey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\RapidInv", True)
        Try
            ' If the key does not exist, OpenSubKey returns Nothing and this line throws, which
            ' the catch answers by exiting the application.
            registrykey.SetValue("Num", StrReverse(num))
            registrykey.Close()
        Catch ex As Exception
            Application.Exit()
        End Try
    End Sub
    ''' <summary>
    ''' True only when the reversed registry value equals the database Num as text. For example,
    ''' registry "987654321" reverses to "123456789", which matches a stored 123456789.
    ''' </summary>
    Function ReadAndCompare() As Boolean
        Dim serverNum As String = Nothing
        ReadAndCompare = True
        Dim registrykey As RegistryKey
        registrykey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\RapidInv")
        Dim pcNum As String
        Try
            ' A missing key gives Nothing here, so GetValue throws NullReferenceException, which
            ' counts as not matching.
            pcNum = registrykey.GetValue("Num")
            registrykey.Close()
        Catch ex As NullReferenceException
            ReadAndCompare = False
            Exit Function
        End Try
        con = New OleDbConnection(uti.DBStr)
        ' Reads Num from the first row; an empty table or any database error also yields False.
        cmd = New OleDbCommand("Select Num from [Security]", con)
        Try
            con.Open()
            serverNum = cmd.ExecuteScalar.ToString
            con.Close()
        Catch ex As Exception
            con.Close()
            ReadAndCompare = False
            Exit Function
        End Try
        If StrReverse(pcNum) = serverNum Then
            ReadAndCompare = True
        Else
            ReadAndCompare = False
        End If
    End Function
    ''' <summary>
    ''' Clears every row of Security, so only the row inserted next remains.
    ''' </summary>
    Sub DeleteDBEntry()
        Dim que As String
        que = "Delete from [Security]"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(que, con)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the new number with status Lock. OleDb binds parameters by position, so the Add
    ''' order must follow the column list, Num then status.
    ''' </summary>
    Sub InsertDBEntry(ByVal num As String)
        Dim que As String
        Dim parameter As OleDbParameter
        que = "Insert into Security(Num,status) values(@num,@status)"
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand(que, con)
        parameter = cmd.Parameters.Add("@num", OleDbType.BigInt)
        ' A 9-digit string always fits in a Long.
        parameter.Value = CLng(num)
        parameter = cmd.Parameters.Add("@status", OleDbType.VarChar)
        parameter.Value = "Lock"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub

    '==========================Expiration Date=============================
    Function DemoExpired() As Boolean
        ' Returns True when the stored expiry date is on or before today, or when reading it
        ' fails. If the Exp table is empty, it first seeds an expiry date through WriteExpDate and
        ' then reads the table again.
        Dim expDate As Date
        Dim todayDate As Date
        Dim datareader As OleDbDataReader
        DemoExpired = False
        todayDate = System.DateTime.Today.Date
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("Select ExpDate from [Exp]", con)
        Try
            con.Open()
            datareader = cmd.ExecuteReader
            If datareader.HasRows Then
                While datareader.Read
                    ' Keeps the last row read. The string is converted implicitly to Date.
                    expDate = datareader.Item(0).ToString
                End While
                datareader.Close()
                con.Close()
            Else
                datareader.Close()
                con.Close()
                ' No expiry row exists yet, so one is created from today's date.
                WriteExpDate()
            End If
        Catch ex As Exception
            DemoExpired = True
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' Re-reading covers the case where WriteExpDate has just inserted the row.
        If Not DemoExpired Then
            con = New OleDbConnection(uti.DBStr)
            cmd = New OleDbCommand("Select ExpDate from [Exp]", con)
            Try
                con.Open()
                datareader = cmd.ExecuteReader
                While datareader.Read
                    expDate = datareader.Item(0).ToString
                End While
                datareader.Close()
                con.Close()
            Catch ex As Exception
                DemoExpired = True
                con.Close()
                MsgBox(ex.ToString)
            End Try
            ' If no row was read, expDate keeps Date's default minimum value, which is always on
            ' or before today, so the result is expired.
            If expDate <= todayDate Then
                DemoExpired = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Checks the local date against the service's date, then replaces the Exp row with today plus
    ''' 15 days. Returns False if either statement fails, and exits the application if the service
    ''' cannot be reached.
    ''' </summary>
    Function WriteExpDate() As Boolean
        Dim webDate As Date
        Dim object1 As LanraVio.LanraVioSoapClient
        Dim que As String
        WriteExpDate = True
        Try
            object1 = New LanraVio.LanraVioSoapClient("LanraVioSoap")
            webDate = object1.TodayDate()
            ' Exits when the service date plus 2 days is on or before the local date. With a
            ' service date of day 1, a local day 3 exits (1+2 ≤ 3), but a local day 2 continues.
            If webDate.AddDays(2) <= System.DateTime.Today.Date Then
                MsgBox("Kindly check your system date!!", MsgBoxStyle.Critical)
                Application.Exit()
            Else
                que = "Delete from [Exp]"
                con = New OleDbConnection(uti.DBStr)
                cmd = New OleDbCommand(que, con)
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Catch ex As Exception
                    WriteExpDate = False
                    MsgBox(ex.ToString)
                End Try
                ' Reuses the connection object that was just closed. The date is stored as a
                ' string 15 days ahead, so a trial started on day 1 ends on day 16.
                que = "Insert into [Exp] values(@date)"
                cmd = New OleDbCommand(que, con)
                cmd.Parameters.AddWithValue("@date", System.DateTime.Today.Date.AddDays(15).ToString)
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Catch ex As Exception
                    WriteExpDate = False
                    MsgBox(ex.ToString)
                End Try
            End If
        Catch ex As Exception
            MsgBox("Connect your computer with Internet!!", MsgBoxStyle.Critical)
            Application.Exit()
        End Try
    End Function
End Class
