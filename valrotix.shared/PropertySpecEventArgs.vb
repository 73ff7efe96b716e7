''' <summary>
''' The arguments of a PropertySpecEventHandler event.
''' </summary>
Public Class PropertySpecEventArgs
    Inherits EventArgs
End Class
