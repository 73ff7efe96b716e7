''' <summary>
''' The base of a view: the data and settings a screen of the program opens over.
''' </summary>
Public Class clsView
End Class
