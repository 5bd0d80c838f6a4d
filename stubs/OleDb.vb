' Stand-in for the Microsoft Jet (Access) engine behind System.Data.OleDb, which can't be had here:
' only the classes and members that the program calls, compiled into the program so that they take
' the place of the System.Data types of the same names. The SQL goes to SQLite (Mono.Data.Sqlite).
' The Data Source names the store, relative to the working directory; a missing store is created
' from RapidInv.sql, which ships beside the program. Jet's ways that the program relies on are kept:
' parameters bind by position, a Date parameter is a date whether it comes as a Date or as text,
' date columns read back as Date, and a broken relationship raises Jet's own message.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Friend Db As SqliteConnection
        Private ReadOnly source As String

        Public Sub New(ByVal connectionString As String)
            ' Only Data Source is read. Provider and any password are ignored, whereas the real
            ' connection passes them to the provider, which can refuse the log-on.
            source = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
        End Sub

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim created As Boolean = Not IO.File.Exists(source)
            Db = New SqliteConnection("Data Source=" & source & ";Default Timeout=30")
            Db.Open()
            Run("PRAGMA foreign_keys = ON")
            If created Then Run(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RapidInv.sql")))
        End Sub

        Public Sub Close()
            If Db Is Nothing Then Return
            Db.Dispose()
            Db = Nothing
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Db.BeginTransaction())
        End Function

        Friend Sub Run(ByVal sql As String)
            Using c As New SqliteCommand(sql, Db)
                c.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly Tx As SqliteTransaction

        Friend Sub New(ByVal tx As SqliteTransaction)
            Me.Tx = tx
        End Sub

        Public Sub Commit()
            Tx.Commit()
        End Sub

        Public Sub Rollback()
            Tx.Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public OleDbType As OleDbType
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal type As OleDbType)
            ParameterName = name
            OleDbType = type
        End Sub

        ' The value as the engine stores it: converted to the parameter's type, dates as sortable text.
        Friend Function Stored() As Object
            If Value Is Nothing OrElse IsDBNull(Value) Then Return DBNull.Value
            Select Case OleDbType
                Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                    Return CDate(Value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                Case OleDbType.Double
                    Return CDbl(Value)
                Case OleDbType.Integer
                    Return CInt(Value)
                Case OleDbType.BigInt
                    Return CLng(Value)
                Case OleDbType.VarChar, OleDbType.VarWChar
                    Return CStr(Value)
            End Select
            Return Value
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter(name, type)
            Add(p)
            Return p
        End Function

        ''' <summary>
        ''' The size is dropped here, while the real collection keeps it as the parameter's Size.
        ''' </summary>
        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(name, type)
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            ' Values other than dates and strings get Variant, where the real collection infers
            ' Integer, Double and so on; Stored passes a Variant value on unchanged.
            Dim p As OleDbParameter = Add(name, If(TypeOf value Is Date, OleDbType.DBTimeStamp, If(TypeOf value Is String, OleDbType.VarWChar, OleDbType.Variant)))
            p.Value = value
            Return p
        End Function

        Public Sub AddRange(ByVal values As OleDbParameter())
            For Each p As OleDbParameter In values
                Add(p)
            Next
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public Transaction As OleDbTransaction
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(sql, connection)
            Me.Transaction = transaction
        End Sub

        ' Each @name outside quotes is the next positional parameter, whatever its name.
        Private Function Prepared() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Db Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            Dim n As Integer = 0
            Dim sql As String = Regex.Replace(CommandText, "'[^']*'|@\w+", Function(m As Match) If(m.Value.StartsWith("'"), m.Value, "@p" & Threading.Interlocked.Increment(n).ToString()))
            If n > Parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim c As New SqliteCommand(sql, Connection.Db)
            ' Nothing checks that a command on a connection with a pending transaction has its
            ' Transaction set, although the real provider throws in that case.
            If Transaction IsNot Nothing Then c.Transaction = Transaction.Tx
            For i As Integer = 1 To n
                c.Parameters.AddWithValue("@p" & i.ToString(), Parameters(i - 1).Stored())
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Prepared()
                Try
                    Return c.ExecuteNonQuery()
                Catch ex As SqliteException When ex.Message.Contains("FOREIGN KEY constraint failed")
                    Throw New InvalidOperationException(Related(c))
                End Try
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepared().ExecuteReader())
        End Function

        Public Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                Return If(r.Read(), r(0), Nothing)
            End Using
        End Function

        ' Runs the failed statement again with the checks deferred, to learn which relationship it
        ' breaks, undoes it, and words the failure as Jet does.
        Private Function Related(ByVal c As SqliteCommand) As String
            Dim changed As String = Regex.Match(c.CommandText, "^\s*(?:delete\s+from|insert\s+into|update)\s+\[?(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            Connection.Run("SAVEPOINT related; PRAGMA defer_foreign_keys = ON")
            Dim child As String = String.Empty, parent As String = String.Empty
            Try
                c.ExecuteNonQuery()
                Using check As New SqliteCommand("PRAGMA foreign_key_check", Connection.Db)
                    Using r As SqliteDataReader = check.ExecuteReader()
                        If r.Read() Then
                            child = r.GetString(0)
                            parent = r.GetString(2)
                        End If
                    End Using
                End Using
            Finally
                Connection.Run("ROLLBACK TO related; RELEASE related; PRAGMA defer_foreign_keys = OFF")
            End Try
            If String.Equals(changed, child, StringComparison.OrdinalIgnoreCase) Then
                Return "You cannot add or change a record because a related record is required in table '" & parent & "'."
            End If
            Return "The record cannot be deleted or changed because table '" & child & "' includes related records."
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly rdr As SqliteDataReader

        Friend Sub New(ByVal rdr As SqliteDataReader)
            Me.rdr = rdr
        End Sub

        Public Function Read() As Boolean
            Return rdr.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rdr.HasRows
            End Get
        End Property

        Friend ReadOnly Property FieldCount As Integer
            Get
                Return rdr.FieldCount
            End Get
        End Property

        Friend Function GetName(ByVal i As Integer) As String
            Return rdr.GetName(i)
        End Function

        ' Date columns hold sortable text; text that came in another form is read as Jet would.
        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                If rdr.IsDBNull(i) Then Return DBNull.Value
                If Not rdr.GetDataTypeName(i).ToUpperInvariant().Contains("DATE") Then Return rdr.GetValue(i)
                Dim text As String = rdr.GetString(i)
                Dim d As Date
                If Date.TryParseExact(text, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                Return Date.Parse(text)
            End Get
        End Property

        Public Sub Close()
            rdr.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal command As OleDbCommand)
            Me.command = command
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            command = New OleDbCommand(sql, connection)
        End Sub

        ' Result columns go by name onto the table's columns; a name the table lacks adds a column.
        Public Function Fill(ByVal ds As DataSet, ByVal tableName As String) As Integer
            Dim opened As Boolean = command.Connection.Db Is Nothing
            If opened Then command.Connection.Open()
            Dim table As DataTable = If(ds.Tables(tableName), ds.Tables.Add(tableName))
            Dim count As Integer = 0
            Try
                Using r As OleDbDataReader = command.ExecuteReader()
                    While r.Read()
                        Dim row As DataRow = table.NewRow()
                        For i As Integer = 0 To r.FieldCount - 1
                            Dim name As String = r.GetName(i)
                            ' Column types come from the first row's values, so a query with no
                            ' rows adds no columns and a null first value types the column as
                            ' Object; the real Fill builds columns from the result's schema even
                            ' when the result is empty.
                            If Not table.Columns.Contains(name) Then table.Columns.Add(name, If(IsDBNull(r(i)), GetType(Object), r(i).GetType()))
                            row(name) = r(i)
                        Next
                        table.Rows.Add(row)
                        count += 1
                    End While
                End Using
            Finally
                If opened Then command.Connection.Close()
            End Try
            table.AcceptChanges()
            Return count
        End Function
    End Class

End Namespace
