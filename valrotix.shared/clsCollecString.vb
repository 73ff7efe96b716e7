''' <summary>
''' A collection of values keyed by strings, without regard to case. A missing key throws, as in any
''' Dictionary.
''' </summary>
Public Class clsCollecString(Of T)
    Inherits Dictionary(Of String, T)

    Public Sub New()
        MyBase.New(StringComparer.OrdinalIgnoreCase)
    End Sub
End Class
