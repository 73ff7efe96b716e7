''' <summary>
''' The example's commands for documents: a stored PDF in frmPDFView, ctlUpLoad over the FTP store or
''' the file server folder, and a report in frmPrintVSR, which mails it through frmMail.
''' </summary>
Module ExampleDocuments
    ''' <summary>The FTP server that .ci/run starts on this machine; VALROTIX_FTP names another (host:port).</summary>
    Public Const DefaultFtpServer As String = "127.0.0.1:2121"

    Public Function FtpServer() As String
        Dim s As String = Environment.GetEnvironmentVariable("VALROTIX_FTP")
        Return If(String.IsNullOrEmpty(s), DefaultFtpServer, s)
    End Function

    ''' <summary>The program's file stores and drawing viewer: the FTP store, the file server folder (VALROTIX_FILES, else the current folder) and the host's CAD viewer.</summary>
    Public Sub InitStores()
        myFTP = New clsFTP(FtpServer())
        Dim s As String = Environment.GetEnvironmentVariable("VALROTIX_FILES")
        myApp.objAppExtender.FileServerPath = If(String.IsNullOrEmpty(s), Environment.CurrentDirectory, s)
        myApp.objAppExtender.fView = New CadViewer.frmCadViewer
    End Sub

    ''' <summary>frmPDFView on a stored PDF (an ftp:// address or a path under the file server folder) with the document's name and password; Nothing when it doesn't open.</summary>
    Public Function PDFView(ByVal source As String, ByVal document As String, ByVal password As String) As Form
        Dim esc As Func(Of String, String) = AddressOf valrotix.shared.portable.XMLUtils.ReplaceSpecialChars
        Dim f As New frmPDFView
        If f.PrepForm(Nothing, EnumfrmMode.acEditM, "", "<PARAMS PDFSOURCE=""" & esc(source) & """ DOCUMENT=""" & esc(document) & """ PASSWORD=""" & esc(password) & """/>") Then Return f
        Return Nothing
    End Function

    ''' <summary>ctlUpLoad on a form in edit mode over the FTP store ("ftp") or the file server folder ("file"), for the document named name (its extension its kind), stored at source (blank for none) with its password; on closing, prints the source and password the host would save.</summary>
    Public Function UpLoad(ByVal store As String, ByVal name As String, ByVal source As String, ByVal password As String) As Form
        Dim ftp As Boolean = LCase(store) = "ftp"
        myApp.objAppExtender.UseFTPServer = ftp
        Dim f As New Form With {.Text = name, .ClientSize = New Drawing.Size(592, 40)}
        Dim c As New ctlUpLoad With {.Dock = DockStyle.Fill}
        f.Controls.Add(c)
        AddHandler f.FormClosed, Sub() Console.WriteLine(c.docSource & vbLf & c.docPass)
        c.Init(EnumfrmMode.acEditM, name, source, password, "/docs", If(IO.Path.HasExtension(name), IO.Path.GetExtension(name).TrimStart("."c), "*"), ftp)
        Return f
    End Function

    ''' <summary>frmPrintVSR with a report of the standard specifications.</summary>
    Public Function Mail() As Form
        Dim f As New frmPrintVSR
        f.CLR.ReportName = "Standard specifications"
        f.CLR.Data = Program.ViewOver("select specnum, part, writeas, title from stanspecs order by stanspecid", "stanspecid", "").mainGrid.myDS.Tables(0)
        f.PrepForm(Nothing, EnumfrmMode.acEditM, "")
        Return f
    End Function
End Module
