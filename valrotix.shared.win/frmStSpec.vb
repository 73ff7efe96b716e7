' Edits one stanspecs row: PrepForm loads it by id, and VSave validates it, saves it and copies it
' into the parent view's grid. After any successful save the form is in edit mode, so later saves
' merge into the grid's active row rather than adding a new one.
Partial Class frmStSpec
    Inherits frmMax

    Public Sub New()
        InitializeComponent()
        InitForm()
    End Sub

    Public Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        If prepMode = EnumfrmMode.acAddM Then
            ' Add mode queries id 0 and ignores any id passed in.
            prepIDX = 0
        End If
        ' Val turns a non-numeric id into 0.
        Me.InitData("select * from stanspecs where stanspecid = " & Val(prepIDX), "", oView, prepMode, prepIDX, "", "", "")
        Return True
    End Function
    Public Overrides Function VSave() As Boolean
        Dim tSave As Boolean = False
        myWinForms.InitError(Me, eBag)
        If txt_WriteAs.TextLength = 0 Then myWinForms.AddError(txt_WriteAs, "Please enter the specification to be displayed", Nothing, "", Nothing)
        If eBag.Rows.Count = 0 Then
            ' Commits pending bound edits to the row before saving.
            cm.EndCurrentEdit()
            SQLHelper2.SaveResults(myRow.Row.Table, sqlForm, Nothing, False, "")
            frmIDX = myRow("stanspecid")
            If frmMode = EnumfrmMode.acAddM Then
                myUtils.CopyOneRow(myRow.Row, pView.mainGrid.myDS.Tables(0), -1, True, "", 0, "", 0)
            Else
                myUtils.MergeGridRow(pView.mainGrid.ActiveRow, myRow.Row)
            End If
            frmMode = EnumfrmMode.acEditM
            tSave = True
        End If
        Me.Refresh()
        Return tSave
    End Function

    Public Sub InitForm()
        Me.myWinForms.SetButtonConf(btnOK, btnCancel, Nothing, Nothing)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Overwrites any typed text with the computed value.
        Me.txt_WriteAs.Text = VMSUtils.CalcWriteAs(txt_SpecNum.Text, chk_Amendment.Checked, txt_Part.Text)
    End Sub
End Class
