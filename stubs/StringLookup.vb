' Stand-in for the program's table of hidden strings: it decodes nothing and returns the number
' that it is given, as text.
Namespace Global.StringResources
    Public Class StringLookup
        Public Shared Function GetString(ByVal index As Integer) As String
            Return index.ToString()
        End Function
    End Class
End Namespace
