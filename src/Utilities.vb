Imports System.Data.OleDb

Public Class Utilities

    ''' <summary>
    ''' Shared by most methods: each one assigns a new connection and command to these fields before
    ''' using them, so they only ever hold the objects from the latest call. UpdateStock,
    ''' IsLoginValid and GetPrintPref also store their reader here; the other methods use a local
    ''' reader.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim db As New DBDetails.DB

    ''' <summary>
    ''' Every method opens a fresh connection with this string. It points at RapidInv.mdb by
    ''' relative path, so the file is looked up from the process's current directory. The database
    ''' password is whatever db.GetPwd returns.
    ''' </summary>
    Public Function DBStr() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=RapidInv.mdb;Jet OLEDB:Database Password=" + db.GetPwd()
    End Function

    ''' <summary>
    ''' Returns one more than the largest SrNo in the table named by group. For example, a maximum
    ''' of 41 gives "42", and an empty table gives "1". Any other failure shows a message box and
    ''' also yields "1".
    ''' </summary>
    Public Function GetNextSrNo(ByVal group As String) As String
        Dim srno As String = String.Empty
        con = New OleDbConnection(DBStr)
        ' The group name is spliced into the SQL text as a table name, so the caller must pass an
        ' existing table that has a SrNo column.
        cmd = New OleDbCommand("Select Max(SrNo) from [" & group & "]", con)
        Try
            con.Open()
            ' On an empty table Max returns DBNull. Assigning DBNull to a String raises
            ' InvalidCastException, which the first Catch turns into "0" without showing a
            ' message.
            srno = cmd.ExecuteScalar()
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            srno = "0"
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
            srno = "0"
        End Try
        ' String plus Integer is numeric addition here: "41" becomes 41 + 1 = 42, and the result
        ' is converted back to String on return.
        Return srno + 1
    End Function

    ''' <summary>
    ''' Looks up the Unit of one goods name. If no row matches, ExecuteScalar returns Nothing, so
    ''' the result is Nothing rather than an empty string. A DBNull unit fails the String
    ''' conversion, shows the error and returns the empty string.
    ''' </summary>
    Public Function GetUnit(ByVal goods As String) As String
        Dim unit As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Unit from [Goods] where GoodsName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goods
        Try
            con.Open()
            unit = cmd.ExecuteScalar()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return unit
    End Function

    Public Function GetVAT(ByVal goods As String) As Double
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select VAT from [Goods] where GoodsName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goods
        Dim vat As Double
        Try
            con.Open()
            ' Going through ToString means a missing row (Nothing) raises NullReferenceException
            ' and a DBNull VAT gives "", which fails conversion to Double. In both cases the error
            ' is shown and 0 is returned.
            vat = cmd.ExecuteScalar().ToString()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return vat
    End Function

    ''' <summary>
    ''' Refills the list with all dealer names in alphabetical order, clearing it first. The control
    ''' is passed by reference, and its items are filled in place.
    ''' </summary>
    Public Sub GetDealers(ByRef lst As ListBox)
        lst.Items.Clear()
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select DealerName from [Dealer] order by DealerName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                lst.Items.Add(dr(0).ToString())
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the ListBox overload, this one does not clear the combo first, so each call appends
    ''' the full dealer list after any existing items.
    ''' </summary>
    Public Sub GetDealers(ByRef cb As ComboBox)
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select DealerName from [Dealer] order by DealerName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                cb.Items.Add(dr(0).ToString())
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern as GetDealers, reading the Buyer table and clearing the list before filling it.
    ''' </summary>
    Public Sub GetBuyers(ByRef lst As ListBox)
        lst.Items.Clear()
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select BuyerName from [Buyer] order by BuyerName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                lst.Items.Add(dr(0).ToString())
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This overload clears the combo first, so repeated calls leave exactly one copy of each buyer
    ''' name.
    ''' </summary>
    Public Sub GetBuyers(ByRef cb As ComboBox)
        cb.Items.Clear()
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select BuyerName from [Buyer] order by BuyerName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                cb.Items.Add(dr(0).ToString())
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the list with every goods name in alphabetical order after clearing it.
    ''' </summary>
    Public Sub GetGoods(ByRef lst As ListBox)
        lst.Items.Clear()
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select GoodsName from [Goods] order by GoodsName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                lst.Items.Add(dr(0).ToString())
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Function IsDuplicate(ByVal group As String, ByVal name As String)
        Dim dr As OleDbDataReader
        Dim dup As Boolean = False
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select " & group & "Name from [" & group & "] where " & group & "Name=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            dr = cmd.ExecuteReader()
            If dr.HasRows Then
                MsgBox("Name already exists", MsgBoxStyle.Critical)
                dup = True
            Else : dup = False
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return dup
    End Function
    ''' <summary>
    ''' Same existence test as IsDuplicate but fixed to the Goods table, and it shows no message
    ''' when the name is found.
    ''' </summary>
    Public Function IsGoodExists(ByVal name As String)
        Dim dr As OleDbDataReader
        Dim dup As Boolean = False
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select GoodsName from [Goods] where GoodsName=@name order by GoodsName", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            dr = cmd.ExecuteReader()
            If dr.HasRows Then
                dup = True
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return dup
    End Function
    ''' <summary>
    ''' Counts occurrences of Chars inside OrigString by sliding a window one character at a time,
    ''' so overlapping matches count: ("aaa", "aa") gives 2. An empty OrigString, or a Chars longer
    ''' than OrigString, gives 0.
    ''' </summary>
    Public Function CharCount(ByVal OrigString As String, ByVal Chars As String) As Long
        Dim intPos As Long
        Dim intCount As Long
        Dim lngLenString As Long
        Dim lngLenChars As Long
        Dim strTest As String
        Dim i As Long
        With OrigString
            Select Case OrigString
                Case ""
                Case Else
                    lngLenString = Len(OrigString)
                    lngLenChars = Len(Chars)
                    ' intPos is the last start position where a full-length window still fits. For
                    ' "abcd" and "cd" it is 4 - 2 + 1 = 3.
                    intPos = lngLenString - lngLenChars + 1
                    For i = 1 To intPos
                        strTest = Mid(OrigString, i, lngLenChars)
                        ' StrComp is called without a compare argument, so case sensitivity
                        ' follows the file's Option Compare setting.
                        If StrComp(strTest, Chars) = 0 Then
                            intCount = intCount + 1
                        End If
                    Next
                    CharCount = intCount
            End Select
        End With
    End Function

    ''' <summary>
    ''' Reads RateDiff from Configure, keeping the value from the last row read. It returns 0 when
    ''' the table has no rows.
    ''' </summary>
    Public Function RateDiff() As Integer
        Dim rdiff As Integer
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select  RateDiff from [Configure]", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                rdiff = dr(0).ToString()
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return rdiff
    End Function

    Public Function GetNextBillNo() As Long
        Dim billno As Long
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select  Max(BillNo) from [SaleBill]", con)
        Try
            con.Open()
            ' An empty table yields DBNull, whose ToString is "". CInt("") raises
            ' InvalidCastException, which resets billno to 0 so the first bill number is 1. A
            ' maximum beyond the Integer range raises OverflowException instead, which is shown;
            ' billno stays 0 and 1 is returned.
            billno = CInt(cmd.ExecuteScalar().ToString())
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            billno = 0
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return billno + 1
    End Function

    ''' <summary>
    ''' Same scheme as GetNextBillNo, using Receipt.ReceiptNo. A maximum of 250 gives 251.
    ''' </summary>
    Public Function GetNextReceiptNo() As Long
        Dim receiptno As Long
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select  Max(ReceiptNo) from [Receipt]", con)
        Try
            con.Open()
            receiptno = CInt(cmd.ExecuteScalar().ToString())
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            receiptno = 0
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return receiptno + 1
    End Function

    ''' <summary>
    ''' Totals Qty across all GoodsStock rows for the name, whatever their rate or serial number.
    ''' The table must already have been rebuilt by UpdateStock to be current.
    ''' </summary>
    Public Function GetGoodsStock(ByVal name As String) As Double
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Sum(Qty) From [GoodsStock] Where GoodsName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Dim stock As Double
        Try
            con.Open()
            ' With no matching rows Sum returns DBNull. "" then fails the Double conversion, and
            ' the InvalidCastException is mapped to 0 without a message.
            stock = cmd.ExecuteScalar().ToString()
            con.Close()
        Catch ex As InvalidCastException
            con.Close()
            stock = 0
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return stock
    End Function

    ''' <summary>
    ''' Rebuilds GoodsStock from scratch inside one transaction. It deletes all rows, then for each
    ''' (GoodsName, Rate, SerialNo) group in PurchaseDetails it inserts the purchased total minus
    ''' the quantity recorded in GoodsDescription for the same goods, ActualRate and SerialNo.
    ''' </summary>
    Public Sub UpdateStock()
        con = New OleDbConnection(DBStr)
        ' The connection is opened outside the Try, so a failure to open propagates to the caller
        ' instead of being shown.
        con.Open()
        Dim str As String
        Dim trans As OleDbTransaction = con.BeginTransaction
        Try
            ' Every command below is created with trans. If anything fails, the rollback restores
            ' the deleted rows, so GoodsStock is never left half rebuilt.
            str = "Delete From [GoodsStock]"
            cmd = New OleDbCommand(str, con, trans)
            cmd.ExecuteNonQuery()

            str = "Select GoodsName,Rate,SerialNo,SUM(Qty) From [PurchaseDetails] Group By GoodsName, Rate, SerialNo"
            cmd = New OleDbCommand(str, con, trans)
            dr = cmd.ExecuteReader()

            Dim tempqty As Double, purchqty As Double, actualqty As Double
            While dr.Read()
                str = "Select SUM(Qty) from [GoodsDescription] where GoodsName=@name and ActualRate=@rate and SerialNo=@srno"
                cmd = New OleDbCommand(str, con, trans)
                cmd.Parameters.Add("@name", OleDbType.VarChar).Value = dr(0).ToString()
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = dr(1).ToString()
                cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dr(2).ToString()
                Try
                    ' If nothing matches, SUM returns DBNull, whose ToString "" cannot become
                    ' Double. The InvalidCastException means nothing was recorded, so tempqty is
                    ' treated as 0.
                    tempqty = cmd.ExecuteScalar().ToString()
                Catch ex As InvalidCastException
                    tempqty = 0
                End Try
                purchqty = dr(3).ToString()
                ' Example: 50 purchased at rate 10 with serial S1, and 12 recorded in
                ' GoodsDescription, inserts 38. If nothing was recorded, all 50 are inserted.
                actualqty = purchqty - tempqty
                str = "Insert into [GoodsStock](GoodsName,Rate,SerialNo,Qty) values(@gname,@rate,@srno,@qty)"
                cmd = New OleDbCommand(str, con, trans)
                cmd.Parameters.Add("@gname", OleDbType.VarChar).Value = dr(0).ToString()
                cmd.Parameters.Add("@rate", OleDbType.Double).Value = dr(1).ToString()
                ' A DBNull serial gives "" from ToString, which VB's = treats as equal to
                ' vbNullString, so such rows are stored with "-" as the serial.
                If dr(2).ToString() = vbNullString Then
                    cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = "-"
                Else : cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = dr(2).ToString()
                End If
                cmd.Parameters.Add("@qty", OleDbType.Double).Value = actualqty
                cmd.ExecuteNonQuery()
            End While
            ' Committed only after every group has been inserted. Any exception, including the
            ' inner query failing with something other than InvalidCastException, rolls back the
            ' delete as well.
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            MsgBox(ex.ToString)
        End Try
        con.Close()
    End Sub

    ''' <summary>
    ''' Returns the Qty of the last GoodsStock row read for this goods name and rate. The rows are
    ''' not filtered by serial number, so with several serials at one rate only one row's quantity
    ''' is returned. It returns 0 when there is no row.
    ''' </summary>
    Public Function GetCurrQty(ByVal goods As String, ByVal rate As Double) As Double
        ' These locals shadow the class fields, so this method leaves con and cmd untouched.
        Dim cmd As OleDbCommand
        Dim con As OleDbConnection
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Qty from [GoodsStock] where GoodsName=@name and Rate=@rate", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = goods
        cmd.Parameters.Add("@rate", OleDbType.Double).Value = rate
        Dim qty As Double = 0
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader()
            While dr.Read()
                qty = dr(0).ToString()
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return qty
    End Function

    ''' <summary>
    ''' ExecuteScalar takes the first column of the first row, so with several firms only the first
    ''' one returned is used. An empty table gives Nothing.
    ''' </summary>
    Public Function GetFirmName() As String
        Dim firm As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select FirmName from [Firm]", con)
        Try
            con.Open()
            firm = cmd.ExecuteScalar()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return firm
    End Function

    ''' <summary>
    ''' Valid only when a row with the ID exists and its stored Pwd equals pwd exactly. If several
    ''' rows share the ID, the last one read is compared.
    ''' </summary>
    Public Function IsLoginValid(ByVal id As String, ByVal pwd As String) As Boolean
        con = New OleDbConnection(DBStr)
        Dim actualpwd As String = String.Empty
        Dim valid As Boolean = False
        Dim found As Boolean = False
        cmd = New OleDbCommand("Select Pwd from [Login] Where ID=@id", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = id
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                found = True
                While dr.Read
                    actualpwd = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' Checking found stops an unknown ID paired with an empty password from matching the empty
        ' default in actualpwd.
        If found AndAlso (pwd = actualpwd) Then
            valid = True
        End If
        Return valid
    End Function

    Public Sub UpdateNewPassword(ByVal id As String, ByVal newpwd As String)
        con = New OleDbConnection(DBStr)
        ' OleDb binds parameters by position, not name, so @pwd must be added before @id to match
        ' their order in the SQL.
        cmd = New OleDbCommand("Update [Login] SET Pwd=@pwd where ID=@id", con)
        cmd.Parameters.Add("@pwd", OleDbType.VarChar).Value = newpwd
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = id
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
    ''' Returns PrintPref from the last row read, or an empty string when the table has no rows or
    ''' the read fails.
    ''' </summary>
    Public Function GetPrintPref() As String
        con = New OleDbConnection(DBStr)
        Dim prefstr As String = String.Empty
        cmd = New OleDbCommand("Select PrintPref from [PrintPreference]", con)

        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    prefstr = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return prefstr
    End Function

    ''' <summary>
    ''' Spells a number in words using Indian grouping: the last three digits as hundreds, then
    ''' pairs of digits labelled Thousand, Lakh, Crore, Arab and Kharab. The fractional part becomes
    ''' Paisa. Because On Error Resume Next is in effect, a runtime error skips only the failing
    ''' statement.
    ''' </summary>
    Public Function RupeesToWord(ByVal MyNumber)

        Dim DecimalPlace
        Dim Cents As String

        ' Only the even slots are filled, since Counter advances by 2 for each two-digit group: 0
        ' Thousand, 2 Lakh, 4 Crore, 6 Arab, 8 Kharab.
        Dim Place(9) As String
        Place(0) = " Thousand "
        Place(2) = " Lakh "
        Place(4) = " Crore "
        Place(6) = " Arab "
        Place(8) = " Kharab "

        'Convert MyNumber to a string.

        On Error Resume Next

        ' Convert to the desired format.
        MyNumber = Trim(Str(MyNumber))

        ' Find location of decimal place.
        DecimalPlace = InStr(MyNumber, ".")

        ' If we find a decimal place ...
        If DecimalPlace > 0 Then

            '... use two digits after the decimal place for Cents.
            Cents = Left(Mid(MyNumber, DecimalPlace + 1) & "00", 2)
            ' Cents takes the first two fractional digits, padded with zeros. For 123.5 the digits
            ' are "50", giving " and Fifty Paisa", and "05" gives " and Five Paisa".
            Cents = " and " & ConvertTens(Cents) & " Paisa"


            'Truncate MyNumber to remove the decimal place and Cents.
            MyNumber = Trim(Left(MyNumber, DecimalPlace - 1))

        End If


        ' Trim(Str()) has already removed the leading sign space Str adds for positive values, so
        ' the length checks below count digits only.
        Dim Temp As String = Microsoft.VisualBasic.Right(MyNumber, 2)

        Dim StrReturn As String


        ' One- or two-digit amounts skip the grouping: 7 gives "Rupees Seven Only" and 45 gives
        ' "Rupees Forty Five Only".
        If Len(MyNumber) > 0 And Len(MyNumber) <= 2 Then

            If Len(Temp) = 1 Then
                StrReturn = ConvertDigit(Temp)
                RupeesToWord = "Rupees " & StrReturn & Cents & " Only"

                Exit Function
            ElseIf Len(Temp) = 2 Then
                StrReturn = ConvertTens(Temp)
                RupeesToWord = "Rupees " & StrReturn & Cents & " Only"

                Exit Function
            End If

        End If

        Dim First3 As String
        ' The last three digits are spelled separately. An all-zero group such as "000" makes
        ' ConvertHundreds exit early, so it contributes nothing.
        First3 = ConvertHundreds(Right(MyNumber, 3))

        MyNumber = Left(MyNumber, Len(MyNumber) - 3)

        Dim Counter = 0


        ' Consumes the remaining digits from the right, two at a time (or one if only one is
        ' left), and prefixes each group with its place word. For 1234567 this builds "Thirty Four
        ' Thousand " and then "Twelve Lakh Thirty Four Thousand ".
        Do While MyNumber <> ""



            ' Take first or two depending on the number of digits in MyNumber.
            Temp = Right(MyNumber, 2)

            If Len(MyNumber) = 1 Then
                ' If the words so far are only bare place labels left by all-zero groups, they are
                ' replaced rather than prefixed. For 100000, the " Thousand " from the zero group
                ' becomes "One Lakh ".
                If Trim(StrReturn) = "Thousand" Or Trim(StrReturn) = "Lakh  Thousand" Or Trim(StrReturn) = "Lakh" Or Trim(StrReturn) = "Crore" Or Trim(StrReturn) = "Crore  Lakh  Thousand" Or Trim(StrReturn) = "Arab  Crore  Lakh  Thousand" Or Trim(StrReturn) = "Arab" Or Trim(StrReturn) = "Kharab  Arab  Crore  Lakh  Thousand" Or Trim(StrReturn) = "Kharab" Then


                    StrReturn = ConvertDigit(Temp) & Place(Counter)
                    MyNumber = Left(MyNumber, Len(MyNumber) - 1)
                Else
                    StrReturn = ConvertDigit(Temp) & Place(Counter) & StrReturn

                    MyNumber = Left(MyNumber, Len(MyNumber) - 1)
                End If

            Else
                If Trim(StrReturn) = "Thousand" Or Trim(StrReturn) = "Lakh  Thousand" Or Trim(StrReturn) = "Lakh" Or Trim(StrReturn) = "Crore" Or Trim(StrReturn) = "Crore  Lakh  Thousand" Or Trim(StrReturn) = "Arab  Crore  Lakh  Thousand" Or Trim(StrReturn) = "Arab" Then


                    StrReturn = ConvertTens(Temp) & Place(Counter)
                    MyNumber = Left(MyNumber, Len(MyNumber) - 2)
                Else
                    ' A zero pair labelled Lakh, Crore or Arab is not added when real words
                    ' already follow, so 10,05,000 reads "Ten Lakh Five Thousand" rather than
                    ' placing an empty Lakh inside the words.
                    If Trim(ConvertTens(Temp) & Place(Counter)) = "Lakh" Or Trim(ConvertTens(Temp) & Place(Counter)) = "Crore" Or Trim(ConvertTens(Temp) & Place(Counter)) = "Arab" Then


                        StrReturn = StrReturn

                        MyNumber = Left(MyNumber, Len(MyNumber) - 2)
                    Else


                        StrReturn = ConvertTens(Temp) & Place(Counter) & StrReturn

                        MyNumber = Left(MyNumber, Len(MyNumber) - 2)
                    End If
                End If
            End If

            ' Moves to the next place word in the Place array for the next two-digit group.
            Counter = Counter + 2
        Loop

        ' First3 follows the grouped words, so 1234567 reads "Rupees Twelve Lakh Thirty Four
        ' Thousand Five Hundred Sixty Seven Only".
        RupeesToWord = "Rupees " & StrReturn & First3 & Cents & " Only"


    End Function


    ''' <summary>
    ''' Spells up to three digits. It is padded to exactly three first, so "45" is handled as "045".
    ''' A zero value returns Nothing, which concatenates as empty.
    ''' </summary>
    Private Function ConvertHundreds(ByVal MyNumber)

        Dim Result As String

        ' Exit if there is nothing to convert.
        If Val(MyNumber) = 0 Then Exit Function

        ' Append leading zeroes to number.
        MyNumber = Microsoft.VisualBasic.Right("000" & MyNumber, 3)

        If Microsoft.VisualBasic.Left(MyNumber, 1) <> "0" Then
            Result = ConvertDigit(Microsoft.VisualBasic.Left(MyNumber, 1)) & " Hundred "
        End If

        ' When the tens digit is zero, only the units digit is spelled: "507" gives "Five Hundred
        ' Seven".
        If Mid(MyNumber, 2, 1) <> "0" Then
            Result = Result & ConvertTens(Mid(MyNumber, 2))
        Else
            Result = Result & ConvertDigit(Mid(MyNumber, 3))
        End If


        ConvertHundreds = Trim(Result)

    End Function


    Private Function ConvertTens(ByVal MyTens)
        Dim Result As String

        ' Is value between 10 and 19?
        If Val(Microsoft.VisualBasic.Left(MyTens, 1)) = 1 Then

            ' Covers the teens, which have their own words; the units digit is not spelled
            ' separately in this branch.
            Select Case Val(MyTens)
                Case 10
                    Result = "Ten"
                Case 11
                    Result = "Eleven"
                Case 12
                    Result = "Twelve"
                Case 13
                    Result = "Thirteen"
                Case 14
                    Result = "Fourteen"
                Case 15
                    Result = "Fifteen"
                Case 16
                    Result = "Sixteen"
                Case 17
                    Result = "Seventeen"
                Case 18
                    Result = "Eighteen"
                Case 19
                    Result = "Nineteen"
                Case Else
            End Select

        Else


            ' Tens words carry a trailing space for the units word that follows. A zero tens digit
            ' adds nothing, so "07" gives "Seven" and "40" gives "Forty ".
            Select Case Val(Microsoft.VisualBasic.Left(MyTens, 1))
                Case 2
                    Result = "Twenty "
                Case 3
                    Result = "Thirty "
                Case 4
                    Result = "Forty "
                Case 5
                    Result = "Fifty "
                Case 6
                    Result = "Sixty "
                Case 7
                    Result = "Seventy "
                Case 8
                    Result = "Eighty "
                Case 9
                    Result = "Ninety "
                Case Else
            End Select

            'Convert ones place digit.

            Result = Result & ConvertDigit(Microsoft.VisualBasic.Right(MyTens, 1))

        End If

        ConvertTens = Result

    End Function

    ''' <summary>
    ''' Zero, an empty string or a non-digit all give "" through Val, which lets zero digits
    ''' disappear from the spelled amount.
    ''' </summary>
    Private Function ConvertDigit(ByVal MyDigit)

        Select Case Val(MyDigit)
            Case 1
                ConvertDigit = "One"
            Case 2
                ConvertDigit = "Two"
            Case 3
                ConvertDigit = "Three"
            Case 4
                ConvertDigit = "Four"
            Case 5
                ConvertDigit = "Five"
            Case 6
                ConvertDigit = "Six"
            Case 7
                ConvertDigit = "Seven"
            Case 8
                ConvertDigit = "Eight"
            Case 9
                ConvertDigit = "Nine"
            Case Else
                ConvertDigit = ""

        End Select

    End Function

End Class
