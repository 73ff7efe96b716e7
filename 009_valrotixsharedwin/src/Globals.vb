''' <summary>
''' The objects the whole library reaches: the application object, which the program creates at its
''' start, and the data helpers.
''' </summary>
Public Module Globals
    Public myApp As clsApp
    Public myData As New clsData
End Module
