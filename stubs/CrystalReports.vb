' Stand-in for the Crystal Reports runtime, which can't be had here (a renderer and a printer): only
' what the program calls. A report declares its text objects, the tables of its data that it shows
' and its subreports; naming anything else is an error, as in Crystal. A report renders as plain
' text: its text objects, the rows of its tables, then its subreports. The viewer shows that text,
' and PrintToPrinter, standing in for the printer, writes it to standard output.
Imports System.Collections.ObjectModel
Imports System.Text

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportObject
        Public ReadOnly Name As String

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Text As String = String.Empty

        Public Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class ReportObjects
        Inherits KeyedCollection(Of String, ReportObject)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                If Not Contains(name) Then Throw New ArgumentException("Invalid report object name: " & name)
                Return MyBase.Item(name)
            End Get
        End Property

        Protected Overrides Function GetKeyForItem(ByVal item As ReportObject) As String
            Return item.Name
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly ReportObjects As New ReportObjects
    End Class

    Public Class Table
    End Class

    Public Class ReportDocument
        Public ReadOnly ReportDefinition As New ReportDefinition
        Public ReadOnly Name As String
        Private ReadOnly tables As String()
        Private ReadOnly subreports As New List(Of ReportDocument)
        Private data As DataSet

        Public Sub New(ByVal name As String, ParamArray tables As String())
            Me.Name = name
            Me.tables = tables
        End Sub

        Protected Sub DeclareTextObjects(ParamArray names As String())
            For Each n As String In names
                ReportDefinition.ReportObjects.Add(New TextObject(n))
            Next
        End Sub

        Protected Sub DeclareSubreport(ByVal name As String, ParamArray tables As String())
            subreports.Add(New ReportDocument(name, tables))
        End Sub

        Public Function OpenSubreport(ByVal name As String) As ReportDocument
            Dim found As ReportDocument = subreports.Find(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            If found Is Nothing Then Throw New ArgumentException("Invalid subreport name: " & name)
            Return found
        End Function

        Public Sub SetDataSource(ByVal dataSet As Object)
            ' Only a DataSet is accepted here: a DataTable or data reader throws
            ' InvalidCastException, while Crystal's SetDataSource also takes those.
            data = DirectCast(dataSet, DataSet)
        End Sub

        ' The stand-in store needs no log-on, and the data set is read as it is.
        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String)
        End Sub

        ''' <summary>
        ''' Empty in this stub, whereas Crystal checks the report's tables against the data source
        ''' here.
        ''' </summary>
        Public Sub VerifyDatabase()
        End Sub

        ''' <summary>
        ''' Empty in this stub, whereas Crystal reloads the report's data on Refresh.
        ''' </summary>
        Public Sub Refresh()
        End Sub

        ''' <summary>
        ''' collated, startPage and endPage are ignored and the whole rendering is written, where
        ''' Crystal prints only the chosen pages.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal copies As Integer, ByVal collated As Boolean, ByVal startPage As Integer, ByVal endPage As Integer)
            For i As Integer = 1 To Math.Max(copies, 1)
                Console.Out.Write(Render())
            Next
            Console.Out.Flush()
        End Sub

        Public Function Render() As String
            Dim text As New StringBuilder("== " & Name & " ==" & vbCrLf)
            For Each o As ReportObject In ReportDefinition.ReportObjects
                text.Append(o.Name & ": " & DirectCast(o, TextObject).Text & vbCrLf)
            Next
            For Each t As String In tables
                If data Is Nothing OrElse data.Tables(t) Is Nothing Then Continue For
                Dim table As DataTable = data.Tables(t)
                text.Append("-- " & t & " --" & vbCrLf)
                text.Append(String.Join(" | ", table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & vbCrLf)
                For Each row As DataRow In table.Rows
                    text.Append(String.Join(" | ", row.ItemArray.Select(Function(v) If(TypeOf v Is Date, Format(v, "dd-MMM-yyyy"), v.ToString()))) & vbCrLf)
                Next
            Next
            For Each s As ReportDocument In subreports
                text.Append(s.Render())
            Next
            Return text.ToString()
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New(ByVal name As String, ParamArray tables As String())
            MyBase.New(name, tables)
        End Sub
    End Class

End Namespace

Namespace Global.CrystalDecisions.Shared

    Public Class TableLogOnInfo
    End Class

    Public Class TableLogOnInfos
    End Class

    Public Class ConnectionInfo
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox
        Public ActiveViewIndex As Integer
        Public DisplayGroupTree As Boolean
        Public SelectionFormula As String
        Public ViewTimeSelectionFormula As String
        Private source As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            WordWrap = False
            Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9)
        End Sub

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                ' Only a ReportDocument works here, so a report file path or Nothing fails, while
                ' Crystal's viewer accepts a path and Nothing clears it.
                Text = DirectCast(value, CrystalReports.Engine.ReportDocument).Render()
            End Set
        End Property
    End Class

End Namespace
