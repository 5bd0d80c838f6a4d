' Stand-in for the maker's SecurityCode library, which can't be had. No registration key is made
' for this program, so Code.IsCodeValid refuses every code, and decrypt decodes nothing.
Namespace Global.SecurityCode

    Public Module Security

        Public Function decrypt(ByVal text As String) As String
            Return String.Empty
        End Function
    End Module

    Public Class Code

        Public Function IsCodeValid(ByVal num As String, ByVal part1 As String, ByVal part2 As String, ByVal part3 As String, ByVal part4 As String, ByVal part5 As String) As Boolean
            Return False
        End Function
    End Class

End Namespace
