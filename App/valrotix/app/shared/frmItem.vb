Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid

Namespace valrotix.app.[shared]
Partial Public Class frmItem
    Inherits valrotix.[shared].win.frmMax

    ''' <summary>
    ''' Lays out the whole control tree in BuildLayout, then hands the three dialog buttons to
    ''' myWinForms.SetButtonConf. No item data is loaded here. The row only arrives when PrepForm is
    ''' called later, so a newly built form shows only the Text values assigned in BuildLayout.
    ''' </summary>
    Public Sub New()
        ' MyBase.New runs first, so whatever the frmMax constructor sets up is in place before
        ' BuildLayout runs. BuildLayout reads dsForm and dsCombo but never creates them.
        MyBase.New()
        BuildLayout()
        ' btnOK, btnCancel and btnSave receive new UltraButton instances inside BuildLayout, so
        ' this call must stay after it. If it were moved above, it would get whatever those fields
        ' held before, not the buttons placed in Panel4. The fourth argument is passed as Nothing.
        myWinForms.SetButtonConf(btnOK, btnCancel, btnSave, Nothing)
    End Sub

    ''' <summary>
    ''' Loads the item prepIDX: its row heads the form. The header's boxes are bound here by hand,
    ''' since their Names are hidden strings that name no column.
    ''' </summary>
    Public Overrides Function PrepForm(ByRef oView As valrotix.[shared].win.clsWinView, ByVal prepMode As valrotix.[shared].EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        ' CInt(Val(prepIDX)) turns the key into a whole number before it is joined into the query
        ' text. Val reads the leading numeric part and stops at the first character that cannot
        ' continue a number, so "42" and "42abc" both give itemid = 42, while "" or "abc" give 0.
        ' CInt rounds halves to even, so "7.5" becomes 8 and "6.5" becomes 6. A value beyond the
        ' Integer range throws OverflowException before any query is built. prepIDX itself is also
        ' passed on unchanged.
        InitData("select * from items where itemid = " & CInt(Val(prepIDX)), "", oView, prepMode, prepIDX, strXML)
        ' The binding member is strT followed by ".itemcode", so strT must already name the table
        ' inside dsForm that InitData filled. That is why the bindings come after InitData. Adding
        ' a second binding to the same control property throws ArgumentException, so PrepForm can
        ' run only once per form instance.
        txt_ItemCode.DataBindings.Add("Text", dsForm, strT & ".itemcode")
        txt_ItemName.DataBindings.Add("Text", dsForm, strT & ".itemname")
        ' This method never returns False itself. Every path that completes gives True, whatever
        ' InitData did.
        Return True
    End Function

    ''' <summary>Saves the item's row.</summary>
    Public Overrides Function VSave() As Boolean
        ' Bindings added with DataBindings.Add write a value only when the bound box validates, so
        ' text still being typed is not yet in the row. EndCurrentEdit on cm pushes that pending
        ' edit into the current row first. As a result, SaveResults sees what is on screen rather
        ' than the last committed value.
        cm.EndCurrentEdit()
        ' The first argument is myRow.Row.Table, the DataTable that holds the row, not the row
        ' itself. It goes to SaveResults together with sqlForm and the fixed arguments Nothing,
        ' False and an empty string.
        valrotix.[shared].win.SQLHelper2.SaveResults(myRow.Row.Table, sqlForm, Nothing, False, "")
        ' As in PrepForm, the result is True whenever the two calls above return without throwing.
        Return True
    End Function

    ''' <summary>
    ''' When stepping in the debugger, Step Into passes over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub BuildLayout()
        ' Ten Appearance objects are created, and each is assigned to exactly one control or
        ' tab-control slot. Appearance1 goes to UltraLabel11, 2 to btnCopySpec, 3 to 5 to the
        ' three dialog buttons, 6 and 7 to the tab control, 8 and 9 to the header text boxes, and
        ' 10 to ComboUnit. Because none is shared, a change to one affects only its own control.
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ' The tabs are built as local objects. Once added at the end of the tab setup, they are
        ' reachable only through UltraTabControl1.Tabs.
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        ' Appearance8 to Appearance10 serve the header panel. Two give the code and name boxes a
        ' 10-point font, and the third gives the unit combo its ControlLightLight background.
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ' Creation order here does not set z-order or docking. Only the Controls.Add calls further
        ' down do that.
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelInv = New System.Windows.Forms.Panel()
        Me.txt_ShelfLife = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_ItemSizeID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.txt_OldCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_OldName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_subcatID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        ' CtlItemVMS21 is a control from valrotix.[shared].win, not an Infragistics editor. It
        ' becomes the only child of the second tab page.
        Me.CtlItemVMS21 = New valrotix.[shared].win.ctlItemVMS2()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmb_sValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmb_pValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmb_zValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmb_yValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmb_xValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblS = New System.Windows.Forms.Label()
        Me.lblP = New System.Windows.Forms.Label()
        Me.lblZ = New System.Windows.Forms.Label()
        Me.lblY = New System.Windows.Forms.Label()
        Me.lblX = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelSection = New System.Windows.Forms.Panel()
        Me.txt_SectionDim3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblDim3 = New System.Windows.Forms.Label()
        Me.txt_SectionDim2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblDim2 = New System.Windows.Forms.Label()
        Me.txt_SectionDim1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblDim1 = New System.Windows.Forms.Label()
        Me.txt_BOMMatSection = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PanelWtNo = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_wtperno = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PanelPerMtr = New System.Windows.Forms.Panel()
        Me.txt_AreaPerMtr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_WtPerMtr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PanelThk = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_BOMThk = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmb_SelectVMSType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_Application = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnCopySpec = New Infragistics.Win.Misc.UltraButton()
        Me.chk_MatListOK = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chk_QtyAsReq = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txt_QtyDef = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_MatSpec = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_ShortName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_CostingItemID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnSave = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        ' No control is ever added to the shared-controls page in this method. It is created only
        ' so it can be assigned as the tab control's SharedControlsPage further down.
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_ItemCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_ItemName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboUnit = New Infragistics.Win.UltraWinGrid.UltraCombo()
        ' chkBOMNonStd is created last, but it is added to the fourth tab page above the stacked
        ' panels. Creation order has no effect on where it appears.
        Me.chk_BOMNonStd = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        ' dsForm and dsCombo are not created in this method, so they must already exist when it
        ' runs. If either is Nothing, the BeginInit call throws NullReferenceException. Every
        ' BeginInit and SuspendLayout from here down is paired with an EndInit or ResumeLayout at
        ' the end of the method. A control added to this layout needs the same pair.
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
        ' dsCombo gets BeginInit and EndInit here, but no control in this method is bound to it.
        ' No combo in this file is given a DataSource.
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Each container gets SuspendLayout before any child is added or moved, so the many
        ' Location and Size sets below do not each trigger a layout pass. The matching
        ' ResumeLayout calls at the end of the method follow the same container order: page 1,
        ' PanelInv, pages 2 to 4, the four panels, page 5, Panel4, the tab control, Panel1.
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelInv.SuspendLayout()
        CType(Me.txt_ShelfLife, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_ItemSizeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_OldCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_OldName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_subcatID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.cmb_sValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_pValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_zValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_yValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_xValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.PanelSection.SuspendLayout()
        CType(Me.txt_SectionDim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SectionDim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SectionDim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_BOMMatSection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWtNo.SuspendLayout()
        CType(Me.txt_wtperno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPerMtr.SuspendLayout()
        CType(Me.txt_AreaPerMtr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_WtPerMtr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelThk.SuspendLayout()
        CType(Me.txt_BOMThk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.cmb_SelectVMSType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Application, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_MatListOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_QtyAsReq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_QtyDef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_MatSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShortName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_CostingItemID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        ' The tab control is the only control here that gets both BeginInit and SuspendLayout. At
        ' the end, EndInit runs on it first and ResumeLayout second, mirroring this order.
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txt_ItemCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ItemName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Every Infragistics editor, combo and check box gets a BeginInit. The plain Labels,
        ' UltraLabel11, the four UltraButtons and CtlItemVMS21 get neither BeginInit nor
        ' SuspendLayout, so a new control of one of the editor types needs its own pair added in
        ' both places.
        CType(Me.chk_BOMNonStd, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The form's own layout is suspended last and resumed last, so its children settle before
        ' the form lays itself out.
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelInv)
        ' The first tab's page-level controls sit between y 12 and y 102: cmbSubcatID at 12 with
        ' height 22, and txtOldName at 81 with height 21. That keeps them well clear of PanelInv,
        ' which starts at y 219. PanelInv was added first and so is frontmost, so a control moved
        ' below 219 would be hidden behind it.
        Me.UltraTabPageControl1.Controls.Add(Me.txt_OldCode)
        Me.UltraTabPageControl1.Controls.Add(Me.txt_OldName)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.cmb_subcatID)
        ' The far-off location keeps this page out of view. Its Size of 724 by 389 is the same for
        ' every page, so controls placed on it must fit within that area.
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19016)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(724, 389)
        '
        'PanelInv
        '
        Me.PanelInv.Controls.Add(Me.txt_ShelfLife)
        Me.PanelInv.Controls.Add(Me.Label10)
        Me.PanelInv.Controls.Add(Me.Label4)
        Me.PanelInv.Controls.Add(Me.cmb_ItemSizeID)
        ' Docked to the bottom of the page, since 219 + 170 = 389, the page height. Child
        ' coordinates in this panel are relative to the panel, not the page. For example,
        ' cmbItemSizeID at panel y 39 sits at page y 258, and txtShelfLife at panel y 67 sits at
        ' page y 286.
        Me.PanelInv.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelInv.Location = New System.Drawing.Point(0, 219)
        Me.PanelInv.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19060)
        Me.PanelInv.Size = New System.Drawing.Size(724, 170)
        Me.PanelInv.TabIndex = 54
        '
        'txtShelfLife
        '
        Me.txt_ShelfLife.Location = New System.Drawing.Point(167, 67)
        Me.txt_ShelfLife.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19080)
        ' txtShelfLife is 142 wide, the same width as txtSectionDim1 to 3, txtBOMMatSection,
        ' txtwtperno, txtWtPerMtr, txtAreaPerMtr, txtBOMThk and txtQtyDef on the other pages.
        Me.txt_ShelfLife.Size = New System.Drawing.Size(142, 21)
        Me.txt_ShelfLife.TabIndex = 70
        Me.txt_ShelfLife.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19110)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(19146), 8.25!)
        ' On the first tab every label ends at x 159 and every field starts at x 167, leaving an
        ' 8-pixel gap. Label10 runs 103 + 56 = 159, Label4 runs 34 + 125 = 159, and Label1, Label7
        ' and Label8 end there too. PanelInv sits at page x 0, so its x values read the same in
        ' page terms.
        Me.Label10.Location = New System.Drawing.Point(103, 67)
        Me.Label10.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19160)
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19178)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(19202), 8.25!)
        ' Label4 is placed 4 pixels lower than the combo beside it, at y 43 against 39. The
        ' 16-pixel label is centred on y 51 and lines up with the 22-pixel combo centred on y 50.
        Me.Label4.Location = New System.Drawing.Point(34, 43)
        Me.Label4.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19216)
        Me.Label4.Size = New System.Drawing.Size(125, 16)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19232)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbItemSizeID
        '
        Me.cmb_ItemSizeID.DataMember = Global.StringDecryptor.Strings2.KVhKw3jxK(19280)
        Me.cmb_ItemSizeID.DisplayMember = Global.StringDecryptor.Strings2.KVhKw3jxK(19294)
        Me.cmb_ItemSizeID.Location = New System.Drawing.Point(167, 39)
        ' At most 15 rows show in the drop-down before it scrolls.
        Me.cmb_ItemSizeID.MaxDropDownItems = 15
        Me.cmb_ItemSizeID.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19318)
        Me.cmb_ItemSizeID.Size = New System.Drawing.Size(376, 22)
        Me.cmb_ItemSizeID.TabIndex = 64
        Me.cmb_ItemSizeID.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19350)
        Me.cmb_ItemSizeID.ValueMember = Global.StringDecryptor.Strings2.KVhKw3jxK(19376)
        '
        'txtOldCode
        '
        Me.txt_OldCode.Location = New System.Drawing.Point(167, 45)
        Me.txt_OldCode.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19396)
        Me.txt_OldCode.Size = New System.Drawing.Size(240, 21)
        Me.txt_OldCode.TabIndex = 53
        Me.txt_OldCode.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19422)
        '
        'txtOldName
        '
        Me.txt_OldName.Location = New System.Drawing.Point(167, 81)
        Me.txt_OldName.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19458)
        ' txtOldName has the same 376-pixel width as both combos on this tab, so their right edges
        ' line up at 167 + 376 = 543. txtOldCode and txtShelfLife are shorter, at 240 and 142.
        Me.txt_OldName.Size = New System.Drawing.Size(376, 21)
        Me.txt_OldName.TabIndex = 52
        Me.txt_OldName.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19484)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(19520), 8.25!)
        Me.Label7.Location = New System.Drawing.Point(95, 81)
        Me.Label7.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19534)
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19550)
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(19570), 8.25!)
        Me.Label8.Location = New System.Drawing.Point(103, 45)
        Me.Label8.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19584)
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19600)
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(19620), 8.25!)
        Me.Label1.Location = New System.Drawing.Point(34, 15)
        Me.Label1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19634)
        Me.Label1.Size = New System.Drawing.Size(125, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19650)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSubcatID
        '
        Me.cmb_subcatID.DataMember = Global.StringDecryptor.Strings2.KVhKw3jxK(19688)
        Me.cmb_subcatID.DisplayMember = Global.StringDecryptor.Strings2.KVhKw3jxK(19702)
        ' cmbSubcatID is the topmost field on the first tab. With TabIndex 18, it is also first in
        ' Tab order on this page.
        Me.cmb_subcatID.Location = New System.Drawing.Point(167, 12)
        Me.cmb_subcatID.MaxDropDownItems = 15
        Me.cmb_subcatID.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19726)
        ' Both UltraCombo controls on this page are 376 by 22 and cap their drop-down at 15 rows.
        ' cmbCostingItemID and ComboUnit use the same 15-row cap.
        Me.cmb_subcatID.Size = New System.Drawing.Size(376, 22)
        Me.cmb_subcatID.TabIndex = 18
        Me.cmb_subcatID.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19754)
        Me.cmb_subcatID.ValueMember = Global.StringDecryptor.Strings2.KVhKw3jxK(19780)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlItemVMS21)
        ' Like pages 1, 3 and 5 and the shared page, this page is parked at (-10000, -10000). Only
        ' page 4 is given an on-screen location here.
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19800)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(724, 389)
        '
        'CtlItemVMS21
        '
        Me.CtlItemVMS21.Dock = System.Windows.Forms.DockStyle.Fill
        ' Docked to Fill, so its 724 by 389 Size follows the page. The control starts with
        ' ItemVMSID 0 and VMSMode Edit.
        Me.CtlItemVMS21.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(19844), 8.25!)
        Me.CtlItemVMS21.ItemVMSID = 0
        Me.CtlItemVMS21.Location = New System.Drawing.Point(0, 0)
        ' Mode is set to EnumVMSMode.acItem and ItemVMSID to 0. Within this file neither property
        ' is assigned again, not even in PrepForm.
        Me.CtlItemVMS21.Mode = valrotix.[shared].EnumVMSMode.acItem
        Me.CtlItemVMS21.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19858)
        Me.CtlItemVMS21.Size = New System.Drawing.Size(724, 389)
        Me.CtlItemVMS21.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_sValue)
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_pValue)
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_zValue)
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_yValue)
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_xValue)
        Me.UltraTabPageControl3.Controls.Add(Me.lblS)
        Me.UltraTabPageControl3.Controls.Add(Me.lblP)
        Me.UltraTabPageControl3.Controls.Add(Me.lblZ)
        Me.UltraTabPageControl3.Controls.Add(Me.lblY)
        Me.UltraTabPageControl3.Controls.Add(Me.lblX)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19886)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(724, 389)
        '
        'cmbSValue
        '
        Me.cmb_sValue.Location = New System.Drawing.Point(319, 172)
        Me.cmb_sValue.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19930)
        Me.cmb_sValue.Size = New System.Drawing.Size(272, 21)
        ' Combo TabIndex values run 173 for X through 177 for S, so Tab moves through them top to
        ' bottom. The labels, at 168 to 172, do not take focus.
        Me.cmb_sValue.TabIndex = 177
        Me.cmb_sValue.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(19954)
        '
        'cmbPValue
        '
        Me.cmb_pValue.Location = New System.Drawing.Point(319, 140)
        Me.cmb_pValue.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(19992)
        Me.cmb_pValue.Size = New System.Drawing.Size(272, 21)
        Me.cmb_pValue.TabIndex = 176
        Me.cmb_pValue.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20016)
        '
        'cmbZValue
        '
        Me.cmb_zValue.Location = New System.Drawing.Point(319, 108)
        Me.cmb_zValue.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20054)
        Me.cmb_zValue.Size = New System.Drawing.Size(272, 21)
        Me.cmb_zValue.TabIndex = 175
        Me.cmb_zValue.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20078)
        '
        'cmbYValue
        '
        Me.cmb_yValue.Location = New System.Drawing.Point(319, 76)
        Me.cmb_yValue.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20116)
        Me.cmb_yValue.Size = New System.Drawing.Size(272, 21)
        Me.cmb_yValue.TabIndex = 174
        Me.cmb_yValue.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20140)
        '
        'cmbXValue
        '
        Me.cmb_xValue.Location = New System.Drawing.Point(319, 44)
        Me.cmb_xValue.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20178)
        Me.cmb_xValue.Size = New System.Drawing.Size(272, 21)
        Me.cmb_xValue.TabIndex = 173
        Me.cmb_xValue.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20202)
        '
        'lblS
        '
        Me.lblS.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20240), 8.25!)
        ' The X to S labels are 264 pixels wide, far wider than labels on other pages. Because
        ' they are right-aligned, their text stays flush against the combos however long it is, up
        ' to the label's left edge at x 47.
        Me.lblS.Location = New System.Drawing.Point(47, 172)
        Me.lblS.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20254)
        Me.lblS.Size = New System.Drawing.Size(264, 16)
        Me.lblS.TabIndex = 172
        Me.lblS.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20266)
        Me.lblS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblP
        '
        Me.lblP.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20288), 8.25!)
        Me.lblP.Location = New System.Drawing.Point(47, 140)
        Me.lblP.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20302)
        Me.lblP.Size = New System.Drawing.Size(264, 16)
        Me.lblP.TabIndex = 171
        Me.lblP.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20314)
        Me.lblP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZ
        '
        Me.lblZ.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20336), 8.25!)
        Me.lblZ.Location = New System.Drawing.Point(47, 108)
        Me.lblZ.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20350)
        Me.lblZ.Size = New System.Drawing.Size(264, 16)
        Me.lblZ.TabIndex = 170
        Me.lblZ.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20362)
        Me.lblZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblY
        '
        Me.lblY.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20384), 8.25!)
        Me.lblY.Location = New System.Drawing.Point(47, 76)
        Me.lblY.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20398)
        Me.lblY.Size = New System.Drawing.Size(264, 16)
        Me.lblY.TabIndex = 169
        Me.lblY.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20410)
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblX
        '
        Me.lblX.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20432), 8.25!)
        Me.lblX.Location = New System.Drawing.Point(47, 44)
        Me.lblX.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20446)
        Me.lblX.Size = New System.Drawing.Size(264, 16)
        Me.lblX.TabIndex = 168
        Me.lblX.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20458)
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.chk_BOMNonStd)
        ' The page's panels are stacked with 8-pixel gaps: PanelThk spans 60 to 100, PanelPerMtr
        ' 108 to 180, PanelSection 188 to 300 and PanelWtNo 308 to 348, all inside the 389-pixel
        ' page. chkBOMNonStd sits above them at 30 to 54. Setting a panel's Visible or Enabled
        ' applies to all of its children at once.
        Me.UltraTabPageControl4.Controls.Add(Me.PanelSection)
        Me.UltraTabPageControl4.Controls.Add(Me.PanelWtNo)
        Me.UltraTabPageControl4.Controls.Add(Me.PanelPerMtr)
        Me.UltraTabPageControl4.Controls.Add(Me.PanelThk)
        ' This page is the only one given an on-screen location, (1, 23). The other pages sit at
        ' (-10000, -10000). The page area is 4 pixels narrower and 26 pixels shorter than the 728
        ' by 415 tab control, which leaves room for the tab strip and border.
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl4.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20480)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(724, 389)
        '
        'PanelSection
        '
        Me.PanelSection.Controls.Add(Me.txt_SectionDim3)
        Me.PanelSection.Controls.Add(Me.lblDim3)
        Me.PanelSection.Controls.Add(Me.txt_SectionDim2)
        Me.PanelSection.Controls.Add(Me.lblDim2)
        Me.PanelSection.Controls.Add(Me.txt_SectionDim1)
        Me.PanelSection.Controls.Add(Me.lblDim1)
        Me.PanelSection.Controls.Add(Me.txt_BOMMatSection)
        Me.PanelSection.Controls.Add(Me.Label16)
        ' The four panels on this page start at different x values, but their text boxes all line
        ' up at page x 170. The sums are PanelSection 34 + 136, PanelWtNo 34 + 136, PanelPerMtr 50
        ' + 120 and PanelThk 66 + 104. chkBOMNonStd also starts at x 170. To move a panel and keep
        ' that column, shift its inner fields by the opposite amount.
        Me.PanelSection.Location = New System.Drawing.Point(34, 188)
        Me.PanelSection.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20524)
        Me.PanelSection.Size = New System.Drawing.Size(328, 112)
        ' The panel TabIndex values give the Tab order PanelThk (62), PanelPerMtr (63), PanelWtNo
        ' (64), PanelSection (65), then chkBOMNonStd (142). This differs from the top-to-bottom
        ' order, where PanelSection sits above PanelWtNo and the check box sits above all four.
        Me.PanelSection.TabIndex = 65
        '
        'txtSectionDim3
        '
        Me.txt_SectionDim3.Location = New System.Drawing.Point(136, 80)
        Me.txt_SectionDim3.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20552)
        Me.txt_SectionDim3.Size = New System.Drawing.Size(142, 21)
        Me.txt_SectionDim3.TabIndex = 67
        Me.txt_SectionDim3.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20586)
        '
        'lblDim3
        '
        Me.lblDim3.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20622), 8.25!)
        Me.lblDim3.Location = New System.Drawing.Point(40, 80)
        Me.lblDim3.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20636)
        Me.lblDim3.Size = New System.Drawing.Size(88, 16)
        Me.lblDim3.TabIndex = 66
        Me.lblDim3.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20654)
        Me.lblDim3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSectionDim2
        '
        Me.txt_SectionDim2.Location = New System.Drawing.Point(136, 56)
        Me.txt_SectionDim2.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20690)
        Me.txt_SectionDim2.Size = New System.Drawing.Size(142, 21)
        Me.txt_SectionDim2.TabIndex = 65
        Me.txt_SectionDim2.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20724)
        '
        'lblDim2
        '
        Me.lblDim2.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20760), 8.25!)
        Me.lblDim2.Location = New System.Drawing.Point(40, 56)
        Me.lblDim2.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20774)
        Me.lblDim2.Size = New System.Drawing.Size(88, 16)
        Me.lblDim2.TabIndex = 64
        Me.lblDim2.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20792)
        Me.lblDim2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSectionDim1
        '
        Me.txt_SectionDim1.Location = New System.Drawing.Point(136, 32)
        Me.txt_SectionDim1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20828)
        Me.txt_SectionDim1.Size = New System.Drawing.Size(142, 21)
        Me.txt_SectionDim1.TabIndex = 63
        Me.txt_SectionDim1.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20862)
        '
        'lblDim1
        '
        Me.lblDim1.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(20898), 8.25!)
        Me.lblDim1.Location = New System.Drawing.Point(40, 32)
        Me.lblDim1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20912)
        Me.lblDim1.Size = New System.Drawing.Size(88, 16)
        Me.lblDim1.TabIndex = 62
        Me.lblDim1.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(20930)
        Me.lblDim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBOMMatSection
        '
        Me.txt_BOMMatSection.Location = New System.Drawing.Point(136, 8)
        Me.txt_BOMMatSection.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(20966)
        Me.txt_BOMMatSection.Size = New System.Drawing.Size(142, 21)
        Me.txt_BOMMatSection.TabIndex = 61
        Me.txt_BOMMatSection.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21004)
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21040), 8.25!)
        Me.Label16.Location = New System.Drawing.Point(40, 8)
        Me.Label16.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21054)
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21072)
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelWtNo
        '
        Me.PanelWtNo.Controls.Add(Me.Label13)
        Me.PanelWtNo.Controls.Add(Me.txt_wtperno)
        Me.PanelWtNo.Controls.Add(Me.Label18)
        ' PanelWtNo holds one row: Label18 from x 8 to 128, the box from 136 to 278, and the short
        ' Label13 at 288 after it. Label13 lands at page x 34 + 288 = 322, the same column as
        ' Label17 in PanelThk (66 + 256 = 322). The two labels that follow their boxes therefore
        ' line up.
        Me.PanelWtNo.Location = New System.Drawing.Point(34, 308)
        Me.PanelWtNo.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21108)
        Me.PanelWtNo.Size = New System.Drawing.Size(328, 40)
        Me.PanelWtNo.TabIndex = 64
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21130), 8.25!)
        Me.Label13.Location = New System.Drawing.Point(288, 10)
        Me.Label13.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21144)
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21162)
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWtPerNo
        '
        Me.txt_wtperno.Location = New System.Drawing.Point(136, 10)
        Me.txt_wtperno.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21170)
        Me.txt_wtperno.Size = New System.Drawing.Size(142, 21)
        Me.txt_wtperno.TabIndex = 60
        Me.txt_wtperno.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21196)
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21232), 8.25!)
        Me.Label18.Location = New System.Drawing.Point(8, 10)
        Me.Label18.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21246)
        Me.Label18.Size = New System.Drawing.Size(120, 16)
        Me.Label18.TabIndex = 59
        Me.Label18.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21264)
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelPerMtr
        '
        Me.PanelPerMtr.Controls.Add(Me.txt_AreaPerMtr)
        Me.PanelPerMtr.Controls.Add(Me.Label12)
        Me.PanelPerMtr.Controls.Add(Me.txt_WtPerMtr)
        Me.PanelPerMtr.Controls.Add(Me.Label15)
        ' PanelPerMtr starts at x 50 and is 272 wide, narrower than the 328-pixel panels. Its
        ' labels end at x 112 (Label15 at 24 + 88, Label12 at 8 + 104) and its boxes start at 120.
        ' Its rows sit at y 8 and 40, a 32-pixel step rather than the 24 used in PanelSection.
        Me.PanelPerMtr.Location = New System.Drawing.Point(50, 108)
        Me.PanelPerMtr.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21302)
        Me.PanelPerMtr.Size = New System.Drawing.Size(272, 72)
        Me.PanelPerMtr.TabIndex = 63
        '
        'txtAreaPerMtr
        '
        Me.txt_AreaPerMtr.Location = New System.Drawing.Point(120, 40)
        ' txtAreaPerMtr is the second row, at y 40. With height 21 it ends at 61, inside the
        ' 72-pixel panel, and its TabIndex 63 follows txtWtPerMtr at 61.
        Me.txt_AreaPerMtr.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21328)
        Me.txt_AreaPerMtr.Size = New System.Drawing.Size(142, 21)
        Me.txt_AreaPerMtr.TabIndex = 63
        Me.txt_AreaPerMtr.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21360)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21396), 8.25!)
        Me.Label12.Location = New System.Drawing.Point(8, 40)
        Me.Label12.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21410)
        Me.Label12.Size = New System.Drawing.Size(104, 16)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21428)
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWtPerMtr
        '
        Me.txt_WtPerMtr.Location = New System.Drawing.Point(120, 8)
        Me.txt_WtPerMtr.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21466)
        Me.txt_WtPerMtr.Size = New System.Drawing.Size(142, 21)
        Me.txt_WtPerMtr.TabIndex = 61
        Me.txt_WtPerMtr.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21494)
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21530), 8.25!)
        Me.Label15.Location = New System.Drawing.Point(24, 8)
        Me.Label15.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21544)
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21562)
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelThk
        '
        Me.PanelThk.Controls.Add(Me.Label17)
        Me.PanelThk.Controls.Add(Me.txt_BOMThk)
        Me.PanelThk.Controls.Add(Me.Label14)
        ' PanelThk starts at x 66 and is 296 wide, so its right edge at 362 matches PanelSection
        ' and PanelWtNo (34 + 328 = 362). PanelPerMtr ends earlier, at 50 + 272 = 322.
        Me.PanelThk.Location = New System.Drawing.Point(66, 60)
        Me.PanelThk.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21590)
        Me.PanelThk.Size = New System.Drawing.Size(296, 40)
        Me.PanelThk.TabIndex = 62
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21610), 8.25!)
        Me.Label17.Location = New System.Drawing.Point(256, 10)
        Me.Label17.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21624)
        Me.Label17.Size = New System.Drawing.Size(24, 16)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21642)
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBOMThk
        '
        Me.txt_BOMThk.Location = New System.Drawing.Point(104, 10)
        Me.txt_BOMThk.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21650)
        Me.txt_BOMThk.Size = New System.Drawing.Size(142, 21)
        Me.txt_BOMThk.TabIndex = 60
        Me.txt_BOMThk.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21674)
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(21710), 8.25!)
        Me.Label14.Location = New System.Drawing.Point(8, 10)
        Me.Label14.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21724)
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21742)
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cmb_SelectVMSType)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl5.Controls.Add(Me.Label11)
        Me.UltraTabPageControl5.Controls.Add(Me.txt_Application)
        Me.UltraTabPageControl5.Controls.Add(Me.btnCopySpec)
        Me.UltraTabPageControl5.Controls.Add(Me.chk_MatListOK)
        Me.UltraTabPageControl5.Controls.Add(Me.chk_QtyAsReq)
        Me.UltraTabPageControl5.Controls.Add(Me.txt_QtyDef)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Controls.Add(Me.Label5)
        Me.UltraTabPageControl5.Controls.Add(Me.txt_MatSpec)
        Me.UltraTabPageControl5.Controls.Add(Me.txt_ShortName)
        Me.UltraTabPageControl5.Controls.Add(Me.Label19)
        Me.UltraTabPageControl5.Controls.Add(Me.Label9)
        Me.UltraTabPageControl5.Controls.Add(Me.cmb_CostingItemID)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21764)
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(724, 389)
        '
        'cmbSelectVMSType
        '
        Me.cmb_SelectVMSType.Location = New System.Drawing.Point(178, 329)
        Me.cmb_SelectVMSType.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21808)
        Me.cmb_SelectVMSType.Size = New System.Drawing.Size(448, 21)
        ' On this page Tab runs cmbCostingItemID (64), txtShortName (66), txtMatSpec (137),
        ' txtQtyDef (140), chkQtyAsReq (141), chkMatListOK (142), btnCopySpec (143),
        ' txtApplication (144), then cmbSelectVMSType (147). After chkMatListOK at y 272, focus
        ' therefore goes back up to btnCopySpec at y 139 and txtApplication at y 192.
        Me.cmb_SelectVMSType.TabIndex = 147
        Me.cmb_SelectVMSType.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21846)
        '
        'UltraLabel11
        '
        Appearance1.TextHAlignAsString = Global.StringDecryptor.Strings2.KVhKw3jxK(21884)
        Me.UltraLabel11.Appearance = Appearance1
        Me.UltraLabel11.Location = New System.Drawing.Point(24, 318)
        Me.UltraLabel11.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(21898)
        Me.UltraLabel11.Size = New System.Drawing.Size(148, 32)
        Me.UltraLabel11.TabIndex = 146
        Me.UltraLabel11.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(21926)
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(22044), 8.25!)
        Me.Label11.Location = New System.Drawing.Point(74, 192)
        Me.Label11.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22058)
        Me.Label11.Size = New System.Drawing.Size(96, 40)
        Me.Label11.TabIndex = 145
        Me.Label11.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22076)
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtApplication
        '
        Me.txt_Application.AcceptsReturn = True
        ' txtApplication is 384 by 40: the same width as txtMatSpec above it, both starting at x
        ' 178, but 8 pixels shorter.
        Me.txt_Application.Location = New System.Drawing.Point(178, 192)
        ' With AcceptsReturn set, pressing Enter inserts a line break in the text instead of being
        ' passed on to the form.
        Me.txt_Application.Multiline = True
        Me.txt_Application.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22102)
        Me.txt_Application.Size = New System.Drawing.Size(384, 40)
        Me.txt_Application.TabIndex = 144
        Me.txt_Application.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22136)
        '
        'btnCopySpec
        '
        Me.btnCopySpec.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Bold for this button comes from BoldAsString on its own Appearance2. The three dialog
        ' buttons set the same property on Appearance3 to Appearance5, each separately.
        Appearance2.FontData.BoldAsString = Global.StringDecryptor.Strings2.KVhKw3jxK(22172)
        Me.btnCopySpec.Appearance = Appearance2
        ' This button sits 6 pixels right of txtMatSpec, whose right edge is 178 + 384 = 562. It
        ' is anchored to the page's bottom-right corner, so if the page is resized it moves away
        ' from the text box it is placed beside.
        Me.btnCopySpec.Location = New System.Drawing.Point(568, 139)
        Me.btnCopySpec.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22184)
        ' At 88 by 48, this button is taller than the 32-pixel dialog buttons. Because of its
        ' anchor, the distances that stay fixed on resize are those to the page's right and bottom
        ' edges: 724 - 656 = 68 and 389 - 187 = 202.
        Me.btnCopySpec.Size = New System.Drawing.Size(88, 48)
        Me.btnCopySpec.TabIndex = 143
        Me.btnCopySpec.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22210)
        '
        'chkMatListOK
        '
        Me.chk_MatListOK.Location = New System.Drawing.Point(178, 272)
        Me.chk_MatListOK.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22250)
        Me.chk_MatListOK.Size = New System.Drawing.Size(232, 24)
        Me.chk_MatListOK.TabIndex = 142
        Me.chk_MatListOK.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22280)
        '
        'chkQtyAsReq
        '
        Me.chk_QtyAsReq.Location = New System.Drawing.Point(346, 240)
        Me.chk_QtyAsReq.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22356)
        Me.chk_QtyAsReq.Size = New System.Drawing.Size(232, 24)
        Me.chk_QtyAsReq.TabIndex = 141
        Me.chk_QtyAsReq.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22384)
        '
        'txtQtyDef
        '
        Me.txt_QtyDef.Location = New System.Drawing.Point(178, 240)
        Me.txt_QtyDef.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22442)
        Me.txt_QtyDef.Size = New System.Drawing.Size(142, 21)
        Me.txt_QtyDef.TabIndex = 140
        Me.txt_QtyDef.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22466)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(22502), 8.25!)
        Me.Label6.Location = New System.Drawing.Point(90, 240)
        Me.Label6.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22516)
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 139
        Me.Label6.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22532)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(22558), 8.25!)
        ' Label5 and Label11 are 40 pixels high so their MiddleRight text centres against the
        ' multiline box beside them, not its first line. For Label11 and txtApplication both
        ' centres fall at y 212. txtMatSpec is 48 high, so Label5's centre at 156 is 4 pixels
        ' above the box's centre at 160.
        Me.Label5.Location = New System.Drawing.Point(74, 136)
        Me.Label5.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22572)
        Me.Label5.Size = New System.Drawing.Size(96, 40)
        Me.Label5.TabIndex = 138
        Me.Label5.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22588)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMatSpec
        '
        Me.txt_MatSpec.AcceptsReturn = True
        ' txtMatSpec spans y 136 to 184, and btnCopySpec beside it spans 139 to 187, 3 pixels
        ' lower at both top and bottom.
        Me.txt_MatSpec.Location = New System.Drawing.Point(178, 136)
        ' Same as txtApplication: Enter adds a new line in the specification text rather than
        ' leaving the box.
        Me.txt_MatSpec.Multiline = True
        Me.txt_MatSpec.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22618)
        Me.txt_MatSpec.Size = New System.Drawing.Size(384, 48)
        Me.txt_MatSpec.TabIndex = 137
        Me.txt_MatSpec.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22644)
        '
        'txtShortName
        '
        Me.txt_ShortName.Location = New System.Drawing.Point(178, 82)
        ' txtShortName is 240 wide, like txtOldCode on the first page. It starts at y 82, 9 pixels
        ' below the bottom edge of cmbCostingItemID at 51 + 22 = 73.
        Me.txt_ShortName.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22680)
        Me.txt_ShortName.Size = New System.Drawing.Size(240, 21)
        Me.txt_ShortName.TabIndex = 66
        Me.txt_ShortName.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22710)
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(22746), 8.25!)
        Me.Label19.Location = New System.Drawing.Point(37, 82)
        Me.Label19.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22760)
        Me.Label19.Size = New System.Drawing.Size(133, 16)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22778)
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(22826), 8.25!)
        Me.Label9.Location = New System.Drawing.Point(93, 51)
        Me.Label9.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22840)
        Me.Label9.Size = New System.Drawing.Size(77, 22)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22856)
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCostingItemID
        '
        Me.cmb_CostingItemID.DataMember = Global.StringDecryptor.Strings2.KVhKw3jxK(22884)
        Me.cmb_CostingItemID.DisplayMember = Global.StringDecryptor.Strings2.KVhKw3jxK(22898)
        ' At 456 pixels, cmbCostingItemID is the widest field on this page, reaching x 178 + 456 =
        ' 634. It follows the same DataMember, DisplayMember and ValueMember pattern as the first
        ' tab's combos, again with no DataSource set in this file.
        Me.cmb_CostingItemID.Location = New System.Drawing.Point(178, 51)
        Me.cmb_CostingItemID.MaxDropDownItems = 15
        Me.cmb_CostingItemID.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(22922)
        Me.cmb_CostingItemID.Size = New System.Drawing.Size(456, 22)
        Me.cmb_CostingItemID.TabIndex = 64
        Me.cmb_CostingItemID.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(22960)
        Me.cmb_CostingItemID.ValueMember = Global.StringDecryptor.Strings2.KVhKw3jxK(22986)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.btnCancel)
        Me.Panel4.Controls.Add(Me.btnOK)
        ' Panel4 docks to the bottom, so its Location is worked out from the form: 551 - 48 = 503,
        ' which is the value given here. Docking recomputes it whenever the form's height changes.
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 503)
        Me.Panel4.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23006)
        Me.Panel4.Size = New System.Drawing.Size(728, 48)
        Me.Panel4.TabIndex = 18
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.FontData.BoldAsString = Global.StringDecryptor.Strings2.KVhKw3jxK(23022)
        Me.btnSave.Appearance = Appearance3
        ' The three buttons are 88 wide with 8-pixel gaps: btnSave from 440 to 528, btnCancel from
        ' 536 to 624, btnOK from 632 to 720. At y 8 with height 32, each leaves 8 pixels above and
        ' below inside the 48-pixel panel.
        Me.btnSave.Location = New System.Drawing.Point(440, 8)
        Me.btnSave.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23034)
        Me.btnSave.Size = New System.Drawing.Size(88, 32)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23052)
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.FontData.BoldAsString = Global.StringDecryptor.Strings2.KVhKw3jxK(23066)
        Me.btnCancel.Appearance = Appearance4
        Me.btnCancel.Location = New System.Drawing.Point(536, 8)
        Me.btnCancel.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23078)
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23100)
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.FontData.BoldAsString = Global.StringDecryptor.Strings2.KVhKw3jxK(23118)
        Me.btnOK.Appearance = Appearance5
        ' All three buttons are anchored bottom and right, so they keep their 8-pixel right margin
        ' (632 + 88 = 720 of 728) when the form is resized.
        Me.btnOK.Location = New System.Drawing.Point(632, 8)
        Me.btnOK.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23130)
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        ' Tab order in this panel runs btnOK (0), btnCancel (1), btnSave (2), which is right to
        ' left across the screen.
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23144)
        '
        'UltraTabControl1
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        ' Both gradient colors are Control, so the client area paints as a flat fill. Changing
        ' only one of them produces a gradient.
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Me.UltraTabControl1.ClientAreaAppearance = Appearance6
        ' The shared-controls page is added to Controls before the five tab pages. Each page is
        ' tied to its tab through the UltraTab.TabPage assignments further down.
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 88)
        Me.UltraTabControl1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23154)
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        ' The selected tab uses Appearance7 with BackColor Control, the same color as the client
        ' area in Appearance6. The selected tab and the page body therefore share one background.
        Me.UltraTabControl1.SelectedTabAppearance = Appearance7
        ' Controls on the shared page appear on every tab. It holds none here, so each page shows
        ' only its own controls. The shared page was added to Controls before it is assigned here.
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(728, 415)
        Me.UltraTabControl1.TabIndex = 19
        ' Each UltraTab is linked to its page one-to-one: UltraTab1 to UltraTabPageControl1,
        ' through UltraTab5 to UltraTabPageControl5.
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23190)
        ' Tabs 2 to 5 are given a Key, but tab 1 is not. Tab 1 can only be reached by index or
        ' through its TabPage, never by key.
        UltraTab2.Key = Global.StringDecryptor.Strings2.KVhKw3jxK(23202)
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23212)
        UltraTab3.Key = Global.StringDecryptor.Strings2.KVhKw3jxK(23222)
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23238)
        UltraTab4.Key = Global.StringDecryptor.Strings2.KVhKw3jxK(23262)
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23272)
        UltraTab5.Key = Global.StringDecryptor.Strings2.KVhKw3jxK(23298)
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23308)
        ' The AddRange order is the display order. UltraTab1 is index 0 and UltraTab5 is index 4,
        ' so reordering this array changes what any index-based lookup returns.
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        ' Like the pages not shown at start-up, the shared page is parked at (-10000, -10000) with
        ' the common 724 by 389 page size.
        Me.UltraTabSharedControlsPage1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23328)
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(724, 389)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txt_ItemCode)
        Me.Panel1.Controls.Add(Me.txt_ItemName)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.ComboUnit)
        ' Panel1 docks to the top and is 88 high, which is what places the tab control at y 88.
        ' The header fields inside it use 10-point fonts, against 8.25 points on the tab pages.
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23386)
        Me.Panel1.Size = New System.Drawing.Size(728, 88)
        Me.Panel1.TabIndex = 21
        '
        'txtItemCode
        '
        Appearance8.FontData.SizeInPoints = 10.0!
        Me.txt_ItemCode.Appearance = Appearance8
        ' txtItemCode runs from x 168 to 464, leaving room on the same row for Label3 (504 to 536)
        ' and ComboUnit (544 to 616). txtItemName below is wider and reaches 168 + 456 = 624.
        Me.txt_ItemCode.Location = New System.Drawing.Point(168, 12)
        Me.txt_ItemCode.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23402)
        Me.txt_ItemCode.Size = New System.Drawing.Size(296, 24)
        ' Tab order in the header panel runs cmbUnit (25), then txtItemName (29), then txtItemCode
        ' (30). This differs from the on-screen order, where the code box sits above the name box.
        Me.txt_ItemCode.TabIndex = 30
        Me.txt_ItemCode.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23430)
        '
        'txtItemName
        '
        Appearance9.FontData.SizeInPoints = 10.0!
        Me.txt_ItemName.Appearance = Appearance9
        Me.txt_ItemName.Location = New System.Drawing.Point(168, 44)
        Me.txt_ItemName.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23466)
        Me.txt_ItemName.Size = New System.Drawing.Size(456, 24)
        Me.txt_ItemName.TabIndex = 29
        Me.txt_ItemName.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23494)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(23530), 10.0!)
        Me.Label3.Location = New System.Drawing.Point(504, 20)
        Me.Label3.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23544)
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23560)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(23572), 10.0!)
        ' The header labels end at x 160, Label2 at 64 + 96 and Label22 at 72 + 88. With fields
        ' starting at 168, the header keeps the same 8-pixel gap, as does Label3, which ends at
        ' 536 beside ComboUnit at 544.
        Me.Label2.Location = New System.Drawing.Point(64, 44)
        Me.Label2.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23586)
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23602)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(23624), 10.0!)
        Me.Label22.Location = New System.Drawing.Point(72, 20)
        Me.Label22.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23638)
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23656)
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbUnit
        '
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        ' Read-only, but the combo still uses its own light background so it matches the editable
        ' fields beside it.
        Me.ComboUnit.Appearance = Appearance10
        Me.ComboUnit.DataMember = Global.StringDecryptor.Strings2.KVhKw3jxK(23678)
        Me.ComboUnit.DisplayMember = Global.StringDecryptor.Strings2.KVhKw3jxK(23692)
        Me.ComboUnit.Font = New System.Drawing.Font(Global.StringDecryptor.Strings2.KVhKw3jxK(23712), 10.0!)
        ' ComboUnit is 72 wide and 25 high at 10 points, ending at 544 + 72 = 616. Like the other
        ' UltraCombo controls, it gets DataMember, DisplayMember and ValueMember but no DataSource
        ' in this file.
        Me.ComboUnit.Location = New System.Drawing.Point(544, 12)
        Me.ComboUnit.MaxDropDownItems = 15
        Me.ComboUnit.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23726)
        ' The user cannot change the unit through this combo. Its value can only come from code or
        ' data binding.
        Me.ComboUnit.ReadOnly = True
        Me.ComboUnit.Size = New System.Drawing.Size(72, 25)
        Me.ComboUnit.TabIndex = 25
        Me.ComboUnit.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23748)
        Me.ComboUnit.ValueMember = Global.StringDecryptor.Strings2.KVhKw3jxK(23774)
        '
        'chkBOMNonStd
        '
        Me.chk_BOMNonStd.Location = New System.Drawing.Point(170, 30)
        Me.chk_BOMNonStd.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23794)
        Me.chk_BOMNonStd.Size = New System.Drawing.Size(232, 24)
        ' chkBOMNonStd shares TabIndex 142 with chkMatListOK, and txtSectionDim2 shares 65 with
        ' PanelSection. TabIndex only orders controls within the same parent, so these values do
        ' not clash.
        Me.chk_BOMNonStd.TabIndex = 142
        Me.chk_BOMNonStd.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23824)
        '
        'frmItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        ' Both Caption and Text are set. Caption is not a Form property, so it belongs to a base
        ' class of this form, while Text is the standard window title.
        Me.Caption = Global.StringDecryptor.Strings2.KVhKw3jxK(23884)
        ' The client height of 551 is the three docked parts stacked: 88 for Panel1, 415 for the
        ' tab control and 48 for Panel4. The width 728 equals the width given to all three.
        ' Changing the client size therefore means updating their Size values to match what
        ' docking will give them.
        Me.ClientSize = New System.Drawing.Size(728, 551)
        ' The order of these Add calls decides the docking. Docking runs from the last control in
        ' the collection to the first. Panel1 therefore takes the top 88 pixels and Panel4 the
        ' bottom 48. UltraTabControl1, added first, fills the rest: 551 - 88 - 48 = 415 pixels
        ' high, starting at y 88. That matches its Size and Location set earlier. Keep the Fill
        ' control first in the collection, because a docked control placed ahead of it is docked
        ' after the fill and overlaps it.
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Name = Global.StringDecryptor.Strings2.KVhKw3jxK(23896)
        Me.Text = Global.StringDecryptor.Strings2.KVhKw3jxK(23914)
        ' EndInit must come after every property set above. A setting moved past this point is
        ' applied on its own rather than as part of the initialized batch.
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) followed by PerformLayout applies the suspended layout once, after
        ' every child is in place.
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.PanelInv.ResumeLayout(False)
        Me.PanelInv.PerformLayout()
        CType(Me.txt_ShelfLife, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_ItemSizeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_OldCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_OldName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_subcatID, System.ComponentModel.ISupportInitialize).EndInit()
        ' UltraTabPageControl2 is resumed without a PerformLayout call, as are
        ' UltraTabPageControl4, Panel4 and the tab control. Their pending layout runs on a later
        ' pass instead of here.
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.cmb_sValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_pValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_zValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_yValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_xValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.PanelSection.ResumeLayout(False)
        Me.PanelSection.PerformLayout()
        CType(Me.txt_SectionDim3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SectionDim2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SectionDim1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_BOMMatSection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWtNo.ResumeLayout(False)
        Me.PanelWtNo.PerformLayout()
        CType(Me.txt_wtperno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPerMtr.ResumeLayout(False)
        Me.PanelPerMtr.PerformLayout()
        CType(Me.txt_AreaPerMtr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_WtPerMtr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelThk.ResumeLayout(False)
        Me.PanelThk.PerformLayout()
        CType(Me.txt_BOMThk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.cmb_SelectVMSType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Application, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_MatListOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_QtyAsReq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_QtyDef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_MatSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShortName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_CostingItemID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        ' The tab control is ended before its layout is resumed, the reverse of how both were
        ' opened at the start of the method.
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txt_ItemCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ItemName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_BOMNonStd, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing False means the form does not lay itself out here. The layout runs on the next
        ' layout pass.
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
