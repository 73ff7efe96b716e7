''' <summary>
''' What the program adds to the application object: where its files are kept, its file viewer and
''' the switches of its modules.
''' </summary>
Public Class clsAppExtender
    Private mFileServerPath As String = ""
    ''' <summary>Whether files are kept on the FTP server rather than on the file server.</summary>
    Public UseFTPServer As Boolean = False
    ''' <summary>The form that views drawings (an IViewer), when the program has one.</summary>
    Public fView As Object
    ''' <summary>The design module ("des") is off until the program switches it on.</summary>
    Private mDicMat As New clsCollecString(Of Boolean) From {{"des", False}}

    ''' <summary>The root folder of the shared file server; stored file paths are relative to it.</summary>
    Public Property FileServerPath() As String
        Get
            Return mFileServerPath
        End Get
        Set(ByVal value As String)
            mFileServerPath = value
        End Set
    End Property

    Public Function FTPServerRequired() As Boolean
        Return UseFTPServer
    End Function

    ''' <summary>The switches of the program's modules by key, e.g. "des" for design.</summary>
    Public Function dicMat() As clsCollecString(Of Boolean)
        Return mDicMat
    End Function
End Class
