' Lets the user pick one value for a filter from a combo that shows both a code and a name, and
' saves it as an equality condition in the filter data. PrepForm fills the choice list, either by
' running the filter's lookup SQL through the view's grid or by parsing a delimited string. It
' must run before the form is shown, because the button handlers rely on the rows it loads into fr
' and vr. DoDone turns the current selection into a value row: it creates and adds a new row in
' filter mode, and edits the existing one in the other modes.
Imports Infragistics.Win.UltraWinGrid

Friend Class frmFilterEnumCode

    Friend Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.CancelButton = Me.UltraButton1
        Me.AcceptButton = Me.UltraButton2
        ' Links the combo's grid to the view so that later BindView calls fill the combo's list.
        myView.SetGrid(DoubleCombo1.UltraGrid1, Nothing, Nothing)

        'Add any initialization after the InitializeComponent() call.

    End Sub



    ''' <summary>
    ''' In filter mode, prepIDX is passed to GetFilterRow. In any other mode it is passed to
    ''' GetValueRow, and the filter row is then taken as that row's parent through rFilterID. The
    ''' function always returns True.
    ''' </summary>
    Friend Function PrepForm(ByRef pFilt As clsFilters, _
                            ByVal PrepMode As EnumfrmMode, _
                            ByVal prepIDX As Integer) As Boolean

        Dim arrvalues() As String, arrfields() As String
        Dim ds As DataSet
        Dim dtEnum As DataTable
        Dim istart, ifieldstart As Integer
        Dim dRow As DataRow
        Dim sql As String

        frmMode = PrepMode
        myView.ListFilts = pFilt
        myView.mainGrid.myCMain.Item("reversedirection") = True
        If PrepMode = EnumfrmMode.modefilter Then
            fr = myView.ListFilts.myFiltData.GetFilterRow(prepIDX)
        Else
            vr = myView.ListFilts.myFiltData.GetValueRow(prepIDX)
            fr = vr.GetParentRow(myView.ListFilts.myFiltData.rFilterID)
        End If
        Me.Text = "Select " & fr.Item("dispname")

        sql = fr.Item("lookupsql").ToString
        ' An empty lookupsql means the choices come from the strenum text instead of a query.
        If sql <> "" Then
            myView.mainGrid.myCMain.Item("sqlGrid") = sql
            If fr.Item("viewoverride").ToString <> "" Then myView.mainGrid.myCMain.ProcessOverRide(fr.Item("viewoverride"))
            myView.mainGrid.BindView(Nothing, Nothing, -100)
            ds = myView.mainGrid.myDS
            dtEnum = ds.Tables(0)
        Else
            ds = New DataSet
            dtEnum = New DataTable
            dtEnum.Columns.Add("Value", System.Type.GetType("System.Object"))
            dtEnum.Columns.Add("Code", System.Type.GetType("System.Object"))
            dtEnum.Columns.Add("Name", System.Type.GetType("System.Object"))
            ds.Tables.Add(dtEnum)
            ' For example, "1;A;Alpha|2;B;Beta" gives two rows: (1,A,Alpha) and (2,B,Beta). An
            ' entry with fewer than three parts leaves the remaining columns null, and one with
            ' more than three raises an error, because the table has only three columns.
            arrvalues = Split(fr.Item("strenum"), "|")
            For istart = 0 To UBound(arrvalues)
                dRow = dtEnum.NewRow
                arrfields = Split(arrvalues(istart), ";")
                For ifieldstart = 0 To UBound(arrfields)
                    dRow(ifieldstart) = arrfields(ifieldstart)
                Next
                dtEnum.Rows.Add(dRow)
            Next
            myView.mainGrid.BindView(ds, Nothing, -100)
        End If


        ' The columns are mapped by position: the first is the stored value, the second the code
        ' and the third the name. A lookup query must return its columns in that order.
        DoubleCombo1.ValueMember = dtEnum.Columns(0).Caption
        DoubleCombo1.DMCode = dtEnum.Columns(1).Caption
        DoubleCombo1.DMName = dtEnum.Columns(2).Caption
        If frmMode <> EnumfrmMode.modemulti Then myView.mainGrid.Genwidth(Nothing, True)
        DoubleCombo1.InitText()
        ' In the non-filter modes, the combo starts on the value already stored. In multi mode,
        ' the display and description text are also rebuilt from the current list.
        If PrepMode <> EnumfrmMode.modefilter Then
            DoubleCombo1.SelectedValue = vr.Item("value1")
            If DoubleCombo1.SelectedValue Is Nothing = False _
                AndAlso PrepMode = EnumfrmMode.modemulti Then
                vr("dispValue") = DoubleCombo1.TextName & " (Code:" & DoubleCombo1.TextCode & ")"
                vr("Descrip") = fr.Item("Dispname") & " = " & vr.Item("dispValue")
            End If
        End If


        Return True


    End Function

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        UltraButton1.Click, UltraButton2.Click, UltraButton3.Click
        ' Buttons are matched by their lowercased control names, so renaming a button changes what
        ' it does.
        Select Case LCase(CType(sender, Infragistics.Win.Misc.UltraButton).Name)
            Case "ultrabutton1"
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case "ultrabutton2"
                If DoDone() = True Then Me.DialogResult = Windows.Forms.DialogResult.OK
            Case "ultrabutton3"
                ' Saves the choice, then reloads the form in filter mode for the same filter, so
                ' the user can add another value without closing.
                If DoDone() = True Then PrepForm(myView.ListFilts, EnumfrmMode.modefilter, fr.Item("clientfilterid"))
        End Select

    End Sub

    ''' <summary>
    ''' Returns False and changes nothing when no value is selected. Otherwise, with name Alpha and
    ''' code A, dispValue becomes "Alpha (Code:A)".
    ''' </summary>
    Private Function DoDone() As Boolean
        Dim ireturn As Boolean
        ireturn = False
        If DoubleCombo1.SelectedValue Is Nothing = False Then
            If frmMode = EnumfrmMode.modefilter Then
                vr = myView.ListFilts.myFiltData.vals.NewRow
            End If
            vr("clientfilterid") = fr.Item("clientfilterid")
            vr("value1") = DoubleCombo1.SelectedValue
            vr("dispValue") = DoubleCombo1.TextName & " (Code:" & DoubleCombo1.TextCode & ")"
            vr("opertype") = "eq"
            vr("descrip") = fr.Item("dispname") & " = " & vr.Item("dispValue")
            ' Only a row created above needs adding; in the other modes the existing row was
            ' updated in place.
            If frmMode = EnumfrmMode.modefilter Then myView.ListFilts.myFiltData.AddVal(vr)
            ireturn = True
        End If
        Return ireturn
    End Function

    Private Sub frmFilterEnumCode_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DoubleCombo1.Focus()
    End Sub

    Private Sub frmFilterEnumCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
End Class
