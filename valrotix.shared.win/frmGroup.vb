' Edits a saved group of entity records. PrepForm loads the group's header row from mygroups into
' dsForm, binds it to the controls, and fills this form's grid with member records: when adding,
' they come from a view chosen from the parent; when modifying, a view filtered by group id
' supplies them. PrepForm also sets sysEntXML, strID and SID, which VSave relies on, so PrepForm
' must run first. VSave checks the input, writes the header row, then rewrites mygroupitems with
' one row per grid record.
Partial Friend Class frmGroup
    Inherits frmMax
    Dim sysEntXML As String
    Dim SID As Integer

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        InitForm()

        myView.SetGrid(UltraGridGrp, Nothing, Nothing)

    End Sub
    Sub InitForm()
        myWinForms.SetButtonConf(btnOK, btnCancel, btnSave, Nothing)
    End Sub

    Public Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        'Preps form for add/edit for tablename for ID
        Dim ok As Boolean
        Dim dt As New DataTable
        frmIDX = prepIDX
        frmMode = prepMode
        pView = oView
        ' SID starts at 0 so that any path failing to find an entity leaves PrepForm returning
        ' False.
        SID = 0

        If frmMode = EnumfrmMode.acAddM Then
            ' In add mode the query uses id 0, so it returns no rows but gives the column schema
            ' for the row that cm.AddNew creates.
            frmIDX = 0
        End If

        dsForm.Reset()
        sqlForm = "Select * from mygroups where mygroupid = " & frmIDX
        myUtils.AddTable(dsForm, SqlHelper.ExecuteDataset(Globals.myApp.dbConn, CommandType.Text, sqlForm), strT, 0)
        myWinSQL.BindControls(Me, dsForm, strT)
        cm = Me.BindingContext(dsForm, strT)

        If frmMode = EnumfrmMode.acAddM Then
            cm.AddNew()
            dt.Columns.Add("systableid", GetType(Integer))
            dt.Columns.Add("descripid", GetType(String))

            Dim ir As DataRow
            For Each ir In Globals.myApp.IDList.Rows
                ' An entity qualifies only if the parent grid has its idfield column, it allows
                ' groups, and it has a non-empty select view key.
                If pView.mainGrid.myGrid.DisplayLayout.Bands(0).Columns.Exists(ir("idfield")) AndAlso (ir("allowgroups") And ir("selectviewkey").ToString <> "") Then
                    myUtils.CopyOneRow(ir, dt, -1, True, "", 0, "", 0)
                End If
            Next

            Dim dr As DataRow = Nothing
            ' With 0 candidates dr stays Nothing. With 1 it is used directly. With, say, 3 a tree
            ' picker keyed by systableid opens, and cancelling it also leaves dr Nothing.
            If dt.Rows.Count > 0 Then
                If dt.Rows.Count = 1 Then
                    dr = Globals.myApp.IDRow(CInt(dt.Rows(0)("systableid")))
                Else
                    Dim ofrm As New frmTree
                    For Each r As DataRow In dt.Rows
                        ofrm.oTree.Nodes.Add(r("systableid").ToString, r("descripid").ToString)
                    Next
                    If ofrm.ShowDialog(pView.fParentWin) = Windows.Forms.DialogResult.OK Then
                        dr = Globals.myApp.IDRow(CInt(ofrm.oTree.SelectedNodes(0).Key))
                    End If
                    ofrm.Dispose()
                End If
            End If
            If dr Is Nothing Then
                MsgBox("No entity found to make group of !", MsgBoxStyle.Exclamation, Globals.myApp.Vars("appname"))
                ok = 0 : GoTo GetOut
            End If

            ' If the entity's view is the parent's current view, the parent's state is carried
            ' over through the history push/pop. Otherwise the view is generated and trimmed to
            ' the parent grid's ids.
            If LCase(dr("selectviewkey")) = pView.mainGrid.myCMain("currview") Then
                myView.History.PopView(pView.History.PushView(Nothing, False))
            Else
                myView.GenView(dr("Selectviewkey"), dr("selectviewfilt").ToString, EnumViewCallType.acNormal)
                myView.mainGrid.Initialize(Nothing)
                ' Rows whose idfield value is not in the parent grid's id table are removed.
                Globals.myData.DeleteNotIncluded(myView.mainGrid.myDS.Tables(0), pView.mainGrid.IDTable(0, dr("idfield"), ""), dr("idfield"))
                myView.mainGrid.BindView(myView.mainGrid.myDS, Nothing, -100)
                myView.mainGrid.Genwidth(Nothing, True)
            End If


            sysEntXML = "<SYS ID=" & Chr(34) & dr("idfield") & Chr(34) & "/>"
            strID = dr("idfield")
            SID = dr("systableid")
        Else 'Modify
            ' Placeholders are filled from the parent grid's current row, so the view is filtered
            ' on key g_ plus the idfield, using this group's id.
            Dim sFilt As String = "<VIEW KEY=""%selectviewkey%""><FILTER KEY=""g_%idfield%""><VALUE VALUE1=""%mygroupid%""/></FILTER></VIEW>"
            myView.ProcessTag(pView.FillFromGrid(sFilt, Nothing), False, EnumViewMode.epChange)
            strID = pView.FillFromGrid("%idfield%", Nothing)
            sysEntXML = "<SYS ID=" & Chr(34) & strID & Chr(34) & "/>"
            SID = Globals.myApp.IDRow(strID)("systableid")
        End If

        myRow = cm.Current

        cm.EndCurrentEdit()
        cm.Refresh()

        ' Extended row selection lets several members be selected and removed at once.
        myView.mainGrid.PrepEntSelect(sysEntXML, Nothing, Nothing, btnAddNew, False)
        myView.mainGrid.myGrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        ' The result is True only when the entity XML, id field and table id were all resolved.
        If sysEntXML = "" OrElse strID = "" OrElse SID = 0 Then
            ok = 0
        Else : ok = 1
        End If
