' A user control that attaches a document either by uploading it to an FTP server (the "ftp" tab)
' or by storing its path relative to a file-server folder (the "file" tab), and that opens the
' attached document for viewing. Init selects the tab in edit mode and hands off to InitFTP or
' InitFile. Both browse buttons share one file dialog, whose filter and name come from SetVars,
' which reads the editors passed to SetNameExtCtrl. The public fields carry state between calls
' and back to the host form, and docSource is rewritten after each upload, removal, file browse or
' clear. An FTP upload only happens after a browse, since only the browse sets newFTPFile and
' enables the upload button.
Imports valrotix.[shared]
Imports valrotix.[shared].portable

Public Class ctlUpLoad
    ''' <summary>
    ''' True once a local file has been picked on the FTP tab and not yet uploaded; while it is
    ''' False, the upload handler does nothing.
    ''' </summary>
    Private newFTPFile As Boolean
    ''' <summary>
    ''' Server path of the file that a browse has replaced; the next successful upload deletes it,
    ''' then resets this to empty.
    ''' </summary>
    Private oldFTPFile As String = ""
    Private myView As New clsWinView
    ''' <summary>
    ''' Name and extension editors that belong to the host form; while they are Nothing, SetVars
    ''' leaves docName and FileExt as they are.
    ''' </summary>
    Dim txtboxname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Dim cmbext As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public docName As String
    Public docPass As String
    Public docSource As String
    Public directory As String
    Public FileExt As String
    Public FileExtType As String

    Public Sub New()
        InitializeComponent()

        myView.SetGrid()
    End Sub

    ''' <summary>
    ''' Also turns FTP browsing on, which overrides the disabled state InitFTP sets when docName is
    ''' empty.
    ''' </summary>
    Public Sub SetNameExtCtrl(ByVal nametxt As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal extcmb As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        txtboxname = nametxt
        cmbext = extcmb

        btnBrowseFTP.Enabled = True

    End Sub
    ''' <summary>
    ''' Only edit mode copies the arguments into the public fields and picks a tab by the FTP flag;
    ''' any other mode leaves the fields untouched and selects the first tab.
    ''' </summary>
    Public Sub Init(ByVal fMode As EnumfrmMode, ByVal mDocName As String, ByVal mDocSource As String, ByVal mDocPass As String, _
                              ByVal mDirec As String, ByVal ext As String, ByVal FTP As Boolean)
        If fMode = EnumfrmMode.acEditM Then
            docSource = mDocSource
            docName = mDocName
            docPass = mDocPass
            directory = mDirec
            FileExt = ext
            If FTP Then
                InitFTP(fMode, mDocName, mDocSource, mDocPass, mDirec, ext)
            Else
                InitFile(fMode, mDocName, mDocSource, mDocPass, mDirec, ext)
            End If
        Else
            UltraTabControl1.Tabs(0).Selected = True
        End If
    End Sub

    Public Sub InitFile(ByVal fMode As EnumfrmMode, ByVal mDocName As String, ByVal mDocSource As String, ByVal mDocPass As String, _
                    ByVal mDirec As String, ByVal ext As String)
        UltraTabControl1.Tabs("file").Selected = True
        TextDocFile.Text = mDocSource
        btnBrowseFile.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the docName field that Init has already set, not mDocName, to decide whether browsing
    ''' is allowed.
    ''' </summary>
    Public Sub InitFTP(ByVal fMode As EnumfrmMode, ByVal mDocName As String, ByVal mDocSource As String, ByVal mDocPass As String, _
                        ByVal mDirec As String, ByVal ext As String)
        UltraTabControl1.Tabs("ftp").Selected = True

        myFTP.EnsureDirectory(mDirec)

        ' Clears any pending upload left from earlier use, so the upload button stays off until
        ' the next browse.
        newFTPFile = False
        btnUpLoadFTP.Enabled = False

        TextDocFTP.Text = mDocSource
        If docName.Trim.Length > 0 Then
            btnBrowseFTP.Enabled = True
        Else
            btnBrowseFTP.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; both browse handlers call it and then read OpenFileDialog1.FileName
    ''' when it returns True.
    ''' </summary>
    Private Function btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) As Boolean
        btnBrowse_Click = False
        Dim sFilter As String
        Call SetVars()

        ' For example, FileExt "pdf" with type text T gives the filter "T (*.pdf)|*.pdf".
        sFilter = FileExtType + " (*." + FileExt + ")|*." & FileExt
        OpenFileDialog1.Filter = sFilter
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            newFTPFile = True
            btnUpLoadFTP.Enabled = True

            btnBrowse_Click = True
        End If
    End Function

    Private Sub btnBrowseFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFTP.Click
        Dim curFile As String = TextDocFTP.Text
        If btnBrowse_Click(sender, e) Then
            TextDocFTP.Text = OpenFileDialog1.FileName
            ' A previous entry that is not an existing local file is taken as a server file, which
            ' is deleted once the new file is uploaded.
            If Not System.IO.File.Exists(curFile) Then
                If curFile.Trim.Length > 0 Then
                    oldFTPFile = curFile
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' A PDF is first passed through SecurePDF with docName and docPass, and the file it returns is
    ''' uploaded; any other extension uploads the picked file unchanged, always under the name
    ''' docName.
    ''' </summary>
    Private Sub btnUpLoadFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpLoadFTP.Click
        Dim fname As String
        If newFTPFile Then
            Call SetVars()
            Select Case FileExt.Trim.ToLower
                Case "pdf"
                    fname = myPDF.SecurePDF(TextDocFTP.Text, docName, docPass)
                Case Else
                    fname = TextDocFTP.Text
            End Select
            Try
                If directory.Trim.Length > 0 Then
                    myFTP.UpLoad(fname, docName, directory)
                Else
                    myFTP.UpLoad(fname, docName, "/")
                End If

                TextDocFTP.Text = "ftp://" & myFTP.Server.server1 + directory + "/" + docName
                ' The replaced server file goes unless the upload wrote over it. A failed delete only
                ' shows a message.
                If oldFTPFile.Length > 0 AndAlso oldFTPFile <> TextDocFTP.Text Then
                    If Not myFTP.DeleteFile(myFTP.FilenameWithPath(oldFTPFile)) Then
                        MsgBox("Cannot delete " & oldFTPFile, MsgBoxStyle.Information, myApp.Vars("appname"))
                    End If
                End If
                ' These resets run only after the upload succeeded; on an exception they are
                ' skipped, so newFTPFile and the button stay set and the user can retry.
                oldFTPFile = ""
                docSource = TextDocFTP.Text
                newFTPFile = False
                btnUpLoadFTP.Enabled = False

            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & "Some error occured")
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Only text that is not an existing local file is treated as a server file. The text and
    ''' docSource are cleared only when the server delete succeeds, and No or Cancel changes
    ''' nothing.
    ''' </summary>
    Private Sub btnRemoveFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFTP.Click
        If Not System.IO.File.Exists(TextDocFTP.Text) Then
            If TextDocFTP.Text.Trim.Length > 0 Then
                If MsgBox("Are you sure you want to delete the file", MsgBoxStyle.YesNoCancel, myApp.Vars("appname")) = MsgBoxResult.Yes Then
                    If myFTP.DeleteFile(myFTP.FilenameWithPath(TextDocFTP.Text)) Then
                        TextDocFTP.Text = ""
                        docSource = TextDocFTP.Text
                        newFTPFile = False
                        btnUpLoadFTP.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' For example, name text "plan" with FileExt "dwg" sets docName to "plan.dwg", while FileExt
    ''' "*" leaves it as "plan". FileExtType is recomputed even when no extension editor is set.
    ''' </summary>
    Private Function SetVars() As String
        If Not cmbext Is Nothing Then
            FileExt = myFTP.FileExt(myUtils.cValTN(cmbext.Value))
        End If
        FileExtType = myFTP.FileExtText(FileExt)
        If Not txtboxname Is Nothing Then
            docName = txtboxname.Text & IIf(FileExt = "*", "", "." & FileExt)
        End If

        Return FileExt

    End Function

    Private Sub btnBrowseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFile.Click
        Dim curFile As String = TextDocFTP.Text
        If btnBrowse_Click(sender, e) Then
            ' Stored relative to FileServerPath; btnViewFile_Click and the shell fallback combine
            ' it with that folder again.
            TextDocFile.Text = myPathUtils.RelativePathTo(myApp.objAppExtender.FileServerPath, OpenFileDialog1.FileName)


            docSource = TextDocFile.Text
        End If
    End Sub
    Private Sub btnClearFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFile.Click
        TextDocFile.Text = ""

        docSource = TextDocFile.Text

    End Sub

    Private Sub btnViewFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFTP.Click
        Dim filename As String = ""


        If TextDocFTP.Text.Trim.Length > 0 Then
            filename = TextDocFTP.Text
        End If

        btnView_Click(filename)

    End Sub

    Private Sub btnViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFile.Click
        Dim filename As String = ""


        If TextDocFile.Text.Trim.Length > 0 Then
            filename = IO.Path.Combine(myApp.objAppExtender.FileServerPath, TextDocFile.Text)
        End If

        btnView_Click(filename)

    End Sub
    ''' <summary>
    ''' A PDF opens in frmPDFView and a dwg or dxf file is downloaded to a temp copy and opened in
    ''' the host's viewer form. oK stays True when neither happened (another extension, a PDF form
    ''' that fails to prepare, or no viewer form), and the file is then opened through the desktop
    ''' shell.
    ''' </summary>
    Private Sub btnView_Click(ByVal filename As String)
        Dim m As New clsMultiFiler
        Dim dwgFile As String
        Dim oK As Boolean = True
        Try
            Call SetVars()

            If filename.Trim.Length > 0 Then

                If FileExt.ToLower = "pdf" Then

                    Dim frm As New frmPDFView
                    ' Each value passes through XMLUtils.ReplaceSpecialChars before it goes into
                    ' its attribute in the parameter element that PrepForm reads.
                    Dim mSource As String = "<PARAMS PDFSOURCE =""" & XMLUtils.ReplaceSpecialChars(filename) & _
                        """ DOCUMENT=""" & XMLUtils.ReplaceSpecialChars(docName) & """  PASSWORD=""" & _
                        XMLUtils.ReplaceSpecialChars(docPass) & """/>"
                    If frm.PrepForm(myView, EnumfrmMode.acEditM, 0, mSource) Then
                        frm.ShowDialog()
                        oK = False
                    End If
                ElseIf myUtils.IsInList(FileExt, New String() {"dwg", "dxf"}) Then
                    Dim frm As frmMax = CType(myApp.objAppExtender.fView, frmMax)
                    If Not frm Is Nothing Then
                        dwgFile = m.DownloadTempCheckFileName(filename)

                        CType(frm, IViewer).OpenFile(dwgFile)

                        frm.ShowDialog()

                        oK = False

                    End If
                End If

                If oK Then
                    Dim p As New ProcessStartInfo
                    ' For an empty or "*" extension, the extension is taken from the file name, so
                    ' "report.docx" gives "docx" and a temp file named "temp.docx".
                    If FileExt = "" OrElse FileExt = "*" Then
                        FileExt = IO.Path.GetExtension(filename).TrimStart("."c)
                    End If

                    ' The temp name is fixed, so each FTP view overwrites the copy from the
                    ' previous one.
                    dwgFile = IO.Path.Combine(IO.Path.GetTempPath, "temp" & "." & FileExt)
                    p.UseShellExecute = True

                    ' This fallback ignores the filename argument and reads the selected tab's
                    ' text box again. If neither tab is selected, p.FileName stays empty.
                    If UltraTabControl1.Tabs("ftp").Selected Then
                        p.FileName = myFTP.DownLoad(myFTP.FilenameWithPath(TextDocFTP.Text), dwgFile)
                    ElseIf UltraTabControl1.Tabs("file").Selected Then
                        p.FileName = IO.Path.Combine(myApp.objAppExtender.FileServerPath, TextDocFile.Text)
                    End If
                    myDesktop.Open(p.FileName)

                End If


            End If
        Catch ex As Exception
            ' Any failure, including a failed download or shell open, ends here as a message and
            ' leaves the control's state unchanged.
            MsgBox(ex.Message, MsgBoxStyle.Information, myApp.Vars("appname"))
        End Try

    End Sub

End Class
