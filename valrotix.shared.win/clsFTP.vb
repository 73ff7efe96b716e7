Imports System.IO
Imports System.Net

''' <summary>
''' The FTP store (Globals.myFTP): files on the FTP server at Server.server1 (host:port, anonymous
''' login), named by their ftp:// address, and the local temporary files they pass through.
''' </summary>
Public Class clsFTP
    Public Server As New clsFTPServer
    ''' <summary>The kinds of document by the code of an extension list: any file, PDF, drawings.</summary>
    Private Shared ReadOnly Exts() As String = {"*", "pdf", "dwg", "dxf"}

    Public Sub New(ByVal server1 As String)
        Server.server1 = server1
    End Sub

    ''' <summary>The ftp:// address of a stored name: an address stays as it is, a path on the server gets the server's.</summary>
    Public Function FilenameWithPath(ByVal strFile As String) As String
        If strFile.StartsWith("ftp://", StringComparison.OrdinalIgnoreCase) Then Return strFile
        Return "ftp://" & Server.server1 & "/" & strFile.Replace("\", "/").TrimStart("/"c)
    End Function

    Private Function Request(ByVal strAddress As String, ByVal strMethod As String) As FtpWebRequest
        Dim r As FtpWebRequest = CType(WebRequest.Create(strAddress), FtpWebRequest)
        r.Method = strMethod
        Return r
    End Function

    ''' <summary>Makes each folder of the path on the server that is not there yet.</summary>
    Public Sub EnsureDirectory(ByVal strDir As String)
        Dim strPath As String = ""
        For Each part As String In strDir.Split({"/"c, "\"c}, StringSplitOptions.RemoveEmptyEntries)
            strPath &= "/" & part
            Try
                Request(FilenameWithPath(strPath), WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
            Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso CType(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
                ' The folder is there already.
            End Try
        Next
    End Sub

    ''' <summary>Uploads the local file as newname into the folder on the server; returns its ftp:// address.</summary>
    Public Function UpLoad(ByVal strLocal As String, ByVal newname As String, ByVal strDir As String) As String
        Dim strAddress As String = FilenameWithPath(strDir.Trim("/"c) & "/" & newname)
        Dim r As FtpWebRequest = Request(strAddress, WebRequestMethods.Ftp.UploadFile)
        Dim bytes() As Byte = File.ReadAllBytes(strLocal)
        Using s As Stream = r.GetRequestStream()
            s.Write(bytes, 0, bytes.Length)
        End Using
        r.GetResponse().Close()
        Return strAddress
    End Function

    ''' <summary>Downloads the file at the ftp:// address to strLocal, or with a blank one to a new temporary file with its extension; returns the local path.</summary>
    Public Function DownLoad(ByVal strAddress As String, ByVal strLocal As String) As String
        If strLocal.Trim.Length = 0 Then strLocal = GetTempLocalFileWithExt(strAddress)
        File.WriteAllBytes(strLocal, StreamToMemoryStream(DownLoadToStream(strAddress)).ToArray())
        Return strLocal
    End Function

    ''' <summary>The content of the file at the ftp:// address, as the server sends it.</summary>
    Public Function DownLoadToStream(ByVal strAddress As String) As Stream
        Return Request(strAddress, WebRequestMethods.Ftp.DownloadFile).GetResponse().GetResponseStream()
    End Function

    ''' <summary>The rest of the stream in memory, read from its start; the stream is closed.</summary>
    Public Function StreamToMemoryStream(ByVal s As Stream) As MemoryStream
        Dim ms As New MemoryStream
        Using s
            s.CopyTo(ms)
        End Using
        ms.Position = 0
        Return ms
    End Function

    ''' <summary>A local file's content in memory; with delete the file is then removed.</summary>
    Public Function StreamFromFile(ByVal strFile As String, ByVal delete As Boolean) As MemoryStream
        Dim ms As New MemoryStream(File.ReadAllBytes(strFile))
        If delete Then File.Delete(strFile)
        Return ms
    End Function

    ''' <summary>Deletes the file at the ftp:// address; False when the server refuses.</summary>
    Public Function DeleteFile(ByVal strAddress As String) As Boolean
        Try
            Request(strAddress, WebRequestMethods.Ftp.DeleteFile).GetResponse().Close()
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

    ''' <summary>Deletes a local file; False when there is none.</summary>
    Public Function DeleteLocalFile(ByVal strFile As String) As Boolean
        If Not File.Exists(strFile) Then Return False
        File.Delete(strFile)
        Return True
    End Function

    ''' <summary>A new temporary file name (not created) with the extension of strFile.</summary>
    Public Shared Function GetTempLocalFileWithExt(ByVal strFile As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & Path.GetExtension(strFile))
    End Function

    ''' <summary>The extension of the kind of document with that code (see Exts); "*" for any file.</summary>
    Public Function FileExt(ByVal code As Integer) As String
        Return If(code >= 0 AndAlso code < Exts.Length, Exts(code), "*")
    End Function

    ''' <summary>The name of the kind of file an extension stands for, for a file dialog's filter.</summary>
    Public Function FileExtText(ByVal ext As String) As String
        Return If(ext = "*", "All files", UCase(ext) & " files")
    End Function
End Class

''' <summary>The FTP server of the store.</summary>
Public Class clsFTPServer
    ''' <summary>The server's address, host:port (a setting of the program).</summary>
    Public server1 As String = ""
End Class
