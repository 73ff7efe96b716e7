Namespace Global.StringLookup
    ''' <summary>
    ''' Stand-in for the program's hidden string table: it never returns an original text,
    ''' only a lower-case placeholder made from the id, the same on every call.
    ''' </summary>
    Public Class Strings2
        Public Shared Function cz(ByVal id As Integer) As String
            Return "s" & id
        End Function
    End Class
End Namespace