GetOut:
        Return ok
    End Function

    Public Overrides Function VSave() As Boolean
        Dim dt As DataTable
        Dim dr, myDrV As DataRow
        Dim mywb As New System.IO.StringWriter
        Dim ok As Boolean
        ok = 0

        myWinForms.InitError(Me, eBag)
        If txt_MyGroupName.TextLength = 0 Then myWinForms.AddError(txt_MyGroupName, "Enter a group name", Nothing, "", Nothing)
        If myView.mainGrid.myGrid.Rows.Count = 0 Then myWinForms.AddError(txt_MyGroupName, "The group should have at least one member", Nothing, "", Nothing)

        If eBag.Rows.Count = 0 Then
            BindingContext(dsForm, strT).EndCurrentEdit()
            ' These fields are set after EndCurrentEdit has pushed the bound control values into
            ' myRow.
            myRow("systableid") = SID
            myRow("appcode") = Globals.myApp.Vars("appcode")
            myRow("isglobal") = True
            SQLHelper2.SaveResults(myRow.Row.Table, sqlForm, Nothing, False, "")
            ' The saved row's mygroupid keys every item row written below.
            frmIDX = myRow("mygroupid")

            'Update MyGroupItems
            dt = SqlHelper.ExecuteDataset(Globals.myApp.dbConn, CommandType.Text, "select * from mygroupitems where mygroupid=" & frmIDX).Tables(0)
            ' In edit mode the old items are deleted first, so the grid's contents replace the
            ' group's membership instead of adding to it.
            If frmMode = EnumfrmMode.acEditM Then myUtils.DeleteRows(dt.Select())
            ' Switching to edit mode means a second save from this form also replaces the items
            ' rather than duplicating them.
            frmMode = EnumfrmMode.acEditM

            For Each myDrV In myView.mainGrid.myDS.Tables(0).Select
                dr = dt.NewRow
                dr("mygroupid") = frmIDX
                ' The member id is read from the grid column named by strID.
                dr("entityid") = myDrV.Item(strID)
                dt.Rows.Add(dr)
                mywb.Write(myDrV.Item(strID) & ",")
            Next

            Console.WriteLine(mywb.ToString)
            SQLHelper2.SaveResults(dt, "Select * from mygroupitems where mygroupid = " & frmIDX, Nothing, False, "")

            DoRefresh = True
            ok = 1
        End If

        Me.Refresh()
        Return ok
    End Function

    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click, btnAddNew.Click
        Select Case LCase(sender.name)
            ' The checkbox is inverted for the grid's prompt flag, so when it is checked, rows are
            ' deleted without a confirmation prompt.
            Case "btndelete" : myView.mainGrid.myGrid.DeleteSelectedRows(Not UltraCheckEditor1.Checked)
        End Select
    End Sub
End Class
