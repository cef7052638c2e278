' Stand-in for the program's hidden string table, which is not part of this source. It decodes
' nothing: each string is given back as its own number, and what the program looks up under that
' number (a resource name, the tool beside the program) is filed under the number.
Namespace ResourceStrings
    Public Class ResourceLookup
        Public Shared Function GetString(ByVal id As Integer) As String
            Return id.ToString
        End Function
    End Class
End Namespace
