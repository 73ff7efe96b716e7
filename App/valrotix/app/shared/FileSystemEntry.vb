' Pairs a fully qualified path with whether it is a directory or a file; the name that is shown is
' derived from that path.
Namespace valrotix.app.[shared]
Public Class FileSystemEntry

#Region "private variables"
    ''' <summary>
    ''' These defaults never survive construction, because the only constructor overwrites both
    ''' fields.
    ''' </summary>
    Private m_entryType As FileSystemEntryType = FileSystemEntryType.File
    Private m_fullName As String = ""
#End Region

#Region "public methods"
    Public Sub New(ByVal fileSystemEntryType As FileSystemEntryType, ByVal fullyQualifiedName As String)
        m_entryType = fileSystemEntryType
        m_fullName = fullyQualifiedName
    End Sub
    Public Overrides Function ToString() As String
        ' Returns the derived Name, not FullName.
        Return (Me.Name)
    End Function
#End Region

#Region "public properties"
    Public ReadOnly Property EntryType() As FileSystemEntryType
        Get
            Return m_entryType
        End Get
    End Property
    Public ReadOnly Property FullName() As String
        Get
            Return m_fullName
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            ' Recomputed through ExplorerHelper.RemovePath on every read rather than cached.
            Return ExplorerHelper.RemovePath(m_fullName)
        End Get
    End Property
#End Region

End Class

Public Enum FileSystemEntryType
    Directory
    File
End Enum
End Namespace
