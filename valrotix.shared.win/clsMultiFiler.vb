Imports System.IO

''' <summary>
''' shared methods for URMIS
''' </summary>
''' <remarks></remarks>
Public Class clsMultiFiler

    ''' <summary>
    ''' this method combine the given paths.
    ''' </summary>
    ''' <param name="path1">path1</param>
    ''' <param name="path2">path2</param>
    ''' <returns>combined path</returns>
    ''' <remarks></remarks>
    Public Function CombinePath(ByVal path1 As String, ByVal path2 As String) As String

        ' Path.Combine returns path2 alone when path2 starts with a separator, so one leading
        ' separator is stripped to keep path1. Only one is removed, so a path starting with two
        ' separators still replaces path1. A path already under path1 is kept as it is.
        Dim ch = Left(path2, 1)

        If myUtils.IsInList(ch, Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) AndAlso Not path2.StartsWith(path1) Then
            path2 = Right(path2, path2.Length - 1)
        End If

        Return Path.Combine(path1, path2)

    End Function


    Public Function DownloadTempCheckFileName(ByVal strFile As String) As String

        'DownloadTemp() but checks whether file path is ftp file path before ..if it is ..it downloads ..otherwise returns file path as it is.

        'strfile might be a local file path or a ftp file path
        'this method determines whether download is required or not ...if required downloads and returns temporary
        'file path .. returns the same path otherwise
        If strFile.Trim.ToLower().StartsWith("ftp://") Then
            ' Only an ftp:// address, in any case, is downloaded from the FTP server.
            Return myFTP.DownLoad(myFTP.FilenameWithPath(strFile), "")
        Else
            'it is a local file path ... no need to download
            Return strFile
        End If

    End Function


    Public Function DownloadTemp(ByVal strFile As String) As String

        'DownloadTemp(strFile As String) works when actual file is stored in ftp server or local server
        'if ftp server is required, it takes the ftp file path, otherwise it copies the file from the local file server location

        Dim strTemp As String
        If myApp.objAppExtender.FTPServerRequired() = True Then
            'take file path in ftp server
            Return myFTP.DownLoad(myFTP.FilenameWithPath(strFile), "")
        Else
            'locate export location that you set in conifg file of application

            'get file path in local server
            strTemp = clsFTP.GetTempLocalFileWithExt(strFile)
            Dim strlocalfile = CombinePath(myApp.objAppExtender.FileServerPath(), strFile)
            ' CopyFile without the overwrite flag raises an error if strTemp already exists.
            My.Computer.FileSystem.CopyFile(strlocalfile, strTemp)
            Return strTemp
        End If


    End Function

    ''' <summary>
    ''' ensures the existance of the given directories
    ''' </summary>
    ''' <param name="strDir">path</param>
    ''' <returns>true or false</returns>
    ''' <remarks></remarks>
    Public Function EnsureDirectory(ByVal strDir As String) As Boolean

        ' Any failure in either mode returns False instead of raising, so callers must check the
        ' result. An existing directory is not a failure.
        Try

            If myApp.objAppExtender.FTPServerRequired() = True Then
                'checks FTP flag in config file.. if true ...open ftp connection
                myFTP.EnsureDirectory(strDir)
            Else

                'locate export location that you set in conifg file of application

                'take file path in local server
                Dim strFile = CombinePath(myApp.objAppExtender.FileServerPath(), strDir)

                'create directory
                My.Computer.FileSystem.CreateDirectory(strFile)


            End If

            Return True
        Catch ex As Exception
            Return False
        End Try


    End Function


    ''' <summary>
    ''' move the given file to the given location
    ''' </summary>
    ''' <param name="strTemp">current file path that is going to be uploaded</param>
    ''' <param name="newname">name of the file</param>
    ''' <param name="newdirec">new directory</param>
    ''' <returns>new file path</returns>
    ''' <remarks></remarks>
    Public Function UploadTemp(ByVal strTemp As String, ByVal newname As String, ByVal newdirec As String) As String


        Dim strFile As String

        If myApp.objAppExtender.FTPServerRequired() = True Then
            'uploads in ftp server
            strFile = myFTP.UpLoad(strTemp, newname, newdirec)
        Else
            'uploads in your local server(which is set as export location in config file of application)

            strFile = CombinePath(newdirec, newname)
            'take file path in local server
            Dim strLocalFileName = CombinePath(myApp.objAppExtender.FileServerPath(), strFile)

            ' If the target already exists, CopyFile raises an error before the temporary file is
            ' deleted below, so the temporary copy stays.
            My.Computer.FileSystem.CopyFile(strTemp, strLocalFileName)
        End If

        ' The temporary file is deleted after upload in both modes, so strTemp must not be used
        ' afterwards.
        myFTP.DeleteLocalFile(strTemp)

        ' In local mode this path is relative to the file server root, the form DownloadTemp
        ' expects.
        Return strFile

    End Function

    Public Function DownloadToMemoryStream(ByVal strFile As String) As System.IO.MemoryStream

        If (myApp.objAppExtender.FTPServerRequired() = True) Then
            Return myFTP.StreamToMemoryStream(myFTP.DownLoadToStream(myFTP.FilenameWithPath(strFile)))
        Else
            'locate export location that you set in conifg file of application


            'take file path in local server

            Dim strLocalFile = CombinePath(myApp.objAppExtender.FileServerPath(), strFile)

            Return myFTP.StreamFromFile(strLocalFile, False)

        End If

    End Function

    Public Function DownloadToMemoryStreamCheckFileName(ByVal strFile As String) As System.IO.MemoryStream

        If strFile.Trim.ToLower.StartsWith("ftp://") Then
            Return myFTP.StreamToMemoryStream(myFTP.DownLoadToStream(myFTP.FilenameWithPath(strFile)))
        Else
            ' Unlike DownloadTempCheckFileName, a non-FTP name is resolved under the file server
            ' root, not used as it stands.
            Return myFTP.StreamFromFile(CombinePath(myApp.objAppExtender.FileServerPath, strFile), False)
        End If

    End Function

End Class
