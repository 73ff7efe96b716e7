' Edits one itemvms record, a spec version tied either to a subcategory or to an item, together
' with two grids: its standard specs in UltraGrid1 and its BOM lines in UltraGrid2. The
' constructor binds the grids and loads a flag dictionary. PrepForm then loads the record, chooses
' item or subcategory mode, assigns a vmsindex to new records and configures both grids. VSave
' saves the record first and only then saves both grids, keyed by the record's itemvmsid. The
' button handlers open child forms over the same views, or set and clear the record's pidunitid
' link.
Imports valrotix.app.mdata
Friend Class frmSpecs2
    Inherits frmMax

    ''' <summary>
    ''' Used by VSave for the circular-reference check and the BOM refresh after saving.
    ''' </summary>
    Dim myVMSBOM As New clsVMSBOM
    Dim myVueBOM As clsWinView = New clsWinView
    ''' <summary>
    ''' strParam holds text such as itemid = "12" or subcatid = "5", built in PrepForm and wrapped
    ''' into strAddXML after a save; strMatSpec holds the item's matspec, read only for new
    ''' item-mode records and used by btnSuggest.
    ''' </summary>
    Dim sqlwhere As String, btnType As String, strParam As String, strMatSpec As String
    ''' <summary>
    ''' Filled in InitForm; PrepForm reads the "des" key directly, so that key must be present.
    ''' </summary>
    Dim dic As Dictionary(Of String, Boolean)

    Sub New()
        Me.InitializeComponent()
        myView.SetGrid(UltraGrid1, Nothing, Nothing)
        myVueBOM.SetGrid(UltraGrid2, Nothing, Nothing)
        InitForm()
    End Sub

    Public Overloads Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        Dim strSQL As String, prepIDXOrg As String
        Dim blnRepeat As Boolean
        Dim dtDetails As DataTable, dtWO As DataTable, result As MsgBoxResult

        ' When GiveVMSUsage returns non-empty text, the user may choose a new version; answering
        ' Yes turns the edit into an add.
        If prepMode = EnumfrmMode.acEditM Then
            Dim strVMSUsage As String = VMSUtils.GiveVMSUsage(prepIDX)
            If strVMSUsage <> "" Then
                result = MsgBox(strVMSUsage & vbCrLf & "Would you like to add a new version?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, myApp.Vars("appname"))
                If result = MsgBoxResult.Yes Then
                    prepMode = EnumfrmMode.acAddM
                End If
            End If
        ElseIf prepMode = EnumfrmMode.acCopyM Then
            ' A copy is handled as an add; the source id is kept so its values can be merged after
            ' InitData builds the new row.
            prepMode = EnumfrmMode.acAddM
            prepIDXOrg = prepIDX
            blnRepeat = True
        End If

        ' In add mode the id is forced to 0 before the select is built.
        If prepMode = EnumfrmMode.acAddM Then prepIDX = 0
        strSQL = "Select * from itemvms where itemvmsid = " & myUtils.cValTN(prepIDX)
        InitData(strSQL, "itemid,subcatid,revnum,specnum", oView, prepMode, prepIDX, strXML, "", "")
        If blnRepeat Then
            strSQL = "Select * from itemvms where itemvmsid = " & myUtils.cValTN(prepIDXOrg)
            dtDetails = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, strSQL).Tables(0)
            If dtDetails.Rows.Count > 0 Then
                ' Merges the source row into the new row, clears itemvmsid, and takes revnum and
                ' specnum from vBag instead of from the source.
                myUtils.MergeDataRow(myRow.Row, dtDetails.Rows(0), "", True, "")
                myRow("itemvmsid") = System.DBNull.Value
                myRow("revnum") = vBag("revnum")
                myRow("specnum") = vBag("specnum")
            End If
        End If
        ' A subcatid above 0 selects subcategory mode (template button shown, work order panel
        ' hidden); otherwise item mode, which reaches the subcategory through the item's own
        ' subcatid.
        If myUtils.cValTN(myRow("subcatid")) > 0 Then
            myMode = EnumVMSMode.acSubCat
            sqlwhere = "subcatid = " & myUtils.cValTN(myRow("subcatid"))
            strParam = "subcatid = """ & myUtils.cValTN(myRow("subcatid")) & """"
            btnAddTemp.Visible = True
            PanelWO.Visible = False
            strSQL = "select * from itemsubcats where subcatid = " & myUtils.cValTN(myRow("subcatid"))
        Else
            myMode = EnumVMSMode.acItem
            sqlwhere = "itemid = " & myUtils.cValTN(myRow("itemid"))
            strParam = "itemid = """ & myUtils.cValTN(myRow("itemid")) & """"
            btnAddTemp.Visible = False
            strSQL = "select * from itemsubcats where subcatid = (select subcatid from items where itemid=" & myUtils.cValTN(myRow("itemid")) & ")"
        End If
        ' Appending a second statement makes one call return two tables: Tables(0) is the
        ' subcategory row and Tables(1) the work order info.
        strSQL &= "; select pidunitid,pidinfo from plnlistpidu() where pidunitid=" & myUtils.cValTN(myRow("pidunitid"))

        dtDetails = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, strSQL).Tables(0)
        dtWO = dtDetails.DataSet.Tables(1)
        If frmMode = EnumfrmMode.acAddM Then
            myRow("iscurrent") = True
            Dim dtVMS As DataTable
            If myMode = EnumVMSMode.acItem Then
                dtVMS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select matspec,nextindex, (select max(vmsindex) from itemvms where itemvms.itemid = items.itemid) as maxindex from items where itemid = " & myUtils.cValTN(myRow("itemid"))).Tables(0)
                ' The larger of the stored next index and the highest existing index plus one; for
                ' example, nextindex 4 with maxindex 6 gives 7, and nextindex 9 with maxindex 6
                ' gives 9.
                myRow("vmsindex") = Math.Max(myUtils.cValTN(dtVMS.Rows(0)("nextindex")), myUtils.cValTN(dtVMS.Rows(0)("maxindex")) + 1)
                strMatSpec = myUtils.cStrTN(dtVMS.Rows(0)("matspec"))
            Else
                dtVMS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select count(itemvmsid) from itemvms where subcatid = " & myUtils.cValTN(myRow("subcatid"))).Tables(0)
                ' Subcategory versions are numbered by count: three existing rows give vmsindex 4.
                myRow("vmsindex") = myUtils.cValTN(dtVMS.Rows(0)(0)) + 1
            End If
            If myRow("vmsindex") Is System.DBNull.Value Then myRow("vmsindex") = 1
            cm.Refresh()

            ' With frmIDX at 0 the grid queries below are built for itemvmsid 0.
            frmIDX = 0
            lblWO.Text = "NONE"
        Else
            'Get Work Order info
            If dtWO.Select.Length > 0 Then
                lblWO.Text = dtWO.Select()(0)("pidinfo")
            Else
                lblWO.Text = "NONE"
            End If
        End If


        myView.MultiSelect = True
        myView.myMode = EnumViewMode.eTabular

        ' Loads this version's spec rows; ReverseTick is given the stanspecs list keyed by
        ' stanspecid with the sysincl flag, which HighlightRows then uses for colouring.
        myView.mainGrid.myCMain.QuickConf("select * from invlistitemspecs() where itemspecid is not null and itemvmsid = " & myUtils.cValTN(frmIDX), True, "1", False, "", True)
        myView.mainGrid.MapCols(0, False, "writeas|Standard Spec")
        Globals.myData.ReverseTick(myView.mainGrid.myDS.Tables(0), "select * from stanspecs", "stanspecid", "sysincl")
        'For showing the colors of those rows which have been assigned
        myView.mainGrid.HighlightRows("sysincl")
        myView.mainGrid.PrepEdit("<BAND INDEX=""0"" TABLE=""itemspecs"" IDFIELD=""itemspecID""><COL KEY=""itemvmsid,stanspecid""/></BAND>", Nothing, Nothing, Nothing, EnumEditType.eForm)

        ' The band layout string differs by mode.
        myVueBOM.mainGrid.myCMain.QuickConf("select * from deslistitemvmsbom() where itemvmsid = " & myUtils.cValTN(frmIDX), True, IIf(myMode = EnumVMSMode.acItem, "0-2-5-0-1", "1-2-5-2-1"), True, "", True)

        ' itemvmsid, childitemvmsid and qtyformula are marked NOEDIT, so qty is the only editable
        ' BOM column; btnDelBOM is wired in as the delete button.
        strSQL = "<BAND INDEX=""0"" IDFIELD=""itemvmsbomid"" TABLE=""itemvmsbom""><COL NOEDIT=""1"" KEY=""itemvmsid,childitemvmsid,qtyformula""/><COL KEY=""qty""/></BAND>"
        myVueBOM.mainGrid.PrepEdit(strSQL, Nothing, btnDelBOM, Nothing, EnumEditType.eGrid)

        If dtDetails.Rows.Count > 0 Then
            ' HandleParams receives the subcategory row, the record row and the tab control.
            VMSUtils.HandleParams(dtDetails.Rows(0), myRow.Row, UltraTabControl1, True)
        End If
        CtlFormulaChk1.InitFCheck(Nothing, txt_SelectFormula, Nothing, Nothing, Nothing)
        ' The formula tab shows only when the "des" flag is True.
        UltraTabControl1.Tabs("formula").Visible = dic("des")
        PrepForm = True
    End Function

    Public Overrides Function VSave() As Boolean
        Dim strSQL As String

        VSave = False
        myWinForms.InitError(Me, eBag)
        ' Errors are collected after InitError, and CanSave decides below whether any were raised.
        myVueBOM.mainGrid.CheckValid("qty", "", "", "", Nothing)
        If frmMode = EnumfrmMode.acEditM Then
            ' The circular-reference check runs only in edit mode, where frmIDX is an existing id.
            If Not myVMSBOM.CheckTree(frmIDX, myVueBOM.mainGrid.myDS.Tables(0).Select) Then myWinForms.AddError(myVueBOM.mainGrid.myGrid, "Circular reference", Nothing, "", Nothing)
        End If
        If Me.CanSave Then
            cm.EndCurrentEdit()
            ' hasbom is only ever set to True here, never cleared.
            If myVueBOM.mainGrid.myGrid.Rows.Count > 0 Then myRow("hasbom") = True
            SQLHelper2.SaveResults(myRow.Row.Table, sqlForm, Nothing, False, "")
            ' The saved id is picked up here because the grid saves below key their rows by
            ' itemvmsid.
            frmIDX = myRow("itemvmsid")
            If myMode = EnumVMSMode.acItem Then
                ' For new item versions the item's nextindex becomes vmsindex + 1, e.g. 7 gives 8,
                ' which feeds the Math.Max in PrepForm next time.
                strSQL = "update items set nextindex=" & myRow("vmsindex") + 1 & " where itemid =  " & myRow("itemid")
                If frmMode = EnumfrmMode.acAddM Then
                    SqlHelper.ExecuteNonQuery(myApp.dbConn, CommandType.Text, strSQL)
                End If
            End If
            ' Switching to edit mode makes a later save update this record and skip the nextindex
            ' update.
            frmMode = EnumfrmMode.acEditM
            myView.mainGrid.SaveChanges(0, "itemvmsid=" & frmIDX, Nothing)
            myVueBOM.mainGrid.SaveChanges(0, "itemvmsid=" & frmIDX, Nothing)
            myVMSBOM.RefreshBOMDs()
            VSave = True
            ' For example, strParam itemid = "12" gives <PARAMS itemid = "12"/>.
            strAddXML = "<PARAMS " & strParam & "/>"
        End If
        Me.Refresh()
    End Function

    Sub InitForm()
        dic = myApp.objAppExtender.dicMat()
        myWinForms.SetButtonConf(btnOK, btnCancel, btnSave, btnSaveAdd)
    End Sub

    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, btnAdd.Click
        ' One handler serves both buttons and dispatches on the lower-cased control name.
        Select Case LCase(sender.name)
            Case "btnedit"
                If UltraGrid1.ActiveRow IsNot Nothing Then
                    Dim myFrm As New frmStSpec
                    ' Opens the standard spec form for the active row's stanspecid.
                    If myFrm.PrepForm(myView, EnumfrmMode.acEditM, UltraGrid1.ActiveRow.Cells("stanspecid").Value, "") Then
                        myFrm.ShowDialog(Me)
                    End If
                End If
            Case "btnadd"
                Dim myFrm As New frmStSpec
                If myFrm.PrepForm(myView, EnumfrmMode.acAddM, "", "") Then
                    myFrm.ShowDialog(Me)
                End If
        End Select
    End Sub

    Private Sub btnAddBOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBOM.Click
        Dim myFrm As New frmVMSBOM

        If myFrm.PrepForm(myVueBOM, EnumfrmMode.acAddM, "", "") Then
            myFrm.ShowDialog()
        End If
    End Sub

    Private Sub btnEditBOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditBOM.Click
        Dim myFrm As frmMax
        ' ContextRow is set before the child form opens; a row with itemid above 0 opens the BOM
        ' form, otherwise the template form.
        myVueBOM.ContextRow = myVueBOM.mainGrid.ActiveRow
        If Not myVueBOM.ContextRow Is Nothing Then
            If myUtils.cValTN(myVueBOM.ContextRow.Cells("itemid").Value) > 0 Then
                myFrm = New frmVMSBOM
            Else
                myFrm = New frmVMSBOMTemp
            End If

        End If
        If myFrm IsNot Nothing AndAlso myFrm.PrepForm(myVueBOM, EnumfrmMode.acEditM, "", "") Then
            myFrm.ShowDialog()
        End If
    End Sub

    Private Sub btnSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggest.Click
        txt_SpecMatSpec.Text = strMatSpec
        ' The stored matspec and the Kan specs are joined with ", ": "A" and "B" give "A, B",
        ' while an empty matspec gives just "B".
        txt_SpecMatSpec.Text = txt_SpecMatSpec.Text & IIf(txt_SpecMatSpec.Text = "", "", ", ") & txt_KanSpecs.Text
    End Sub

    Private Sub btnAddTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTemp.Click
        Dim myFrm As New frmVMSBOMTemp

        If myFrm.PrepForm(myVueBOM, EnumfrmMode.acAddM, "", "") Then
            myFrm.ShowDialog()
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSelect.Click
        Dim r() As DataRow
        ' When a row is picked, its pidunitid and pidinfo are taken; when nothing is picked, the
        ' user is offered to clear the link instead.
        r = myApp.AdvancedSelect("<SYS ID=""pidunitid""/>", False, Nothing, Nothing, "")
        If r IsNot Nothing AndAlso r.Length > 0 Then
            myRow("pidunitid") = r(0)("pidunitid")
            lblWO.Text = r(0)("pidinfo")
        Else
            Dim result As MsgBoxResult = MsgBox("Do you want to delete selected ?", MsgBoxStyle.YesNo, myApp.Vars("appname"))
            If result = MsgBoxResult.Yes Then
                myRow("pidunitid") = System.DBNull.Value
                lblWO.Text = "NONE"
            End If
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Clears the work order link only after the user confirms.
        Dim result As MsgBoxResult = MsgBox("Do you want to delete selected ?", MsgBoxStyle.YesNo, myApp.Vars("appname"))
        If result = MsgBoxResult.Yes Then
            myRow("pidunitid") = System.DBNull.Value
            lblWO.Text = "NONE"
        End If
    End Sub

End Class
