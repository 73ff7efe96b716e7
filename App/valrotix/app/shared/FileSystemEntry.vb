Namespace valrotix.app.[shared]
Public Class FileSystemEntry

#Region "private variables"
    Private ft As FileSystemEntryType = FileSystemEntryType.File
    Private fu As String = ""
#End Region

#Region "public methods"
    Public Sub New(ByVal fileSystemEntryType As FileSystemEntryType, ByVal fullyQualifiedName As String)
        ft = fileSystemEntryType
        fu = fullyQualifiedName
    End Sub
    ''' <summary>
    ''' Lists and trees display ToString, so this returns the short name, not the full path.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return (Me.Name)
    End Function
#End Region

#Region "public properties"
    Public ReadOnly Property EntryType() As FileSystemEntryType
        Get
            Return ft
        End Get
    End Property
    Public ReadOnly Property FullName() As String
        Get
            Return fu
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            ' Recomputed from the full path on every read rather than stored.
            Return ExplorerHelper.RemovePath(fu)
        End Get
    End Property
#End Region

End Class

Public Enum FileSystemEntryType
    Directory
    File
End Enum
End Namespace
