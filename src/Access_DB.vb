' Runs SQL against an OleDb data source through one module-wide connection, whose connection
' string is decrypted from the application settings when the module loads. Each exec method builds
' a new command on that shared connection, opens it, runs the statement and closes it in a Finally
' block. GetDataSet replaces the shared AccessDataSet with a freshly filled one. Every call reuses
' the same connection object, so calls must not overlap.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Module Access_DB
    Public AccessDataAdapter As OleDbDataAdapter
    Public AccessDataSet As DataSet
    Public AccessDataTable As DataTable
    Public AccessReader As OleDbDataReader
    '##########################  Database setting
    Public oleCon As New OleDbConnection(SecurityCode.decrypt(My.Settings.DBPath))
    Public oleCmd As OleDbCommand
#Region "Execute db data"
    'Insert/Update sql value in effect table

    Sub execCommand(ByVal qry As String)
        oleCmd = New OleDbCommand(qry, oleCon)
        oleCon.Open()
        ' Closed even when the statement fails, so the shared connection can open again.
        Try
            oleCmd.ExecuteNonQuery()
        Finally
            oleCon.Close()
        End Try
    End Sub

    'Insert/Update db table by sql and parameters
    Sub execCommand(ByVal qry As String, ByVal prm As List(Of OleDbParameter))
        oleCmd = New OleDbCommand(qry, oleCon)
        ' With an empty parameter list the statement is not run and the connection is never
        ' opened.
        If prm.Count > 0 Then
            oleCon.Open()
            oleCmd.Parameters.AddRange(prm.ToArray)
            Try
                oleCmd.ExecuteNonQuery()
            Finally
                oleCon.Close()
            End Try
        End If
    End Sub

    'for scalar value (normally count)
    Function execScalar(ByVal sel As String, ByVal prm As List(Of OleDbParameter)) As Object
        oleCmd = New OleDbCommand(sel, oleCon)
        oleCon.Open()
        If prm.Count > 0 Then
            oleCmd.Parameters.AddRange(prm.ToArray)
        End If
        Try
            ' Returns the first column of the first row, or Nothing when the query yields no rows.
            Return oleCmd.ExecuteScalar()
        Finally
            oleCon.Close()
        End Try
    End Function
#End Region

#Region "print"
    Sub printCrystal(ByVal sharp As String, ByVal tbl As String, ByVal pmt As Integer, ByVal connect As Boolean)
    End Sub
#End Region
    Sub GetDataSet(ByVal sel As String, ByVal tbl As String)
        Dim da As New OleDbDataAdapter(sel, oleCon)
        Dim ds As New DataSet()
        ' Fill opens and closes the closed connection by itself; tbl names the table inside the
        ' new DataSet.
        da.Fill(ds, tbl)
        AccessDataSet = ds
    End Sub

End Module
