''' <summary>
''' Lets the user pick one value from a combo grid and stores it as an equality filter value.
''' PrepForm loads the choices through myFiltUI.HandleFilterEnum, which is also passed myView, fr
''' and vr. The buttons either cancel or call DoDone, which writes the selection into vr and, in add
''' mode, appends it to myView.ListFilts.myFiltData. The third button saves and then re-preps the
''' form in add mode so another value can be chosen.
''' </summary>
Friend Class frmFilterEnum

    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Escape triggers UltraButton1 (cancel) and Enter triggers UltraButton2 (done).
        Me.CancelButton = UltraButton1
        Me.AcceptButton = UltraButton2
        Call Me.myView.SetGrid(Me.SimpleCombo1.UltraGrid1, Nothing, Nothing)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Friend Function PrepForm(ByRef pFilt As clsFilters, PrepMode As EnumfrmMode, prepIDX As Integer) As Boolean

        Dim bll = myFiltUI.HandleFilterEnum(Me, PrepMode, prepIDX, Me.myView, pFilt, Me.fr, Me.vr)
        Dim dt As DataTable = bll("table")
        Me.SimpleCombo1.UltraTextEditor1.Text = ""
        ' The combo's value member is the caption of the returned table's first column.
        Me.SimpleCombo1.ValueMember = dt.Columns(0).Caption
        Me.SimpleCombo1.DisplayMember = bll("displaymember")
        Me.SimpleCombo1.Text = Nothing
        ' Outside add mode, the existing value is preselected.
        If PrepMode <> EnumfrmMode.acAddM Then
            Me.SimpleCombo1.SelectedValue = Me.vr("value1")
        End If


        PrepForm = True

    End Function
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click, UltraButton2.Click, UltraButton3.Click

        Dim oBut As Infragistics.Win.Misc.UltraButton = sender
        Select Case LCase(oBut.Name)
            Case "ultrabutton1" 'cancel
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case "ultrabutton2" 'done
                ' The dialog closes only when DoDone succeeds.
                If DoDone() Then Me.DialogResult = Windows.Forms.DialogResult.OK
            Case "ultrabutton3" 'done and select another
                If DoDone() Then
                    ' The dialog stays open and is reloaded in add mode for the same filter id.
                    Me.PrepForm(myView.ListFilts, EnumfrmMode.acAddM, Me.fr("clientfilterid"))
                End If
        End Select
    End Sub

    Private Function DoDone() As Boolean

        ' With nothing selected, the function returns its default False, so nothing is saved.
        If Me.SimpleCombo1.SelectedValue Is Nothing Then Exit Function
        ' In add mode a new row is filled; otherwise the row from PrepForm is edited in place.
        If Me.frmMode = EnumfrmMode.acAddM Then Me.vr = Me.myView.ListFilts.myFiltData.vals.NewRow
        Me.vr("clientfilterid") = Me.fr("clientfilterid")
        Me.vr("value1") = Me.SimpleCombo1.SelectedValue
        Me.vr("dispValue") = Me.SimpleCombo1.Text
        Me.vr("opertype") = "eq"
        ' For example, dispname "Status" and combo text "Open" give "Status = Open".
        Me.vr("descrip") = Me.fr("dispname") & " = " & Me.vr("dispValue")
        If frmMode = EnumfrmMode.acAddM Then
            ' Only new rows are added, so edited rows are not appended again.
            Me.myView.ListFilts.myFiltData.AddVal(vr)
        End If
        DoDone = True

    End Function

    Private Sub frmFilterEnum_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Me.SimpleCombo1.Focus()

    End Sub

    Private Sub frmFilterEnum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
End Class
