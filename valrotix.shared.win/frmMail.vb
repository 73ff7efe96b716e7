Friend Class frmMail

    Inherits valrotix.shared.win.frmMax
    ''' <summary>
    ''' Report object borrowed from the parent print window in PrepForm and rendered by VSave, so
    ''' PrepForm must run before VSave.
    ''' </summary>
    Private CLR As C1.C1Report.C1Report

    Public Sub New()
        InitializeComponent()
        initForm()
    End Sub

    Public Overloads Sub initForm()
        myWinForms.SetButtonConf(btnOK, btnCancel, btnSave, Nothing)
    End Sub

    ''' <summary>
    ''' The parent window of oView must be a frmPrintVSR, or the CType cast throws before any field
    ''' is filled.
    ''' </summary>
    Public Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepmode As EnumfrmMode, ByVal prepidx As String, Optional ByVal strxml As String = "") As Boolean
        InitData("", "", oView, prepmode, prepidx, "", "", "")
        CLR = CType(pView.fParentWin, frmPrintVSR).CLR
        ' With Finally, the default file name and format list are still set if reading ReportName
        ' throws, though the exception still leaves PrepForm without returning True.
        Try
            txtsub.Text = CLR.ReportName
        Finally
            txtFileName.Text = "Sample Company"

            cbotype.Items.Add("*.xls[Excel Format]")
            cbotype.Items.Add("*.htm[HTML Format]")
            cbotype.Items.Add("*.pdf[Portable Document Format]")
            cbotype.Items.Add("*.txt[Text Format]")
            cbotype.Items.Add("*.rtf[Rich Text Format]")
            ' Index 2 is PDF, the same format VSave falls back to.
            cbotype.SelectedIndex = 2
        End Try

        PrepForm = True
    End Function

    Public Overrides Function VSave() As Boolean
        Dim ffFormat As C1.C1Report.FileFormatEnum
        Dim strFile As String
        ' A blank or spaces-only name falls back to the default base name.
        If Trim(txtFileName.Text).Length = 0 Then
            strFile = "Sample Company"
        Else
            strFile = Trim(txtFileName.Text)
        End If
        ' Indexes follow the order of items added in PrepForm, and any other index, such as -1
        ' with nothing selected, gives PDF; for example, index 3 with name "Report" gives
        ' "Report.txt" as TextPaged.
        If cbotype.SelectedIndex = 0 Then
            ffFormat = C1.C1Report.FileFormatEnum.Excel
            strFile = strFile & ".xls"
        ElseIf cbotype.SelectedIndex = 1 Then
            ffFormat = C1.C1Report.FileFormatEnum.HTML
            strFile = strFile & ".htm"
        ElseIf cbotype.SelectedIndex = 2 Then
            ffFormat = C1.C1Report.FileFormatEnum.PDF
            strFile = strFile & ".pdf"
        ElseIf cbotype.SelectedIndex = 3 Then
            ffFormat = C1.C1Report.FileFormatEnum.TextPaged
            strFile = strFile & ".txt"
        ElseIf cbotype.SelectedIndex = 4 Then
            ffFormat = C1.C1Report.FileFormatEnum.RTF
            strFile = strFile & ".rtf"
        Else
            ffFormat = C1.C1Report.FileFormatEnum.PDF
            strFile = strFile & ".pdf"
        End If
        Dim strParams As String

        ' strParams starts as Nothing, which VB concatenates as empty text, so with no cc and no
        ' subject only "body=..." remains.
        If txtcc.Text.Length > 0 Then
            strParams = "cc=" & txtcc.Text & "&"
        End If

        If txtsub.Text.Length > 0 Then
            strParams = strParams & "subject=" & Uri.EscapeDataString(txtsub.Text) & "&"
        End If

        ' With cc "a@b" and subject "R" this gives "cc=a@b&subject=R&body=...". Body always comes
        ' last, so no trailing "&" remains. Subject and body are percent-encoded, so an "&", "#" or
        ' line break in them stays in its field.
        strParams = strParams & "body=" & Uri.EscapeDataString(txtbody.Text)
        ' Rendering comes before the mail link opens, so the file is already on the Desktop by
        ' then.
        CLR.RenderToFile(IO.Path.Combine(System.Environment.GetFolderPath _
            (System.Environment.SpecialFolder.Desktop) _
            , strFile), ffFormat)
        ' Builds, for example, "mailto:x@y?cc=a@b&body=Hi".
        myDesktop.Open("mailto:" & txtto.Text _
            & "?" & strParams)

        VSave = True
    End Function

End Class
