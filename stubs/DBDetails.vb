' Stand-in for the maker's DBDetails library, which can't be had: the log-on of the program's
' database. The stand-in store (see OleDb.vb) has no password.
Namespace Global.DBDetails

    Public Class DB

        Public Function GetId() As String
            Return "Admin"
        End Function

        Public Function GetPwd() As String
            Return String.Empty
        End Function
    End Class

End Namespace
