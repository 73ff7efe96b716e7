' A WinForms user control that shows versioned specifications for one item, or for one subcategory
' template, in linked grids: spec numbers, the revisions of the chosen spec, and the standard
' specs and BOM rows of the chosen revision. InitVMS loads every result set once for the parent
' and wraps the revision, standard spec and BOM tables in DataViews, so selection changes narrow
' them with row filters instead of querying again. Selecting a spec filters the revisions and
' picks the last one; selecting a revision fills the detail fields, filters the other views and
' raises VMSChanged. InitVMS must run before the selection handlers or ClearVMS, which all use the
' DataViews it creates.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Public Class ctlItemVMS2
    ''' <summary>
    ''' After InitVMS at most one of these is nonzero, chosen by Mode; both zero means no parent,
    ''' which disables the buttons and blocks btn_Click.
    ''' </summary>
    Public myItemID As Integer = 0, mySubCatID As Integer = 0
    Private myVueSpecNum As New clsWinView, myVueRevNum As New clsWinView
    Private myVueStdSpec As New clsWinView
    Private myVueBOM As New clsWinView
    Private dvStd As DataView, dvRev As DataView, dvBOM As DataView
    ''' <summary>
    ''' sqlwhere filters on the alias i1 used by every query in InitVMS; strParam is an attribute
    ''' fragment placed in the PARAMS element passed to the specs dialog.
    ''' </summary>
    Private dic As clsCollecString(Of Boolean), sqlwhere As String, strParam As String
    Event VMSChanged()
    Private myMode As EnumVMSMode = EnumVMSMode.acItem
    ''' <summary>
    ''' Set by the first InitVMS call; after that the ItemVMSID setter also acts on values of zero
    ''' or below.
    ''' </summary>
    Private InitDone As Boolean = False
    Public Sub DoButtons(ByVal Enable As Boolean)
        btnAdd.Enabled = Enable
        btnEdit.Enabled = Enable
        btnRev.Enabled = Enable
    End Sub

    ''' <summary>
    ''' Setting the mode only changes the title; it does not reload, so set it before InitVMS, which
    ''' branches on it.
    ''' </summary>
    Public Property Mode() As EnumVMSMode
        Get
            Return myMode
        End Get
        Set(ByVal value As EnumVMSMode)
            myMode = value
            If myMode = EnumVMSMode.acItem Then
                Me.lbltitle.Text = "Specification Version Management system"
            Else
                Me.lbltitle.Text = "Specification Version Template system"
            End If
        End Set
    End Property
    ''' <summary>
    ''' Each view is bound to its grid here, but the grids get their data only from InitVMS.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Mode = EnumVMSMode.acItem
        myVueSpecNum.SetGrid(Me.UGridSpecNum, Nothing, Nothing)
        myVueRevNum.SetGrid(Me.UGridRevNum, Nothing, Nothing)
        myVueStdSpec.SetGrid(Me.UGridStdSpec, Nothing, Nothing)
        myVueBOM.SetGrid(Me.UltraGrid1, Nothing, Nothing)
    End Sub
    Public Property ItemVMSID() As Integer
        Get
            ' Returns 0 when no revision row is active.
            ItemVMSID = 0
            If Not (Me.UGridRevNum.ActiveRow Is Nothing) Then
                ItemVMSID = CType(Me.UGridRevNum.ActiveRow.Cells("ItemVMSID").Value, Integer)
            End If
        End Get
        Set(ByVal value As Integer)
            If Not Me.DesignMode Then
                ' Before initialisation, values of zero or below are ignored.
                If value > 0 OrElse InitDone Then
                    ' When no parent is loaded for the current mode, the parent is read from the
                    ' itemvms row itself, and InitVMS gets -1 so it leaves row selection to the
                    ' code below.
                    If (Me.myMode = EnumVMSMode.acItem AndAlso Me.myItemID = 0) OrElse (Me.myMode = EnumVMSMode.acSubCat AndAlso Me.mySubCatID = 0) Then
                        Dim dt As DataTable = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select case when itemid is null then subcatid else itemid end as parentid from itemvms where itemvmsid = " & value).Tables(0)
                        If dt.Rows.Count > 0 Then
                            InitVMS(CInt(dt.Rows(0).Item("parentid")), -1, EnumWantEvent.acNoEvent)
                        Else
                            InitVMS(0, 0, EnumWantEvent.acNoEvent)
                        End If
                    End If
                    Dim rowsp As UltraGridRow
                    ' Searches the unfiltered revision table for the target id, because dvRev may
                    ' currently hide it behind another spec's filter.
                    For Each dr As DataRow In Me.myVueRevNum.mainGrid.myDS.Tables(0).Rows
                        If myUtils.cValTN(dr("itemvmsid")) = value Then
                            ' Revision numbers repeat across specs, so the spec row is selected
                            ' first and the revision is matched by revnum afterwards; for example
                            ' id 42 with specnum 2 and revnum 3 selects "Spec 2" and then the
                            ' revnum 3 row.
                            rowsp = myWinUtils.FindRow(Me.myVueSpecNum.mainGrid.myGrid, "specnum", CStr(dr("specnum")), True, False)
                            If Not (rowsp Is Nothing) Then
                                Me.UGridSpecNum.ActiveRow = rowsp
                                rowsp.Selected = True
                                Dim row As UltraGridRow = myWinUtils.FindRow(Me.myVueRevNum.mainGrid.myGrid, "revnum", CStr(dr("revnum")), True, False)
                                If Not (row Is Nothing) Then
                                    Me.UGridRevNum.ActiveRow = row
                                    row.Selected = True
                                    ' Stops at the first full match; if either row is not found
                                    ' the loop goes on and nothing is selected.
                                    Return
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' ParentID is an item id or a subcategory id depending on Mode; VMSID 0 selects the first
    ''' spec, -1 leaves selection to the caller, and a positive value selects that revision through
    ''' ItemVMSID.
    ''' </summary>
    Public Sub InitVMS(ByVal ParentID As Integer, Optional ByVal VMSID As Integer = 0, Optional ByVal eventPolicy As EnumWantEvent = EnumWantEvent.acNoEvent)

        InitDone = True
        dic = myApp.objAppExtender.dicMat()
        ' Both ids are reset so that only the one matching Mode is set below.
        Me.myItemID = 0 : Me.mySubCatID = 0
        Dim subCatRow As DataRow, ds As DataSet
        If myMode = EnumVMSMode.acItem Then
            Me.myItemID = ParentID
            Dim ssql As String = "select * from items where itemid = " & myItemID
            ' Both statements run as one batch; the second table holds the item's subcategory row.
            ssql &= "; select * from itemsubcats where subcatid = (select subcatid from items where itemid=" & myItemID & ")"
            ds = SQLHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, ssql)
            If ds.Tables(0).Rows.Count > 0 Then
                Me.txtMatSpec.Text = myUtils.cStrTN(ds.Tables(0).Rows(0).Item("matspec"))
            Else
                Me.txtMatSpec.Text = ""
            End If
            ' subCatRow stays Nothing when there is no subcategory row.
            If ds.Tables(1).Rows.Count > 0 Then subCatRow = ds.Tables(1).Rows(0)
            ' The "i1." prefix matches the alias in every query below; btn_Click strips it for its
            ' update statement.
            sqlwhere = "i1.itemid = " & Me.myItemID
            ' For item 15 this gives itemid="15".
            strParam = "itemid = """ & Me.myItemID & """"
        Else
            Me.mySubCatID = ParentID
            Me.txtMatSpec.Text = "... Version Template ..."
            ds = SQLHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select * from itemsubcats where subcatid = " & mySubCatID)
            If ds.Tables(0).Rows.Count > 0 Then subCatRow = ds.Tables(0).Rows(0)
            sqlwhere = "i1.subcatid = " & Me.mySubCatID
            strParam = "subcatid = """ & Me.mySubCatID & """"
        End If
        ' subCatRow may still be Nothing when no subcategory row was found.
        VMSUtils.HandleParams(subCatRow, Nothing, Me.UltraTabControl1, False)

        myVueSpecNum.mainGrid.myCMain.QuickConf("select distinct specnum, 'Spec ' + convert(varchar,specnum) as Spec from itemvms as i1 where " & sqlwhere, True, "0-1", False, "", True)
        ' All revisions of the parent are loaded once, ordered by specnum then revnum, so within
        ' one spec the last row has the highest revnum.
        myVueRevNum.mainGrid.myDS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select itemvmsid,specwrite,specmatspec,version,specnum, revnum, kanspecs,suppspec, packing, make, iscurrent,vxvalue,vyvalue,selectformula,pidinfo, 'Rev ' + convert(varchar,revnum) as Rev from itemvms as i1 left join plnlistpidu() on i1.pidunitid = plnlistpidu.pidunitid where " & Me.sqlwhere & " order by specnum,revnum")
        dvRev = New DataView(myVueRevNum.mainGrid.myDS.Tables(0))
        myVueRevNum.mainGrid.DataSource = dvRev
        myVueRevNum.mainGrid.myCMain.QuickConf("", True, "0-1", False, "", True)

        ' Standard specs and BOM rows are loaded for all revisions of the parent and narrowed per
        ' revision in handleRevNum.
        myVueStdSpec.mainGrid.myDS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select * from invlistitemspecs() as i1 where itemspecid is not null and " & Me.sqlwhere)
        dvStd = New DataView(myVueStdSpec.mainGrid.myDS.Tables(0))
        myVueStdSpec.mainGrid.DataSource = dvStd
        myVueStdSpec.mainGrid.myCMain.QuickConf("", True, "0-1", False, "Standard Specifications", True)

        myVueBOM.mainGrid.myDS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select * from deslistItemVMSBOM() where itemvmsid in (select itemvmsid from itemvms as i1 where " & sqlwhere & ")")
        dvBOM = New DataView(myVueBOM.mainGrid.myDS.Tables(0))
        myVueBOM.mainGrid.DataSource = dvBOM
        myVueBOM.mainGrid.myCMain.Item("AutoRowHt") = True
        ' QtyFormula stays hidden except in template mode when the "des" flag is set.
        myVueBOM.mainGrid.myCMain.Item("HIDECOLS") = "QtyFormula"
        If myMode = EnumVMSMode.acSubCat AndAlso dic.Item("des") Then myVueBOM.mainGrid.myCMain.Item("HIDECOLS") = ""
        myVueBOM.mainGrid.myCMain.QuickConf("", True, "1-2-5-1", True, "", True)

        If VMSID = 0 Then
            If Me.UGridSpecNum.Rows.Count > 0 Then
                ' Selecting the first spec row drives handleSpecNum through the AfterSelectChange
                ' handler below.
                Me.myVueSpecNum.mainGrid.myGrid.ActiveRow = Me.myVueSpecNum.mainGrid.myGrid.GetRow(ChildRow.First)
                Me.myVueSpecNum.mainGrid.myGrid.ActiveRow.Selected = True
            Else
                Me.ClearVMS()
                ' With no specs no selection handler runs, so VMSChanged is raised only when the
                ' caller asks for it.
                If eventPolicy = EnumWantEvent.acForceEvent Then
                    RaiseEvent VMSChanged()
                End If
            End If
        ElseIf VMSID <> -1 Then
            Me.ItemVMSID = VMSID
        End If
        ' The "des" flag shows or hides the summary panel and the params tab.
        Me.PanelItemSpecSumm.Visible = dic.Item("des")
        UltraTabControl1.Tabs.Item("params").Visible = dic.Item("des")
        DoButtons(myItemID > 0 OrElse mySubCatID > 0)
    End Sub

    ''' <summary>
    ''' Returns the specwrite text of the active revision, or an empty string when none is active.
    ''' </summary>
    Public Function SpecWrite() As String
        If myVueRevNum.mainGrid.myGrid.ActiveRow Is Nothing Then Return ""

        Return myUtils.cStrTN(myVueRevNum.mainGrid.myGrid.ActiveRow.Cells("specwrite").Value)
    End Function

