' Shows a PDF in a form built on frmMax, which can also be hosted inside another container.
' PrepForm collects field values from an XML variable bag or from the view's context row. It then
' downloads the file named by pdfsource into memory and hands it to LoadStream along with a
' password. LoadStream replaces any earlier document and moves to the first page through GotoPage.
' getImage follows the same loading path to render a single page as a bitmap. The document stays
' in oDoc until the next load or until the form closes.
Imports System.ComponentModel
Imports system.io
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Pdf
Imports Syncfusion.Windows.Forms.PdfViewer
Imports Syncfusion.Pdf.Parsing

Public Class frmPDFView
    Inherits frmMax

#Region "properties"

    ''' <summary>
    ''' Field values for the current view, filled in PrepForm.
    ''' </summary>
    Private vBag As clsConf
    ''' <summary>
    ''' Document shown in the viewer; closed before it is replaced and when the form closes.
    ''' </summary>
    Private oDoc As PdfLoadedDocument
    Private currPage As Integer

#End Region
#Region "Form stuff"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        initForm()
    End Sub
    Public Sub New(ByVal downlevel As Boolean)
        Me.new()
        ' Hidden, non-top-level and borderless so the form can be placed as a child control.
        If downlevel Then
            Me.Visible = False
            Me.TopLevel = False
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
    End Sub

    Sub initForm()

    End Sub
    Public Function getImage(ByVal strPDFFile As String, ByVal deletefile As Boolean, ByVal pagenumber As Integer) As Drawing.Bitmap

        Try
            Dim ms As IO.MemoryStream = myFTP.StreamFromFile(strPDFFile, deletefile)
            LoadStream(ms, "")
            Return Me.PdfViewerControl1.ExportAsImage(pagenumber)
        Catch ex As Exception

            ' After an error the message is shown and the function returns Nothing, since no value
            ' is returned past the Catch.
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try


    End Function
    Public Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        Dim arrFields() As String
        Dim bOK As Boolean
        Dim ms As IO.MemoryStream
        Dim oFTP As New clsMultiFiler
        Dim tpwd As String
        Dim tdoc As String


        arrFields = Split("pdfsource,document,password,topic,pdfownerpass,summary", ",")

        'get context first
        vBag = myData.VarBag(strXML)
        ' The context row is used only when the XML is blank or yields no entries.
        If strXML.Trim.Length = 0 OrElse vBag.Count = 0 Then
            If Not oView Is Nothing Then
                If Not oView.ContextRow Is Nothing Then
                    vBag = myData.VarBag(oView.ContextRow, arrFields)
                End If

            End If
        End If

        tpwd = cStrTN(vBag("password"))
        ' A blank password falls back to the owner password.
        If tpwd.Trim.Length = 0 Then

            tpwd = cStrTN(vBag("pdfownerpass"))

        End If

        'load the pdf
        ms = oFTP.DownloadToMemoryStreamCheckFileName(cStrTN(vBag("pdfsource")))
        bOK = LoadStream(ms, tpwd)

        ' The caption falls back from document to topic to summary.
        tdoc = cStrTN(vBag("document"))
        If tdoc.Trim.Length = 0 Then
            tdoc = cStrTN(vBag("topic"))

        End If
        If tdoc.Trim.Length = 0 Then
            tdoc = cStrTN(vBag("summary"))

        End If
        Me.Text = "Viewing " & tdoc

        Return bOK

    End Function
    Public Function LoadStream(ByVal ms As IO.MemoryStream, ByVal password As String) As Boolean

        ' A Nothing stream leaves any earlier document loaded, so the result then reflects that
        ' document.
        If Not ms Is Nothing Then

            ' A document loaded before is unloaded and closed before it is replaced.
            If Not Me.oDoc Is Nothing Then
                Me.PdfViewerControl1.Unload()
                Me.oDoc.Close()
            End If
            If password.Trim.Length > 0 Then
                Me.oDoc = New PdfLoadedDocument(ms, password)
            Else
                Me.oDoc = New PdfLoadedDocument(ms)
            End If
            PdfViewerControl1.Load(Me.oDoc)


        End If

        ' True when the loaded document has at least one page.
        Return Me.GotoPage(1, True)

    End Function
    Private Function GotoPage(ByVal pgNumber As Integer, Optional ByVal Init As Boolean = False) As Boolean

        ' If there is no document or too few pages, the function returns False without moving.
        If Not Me.oDoc Is Nothing AndAlso Me.oDoc.Pages.Count >= pgNumber Then
            Me.currPage = pgNumber
            Me.PdfViewerControl1.GoToPageAtIndex(Me.currPage)

            Return True
        End If

    End Function
   

    Private Sub frmPDFView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' The viewer is unloaded before the document it displays is closed.
        Me.PdfViewerControl1.Unload()

        If Not Me.oDoc Is Nothing Then
            Me.oDoc.Close()

        End If

    End Sub
#End Region


End Class
