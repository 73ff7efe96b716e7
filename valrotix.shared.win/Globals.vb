''' <summary>
''' The objects the whole library reaches: the application object, which the program creates at its
''' start, and the data helpers.
''' </summary>
Public Module Globals
    Public myApp As clsApp
    ''' <summary>The FTP store, which the program creates with the server address of its settings.</summary>
    Public myFTP As clsFTP
    Public myData As New clsData
End Module
