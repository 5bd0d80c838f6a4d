' Prints a bill from a text file. Add_Descriptors copies the source file into the file at WarePath
' and ends every line with CRLF. Print_Document reads that file back, splits it at CRLF, draws
' each line one line height lower on the supplied Graphics, and then calls Print on the supplied
' PrintDocument. Font size sets the line height. The MakeWhiteSpace overloads grow a shared
' whiteSpace buffer, which the ware-file methods reset before reuse.
Imports System.Drawing.Printing
Public Class PrintBill
    Implements IDisposable

    Dim OWarePath As String ' OWarePath as original ware path.
    Public WarePath As String
    Private pd As New PrintDocument
    Private mainPage As Graphics
    ''' <summary>
    ''' Print_Document has parameters with the same names, which hide these fields there, so it
    ''' neither reads nor changes them.
    ''' </summary>
    Private mainPrint, fontSize, top, lineHeight, maxChar, maxCharEnd, wareNameFirstPointX, wareNameLastPointX As Integer
    Private fontName As String

    Public Sub DeleteFiles(ByVal OWarePath As String)
        ' Deletes each file directly inside the folder and leaves subfolders alone; a missing
        ' folder makes GetFiles throw.
        For Each fil In System.IO.Directory.GetFiles(OWarePath)
            System.IO.File.Delete(fil)
        Next
    End Sub
    Private Sub FixMargin(ByVal pd As System.Drawing.Printing.PrintDocument, ByVal PgSetup As PageSetupDialog)
        'Settings for page margin
        With PgSetup
            .PageSettings.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
        End With
    End Sub
    Private Sub Add_Descriptors(ByVal OWarePath As String)
        ' Using closes both files even when the copy fails.
        Using sourceFile As System.IO.StreamReader = New System.IO.StreamReader(OWarePath)
            ' WarePath must be set before this call; the writer replaces any file already there.
            Using wareFile As System.IO.StreamWriter = New System.IO.StreamWriter(WarePath)

                Dim str As String = String.Empty
                While sourceFile.Peek >= 0 ' Peek < 0 will mean end of the file
                    str = sourceFile.ReadLine + vbCrLf ' VbCrLf is important to end a line in the printed file content.
                    If str IsNot Nothing Then
                        wareFile.Write(str)
                    End If
                End While
                wareFile.Flush()
                sourceFile.Close()
                wareFile.Close()
            End Using
        End Using
    End Sub
    Public Sub Print_Document(ByVal fontFamily As String, ByVal fontSize As Integer, ByVal pd As PrintDocument, ByVal mainPage As Graphics, _
                               ByVal mainPrint As Integer, ByVal lineHeight As Integer, ByVal top As Integer, ByVal wareNameFirstPointX As Integer, ByVal wareNameLastPointX As Integer)

        Dim fontSizeText As String = CStr(fontSize)
        Dim tFont As Font = New Font(fontFamily, fontSize)
        ' The line height is fitted to the font before any line is drawn.
        Call FontSize_CharHeight(fontSizeText, lineHeight)
        Using sr As IO.StreamReader = New IO.StreamReader(WarePath)
            Dim fileContent As String = sr.ReadToEnd
            ' Splits at each CRLF, which ends every line that Add_Descriptors writes; the part
            ' after the last CRLF is empty and draws nothing.
            Dim contentArr As String() = fileContent.Split(New String() {vbCrLf}, StringSplitOptions.None)
            fileContent = String.Empty
            For Each content In contentArr
                mainPage.DrawString(content, tFont, Brushes.Black, wareNameFirstPointX, top)
                ' Each line moves the next one down by lineHeight; at font size 11 that is 14, so
                ' lines land at top, top + 14, top + 28.
                top += lineHeight
            Next
            sr.Close()
            sr.Dispose()
        End Using
        tFont.Dispose()
        Call FillCCData(vbLf + vbLf + CStr(mainPrint), lineHeight)
        pd.Print()
    End Sub
    Private Sub FontSize_CharHeight(ByVal cmbFontSize As String, ByRef lineHeight As Integer)
        ' Sizes 8 to 12 map to line heights 10, 11, 12, 14 and 15; any other size leaves
        ' lineHeight as passed in.
        Select Case CInt(cmbFontSize)
            Case 8
                lineHeight = 10
            Case 9
                lineHeight = 11
            Case 10
                lineHeight = 12
            Case 11
                lineHeight = 14
            Case 12
                lineHeight = 15
        End Select
    End Sub
    Private Sub FillCCData(ByVal cmbCCPrint As String, ByVal lineHeight As Integer)
        Dim totalVal As String = MakeWhiteSpace(CInt(cmbCCPrint))
        Dim arr As String() = totalVal.Split(" ")
        totalVal = arr.Length.ToString
        ' Splitting n spaces on a space yields n + 1 empty parts. For example, 3 spaces give 4
        ' parts: the first three each write a line feed plus a newline, and the last writes
        ' nothing.
        For i As Integer = 0 To CInt(totalVal) - 1
            If i <> CInt(totalVal) - 1 Then
                Console.WriteLine(arr(i) + vbLf)
            Else
                Console.Write(arr(i))
            End If
        Next
    End Sub
    Private Sub Point_Char_Assignment(ByVal fontSizeText As String)
        Select Case CInt(fontSizeText)
            Case 8
                maxChar = 34
            Case 9
                maxChar = 32
            Case 10
                maxChar = 29
            Case 11
                maxChar = 33
            Case 12
                maxChar = 30
        End Select
    End Sub
    Private Enum Property_type
        Starting_Point
        End_Point
    End Enum
    Private Sub GetMaxChar(ByVal Type As Property_type)
        ' Each case sets a different field: Starting_Point sets maxChar to 100, End_Point sets
        ' maxCharEnd to 80.
        Select Case Type
            Case Property_type.Starting_Point
                maxChar = 100
            Case Property_type.End_Point
                maxCharEnd = 80
        End Select
    End Sub
    Private Function GetValue(ByVal channel As String, ByVal startIndex As Integer) As List(Of String)
        Dim resultString As New List(Of String)
        ' Matches a slash, the channel text and two slashes, then a run of letters, digits,
        ' commas, periods and whitespace ending in at least one non-space, then two slashes;
        ' channel keeps its regex meaning.
        Dim pattern As String = "(\/)(" + channel + ")(\/\/)(\s*[\u002c\u002e\u0030-\u0039\u0041-\u005a\u0061-\u007a]*\s*([\u002c\u002e\u0030-\u0039\u0041-\u005a\u0061-\u007a]*)*\s*[\u002c\u002e\u0030-\u0039\u0041-\u005a\u0061-\u007a]+)(\/\/)"

        Dim mR As System.Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(OWarePath, pattern)
        If mR.Success Then

            Dim startNdEnd As List(Of Integer) = GetMaxCharString(mR, startIndex)
            MakeWhiteSpace(startNdEnd(0), startNdEnd(1))

            ' The integer wareNameFirstPointX becomes text, so the single entry is that number
            ' followed by whiteSpace; no match returns an empty list.
            Dim Str As String = wareNameFirstPointX

            resultString.Add(Str + whiteSpace)
        End If
        Return resultString
    End Function
    Private Enum Channel_Point_Value
        Starting_Value
        Ending_Value
    End Enum
    Private Function GetMaxCharString(ByVal mR As System.Text.RegularExpressions.Match, ByVal startIndex As Integer) As List(Of Integer)
        Dim resultStartAndEndPoint As New List(Of Integer)
        ' Joins the trimmed groups startIndex and startIndex + 4; with startIndex 2 these are the
        ' channel and the closing slashes.
        Dim value As String = mR.Groups(startIndex).ToString.Trim + _
                  mR.Groups(startIndex + 4).ToString.Trim ' this is for wareName
        value = value.Trim
        resultStartAndEndPoint.Add(value.Length)
        ' The second entry is the group count, which is seven when channel adds no groups of its
        ' own.
        resultStartAndEndPoint.Add(mR.Groups.Count)
        value = String.Empty
        Return resultStartAndEndPoint
    End Function
    Private whiteSpace As String
    Private Function MakeWhiteSpace(ByVal totalQty As Integer) As String
        ' The loop runs from 0 to totalQty inclusive, so it appends totalQty + 1 spaces to what is
        ' already there.
        For i As Integer = 0 To totalQty
            whiteSpace += " "
        Next
        Return whiteSpace
    End Function
    Private Sub MakeWhiteSpace(ByVal totalQty As Integer, ByVal utilSpace As Integer)
        ' Both arguments are ignored; it appends maxChar spaces, for example 100 after
        ' GetMaxChar(Starting_Point).
        For i As Integer = 0 To maxChar - 1
            whiteSpace += " "
        Next
    End Sub
    Private count As Integer = 1
    Private toBePrinted As String
    Private Sub CreateNewWareFile(ByVal firstPart As String, ByVal brand As String, ByVal styleNo As String, _
                                   ByVal qty As String, ByVal secondPart As String, ByVal dealerPoint As Integer)
        GetMaxChar(Property_type.Starting_Point)

        toBePrinted = firstPart + brand + styleNo + qty + secondPart

        whiteSpace = "" ' we need to reset this.
        MakeWhiteSpace(toBePrinted.Length, maxChar)


    End Sub

    Public Sub Manage_File_Ware(ByVal wareNumber As Integer, ByVal brand As String, ByVal styleNo As String, ByVal qty As String, _
                                ByVal dealerName As String)

        GetMaxChar(Property_type.Starting_Point)

        whiteSpace = "" ' we need to reset this.


    End Sub
    Private toPrint As String
    Private criticalString As String
    Private totallyCriticalString As String

#Region " IDisposable Support "
    Sub Dispose() Implements IDisposable.Dispose

    End Sub
#End Region
End Class
