Imports System.IO
Imports System.Reflection
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports valrotix.shared
Imports valrotix.shared.win
Imports valrotix.example

''' <summary>
''' The files the document tests make, their file server folder and desktop, and helpers that answer
''' the dialogs the program opens and read what the desktop's handler (the stand-in) was given.
''' </summary>
Module Docs
    Public ReadOnly Id As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "valrotix-docs-" & Id)
    Public ReadOnly Files As String = Path.Combine(Dir, "files")
    Public ReadOnly Desktop As String = Path.Combine(Dir, "desktop")
    ''' <summary>A two-page PDF: A4 upright, then A4 across.</summary>
    Public ReadOnly Pdf As String = Path.Combine(Dir, "two.pdf")

    Sub New()
        If myApp Is Nothing Then myApp = New clsApp(valrotix.example.Program.ConnectionString())
        ExampleDocuments.InitStores()
        Directory.CreateDirectory(Path.Combine(Files, "sub"))
        Directory.CreateDirectory(Desktop)
        Dim d As New PdfDocument
        d.AddPage().Orientation = PdfSharp.PageOrientation.Portrait
        d.AddPage().Orientation = PdfSharp.PageOrientation.Landscape
        d.Save(Pdf)
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Application.StartupPath & "/../../../../stubs/desktop") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>The stores as the example sets them, with the tests' file server folder.</summary>
    Sub Init(Optional ByVal ftp As Boolean = False)
        myApp.objAppExtender.FileServerPath = Files
        myApp.objAppExtender.UseFTPServer = ftp
    End Sub

    ''' <summary>Runs act while a timer calls answer until it returns True (it answers a dialog act opens).</summary>
    Sub Answering(ByVal act As Action, ByVal answer As Func(Of Boolean))
        Dim answered As Boolean
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    tm.Stop()
                                    answered = answer()
                                    If Not answered Then tm.Start()
                                End Sub
            tm.Start()
            Try
                act()
            Finally
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                    f.Close()
                Next
            End Try
        End Using
        Assert.True(answered)
    End Sub

    ''' <summary>The form of type T on the screen, or Nothing.</summary>
    Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>An answer that closes the form of type T once it shows.</summary>
    Function Closes(Of T As Form)() As Func(Of Boolean)
        Return Function()
                   Dim v As T = Shown(Of T)()
                   If v IsNot Nothing Then v.Close()
                   Return v IsNot Nothing
               End Function
    End Function

    ''' <summary>Answers the file dialog with the path once it shows.</summary>
    Function PickFile(ByVal d As FileDialog, ByVal strPath As String) As Func(Of Boolean)
        Dim field = Function(t As Type, n As String) t.GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
        Return Function()
                   Dim f As Form = field(GetType(CommonDialog), "form")
                   If f Is Nothing OrElse Not f.Visible Then Return False
                   CType(field(GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = strPath
                   CType(field(GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Runs act and returns what the desktop's handler was given meanwhile.</summary>
    Function Opened(ByVal act As Action) As String
        Dim log As String = Path.Combine(Dir, "desktop.log"), old As String = Environment.GetEnvironmentVariable("STUB_LOG")
        File.WriteAllText(log, "")
        Environment.SetEnvironmentVariable("STUB_LOG", log)
        Try
            act()
            Dim until As Date = Now.AddSeconds(10)
            Do While File.ReadAllText(log) = "" AndAlso Now < until
                Threading.Thread.Sleep(100)
            Loop
        Finally
            Environment.SetEnvironmentVariable("STUB_LOG", old)
        End Try
        Return File.ReadAllText(log).Trim
    End Function

    ''' <summary>The upload control on the form of the example's upload command, shown.</summary>
    Function UpLoadControl(ByVal ParamArray args() As String) As ctlUpLoad
        Dim f As Form = valrotix.example.Program.Open(args)
        UI.Show(f)
        Return f.Controls.OfType(Of ctlUpLoad).Single
    End Function
End Module

''' <summary>PDF and the file store (issue 10) on the FTP server of this machine and a folder.</summary>
Public Class PdfStoreTests
    Public Sub New()
        Docs.Init()
    End Sub

    <Fact>
    Public Sub SecurePDFWritesAProtectedCopyThatCannotBePrinted()
        Dim pass As String = ""
        Dim copy As String = myPDF.SecurePDF(Pdf, "secured " & Id & ".pdf", pass)
        Assert.Equal(Path.Combine(Path.GetTempPath(), "secured " & Id & ".pdf"), copy)
        Dim d As PdfDocument = PdfReader.Open(copy, pass, PdfDocumentOpenMode.Import)
        Assert.Equal(2, d.PageCount)
        Assert.False(d.SecuritySettings.PermitPrint)
        Assert.Throws(Of PdfReaderException)(Function() PdfReader.Open(copy, PdfDocumentOpenMode.Import))
    End Sub

    <Fact>
    Public Sub PDFViewShowsPageOneOnlyWithThePassword()
        Dim pass As String = ""
        File.Copy(myPDF.SecurePDF(Pdf, "view " & Id & ".pdf", pass), Path.Combine(Files, "sub", "view.pdf"))
        Dim stored As String = Path.Combine("sub", "view.pdf")
        Assert.Null(valrotix.example.Program.Open({"pdfview", stored, "Plan", "wrong"}))
        Dim f As frmPDFView = valrotix.example.Program.Open({"pdfview", stored, "Plan", pass})
        UI.Show(f)
        Assert.Equal("Viewing Plan", f.Text)
        Dim page As Image = f.PdfViewerControl1.Controls.OfType(Of PictureBox).Single.Image
        Assert.True(page.Height > page.Width)
        f.Close()
    End Sub

    <Fact>
    Public Sub GetImageGivesThePageAsABitmapOfItsProportions()
        Using f As New frmPDFView
            Dim b As Bitmap = f.getImage(Pdf, False, 2)
            Assert.InRange(b.Width / b.Height, 1.4, 1.43)
        End Using
        Assert.True(File.Exists(Pdf))
    End Sub

    <Fact>
    Public Sub FtpStoreUploadsThePdfSecuredThenViewsAndRemovesIt()
        Docs.Init(True)
        Dim name As String = "Plan " & Id & ".pdf"
        Dim c As ctlUpLoad = UpLoadControl("upload", "ftp", name)
        Answering(Sub() c.btnBrowseFTP.PerformClick(), PickFile(c.OpenFileDialog1, Pdf))
        c.btnUpLoadFTP.PerformClick()
        Assert.Equal("ftp://" & ExampleDocuments.FtpServer() & "/docs/" & name, c.docSource)
        Dim stored As MemoryStream = myFTP.StreamToMemoryStream(myFTP.DownLoadToStream(c.docSource))
        Assert.Throws(Of PdfReaderException)(Function() PdfReader.Open(stored, PdfDocumentOpenMode.Import))
        stored.Position = 0
        Assert.Equal(2, PdfReader.Open(stored, c.docPass, PdfDocumentOpenMode.Import).PageCount)
        Dim title As String = ""
        Answering(Sub() c.btnViewFTP.PerformClick(), Function()
                                                         Dim v As frmPDFView = Shown(Of frmPDFView)()
                                                         If v Is Nothing Then Return False
                                                         title = v.Text
                                                         v.Close()
                                                         Return True
                                                     End Function)
        Assert.Equal("Viewing " & name, title)
        Dim address As String = c.docSource
        Assert.Equal({"Are you sure you want to delete the file"}, UI.Run(Sub() c.btnRemoveFTP.PerformClick(), DialogResult.Yes))
        Assert.Equal("", c.docSource)
        Assert.False(myFTP.DeleteFile(address))
        c.FindForm.Close()
    End Sub

    <Fact>
    Public Sub PickingAnotherFileKeepsTheServerFileUntilItsReplacementIsUploaded()
        Docs.Init(True)
        Dim notes As String = Path.Combine(Dir, "replaced.txt")
        File.WriteAllText(notes, "old")
        Dim old As String = myFTP.UpLoad(notes, "old " & Id & ".txt", "/docs")
        Dim c As ctlUpLoad = UpLoadControl("upload", "ftp", "new " & Id & ".txt", old)
        Answering(Sub() c.btnBrowseFTP.PerformClick(), PickFile(c.OpenFileDialog1, notes))
        Assert.Equal(3, myFTP.StreamToMemoryStream(myFTP.DownLoadToStream(old)).Length)
        c.btnUpLoadFTP.PerformClick()
        Assert.False(myFTP.DeleteFile(old))
        Assert.True(myFTP.DeleteFile(c.docSource))
        c.FindForm.Close()
    End Sub

    <Fact>
    Public Sub FolderStoreKeepsThePathRelativeAndOpensTextWithTheDesktop()
        Dim notes As String = Path.Combine(Files, "sub", "notes.txt")
        File.WriteAllText(notes, "notes")
        Dim c As ctlUpLoad = UpLoadControl("upload", "file", "notes.txt")
        Answering(Sub() c.btnBrowseFile.PerformClick(), PickFile(c.OpenFileDialog1, notes))
        Assert.Equal(Path.Combine("sub", "notes.txt"), c.docSource)
        Assert.Equal("xdg-open " & notes, Opened(Sub() c.btnViewFile.PerformClick()))
        c.btnClearFile.PerformClick()
        Assert.Equal({"", ""}, {c.TextDocFile.Text, c.docSource})
        c.FindForm.Close()
    End Sub

    <Fact>
    Public Sub UploadPrintsWhatTheHostSavesAndReopensTheSecuredPdfWithIt()
        Docs.Init(True)
        Dim name As String = "Again " & Id & ".pdf", printed As New StringWriter, out As TextWriter = Console.Out
        Dim c As ctlUpLoad = UpLoadControl("upload", "ftp", name)
        Answering(Sub() c.btnBrowseFTP.PerformClick(), PickFile(c.OpenFileDialog1, Pdf))
        c.btnUpLoadFTP.PerformClick()
        Console.SetOut(printed)
        c.FindForm.Close()
        Console.SetOut(out)
        Dim saved() As String = printed.ToString.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({c.docSource, c.docPass}, saved)
        c = UpLoadControl("upload", "ftp", name, saved(0), saved(1))
        Answering(Sub() c.btnViewFTP.PerformClick(), Closes(Of frmPDFView)())
        c.FindForm.Close()
    End Sub

    <Fact>
    Public Sub FolderStoreViewsADrawingInTheCadViewerByItsPathInTheFolder()
        Dim dwg As String = Path.Combine(Files, "sub", "part.dwg")
        File.WriteAllText(dwg, "drawing")
        Dim c As ctlUpLoad = UpLoadControl("upload", "file", "part.dwg", Path.Combine("sub", "part.dwg"))
        Dim opened As String = ""
        Answering(Sub() c.btnViewFile.PerformClick(), Function()
                                                          Dim v As CadViewer.frmCadViewer = Shown(Of CadViewer.frmCadViewer)()
                                                          If v Is Nothing Then Return False
                                                          opened = v.CurrFile
                                                          v.Close()
                                                          Return True
                                                      End Function)
        Assert.Equal(dwg, opened)
        c.FindForm.Close()
    End Sub

    <Fact>
    Public Sub DownloadToMemoryStreamReadsEitherStore()
        Dim bytes() As Byte = File.ReadAllBytes(Pdf)
        Dim m As New clsMultiFiler
        Assert.Equal(bytes, m.DownloadToMemoryStreamCheckFileName(myFTP.UpLoad(Pdf, "bytes " & Id & ".pdf", "/docs")).ToArray)
        File.Copy(Pdf, Path.Combine(Files, "sub", "bytes.pdf"))
        Assert.Equal(bytes, m.DownloadToMemoryStreamCheckFileName(Path.Combine("sub", "bytes.pdf")).ToArray)
    End Sub

    <Fact>
    Public Sub ViewShowsAFolderPdfAndAnyFtpFileFromAPlainTempName()
        File.Copy(Pdf, Path.Combine(Files, "sub", "plain.pdf"))
        Dim c As ctlUpLoad = UpLoadControl("upload", "file", "plain.pdf", Path.Combine("sub", "plain.pdf"))
        Answering(Sub() c.btnViewFile.PerformClick(), Closes(Of frmPDFView)())
        c.FindForm.Close()
        Docs.Init(True)
        Dim notes As String = Path.Combine(Dir, "notes.txt")
        File.WriteAllText(notes, "ftp notes")
        c = UpLoadControl("upload", "ftp", "notes", myFTP.UpLoad(notes, "notes " & Id & ".txt", "/docs"))
        Dim temp As String = Path.Combine(Path.GetTempPath(), "temp.txt")
        Assert.Equal("xdg-open " & temp, Opened(Sub() c.btnViewFTP.PerformClick()))
        Assert.Equal("ftp notes", File.ReadAllText(temp))
        c.FindForm.Close()
    End Sub
End Class

''' <summary>Mailing a report (issue 11): the example's print window, its E-Mail dialog and the desktop's mail handler.</summary>
Public Class MailTests
    Public Sub New()
        Docs.Init()
    End Sub

    ''' <summary>Opens the print window of the example's mail command, fills the mail dialog with fill and sends; returns the handler's line.</summary>
    Private Function Send(ByVal fill As Action(Of frmMail)) As String
        Dim p As frmPrintVSR = valrotix.example.Program.Open({"mail"})
        UI.Show(p)
        Try
            Return Opened(Sub() Answering(Sub() p.btnMail.PerformClick(), Function()
                                                                              Dim m As frmMail = Shown(Of frmMail)()
                                                                              If m Is Nothing Then Return False
                                                                              fill(m)
                                                                              m.btnOK.PerformClick()
                                                                              Return True
                                                                          End Function))
        Finally
            p.Close()
        End Try
    End Function

    <Fact>
    Public Sub SendRendersThePdfToTheDesktopAndOpensTheMail()
        Dim opened As String() = Nothing
        Dim line As String = Send(Sub(m)
                                      opened = {m.txtsub.Text, m.cbotype.Text}
                                      m.txtto.Text = "to@example.com"
                                      m.txtcc.Text = "cc@example.com"
                                      m.txtbody.Text = "Specs & BOM" & vbCrLf & "#2"
                                      m.txtFileName.Text = "Report " & Id
                                  End Sub)
        Assert.Equal({"Standard specifications", "*.pdf[Portable Document Format]"}, opened)
        Assert.Equal("xdg-open mailto:to@example.com?cc=cc@example.com&subject=Standard%20specifications&body=Specs%20%26%20BOM%0D%0A%232", line)
        Assert.True(PdfReader.Open(Path.Combine(Desktop, "Report " & Id & ".pdf"), PdfDocumentOpenMode.Import).PageCount > 0)
    End Sub

    <Fact>
    Public Sub EachOtherFormatWritesItsFile()
        For Each i As Integer In {0, 1, 3, 4}
            Send(Sub(m)
                     m.txtFileName.Text = "Format " & Id
                     m.cbotype.SelectedIndex = i
                 End Sub)
        Next
        For Each ext As String In {".xls", ".htm", ".txt", ".rtf"}
            Assert.True(File.Exists(Path.Combine(Desktop, "Format " & Id & ext)), ext)
        Next
    End Sub

    <Fact>
    Public Sub AnEmptyFileNameFallsBackToTheDefault()
        Send(Sub(m) m.txtFileName.Text = "")
        Assert.True(File.Exists(Path.Combine(Desktop, "Sample Company.pdf")))
    End Sub
End Class