#Region "Private Code"
    ''' <summary>
    ''' Filters revisions to the active spec and selects its last row, which the load order makes
    ''' the highest revnum.
    ''' </summary>
    Private Sub handleSpecNum()
        If Me.UGridSpecNum.ActiveRow Is Nothing Then
            ClearVMS()
        Else
            ' For a spec row with specnum 2 the filter is "specnum=2".
            dvRev.RowFilter = "specnum=" & myUtils.cValTN(Me.UGridSpecNum.ActiveRow.Cells("specnum").Value)
            If Me.UGridRevNum.Rows.Count > 0 Then
                Me.myVueRevNum.mainGrid.myGrid.ActiveRow = Me.myVueRevNum.mainGrid.myGrid.GetRow(ChildRow.Last)
                Me.myVueRevNum.mainGrid.myGrid.ActiveRow.Selected = True
            Else
                ClearVMS()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the detail fields from the active revision; VMSChanged is raised in both branches,
    ''' including after clearing.
    ''' </summary>
    Private Sub handleRevNum()
        If Me.UGridRevNum.ActiveRow Is Nothing Then
            ClearVMS()
        Else
            Me.txt_KanSpecs.Text = Me.UGridRevNum.ActiveRow.Cells("kanspecs").Value.ToString
            Me.txt_Packing.Text = Me.UGridRevNum.ActiveRow.Cells("packing").Value.ToString
            Me.txt_Make.Text = Me.UGridRevNum.ActiveRow.Cells("make").Value.ToString
            Me.txt_SuppSpec.Text = Me.UGridRevNum.ActiveRow.Cells("suppspec").Value.ToString
            Me.txt_SpecMatSpec.Text = Me.UGridRevNum.ActiveRow.Cells("specmatspec").Value.ToString
            Me.chk_IsCurrent.Checked = myUtils.cBoolTN(Me.UGridRevNum.ActiveRow.Cells("iscurrent").Value)
            Me.lblVersion.Text = Me.UGridRevNum.ActiveRow.Cells("version").Value.ToString
            cmb_vxValue.Text = Me.UGridRevNum.ActiveRow.Cells("vxvalue").Value.ToString
            cmb_vyValue.Text = Me.UGridRevNum.ActiveRow.Cells("vyvalue").Value.ToString
            txt_SelectFormula.Text = Me.UGridRevNum.ActiveRow.Cells("selectformula").Value.ToString

            ' Narrows the standard spec and BOM views to this revision's itemvmsid.
            dvStd.RowFilter = "itemvmsid=" & Me.UGridRevNum.ActiveRow.Cells("itemvmsid").Value
            dvBOM.RowFilter = "itemvmsid=" & Me.UGridRevNum.ActiveRow.Cells("itemvmsid").Value
            Dim s As String = Me.UGridRevNum.ActiveRow.Cells("pidinfo").Value.ToString
            ' The file version label appears only when pidinfo has non-blank text.
            If s.Trim.Length > 0 Then
                Me.lblWO.Visible = True
                Me.lblWO.Text = "File Version:" + s
            Else
                Me.lblWO.Visible = False
            End If
        End If
        RaiseEvent VMSChanged()
    End Sub
    ''' <summary>
    ''' The "0=1" filters hide every row while keeping the loaded data; dvRev is emptied too, so
    ''' revisions stay blank until a spec is selected again.
    ''' </summary>
    Private Sub ClearVMS()
        Me.txt_KanSpecs.Text = ""
        Me.txt_Packing.Text = ""
        Me.txt_SuppSpec.Text = ""
        Me.txt_Make.Text = ""
        Me.txt_SpecMatSpec.Text = ""
        Me.chk_IsCurrent.Checked = False
        dvStd.RowFilter = "0=1"
        dvRev.RowFilter = "0=1"
        dvBOM.RowFilter = "0=1"
        Me.lblVersion.Text = ""
        cmb_vxValue.Text = ""
        cmb_vyValue.Text = ""
        txt_SelectFormula.Text = ""
        Me.lblWO.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' One handler serves all three buttons and dispatches on the lowercased control name.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnEdit.Click, btnAdd.Click, btnRev.Click
        Dim isOK As Boolean = False
        Dim itemvmsid As Integer = 0, SQL As String, SpecNum As Integer = 0

        ' With no active revision both values stay 0, so Edit and New Revision do nothing.
        If Not Me.UGridRevNum.ActiveRow Is Nothing Then
            itemvmsid = Me.UGridRevNum.ActiveRow.Cells("itemvmsid").Value
            SpecNum = Me.UGridRevNum.ActiveRow.Cells("specnum").Value
        End If

        If (Me.myItemID > 0 OrElse Me.mySubCatID > 0) Then
            Select Case LCase(sender.name)
                Case "btnadd"
                    Dim frm As New frmSpecs2
                    ' The new spec number is one above the highest in the spec grid's data; with
                    ' specs 1 and 2 present it sends SPECNUM="3" and REVNUM="0".
                    If frm.PrepForm(myVueRevNum, EnumfrmMode.acAddM, "", "<PARAMS " & strParam & " SPECNUM=""" & (myUtils.cValTN(Me.myVueSpecNum.mainGrid.myDS.Tables(0).Compute("max(specnum)", "")) + 1) & """ REVNUM=""0""/>") Then
                        If frm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                            isOK = True
                        End If
                    End If
                Case "btnedit"
                    If itemvmsid > 0 Then
                        Dim frm As New frmSpecs2
                        If frm.PrepForm(myVueRevNum, EnumfrmMode.acEditM, itemvmsid, "<PARAMS " & strParam & "/>") Then
                            If frm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                                isOK = True
                            End If
                        End If
                    End If
                Case "btnrev"
                    If itemvmsid > 0 Then
                        Dim frm As New frmSpecs2
                        ' The copy gets the next revision number within the same spec; with
                        ' revisions 0 and 1 in spec 2 it sends REVNUM="2".
                        If frm.PrepForm(myVueRevNum, EnumfrmMode.acCopyM, itemvmsid, "<PARAMS " & strParam & " SPECNUM=""" & SpecNum & """ REVNUM=""" & (myUtils.cValTN(Me.myVueRevNum.mainGrid.myDS.Tables(0).Compute("max(revnum)", "specnum=" & SpecNum)) + 1) & """/>") Then
                            If frm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                                ' Every other revision of this spec for the same parent is set to
                                ' not current; the alias is removed because the update has none,
                                ' so "i1.itemid = 15" becomes "itemid = 15".
                                SQL = "update itemvms set iscurrent=0 where " & Replace(Me.sqlwhere, "i1.", "") & " AND specnum=" & SpecNum & " AND itemvmsid<>" & myUtils.cValTN(frm.frmIDX)
                                SqlHelper.ExecuteNonQuery(myApp.dbConn, CommandType.Text, SQL)
                                isOK = True
                            End If
                        End If
                    End If
            End Select
            If isOK Then
                ' The reload passes the revision id read before the dialog, so the grid returns to
                ' that row, or to the first spec when it was 0.
                InitVMS(IIf(myMode = EnumVMSMode.acItem, myItemID, mySubCatID), itemvmsid, EnumWantEvent.acNoEvent)
            End If
        Else
            MsgBox("You need to select or save the item before proceeding.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, myApp.Vars("appname"))
        End If
    End Sub

    ''' <summary>
    ''' Selection changes in the spec grid flow into the revision grid, whose own change fills the
    ''' details and raises VMSChanged.
    ''' </summary>
    Private Sub UGridSpecNum_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UGridSpecNum.AfterSelectChange
        handleSpecNum()
    End Sub

    Private Sub UGridRevNum_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UGridRevNum.AfterSelectChange
        handleRevNum()
    End Sub


End Class
