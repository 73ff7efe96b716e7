''' <summary>
''' The program's known folders, as settings. Relations is the home folder the explorer opens at;
''' blank means the computer with its drives.
''' </summary>
Public Class rsKnownFolders
    Public Shared Property Relations As String = ""
End Class
