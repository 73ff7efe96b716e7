Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Namespace valrotix.app.[shared]
Partial Public Class frmSubCatParamDef
    Inherits Global.valrotix.[shared].win.frmMax

    ''' <summary>
    ''' The base form is built first by MyBase.New, and only then does InitializeControls create and
    ''' place the children. While the frmMax constructor is running, none of the controls assigned
    ''' in InitializeControls has been stored in its field yet.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' InitializeControls must run once per instance. A second call would create a fresh set of
        ' controls, overwrite every field, and add a second TabControl5 to the form beside the
        ' first.
        InitializeControls()
    End Sub

    ''' <summary>
    ''' Builds the whole control tree for this form in one pass. The debugger steps over this method
    ''' rather than into it. Every control is created first, then wired into its parent, then sized,
    ''' and only then released from its init and layout holds.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeControls()
        ' UltraTab1 to UltraTab5 become the five tabs of TabControl3, and UltraTab6 to UltraTab8
        ' the three tabs of TabControl5. Appearance1 is used only as TabControl5's selected-tab
        ' appearance.
        Dim UltraTab1 As UltraTab = New UltraTab()
        ' The tabs are locals, not fields. Once this method returns, they can be reached only
        ' through the Tabs collections of TabControl3 and TabControl5, which AddTabRange fills
        ' further down.
        Dim UltraTab2 As UltraTab = New UltraTab()
        Dim UltraTab3 As UltraTab = New UltraTab()
        Dim UltraTab4 As UltraTab = New UltraTab()
        Dim UltraTab5 As UltraTab = New UltraTab()
        ' Appearance1 holds default settings until near the end. There its FontData gets the bold
        ' setting, and it is handed to TabControl5 as the selected-tab appearance.
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ' UltraTab6 to UltraTab8 are the outer tabs. Unlike UltraTab1 to UltraTab5, each of them
        ' also gets a Key before it is added to its collection.
        Dim UltraTab6 As UltraTab = New UltraTab()
        Dim UltraTab7 As UltraTab = New UltraTab()
        Dim UltraTab8 As UltraTab = New UltraTab()
        ' All instances are created before any property is set or any AddControl call runs. That
        ' way a container can take a child that is configured further down the method.
        SetTabPageControl17(Me, New UltraTabPageControl())
        ' Each Set helper stores the new instance in a form field, and every later step reads it
        ' back through the matching Get helper. So every instance must be created here, before the
        ' first Get call. A Get before its Set returns Nothing, and the next helper that uses it
        ' throws NullReferenceException.
        SetXmlList1(Me, New Global.valrotix.[shared].win.ctlXMLVList())
        ' Pages and value lists alternate in this block. TabPageControl17 to TabPageControl21 each
        ' receive exactly one list later, XmlList1 to XmlList5, in the same order.
        SetTabPageControl18(Me, New UltraTabPageControl())
        SetXmlList2(Me, New Global.valrotix.[shared].win.ctlXMLVList())
        SetTabPageControl19(Me, New UltraTabPageControl())
        SetXmlList3(Me, New Global.valrotix.[shared].win.ctlXMLVList())
        SetTabPageControl20(Me, New UltraTabPageControl())
        SetXmlList4(Me, New Global.valrotix.[shared].win.ctlXMLVList())
        SetTabPageControl21(Me, New UltraTabPageControl())
        SetXmlList5(Me, New Global.valrotix.[shared].win.ctlXMLVList())
        ' TabPageControl25 is the first outer page. It will hold TabControl3 together with
        ' ParamPanel, so the five value-list pages end up two levels below the form's tab control.
        SetTabPageControl25(Me, New UltraTabPageControl())
        ' TabControl3 is created after the pages it will hold. Creation order has no effect on
        ' placement, because no control gets a parent until the AddControl calls further down.
        SetTabControl3(Me, New UltraTabControl())
        SetSharedControlsPage3(Me, New UltraTabSharedControlsPage())
        ' ParamPanel heads the first page's name column. DesParam1Panel, created next, holds the
        ' parameter-id combos, fixed values and table-column combos for the X, Y, Z, P and S rows.
        SetParamPanel(Me, New System.Windows.Forms.Panel())
        SetDesParam1Panel(Me, New System.Windows.Forms.Panel())
        SetPDesTableColIdCombo(Me, New UltraCombo())
        SetZDesTableColIdCombo(Me, New UltraCombo())
        SetLabel46(Me, New System.Windows.Forms.Label())
        SetYDesTableColIdCombo(Me, New UltraCombo())
        SetXDesTableColIdCombo(Me, New UltraCombo())
        SetLabel28(Me, New System.Windows.Forms.Label())
        SetLabel27(Me, New System.Windows.Forms.Label())
        SetSFixedValueEditor(Me, New UltraTextEditor())
        SetSDesParamIdCombo(Me, New UltraCombo())
        SetPFixedValueEditor(Me, New UltraTextEditor())
        SetZFixedValueEditor(Me, New UltraTextEditor())
        SetYFixedValueEditor(Me, New UltraTextEditor())
        SetXFixedValueEditor(Me, New UltraTextEditor())
        SetPDesParamIdCombo(Me, New UltraCombo())
        SetZDesParamIdCombo(Me, New UltraCombo())
        SetYDesParamIdCombo(Me, New UltraCombo())
        SetXDesParamIdCombo(Me, New UltraCombo())
        SetLabel17(Me, New System.Windows.Forms.Label())
        SetSNameEditor(Me, New UltraTextEditor())
        SetSLabel(Me, New System.Windows.Forms.Label())
        SetPNameEditor(Me, New UltraTextEditor())
        SetLabel5(Me, New System.Windows.Forms.Label())
        SetZNameEditor(Me, New UltraTextEditor())
        SetZLabel(Me, New System.Windows.Forms.Label())
        SetYNameEditor(Me, New UltraTextEditor())
        SetYLabel(Me, New System.Windows.Forms.Label())
        SetXNameEditor(Me, New UltraTextEditor())
        SetXLabel(Me, New System.Windows.Forms.Label())
        ' TabPageControl1 is the second outer page. The controls created from here down to Label45
        ' all end up on it or in DesParam2Panel.
        SetTabPageControl1(Me, New UltraTabPageControl())
        SetDesParam2Panel(Me, New System.Windows.Forms.Panel())
        SetLabel48(Me, New System.Windows.Forms.Label())
        SetVyFixedValueEditor(Me, New UltraTextEditor())
        SetVxFixedValueEditor(Me, New UltraTextEditor())
        SetLabel41(Me, New System.Windows.Forms.Label())
        SetVyDesTableColIdCombo(Me, New UltraCombo())
        SetVxDesTableColIdCombo(Me, New UltraCombo())
        SetLabel42(Me, New System.Windows.Forms.Label())
        SetVYDesParamIdCombo(Me, New UltraCombo())
        SetVxDesParamIdCombo(Me, New UltraCombo())
        SetLabel43(Me, New System.Windows.Forms.Label())
        SetVyNameEditor(Me, New UltraTextEditor())
        SetLabel44(Me, New System.Windows.Forms.Label())
        SetVxNameEditor(Me, New UltraTextEditor())
        SetLabel45(Me, New System.Windows.Forms.Label())
        ' TabPageControl4, the third outer page, holds ParamGrid and Panel7, and Panel7 holds the
        ' two buttons.
        SetTabPageControl4(Me, New UltraTabPageControl())
        SetParamGrid(Me, New UltraGrid())
        SetPanel7(Me, New System.Windows.Forms.Panel())
        SetDeleteParamButton(Me, New Infragistics.Win.Misc.UltraButton())
        SetAddParamButton(Me, New Infragistics.Win.Misc.UltraButton())
        ' TabControl5 and its shared page are created last. TabControl5 is the only control this
        ' method adds directly to the form.
        SetTabControl5(Me, New UltraTabControl())
        SetSharedControlsPage5(Me, New UltraTabSharedControlsPage())
        ' Pairing rule: every object passed to StartInit below is passed to EndInitialize further
        ' down. Every control passed to SuspendControlLayout is passed to ResumeControlLayout. A
        ' control added to one list without the other stays held, or is released without having
        ' been held.
        StartInit(dsForm)
        StartInit(dsCombo)
        ' The suspend order runs from the value-list pages out to TabControl5 and then the form
        ' itself. The resume block further down keeps the same order, so inner containers settle
        ' before the containers that hold them.
        SuspendControlLayout(GetTabPageControl17(Me))
        SuspendControlLayout(GetTabPageControl18(Me))
        SuspendControlLayout(GetTabPageControl19(Me))
        SuspendControlLayout(GetTabPageControl20(Me))
        SuspendControlLayout(GetTabPageControl21(Me))
        SuspendControlLayout(GetTabPageControl25(Me))
        ' TabControl3 gets both holds. It implements ISupportInitialize and is also a container
        ' control, so it is paired later with both EndInitialize and ResumeControlLayout.
        StartInit(GetTabControl3(Me))
        SuspendControlLayout(GetTabControl3(Me))
        ' ParamPanel and DesParam1Panel are plain Panel controls with no ISupportInitialize. They
        ' get only a layout hold.
        SuspendControlLayout(GetParamPanel(Me))
        SuspendControlLayout(GetDesParam1Panel(Me))
        ' The combos and text editors get only StartInit, with no layout hold. Each one is a leaf
        ' in this tree and receives no children here.
        StartInit(GetPDesTableColIdCombo(Me))
        StartInit(GetZDesTableColIdCombo(Me))
        StartInit(GetYDesTableColIdCombo(Me))
        StartInit(GetXDesTableColIdCombo(Me))
        StartInit(GetSFixedValueEditor(Me))
        StartInit(GetSDesParamIdCombo(Me))
        StartInit(GetPFixedValueEditor(Me))
        StartInit(GetZFixedValueEditor(Me))
        StartInit(GetYFixedValueEditor(Me))
        StartInit(GetXFixedValueEditor(Me))
        StartInit(GetPDesParamIdCombo(Me))
        StartInit(GetZDesParamIdCombo(Me))
        StartInit(GetYDesParamIdCombo(Me))
        StartInit(GetXDesParamIdCombo(Me))
        StartInit(GetSNameEditor(Me))
        StartInit(GetPNameEditor(Me))
        StartInit(GetZNameEditor(Me))
        StartInit(GetYNameEditor(Me))
        StartInit(GetXNameEditor(Me))
        ' TabPageControl1 and DesParam2Panel are held here, and then the second page's editors and
        ' combos begin initialisation. This mirrors the block just above for the first page.
        SuspendControlLayout(GetTabPageControl1(Me))
        SuspendControlLayout(GetDesParam2Panel(Me))
        StartInit(GetVyFixedValueEditor(Me))
        StartInit(GetVxFixedValueEditor(Me))
        StartInit(GetVyDesTableColIdCombo(Me))
        StartInit(GetVxDesTableColIdCombo(Me))
        StartInit(GetVYDesParamIdCombo(Me))
        StartInit(GetVxDesParamIdCombo(Me))
        StartInit(GetVyNameEditor(Me))
        StartInit(GetVxNameEditor(Me))
        SuspendControlLayout(GetTabPageControl4(Me))
        ' ParamGrid begins initialisation here. It ends initialisation only after TabPageControl4
        ' has been resumed further down.
        StartInit(GetParamGrid(Me))
        ' Panel7 gets only a layout hold, and its two buttons get neither a layout hold nor
        ' StartInit.
        SuspendControlLayout(GetPanel7(Me))
        StartInit(GetTabControl5(Me))
        SuspendControlLayout(GetTabControl5(Me))
        ' The form is suspended last and resumed last, so no layout pass runs on it while its
        ' children are still being placed.
        SuspendControlLayout(Me)
        '
        'TabPageControl17
        '
        AddControl(GetChildControls(GetTabPageControl17(Me)), GetXmlList1(Me))
        ' Of TabControl3's five pages, only this one has a real position. The other four sit at
        ' (-10000, -10000), outside any visible area, until the tab control shows them.
        SetLocation(GetTabPageControl17(Me), New System.Drawing.Point(1, 23))
        ' This Name, like every caption, label text, font family and tab key in the method, comes
        ' from Strings2.GetString by a numeric key. The keys rise through the method and none is
        ' used twice, so no two controls share a lookup.
        SetName(GetTabPageControl17(Me), StringDecryptor.Strings2.GetString(51990))
        ' 699 x 274 is TabControl3's 703 x 300 less its frame and tab row: 4 pixels across and 26
        ' down. This matches the (1, 23) offset above.
        SetSize(GetTabPageControl17(Me), New System.Drawing.Size(699, 274))
        '
        'XmlList1
        '
        SetDock(GetXmlList1(Me), System.Windows.Forms.DockStyle.Fill)
        ' Each SetFont call builds its own 8.25-point Font, with a family fetched by its own key.
        ' Changing one control's font therefore does not touch any other control's font.
        SetFont(GetXmlList1(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(52036), 8.25F))
        ' With Dock Fill, this location and the size below are only starting bounds. The page's
        ' layout pass resets them so the list covers the whole page.
        SetLocation(GetXmlList1(Me), New System.Drawing.Point(0, 0))
        SetName(GetXmlList1(Me), StringDecryptor.Strings2.GetString(52050))
        SetSize(GetXmlList1(Me), New System.Drawing.Size(699, 274))
        ' The first list has TabIndex 2 and the other four have 3. Each list is the only control
        ' on its own page, so the repeated 3 never competes with a sibling.
        SetTabIndex(GetXmlList1(Me), 2)
        '
        'TabPageControl18
        '
        AddControl(GetChildControls(GetTabPageControl18(Me)), GetXmlList2(Me))
        ' Parked far outside the visible area; the tab control moves the page into place when its
        ' tab is selected.
        SetLocation(GetTabPageControl18(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetTabPageControl18(Me), StringDecryptor.Strings2.GetString(52078))
        ' All five value-list pages and SharedControlsPage3 share the 699 x 274 size. A change to
        ' TabControl3's size or tab row has to be matched on all six.
        SetSize(GetTabPageControl18(Me), New System.Drawing.Size(699, 274))
        '
        'XmlList2
        '
        SetDock(GetXmlList2(Me), System.Windows.Forms.DockStyle.Fill)
        SetFont(GetXmlList2(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(52124), 8.25F))
        SetLocation(GetXmlList2(Me), New System.Drawing.Point(0, 0))
        SetName(GetXmlList2(Me), StringDecryptor.Strings2.GetString(52138))
        SetSize(GetXmlList2(Me), New System.Drawing.Size(699, 274))
        SetTabIndex(GetXmlList2(Me), 3)
        '
        'TabPageControl19
        '
        AddControl(GetChildControls(GetTabPageControl19(Me)), GetXmlList3(Me))
        SetLocation(GetTabPageControl19(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetTabPageControl19(Me), StringDecryptor.Strings2.GetString(52166))
        SetSize(GetTabPageControl19(Me), New System.Drawing.Size(699, 274))
        '
        'XmlList3
        '
        SetDock(GetXmlList3(Me), System.Windows.Forms.DockStyle.Fill)
        SetFont(GetXmlList3(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(52212), 8.25F))
        SetLocation(GetXmlList3(Me), New System.Drawing.Point(0, 0))
        SetName(GetXmlList3(Me), StringDecryptor.Strings2.GetString(52226))
        SetSize(GetXmlList3(Me), New System.Drawing.Size(699, 274))
        SetTabIndex(GetXmlList3(Me), 3)
        '
        'TabPageControl20
        '
        AddControl(GetChildControls(GetTabPageControl20(Me)), GetXmlList4(Me))
        SetLocation(GetTabPageControl20(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetTabPageControl20(Me), StringDecryptor.Strings2.GetString(52254))
        SetSize(GetTabPageControl20(Me), New System.Drawing.Size(699, 274))
        '
        'XmlList4
        '
        SetDock(GetXmlList4(Me), System.Windows.Forms.DockStyle.Fill)
        SetFont(GetXmlList4(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(52300), 8.25F))
        SetLocation(GetXmlList4(Me), New System.Drawing.Point(0, 0))
        SetName(GetXmlList4(Me), StringDecryptor.Strings2.GetString(52314))
        SetSize(GetXmlList4(Me), New System.Drawing.Size(699, 274))
        SetTabIndex(GetXmlList4(Me), 3)
        '
        'TabPageControl21
        '
        AddControl(GetChildControls(GetTabPageControl21(Me)), GetXmlList5(Me))
        SetLocation(GetTabPageControl21(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetTabPageControl21(Me), StringDecryptor.Strings2.GetString(52342))
        SetSize(GetTabPageControl21(Me), New System.Drawing.Size(699, 274))
        '
        'XmlList5
        '
        SetDock(GetXmlList5(Me), System.Windows.Forms.DockStyle.Fill)
        SetFont(GetXmlList5(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(52388), 8.25F))
        SetLocation(GetXmlList5(Me), New System.Drawing.Point(0, 0))
        SetName(GetXmlList5(Me), StringDecryptor.Strings2.GetString(52402))
        SetSize(GetXmlList5(Me), New System.Drawing.Size(699, 274))
        ' XmlList5 is the last list. Like XmlList2 to XmlList4, it uses TabIndex 3 on a page where
        ' it has no sibling.
        SetTabIndex(GetXmlList5(Me), 3)
        '
        'TabPageControl25
        '
        AddControl(GetChildControls(GetTabPageControl25(Me)), GetTabControl3(Me))
        AddControl(GetChildControls(GetTabPageControl25(Me)), GetParamPanel(Me))
        SetLocation(GetTabPageControl25(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetTabPageControl25(Me), StringDecryptor.Strings2.GetString(52430))
        ' 703 x 502 is TabControl5's 775 x 506 less the 72-pixel tab strip down its left side and
        ' 4 pixels of frame height. The same size is used for all three outer pages.
        SetSize(GetTabPageControl25(Me), New System.Drawing.Size(703, 502))
        '
        'TabControl3
        '
        AddControl(GetChildControls(GetTabControl3(Me)), GetSharedControlsPage3(Me))
        AddControl(GetChildControls(GetTabControl3(Me)), GetTabPageControl17(Me))
        AddControl(GetChildControls(GetTabControl3(Me)), GetTabPageControl18(Me))
        AddControl(GetChildControls(GetTabControl3(Me)), GetTabPageControl19(Me))
        AddControl(GetChildControls(GetTabControl3(Me)), GetTabPageControl20(Me))
        AddControl(GetChildControls(GetTabControl3(Me)), GetTabPageControl21(Me))
        SetDock(GetTabControl3(Me), System.Windows.Forms.DockStyle.Fill)
        ' y = 202 is the height of the Top-docked ParamPanel. Docking recomputes this position, so
        ' changing the panel height moves the tab control without editing this line.
        SetLocation(GetTabControl3(Me), New System.Drawing.Point(0, 202))
        SetName(GetTabControl3(Me), StringDecryptor.Strings2.GetString(52476))
        ' Controls placed on a shared controls page show on every tab. SharedControlsPage3
        ' receives no controls in this method, so nothing is shown across all five value-list
        ' tabs.
        SetSharedControlsPage(GetTabControl3(Me), GetSharedControlsPage3(Me))
        ' 300 = 502 page height − 202 panel height.
        SetSize(GetTabControl3(Me), New System.Drawing.Size(703, 300))
        ' TabIndex 178 is higher than ParamPanel's 52, so keyboard focus passes through the
        ' parameter fields before reaching the value-list tabs.
        SetTabIndex(GetTabControl3(Me), 178)
        ' Each tab is tied to its page before the tabs are added. Tabs appear in the array order
        ' given to AddTabRange, so UltraTab1 with TabPageControl17 comes first.
        SetTabPage(UltraTab1, GetTabPageControl17(Me))
        SetTabText(UltraTab1, StringDecryptor.Strings2.GetString(52512))
        SetTabPage(UltraTab2, GetTabPageControl18(Me))
        SetTabText(UltraTab2, StringDecryptor.Strings2.GetString(52538))
        SetTabPage(UltraTab3, GetTabPageControl19(Me))
        SetTabText(UltraTab3, StringDecryptor.Strings2.GetString(52564))
        SetTabPage(UltraTab4, GetTabPageControl20(Me))
        SetTabText(UltraTab4, StringDecryptor.Strings2.GetString(52590))
        SetTabPage(UltraTab5, GetTabPageControl21(Me))
        SetTabText(UltraTab5, StringDecryptor.Strings2.GetString(52616))
        ' The tabs land at index 0 (UltraTab1) through 4 (UltraTab5) of TabControl3's collection.
        ' Reordering the array reorders the tabs.
        AddTabRange(GetTabs(GetTabControl3(Me)), New UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'SharedControlsPage3
        '
        SetLocation(GetSharedControlsPage3(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetSharedControlsPage3(Me), StringDecryptor.Strings2.GetString(52642))
        SetSize(GetSharedControlsPage3(Me), New System.Drawing.Size(699, 274))
        '
        'ParamPanel
        '
        AddControl(GetChildControls(GetParamPanel(Me)), GetDesParam1Panel(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetLabel17(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetSNameEditor(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetSLabel(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetPNameEditor(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetLabel5(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetZNameEditor(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetZLabel(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetYNameEditor(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetYLabel(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetXNameEditor(Me))
        AddControl(GetChildControls(GetParamPanel(Me)), GetXLabel(Me))
        ' Dock Top keeps the 202 height set below and takes its width from TabPageControl25. The
        ' panel widens with the page but never grows taller on its own.
        SetDock(GetParamPanel(Me), System.Windows.Forms.DockStyle.Top)
        SetLocation(GetParamPanel(Me), New System.Drawing.Point(0, 0))
        SetName(GetParamPanel(Me), StringDecryptor.Strings2.GetString(52700))
        ' The 202-pixel height fits five rows at 32-pixel steps. The last row starts at y = 168
        ' and ends at 168 + 22 = 190, leaving a 12-pixel margin.
        SetSize(GetParamPanel(Me), New System.Drawing.Size(703, 202))
        ' TabIndex 52 orders ParamPanel only against its sibling TabControl3, because TabIndex is
        ' compared only among children of one parent. The numbers inside the panel run on their
        ' own scale.
        SetTabIndex(GetParamPanel(Me), 52)
        '
        'DesParam1Panel
        '
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetPDesTableColIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetZDesTableColIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetLabel46(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetYDesTableColIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetXDesTableColIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetLabel28(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetLabel27(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetSFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetSDesParamIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetPFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetZFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetYFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetXFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetPDesParamIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetZDesParamIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetYDesParamIdCombo(Me))
        AddControl(GetChildControls(GetDesParam1Panel(Me)), GetXDesParamIdCombo(Me))
        ' 234 + 469 = 703, the full page width. The panel is pinned to the right edge, and any
        ' extra width goes to the name column on the left.
        SetDock(GetDesParam1Panel(Me), System.Windows.Forms.DockStyle.Right)
        ' This location is only a starting value. Dock Right recomputes x as the parent width
        ' minus 469: 703 − 469 = 234 here, and an 803-wide page would put the panel at 334.
        SetLocation(GetDesParam1Panel(Me), New System.Drawing.Point(234, 0))
        SetName(GetDesParam1Panel(Me), StringDecryptor.Strings2.GetString(52720))
        SetSize(GetDesParam1Panel(Me), New System.Drawing.Size(469, 202))
        ' Inside ParamPanel, 145 is above every label and name editor (28 to 144). Tab therefore
        ' reaches DesParam1Panel only after the name column.
        SetTabIndex(GetDesParam1Panel(Me), 145)
        '
        'PDesTableColIdCombo
        '
        SetDataMember(GetPDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52752))
        ' DisplayMember chooses the column whose value appears in the combo's text area when a row
        ' is picked.
        SetDisplayMember(GetPDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52766))
        ' The third column starts at x = 291 and is 172 wide, ending at 463 inside the 469-pixel
        ' panel. Rows run X 40, Y 72, Z 104, P 136, S 168, each 32 pixels apart.
        SetLocation(GetPDesTableColIdCombo(Me), New System.Drawing.Point(291, 136))
        ' All combos on this form show at most 15 rows in their drop-down before it scrolls.
        SetMaxDropDownItems(GetPDesTableColIdCombo(Me), 15)
        SetName(GetPDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52790))
        SetSize(GetPDesTableColIdCombo(Me), New System.Drawing.Size(172, 22))
        ' Tab order in this panel goes down one column at a time: parameter combos X to P
        ' (165–168), fixed values X to P (169–172), the S combo and S fixed value (173, 174), then
        ' table-column combos X to P (177–181).
        SetTabIndex(GetPDesTableColIdCombo(Me), 181)
        ' The starting Text is set while the combo is still inside its StartInit hold. That hold
        ' lasts until the matching EndInitialize near the end of the method.
        SetComboText(GetPDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52830))
        ' ValueMember names the column the combo returns as its Value. It can differ from the
        ' DisplayMember column shown to the user.
        SetValueMember(GetPDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52856))
        '
        'ZDesTableColIdCombo
        '
        SetDataMember(GetZDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52876))
        SetDisplayMember(GetZDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52890))
        ' The Z row is at y = 104, the third of the five rows, 32 below Y at 72 and 32 above P at
        ' 136.
        SetLocation(GetZDesTableColIdCombo(Me), New System.Drawing.Point(291, 104))
        SetMaxDropDownItems(GetZDesTableColIdCombo(Me), 15)
        SetName(GetZDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52914))
        SetSize(GetZDesTableColIdCombo(Me), New System.Drawing.Size(172, 22))
        ' TabIndex 180 puts the Z table-column combo after the Y one (178) and before P (181). The
        ' 179 in between belongs to Label46, which cannot take focus, so Tab never stops there.
        SetTabIndex(GetZDesTableColIdCombo(Me), 180)
        SetComboText(GetZDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52954))
        SetValueMember(GetZDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(52980))
        '
        'Label46
        '
        SetFont(GetLabel46(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(53000), 8.25F))
        ' The three header labels share y = 8 and sit above their columns at x = 0, 180 and 291.
        ' Each header's left edge lines up with the column below it.
        SetLocation(GetLabel46(Me), New System.Drawing.Point(291, 8))
        SetName(GetLabel46(Me), StringDecryptor.Strings2.GetString(53014))
        ' Label46 is 172 wide like the combos under it, so the header ends at 291 + 172 = 463, the
        ' same right edge as the column.
        SetSize(GetLabel46(Me), New System.Drawing.Size(172, 24))
        ' Labels get TabIndex values even though they cannot take focus. If a label's text carries
        ' a mnemonic, pressing it moves focus to the next control in tab order.
        SetTabIndex(GetLabel46(Me), 179)
        SetLabelText(GetLabel46(Me), StringDecryptor.Strings2.GetString(53032))
        ' MiddleLeft centres the text vertically in the label's 24-pixel height and starts it at
        ' the left edge shared with the column below.
        SetLabelTextAlign(GetLabel46(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'YDesTableColIdCombo
        '
        SetDataMember(GetYDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53074))
        SetDisplayMember(GetYDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53088))
        SetLocation(GetYDesTableColIdCombo(Me), New System.Drawing.Point(291, 72))
        SetMaxDropDownItems(GetYDesTableColIdCombo(Me), 15)
        SetName(GetYDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53112))
        SetSize(GetYDesTableColIdCombo(Me), New System.Drawing.Size(172, 22))
        SetTabIndex(GetYDesTableColIdCombo(Me), 178)
        SetComboText(GetYDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53152))
        SetValueMember(GetYDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53178))
        '
        'XDesTableColIdCombo
        '
        SetDataMember(GetXDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53198))
        SetDisplayMember(GetXDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53212))
        ' The X row at y = 40 is the first data row, 32 below the headers that start at y = 8.
        SetLocation(GetXDesTableColIdCombo(Me), New System.Drawing.Point(291, 40))
        SetMaxDropDownItems(GetXDesTableColIdCombo(Me), 15)
        SetName(GetXDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53236))
        SetSize(GetXDesTableColIdCombo(Me), New System.Drawing.Size(172, 22))
        SetTabIndex(GetXDesTableColIdCombo(Me), 177)
        SetComboText(GetXDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53276))
        SetValueMember(GetXDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(53302))
        '
        'Label28
        '
        SetFont(GetLabel28(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(53322), 8.25F))
        ' This header is 32 high, unlike the 24 of its neighbours, so its text has room for a
        ' second line within the 98-pixel column width.
        SetLocation(GetLabel28(Me), New System.Drawing.Point(180, 8))
        SetName(GetLabel28(Me), StringDecryptor.Strings2.GetString(53336))
        ' Label28 is 98 wide, matching the fixed-value editors below it, which span x = 180 to
        ' 278.
        SetSize(GetLabel28(Me), New System.Drawing.Size(98, 32))
        ' 176 sits between the S fixed value (174) and the first table-column combo (177). As a
        ' label it is never a focus stop.
        SetTabIndex(GetLabel28(Me), 176)
        SetLabelText(GetLabel28(Me), StringDecryptor.Strings2.GetString(53354))
        SetLabelTextAlign(GetLabel28(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'Label27
        '
        SetFont(GetLabel27(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(53428), 8.25F))
        ' Label27 starts at x = 0 with width 174, so it heads the parameter-id combos that run
        ' from x = 3 to 174.
        SetLocation(GetLabel27(Me), New System.Drawing.Point(0, 8))
        SetName(GetLabel27(Me), StringDecryptor.Strings2.GetString(53442))
        SetSize(GetLabel27(Me), New System.Drawing.Size(174, 24))
        ' 175 follows the S fixed value at 174. Like the other header labels, it only keeps the
        ' numbering continuous.
        SetTabIndex(GetLabel27(Me), 175)
        SetLabelText(GetLabel27(Me), StringDecryptor.Strings2.GetString(53460))
        SetLabelTextAlign(GetLabel27(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'SFixedValueEditor
        '
        SetLocation(GetSFixedValueEditor(Me), New System.Drawing.Point(180, 168))
        SetName(GetSFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53528))
        ' Fixed-value editors are 21 high, one pixel less than the 22-high combos on the same row.
        ' Their bottom edges are therefore one pixel higher than those of the combos beside them.
        SetSize(GetSFixedValueEditor(Me), New System.Drawing.Size(98, 21))
        ' 174 directly follows the S parameter combo at 173. Tab goes from the S combo straight to
        ' its fixed value rather than down a column.
        SetTabIndex(GetSFixedValueEditor(Me), 174)
        ' The editor's starting Text is set while it is still held by StartInit. That hold ends
        ' with the matching EndInitialize further down.
        SetEditorText(GetSFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53562))
        '
        'SDesParamIdCombo
        '
        SetDataMember(GetSDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(53598))
        SetDisplayMember(GetSDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(53612))
        ' The parameter-id column spans x = 3 to 174 (width 171). The fixed-value column starts 6
        ' pixels later at 180 and ends at 278.
        SetLocation(GetSDesParamIdCombo(Me), New System.Drawing.Point(3, 168))
        SetMaxDropDownItems(GetSDesParamIdCombo(Me), 15)
        SetName(GetSDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(53636))
        ' 171 wide, one pixel narrower than the 172-wide table-column combos in the third column.
        SetSize(GetSDesParamIdCombo(Me), New System.Drawing.Size(171, 22))
        SetTabIndex(GetSDesParamIdCombo(Me), 173)
        SetComboText(GetSDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(53670))
        SetValueMember(GetSDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(53696))
        '
        'PFixedValueEditor
        '
        SetLocation(GetPFixedValueEditor(Me), New System.Drawing.Point(180, 136))
        SetName(GetPFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53716))
        SetSize(GetPFixedValueEditor(Me), New System.Drawing.Size(98, 21))
        SetTabIndex(GetPFixedValueEditor(Me), 172)
        SetEditorText(GetPFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53750))
        '
        'ZFixedValueEditor
        '
        SetLocation(GetZFixedValueEditor(Me), New System.Drawing.Point(180, 104))
        SetName(GetZFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53786))
        SetSize(GetZFixedValueEditor(Me), New System.Drawing.Size(98, 21))
        SetTabIndex(GetZFixedValueEditor(Me), 171)
        SetEditorText(GetZFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53820))
        '
        'YFixedValueEditor
        '
        SetLocation(GetYFixedValueEditor(Me), New System.Drawing.Point(180, 72))
        SetName(GetYFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53856))
        SetSize(GetYFixedValueEditor(Me), New System.Drawing.Size(98, 21))
        SetTabIndex(GetYFixedValueEditor(Me), 170)
        SetEditorText(GetYFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53890))
        '
        'XFixedValueEditor
        '
        SetLocation(GetXFixedValueEditor(Me), New System.Drawing.Point(180, 40))
        SetName(GetXFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53926))
        SetSize(GetXFixedValueEditor(Me), New System.Drawing.Size(98, 21))
        ' The X fixed value at 169 comes right after the P parameter combo at 168. Tab moves from
        ' the bottom of the parameter column to the top of the fixed-value column.
        SetTabIndex(GetXFixedValueEditor(Me), 169)
        SetEditorText(GetXFixedValueEditor(Me), StringDecryptor.Strings2.GetString(53960))
        '
        'PDesParamIdCombo
        '
        SetDataMember(GetPDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(53996))
        SetDisplayMember(GetPDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54010))
        SetLocation(GetPDesParamIdCombo(Me), New System.Drawing.Point(3, 136))
        SetMaxDropDownItems(GetPDesParamIdCombo(Me), 15)
        SetName(GetPDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54034))
        SetSize(GetPDesParamIdCombo(Me), New System.Drawing.Size(171, 22))
        SetTabIndex(GetPDesParamIdCombo(Me), 168)
        SetComboText(GetPDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54068))
        SetValueMember(GetPDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54094))
        '
        'ZDesParamIdCombo
        '
        SetDataMember(GetZDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54114))
        SetDisplayMember(GetZDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54128))
        SetLocation(GetZDesParamIdCombo(Me), New System.Drawing.Point(3, 104))
        SetMaxDropDownItems(GetZDesParamIdCombo(Me), 15)
        SetName(GetZDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54152))
        SetSize(GetZDesParamIdCombo(Me), New System.Drawing.Size(171, 22))
        SetTabIndex(GetZDesParamIdCombo(Me), 167)
        SetComboText(GetZDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54186))
        SetValueMember(GetZDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54212))
        '
        'YDesParamIdCombo
        '
        SetDataMember(GetYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54232))
        SetDisplayMember(GetYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54246))
        SetLocation(GetYDesParamIdCombo(Me), New System.Drawing.Point(3, 72))
        SetMaxDropDownItems(GetYDesParamIdCombo(Me), 15)
        SetName(GetYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54270))
        SetSize(GetYDesParamIdCombo(Me), New System.Drawing.Size(171, 22))
        SetTabIndex(GetYDesParamIdCombo(Me), 166)
        SetComboText(GetYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54304))
        SetValueMember(GetYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54330))
        '
        'XDesParamIdCombo
        '
        SetDataMember(GetXDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54350))
        SetDisplayMember(GetXDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54364))
        ' The parameter combos share x = 3 and step down by 32 pixels: X 40, Y 72, Z 104, P 136, S
        ' 168.
        SetLocation(GetXDesParamIdCombo(Me), New System.Drawing.Point(3, 40))
        SetMaxDropDownItems(GetXDesParamIdCombo(Me), 15)
        SetName(GetXDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54388))
        SetSize(GetXDesParamIdCombo(Me), New System.Drawing.Size(171, 22))
        ' 165 is the lowest TabIndex in DesParam1Panel, so focus entering the panel by Tab lands
        ' first on this combo.
        SetTabIndex(GetXDesParamIdCombo(Me), 165)
        SetComboText(GetXDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54422))
        SetValueMember(GetXDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(54448))
        '
        'Label17
        '
        SetFont(GetLabel17(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(54468), 8.25F))
        ' 52 + 176 = 228, the same right edge as the name editors (120 + 108). The header spans
        ' the label-and-editor block it heads.
        SetLocation(GetLabel17(Me), New System.Drawing.Point(52, 8))
        SetName(GetLabel17(Me), StringDecryptor.Strings2.GetString(54482))
        SetSize(GetLabel17(Me), New System.Drawing.Size(176, 24))
        ' 144 is the highest index in ParamPanel's name column and sits just below
        ' DesParam1Panel's 145. Label17 itself is never a focus stop.
        SetTabIndex(GetLabel17(Me), 144)
        SetLabelText(GetLabel17(Me), StringDecryptor.Strings2.GetString(54500))
        SetLabelTextAlign(GetLabel17(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'SNameEditor
        '
        SetAnchor(GetSNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        ' Top, Left and Right anchors make the editor stretch with ParamPanel while keeping its
        ' 475-pixel distance (703 − 228) to the panel's right edge. On an 803-wide page it ends at
        ' 328, and DesParam1Panel starts at 334, so the 6-pixel gap is kept.
        SetLocation(GetSNameEditor(Me), New System.Drawing.Point(120, 168))
        SetName(GetSNameEditor(Me), StringDecryptor.Strings2.GetString(54564))
        SetSize(GetSNameEditor(Me), New System.Drawing.Size(108, 21))
        SetTabIndex(GetSNameEditor(Me), 141)
        SetEditorText(GetSNameEditor(Me), StringDecryptor.Strings2.GetString(54586))
        '
        'SLabel
        '
        SetFont(GetSLabel(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(54622), 8.25F))
        ' 16 + 88 = 104, the same right edge as the 64-wide labels at x = 40. With right-aligned
        ' text, all five labels end 16 pixels before the editors at x = 120.
        SetLocation(GetSLabel(Me), New System.Drawing.Point(16, 168))
        SetName(GetSLabel(Me), StringDecryptor.Strings2.GetString(54636))
        ' SLabel is 88 x 16, while the X, Y, Z and P labels are 64 x 16. Its middle at 168 + 8 =
        ' 176 sits 2.5 pixels above the editor's middle at 168 + 10.5.
        SetSize(GetSLabel(Me), New System.Drawing.Size(88, 16))
        SetTabIndex(GetSLabel(Me), 140)
        SetLabelText(GetSLabel(Me), StringDecryptor.Strings2.GetString(54648))
        ' MiddleRight pushes the text against the label's right edge at x = 104 on every row,
        ' whichever of the two label widths is used.
        SetLabelTextAlign(GetSLabel(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'PNameEditor
        '
        SetAnchor(GetPNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        SetLocation(GetPNameEditor(Me), New System.Drawing.Point(120, 136))
        SetName(GetPNameEditor(Me), StringDecryptor.Strings2.GetString(54678))
        SetSize(GetPNameEditor(Me), New System.Drawing.Size(108, 21))
        ' Name editors take TabIndex 29 (X), 31 (Y), 33 (Z), 37 (P) and 141 (S). These values rise
        ' in row order, so Tab moves down the column. Each label takes the index one below its
        ' editor.
        SetTabIndex(GetPNameEditor(Me), 37)
        SetEditorText(GetPNameEditor(Me), StringDecryptor.Strings2.GetString(54700))
        '
        'Label5
        '
        SetFont(GetLabel5(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(54736), 8.25F))
        ' Label5 labels the P row. Unlike lblX, lblY, lblZ and lblS, it is stored in the field
        ' Label5.
        SetLocation(GetLabel5(Me), New System.Drawing.Point(40, 136))
        SetName(GetLabel5(Me), StringDecryptor.Strings2.GetString(54750))
        SetSize(GetLabel5(Me), New System.Drawing.Size(64, 16))
        SetTabIndex(GetLabel5(Me), 36)
        SetLabelText(GetLabel5(Me), StringDecryptor.Strings2.GetString(54766))
        SetLabelTextAlign(GetLabel5(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'ZNameEditor
        '
        SetAnchor(GetZNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        SetLocation(GetZNameEditor(Me), New System.Drawing.Point(120, 104))
        SetName(GetZNameEditor(Me), StringDecryptor.Strings2.GetString(54782))
        SetSize(GetZNameEditor(Me), New System.Drawing.Size(108, 21))
        SetTabIndex(GetZNameEditor(Me), 33)
        SetEditorText(GetZNameEditor(Me), StringDecryptor.Strings2.GetString(54804))
        '
        'ZLabel
        '
        SetFont(GetZLabel(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(54840), 8.25F))
        SetLocation(GetZLabel(Me), New System.Drawing.Point(40, 104))
        SetName(GetZLabel(Me), StringDecryptor.Strings2.GetString(54854))
        SetSize(GetZLabel(Me), New System.Drawing.Size(64, 16))
        SetTabIndex(GetZLabel(Me), 32)
        SetLabelText(GetZLabel(Me), StringDecryptor.Strings2.GetString(54866))
        SetLabelTextAlign(GetZLabel(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'YNameEditor
        '
        SetAnchor(GetYNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        SetLocation(GetYNameEditor(Me), New System.Drawing.Point(120, 72))
        SetName(GetYNameEditor(Me), StringDecryptor.Strings2.GetString(54882))
        SetSize(GetYNameEditor(Me), New System.Drawing.Size(108, 21))
        SetTabIndex(GetYNameEditor(Me), 31)
        SetEditorText(GetYNameEditor(Me), StringDecryptor.Strings2.GetString(54904))
        '
        'YLabel
        '
        SetFont(GetYLabel(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(54940), 8.25F))
        SetLocation(GetYLabel(Me), New System.Drawing.Point(40, 72))
        SetName(GetYLabel(Me), StringDecryptor.Strings2.GetString(54954))
        SetSize(GetYLabel(Me), New System.Drawing.Size(64, 16))
        SetTabIndex(GetYLabel(Me), 30)
        SetLabelText(GetYLabel(Me), StringDecryptor.Strings2.GetString(54966))
        SetLabelTextAlign(GetYLabel(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'XNameEditor
        '
        SetAnchor(GetXNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        ' The X name editor at (120, 40) starts the first row, 8 pixels below Label17's bottom at
        ' 8 + 24 = 32.
        SetLocation(GetXNameEditor(Me), New System.Drawing.Point(120, 40))
        SetName(GetXNameEditor(Me), StringDecryptor.Strings2.GetString(54982))
        SetSize(GetXNameEditor(Me), New System.Drawing.Size(108, 21))
        SetTabIndex(GetXNameEditor(Me), 29)
        SetEditorText(GetXNameEditor(Me), StringDecryptor.Strings2.GetString(55004))
        '
        'XLabel
        '
        SetFont(GetXLabel(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(55040), 8.25F))
        SetLocation(GetXLabel(Me), New System.Drawing.Point(40, 40))
        SetName(GetXLabel(Me), StringDecryptor.Strings2.GetString(55054))
        SetSize(GetXLabel(Me), New System.Drawing.Size(64, 16))
        ' 28 is the lowest TabIndex in ParamPanel. Focus entering the panel goes to XNameEditor at
        ' 29, the first child there that can take focus.
        SetTabIndex(GetXLabel(Me), 28)
        SetLabelText(GetXLabel(Me), StringDecryptor.Strings2.GetString(55066))
        SetLabelTextAlign(GetXLabel(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'TabPageControl1
        '
        AddControl(GetChildControls(GetTabPageControl1(Me)), GetDesParam2Panel(Me))
        ' Label43, Label44, Label45 and the two name editors are children of the page itself.
        ' Their TabIndex values are compared directly with the panel's 170.
        AddControl(GetChildControls(GetTabPageControl1(Me)), GetLabel43(Me))
        AddControl(GetChildControls(GetTabPageControl1(Me)), GetVyNameEditor(Me))
        AddControl(GetChildControls(GetTabPageControl1(Me)), GetLabel44(Me))
        AddControl(GetChildControls(GetTabPageControl1(Me)), GetVxNameEditor(Me))
        AddControl(GetChildControls(GetTabPageControl1(Me)), GetLabel45(Me))
        ' This is the only page of TabControl5 not parked at (-10000, -10000). Its x of 69 leaves
        ' room for the tab strip on the left.
        SetLocation(GetTabPageControl1(Me), New System.Drawing.Point(69, 1))
        SetName(GetTabPageControl1(Me), StringDecryptor.Strings2.GetString(55082))
        SetSize(GetTabPageControl1(Me), New System.Drawing.Size(703, 502))
        '
        'DesParam2Panel
        '
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetLabel48(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetVyFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetVxFixedValueEditor(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetLabel41(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetVyDesTableColIdCombo(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetVxDesTableColIdCombo(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetLabel42(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetVYDesParamIdCombo(Me))
        AddControl(GetChildControls(GetDesParam2Panel(Me)), GetVxDesParamIdCombo(Me))
        ' Dock Right keeps x at the page width minus 476, which is 703 − 476 = 227 here. The gap
        ' to the name editors therefore holds as the page widens, because they are anchored Left
        ' and Right.
        SetDock(GetDesParam2Panel(Me), System.Windows.Forms.DockStyle.Right)
        ' 227 + 476 = 703, so the panel fills the page from x = 227 to the right edge and runs the
        ' full 502 height.
        SetLocation(GetDesParam2Panel(Me), New System.Drawing.Point(227, 0))
        SetName(GetDesParam2Panel(Me), StringDecryptor.Strings2.GetString(55126))
        ' Dock Right replaces the 502 height with the page height, so only the 476 width from this
        ' line is kept as the page resizes.
        SetSize(GetDesParam2Panel(Me), New System.Drawing.Size(476, 502))
        SetTabIndex(GetDesParam2Panel(Me), 170)
        '
        'Label48
        '
        SetFont(GetLabel48(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(55158), 8.25F))
        ' Top 36 + height 47 = 83, the same bottom edge as the 24-high headers at y = 59 (59 +
        ' 24). This header is taller, and all headers end on one line.
        SetLocation(GetLabel48(Me), New System.Drawing.Point(395, 36))
        SetName(GetLabel48(Me), StringDecryptor.Strings2.GetString(55172))
        ' Label48 is 79 wide, matching the fixed-value editors below it at x = 395, which end at
        ' 474 inside the 476-pixel panel.
        SetSize(GetLabel48(Me), New System.Drawing.Size(79, 47))
        ' The header indices in this panel (179, 182, 185) are interleaved with the control
        ' indices, but they are never focus stops.
        SetTabIndex(GetLabel48(Me), 185)
        SetLabelText(GetLabel48(Me), StringDecryptor.Strings2.GetString(55190))
        SetLabelTextAlign(GetLabel48(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'VyFixedValueEditor
        '
        SetLocation(GetVyFixedValueEditor(Me), New System.Drawing.Point(395, 123))
        SetName(GetVyFixedValueEditor(Me), StringDecryptor.Strings2.GetString(55262))
        SetSize(GetVyFixedValueEditor(Me), New System.Drawing.Size(79, 21))
        ' Tab order in the panel runs Vx parameter 177, Vy parameter 178, Vx column 180, Vy column
        ' 181, Vx fixed 183, Vy fixed 184. Focus moves down each column before moving right.
        SetTabIndex(GetVyFixedValueEditor(Me), 184)
        SetEditorText(GetVyFixedValueEditor(Me), StringDecryptor.Strings2.GetString(55298))
        '
        'VxFixedValueEditor
        '
        SetLocation(GetVxFixedValueEditor(Me), New System.Drawing.Point(395, 91))
        SetName(GetVxFixedValueEditor(Me), StringDecryptor.Strings2.GetString(55334))
        SetSize(GetVxFixedValueEditor(Me), New System.Drawing.Size(79, 21))
        SetTabIndex(GetVxFixedValueEditor(Me), 183)
        SetEditorText(GetVxFixedValueEditor(Me), StringDecryptor.Strings2.GetString(55370))
        '
        'Label41
        '
        SetFont(GetLabel41(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(55406), 8.25F))
        ' Label41 at x = 203, 184 wide, heads the table-column combos, which span 203 to 387.
        SetLocation(GetLabel41(Me), New System.Drawing.Point(203, 59))
        SetName(GetLabel41(Me), StringDecryptor.Strings2.GetString(55420))
        SetSize(GetLabel41(Me), New System.Drawing.Size(184, 24))
        SetTabIndex(GetLabel41(Me), 182)
        SetLabelText(GetLabel41(Me), StringDecryptor.Strings2.GetString(55438))
        SetLabelTextAlign(GetLabel41(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'VyDesTableColIdCombo
        '
        SetDataMember(GetVyDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55480))
        SetDisplayMember(GetVyDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55494))
        ' Three columns inside the 476-pixel panel: parameter-id combos 3–187, table-column combos
        ' 203–387 and fixed values 395–474. Each pair is separated by a gap of 16 or 8 pixels.
        SetLocation(GetVyDesTableColIdCombo(Me), New System.Drawing.Point(203, 123))
        SetMaxDropDownItems(GetVyDesTableColIdCombo(Me), 15)
        SetName(GetVyDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55518))
        ' At 184 wide, these table-column combos are 12 pixels wider than the 172-wide ones on the
        ' first page.
        SetSize(GetVyDesTableColIdCombo(Me), New System.Drawing.Size(184, 22))
        SetTabIndex(GetVyDesTableColIdCombo(Me), 181)
        SetComboText(GetVyDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55560))
        SetValueMember(GetVyDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55586))
        '
        'VxDesTableColIdCombo
        '
        SetDataMember(GetVxDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55606))
        SetDisplayMember(GetVxDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55620))
        SetLocation(GetVxDesTableColIdCombo(Me), New System.Drawing.Point(203, 91))
        SetMaxDropDownItems(GetVxDesTableColIdCombo(Me), 15)
        SetName(GetVxDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55644))
        SetSize(GetVxDesTableColIdCombo(Me), New System.Drawing.Size(184, 22))
        SetTabIndex(GetVxDesTableColIdCombo(Me), 180)
        SetComboText(GetVxDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55686))
        SetValueMember(GetVxDesTableColIdCombo(Me), StringDecryptor.Strings2.GetString(55712))
        '
        'Label42
        '
        SetFont(GetLabel42(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(55732), 8.25F))
        ' Label42 at (3, 59), 184 wide, heads the parameter-id combos, which span x = 3 to 187.
        SetLocation(GetLabel42(Me), New System.Drawing.Point(3, 59))
        SetName(GetLabel42(Me), StringDecryptor.Strings2.GetString(55746))
        SetSize(GetLabel42(Me), New System.Drawing.Size(184, 24))
        SetTabIndex(GetLabel42(Me), 179)
        SetLabelText(GetLabel42(Me), StringDecryptor.Strings2.GetString(55764))
        SetLabelTextAlign(GetLabel42(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'VYDesParamIdCombo
        '
        SetDataMember(GetVYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55828))
        SetDisplayMember(GetVYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55842))
        SetLocation(GetVYDesParamIdCombo(Me), New System.Drawing.Point(3, 123))
        SetMaxDropDownItems(GetVYDesParamIdCombo(Me), 15)
        SetName(GetVYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55866))
        SetSize(GetVYDesParamIdCombo(Me), New System.Drawing.Size(184, 22))
        SetTabIndex(GetVYDesParamIdCombo(Me), 178)
        SetComboText(GetVYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55902))
        SetValueMember(GetVYDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55928))
        '
        'VxDesParamIdCombo
        '
        SetDataMember(GetVxDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55948))
        SetDisplayMember(GetVxDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55962))
        ' The Vx row at y = 91 starts 8 pixels below the headers' common bottom at 83.
        SetLocation(GetVxDesParamIdCombo(Me), New System.Drawing.Point(3, 91))
        SetMaxDropDownItems(GetVxDesParamIdCombo(Me), 15)
        SetName(GetVxDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(55986))
        SetSize(GetVxDesParamIdCombo(Me), New System.Drawing.Size(184, 22))
        ' 177 is the lowest TabIndex in DesParam2Panel, so focus entering the panel by Tab lands
        ' here first.
        SetTabIndex(GetVxDesParamIdCombo(Me), 177)
        SetComboText(GetVxDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(56022))
        SetValueMember(GetVxDesParamIdCombo(Me), StringDecryptor.Strings2.GetString(56048))
        '
        'Label43
        '
        SetFont(GetLabel43(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(56068), 8.25F))
        ' Label43 starts at x = 93, the name editors' left edge, and is 128 wide, their width, so
        ' it spans exactly the name column.
        SetLocation(GetLabel43(Me), New System.Drawing.Point(93, 59))
        SetName(GetLabel43(Me), StringDecryptor.Strings2.GetString(56082))
        SetSize(GetLabel43(Me), New System.Drawing.Size(128, 24))
        ' 169 is the highest index on the page below the panel's 170. The name editors (164, 166)
        ' come before the whole panel in tab order.
        SetTabIndex(GetLabel43(Me), 169)
        SetLabelText(GetLabel43(Me), StringDecryptor.Strings2.GetString(56100))
        SetLabelTextAlign(GetLabel43(Me), System.Drawing.ContentAlignment.MiddleLeft)
        '
        'VyNameEditor
        '
        SetAnchor(GetVyNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        ' The editor spans x = 93 to 221, ending 6 pixels before DesParam2Panel at 227. This is
        ' the same gap as on the first page.
        SetLocation(GetVyNameEditor(Me), New System.Drawing.Point(93, 123))
        SetName(GetVyNameEditor(Me), StringDecryptor.Strings2.GetString(56132))
        SetSize(GetVyNameEditor(Me), New System.Drawing.Size(128, 21))
        ' 166 for Vy after 164 for Vx keeps the rows in top-to-bottom order. Each label takes the
        ' index one below its editor (163, 165).
        SetTabIndex(GetVyNameEditor(Me), 166)
        SetEditorText(GetVyNameEditor(Me), StringDecryptor.Strings2.GetString(56156))
        '
        'Label44
        '
        SetFont(GetLabel44(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(56192), 8.25F))
        ' Label44 labels the Vy row. Its x of 13 plus width 64 gives 77, leaving 16 pixels before
        ' the editor at 93, the same spacing as the first page's labels ending at 104 and editors
        ' at 120.
        SetLocation(GetLabel44(Me), New System.Drawing.Point(13, 123))
        SetName(GetLabel44(Me), StringDecryptor.Strings2.GetString(56206))
        SetSize(GetLabel44(Me), New System.Drawing.Size(64, 16))
        SetTabIndex(GetLabel44(Me), 165)
        SetLabelText(GetLabel44(Me), StringDecryptor.Strings2.GetString(56224))
        SetLabelTextAlign(GetLabel44(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'VxNameEditor
        '
        SetAnchor(GetVxNameEditor(Me), System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        SetLocation(GetVxNameEditor(Me), New System.Drawing.Point(93, 91))
        SetName(GetVxNameEditor(Me), StringDecryptor.Strings2.GetString(56240))
        SetSize(GetVxNameEditor(Me), New System.Drawing.Size(128, 21))
        SetTabIndex(GetVxNameEditor(Me), 164)
        SetEditorText(GetVxNameEditor(Me), StringDecryptor.Strings2.GetString(56264))
        '
        'Label45
        '
        SetFont(GetLabel45(Me), New System.Drawing.Font(StringDecryptor.Strings2.GetString(56300), 8.25F))
        SetLocation(GetLabel45(Me), New System.Drawing.Point(13, 91))
        SetName(GetLabel45(Me), StringDecryptor.Strings2.GetString(56314))
        SetSize(GetLabel45(Me), New System.Drawing.Size(64, 16))
        SetTabIndex(GetLabel45(Me), 163)
        SetLabelText(GetLabel45(Me), StringDecryptor.Strings2.GetString(56332))
        SetLabelTextAlign(GetLabel45(Me), System.Drawing.ContentAlignment.MiddleRight)
        '
        'TabPageControl4
        '
        AddControl(GetChildControls(GetTabPageControl4(Me)), GetParamGrid(Me))
        AddControl(GetChildControls(GetTabPageControl4(Me)), GetPanel7(Me))
        SetLocation(GetTabPageControl4(Me), New System.Drawing.Point(-10000, -10000))
        SetName(GetTabPageControl4(Me), StringDecryptor.Strings2.GetString(56348))
        SetSize(GetTabPageControl4(Me), New System.Drawing.Size(703, 502))
        '
        'ParamGrid
        '
        SetDock(GetParamGrid(Me), System.Windows.Forms.DockStyle.Fill)
        SetLocation(GetParamGrid(Me), New System.Drawing.Point(0, 0))
        SetName(GetParamGrid(Me), StringDecryptor.Strings2.GetString(56392))
        ' 462 + 40 = 502: the grid height plus the button strip equals the page height, and the
        ' panel starts at y = 462.
        SetSize(GetParamGrid(Me), New System.Drawing.Size(703, 462))
        ' TabIndex 10 against Panel7's 11 puts the grid ahead of the buttons in tab order on this
        ' page.
        SetTabIndex(GetParamGrid(Me), 10)
        ' The grid's Text goes through SetControlText, the helper that takes any Control.
        SetControlText(GetParamGrid(Me), StringDecryptor.Strings2.GetString(56416))
        '
        'Panel7
        '
        AddControl(GetChildControls(GetPanel7(Me)), GetDeleteParamButton(Me))
        AddControl(GetChildControls(GetPanel7(Me)), GetAddParamButton(Me))
        ' Dock Bottom keeps the 40-pixel height and takes the page width. The location (0, 462) is
        ' recomputed as the page height minus 40.
        SetDock(GetPanel7(Me), System.Windows.Forms.DockStyle.Bottom)
        SetLocation(GetPanel7(Me), New System.Drawing.Point(0, 462))
        SetName(GetPanel7(Me), StringDecryptor.Strings2.GetString(56428))
        SetSize(GetPanel7(Me), New System.Drawing.Size(703, 40))
        SetTabIndex(GetPanel7(Me), 11)
        '
        'DeleteParamButton
        '
        SetAnchor(GetDeleteParamButton(Me), System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        ' Delete spans 539–612, a 7-pixel gap follows, and Add spans 619–695, leaving 8 pixels to
        ' the 703 edge. Vertically, 8 + 24 + 8 = 40, the panel height.
        SetLocation(GetDeleteParamButton(Me), New System.Drawing.Point(539, 8))
        SetName(GetDeleteParamButton(Me), StringDecryptor.Strings2.GetString(56444))
        SetSize(GetDeleteParamButton(Me), New System.Drawing.Size(73, 24))
        SetTabIndex(GetDeleteParamButton(Me), 5)
        SetControlBaseText(GetDeleteParamButton(Me), StringDecryptor.Strings2.GetString(56470))
        '
        'AddParamButton
        '
        SetAnchor(GetAddParamButton(Me), System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        ' With Bottom and Right anchors inside the 40-high panel, only the right-edge distances
        ' matter. Add keeps 703 − 695 = 8 pixels and Delete 703 − 612 = 91, so both slide right
        ' together when the page widens.
        SetLocation(GetAddParamButton(Me), New System.Drawing.Point(619, 8))
        SetName(GetAddParamButton(Me), StringDecryptor.Strings2.GetString(56486))
        SetSize(GetAddParamButton(Me), New System.Drawing.Size(76, 24))
        ' Add has TabIndex 2 and Delete 5, so Add takes focus first even though Delete sits to its
        ' left.
        SetTabIndex(GetAddParamButton(Me), 2)
        SetControlBaseText(GetAddParamButton(Me), StringDecryptor.Strings2.GetString(56512))
        '
        'TabControl5
        '
        AddControl(GetChildControls(GetTabControl5(Me)), GetSharedControlsPage5(Me))
        AddControl(GetChildControls(GetTabControl5(Me)), GetTabPageControl25(Me))
        AddControl(GetChildControls(GetTabControl5(Me)), GetTabPageControl1(Me))
        AddControl(GetChildControls(GetTabControl5(Me)), GetTabPageControl4(Me))
        ' Dock Fill makes TabControl5 follow the form's client area. The location and the 775 x
        ' 506 size below are starting values that the form's layout recomputes.
        SetDock(GetTabControl5(Me), System.Windows.Forms.DockStyle.Fill)
        SetLocation(GetTabControl5(Me), New System.Drawing.Point(0, 0))
        SetName(GetTabControl5(Me), StringDecryptor.Strings2.GetString(56530))
        ' Appearance1 carries only this font-bold setting.
        SetFontBoldAsString(GetAppearanceFontData(Appearance1), StringDecryptor.Strings2.GetString(56566))
        ' Only the selected tab of TabControl5 gets Appearance1. Unselected tabs keep the default
        ' font.
        SetSelectedTabAppearance(GetTabControl5(Me), Appearance1)
        ' As with TabControl3, the shared page is both a child and the SharedControlsPage.
        ' SharedControlsPage5 receives no controls here, so nothing is shown across all three
        ' outer tabs.
        SetSharedControlsPage(GetTabControl5(Me), GetSharedControlsPage5(Me))
        SetSize(GetTabControl5(Me), New System.Drawing.Size(775, 506))
        ' TabIndex 1 orders TabControl5 among the form's children, and it is the only child this
        ' method adds to the form.
        SetTabIndex(GetTabControl5(Me), 1)
        ' LeftTop puts the outer tabs in a column down the left side. This column is where the 72
        ' pixels between the 775 control width and the 703 page width go.
        SetTabOrientation(GetTabControl5(Me), Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop)
        ' Only the three outer tabs get keys. The five value-list tabs can be reached only by
        ' position in TabControl3's tab collection.
        SetTabKey(UltraTab6, StringDecryptor.Strings2.GetString(56578))
        ' UltraTab6 pairs with TabPageControl25 (ParamPanel and the value lists), UltraTab7 with
        ' TabPageControl1, and UltraTab8 with TabPageControl4 (grid and buttons).
        SetTabPage(UltraTab6, GetTabPageControl25(Me))
        SetTabText(UltraTab6, StringDecryptor.Strings2.GetString(56584))
        SetTabKey(UltraTab7, StringDecryptor.Strings2.GetString(56598))
        SetTabPage(UltraTab7, GetTabPageControl1(Me))
        SetTabText(UltraTab7, StringDecryptor.Strings2.GetString(56604))
        SetTabKey(UltraTab8, StringDecryptor.Strings2.GetString(56624))
        SetTabPage(UltraTab8, GetTabPageControl4(Me))
        SetTabText(UltraTab8, StringDecryptor.Strings2.GetString(56630))
        ' UltraTab6 lands at index 0, UltraTab7 at 1 and UltraTab8 at 2. Each can also be looked
        ' up by the Key set just above.
        AddTabRange(GetTabs(GetTabControl5(Me)), New UltraTab() {UltraTab6, UltraTab7, UltraTab8})
        ' The tab text stays horizontal even though the tabs run down the left side.
        SetTabTextOrientation(GetTabControl5(Me), Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal)
        '
        'SharedControlsPage5
        '
        SetLocation(GetSharedControlsPage5(Me), New System.Drawing.Point(-10000, -10000))
        ' SharedControlsPage5 uses the outer page size 703 x 502 and stays parked like
        ' SharedControlsPage3.
        SetName(GetSharedControlsPage5(Me), StringDecryptor.Strings2.GetString(56654))
        SetSize(GetSharedControlsPage5(Me), New System.Drawing.Size(703, 502))
        '
        'frmSubCatParamDef
        '
        SetAutoScaleDimensions(Me, New System.Drawing.SizeF(6.0F, 14.0F))
        SetAutoScaleMode(Me, System.Windows.Forms.AutoScaleMode.Font)
        ' Caption is a member of this form's type and is separate from the standard Text set by
        ' SetFormText below. Each gets its own key.
        SetFormCaption(Me, StringDecryptor.Strings2.GetString(56712))
        ' 775 x 506 equals TabControl5's size, which is docked Fill and covers the whole client
        ' area.
        SetClientSize(Me, New System.Drawing.Size(775, 506))
        ' TabControl5 is added to the form only after every page, panel and tab inside it has been
        ' filled. It enters the form's Controls collection complete.
        AddControl(GetChildControls(Me), GetTabControl5(Me))
        ' With no border style the form has no frame, so its client size is also its full window
        ' size.
        SetFormBorderStyle(Me, System.Windows.Forms.FormBorderStyle.None)
        ' The form's own Name comes from a key lookup in the same way as every child's Name.
        SetName(Me, StringDecryptor.Strings2.GetString(56748))
        SetFormText(Me, StringDecryptor.Strings2.GetString(56786))
        ' The two data sets finish initialisation before any combo does, in the same order they
        ' were started.
        EndInitialize(dsForm)
        EndInitialize(dsCombo)
        ' Passing False releases the hold without an immediate layout pass. Pending layout runs
        ' later, either when the control is next laid out or through ApplyControlLayout.
        ResumeControlLayout(GetTabPageControl17(Me), False)
        ResumeControlLayout(GetTabPageControl18(Me), False)
        ResumeControlLayout(GetTabPageControl19(Me), False)
        ResumeControlLayout(GetTabPageControl20(Me), False)
        ResumeControlLayout(GetTabPageControl21(Me), False)
        ResumeControlLayout(GetTabPageControl25(Me), False)
        ' TabControl3 ends initialisation after its five pages and TabPageControl25 have been
        ' resumed, so its tabs and pages are settled when EndInit runs.
        EndInitialize(GetTabControl3(Me))
        ResumeControlLayout(GetTabControl3(Me), False)
        ResumeControlLayout(GetParamPanel(Me), False)
        ' Only the four containers whose children are placed by coordinates and anchors get an
        ' explicit layout pass after release: ParamPanel, DesParam1Panel, TabPageControl1 and
        ' DesParam2Panel.
        ApplyControlLayout(GetParamPanel(Me))
        ResumeControlLayout(GetDesParam1Panel(Me), False)
        ApplyControlLayout(GetDesParam1Panel(Me))
        ' The first page's combos and editors end initialisation in the same order they started.
        ' This happens after both their containers have been resumed and laid out.
        EndInitialize(GetPDesTableColIdCombo(Me))
        EndInitialize(GetZDesTableColIdCombo(Me))
        EndInitialize(GetYDesTableColIdCombo(Me))
        EndInitialize(GetXDesTableColIdCombo(Me))
        EndInitialize(GetSFixedValueEditor(Me))
        EndInitialize(GetSDesParamIdCombo(Me))
        EndInitialize(GetPFixedValueEditor(Me))
        EndInitialize(GetZFixedValueEditor(Me))
        EndInitialize(GetYFixedValueEditor(Me))
        EndInitialize(GetXFixedValueEditor(Me))
        EndInitialize(GetPDesParamIdCombo(Me))
        EndInitialize(GetZDesParamIdCombo(Me))
        EndInitialize(GetYDesParamIdCombo(Me))
        EndInitialize(GetXDesParamIdCombo(Me))
        EndInitialize(GetSNameEditor(Me))
        EndInitialize(GetPNameEditor(Me))
        EndInitialize(GetZNameEditor(Me))
        EndInitialize(GetYNameEditor(Me))
        EndInitialize(GetXNameEditor(Me))
        ResumeControlLayout(GetTabPageControl1(Me), False)
        ' TabPageControl1 gets an explicit layout pass because its labels and name editors sit
        ' directly on it, placed by coordinates and anchors.
        ApplyControlLayout(GetTabPageControl1(Me))
        ResumeControlLayout(GetDesParam2Panel(Me), False)
        ApplyControlLayout(GetDesParam2Panel(Me))
        EndInitialize(GetVyFixedValueEditor(Me))
        EndInitialize(GetVxFixedValueEditor(Me))
        EndInitialize(GetVyDesTableColIdCombo(Me))
        EndInitialize(GetVxDesTableColIdCombo(Me))
        EndInitialize(GetVYDesParamIdCombo(Me))
        EndInitialize(GetVxDesParamIdCombo(Me))
        EndInitialize(GetVyNameEditor(Me))
        EndInitialize(GetVxNameEditor(Me))
        ResumeControlLayout(GetTabPageControl4(Me), False)
        ' ParamGrid ends initialisation after TabPageControl4 has been resumed, so its EndInit
        ' runs with the grid already on its page.
        EndInitialize(GetParamGrid(Me))
        ' Panel7 is resumed without an ApplyControlLayout call, unlike ParamPanel, DesParam1Panel
        ' and DesParam2Panel.
        ResumeControlLayout(GetPanel7(Me), False)
        ' TabControl5 ends initialisation only after every page and control inside it has ended.
        ' Its own layout hold is released after that.
        EndInitialize(GetTabControl5(Me))
        ResumeControlLayout(GetTabControl5(Me), False)
        ' The form's layout hold is released last and without an immediate pass, so the first full
        ' layout runs with every child already placed and initialised.
        ResumeControlLayout(Me, False)
    End Sub

    ' Each control of the form is created into its field and read back from it by these helpers.
    Private Shared Sub SetTabPageControl17(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        ' The setters are Shared and take the form as f. They write into the instance passed in,
        ' which InitializeControls always gives as Me.
        f.UltraTabPageControl17 = c
    End Sub
    Private Shared Sub SetXmlList1(ByVal f As frmSubCatParamDef, ByVal c As Global.valrotix.[shared].win.ctlXMLVList)
        ' The XmlList helpers write the fields CtlXMLVList1 to CtlXMLVList5, in that order.
        f.CtlXMLVList1 = c
    End Sub
    Private Shared Sub SetTabPageControl18(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl18 = c
    End Sub
    Private Shared Sub SetXmlList2(ByVal f As frmSubCatParamDef, ByVal c As Global.valrotix.[shared].win.ctlXMLVList)
        f.CtlXMLVList2 = c
    End Sub
    Private Shared Sub SetTabPageControl19(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl19 = c
    End Sub
    Private Shared Sub SetXmlList3(ByVal f As frmSubCatParamDef, ByVal c As Global.valrotix.[shared].win.ctlXMLVList)
        f.CtlXMLVList3 = c
    End Sub
    Private Shared Sub SetTabPageControl20(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl20 = c
    End Sub
    Private Shared Sub SetXmlList4(ByVal f As frmSubCatParamDef, ByVal c As Global.valrotix.[shared].win.ctlXMLVList)
        f.CtlXMLVList4 = c
    End Sub
    Private Shared Sub SetTabPageControl21(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl21 = c
    End Sub
    Private Shared Sub SetXmlList5(ByVal f As frmSubCatParamDef, ByVal c As Global.valrotix.[shared].win.ctlXMLVList)
        f.CtlXMLVList5 = c
    End Sub
    Private Shared Sub SetTabPageControl25(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl25 = c
    End Sub
    Private Shared Sub SetTabControl3(ByVal f As frmSubCatParamDef, ByVal c As UltraTabControl)
        f.UltraTabControl3 = c
    End Sub
    Private Shared Sub SetSharedControlsPage3(ByVal f As frmSubCatParamDef, ByVal c As UltraTabSharedControlsPage)
        f.UltraTabSharedControlsPage3 = c
    End Sub
    Private Shared Sub SetParamPanel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Panel)
        ' SetParamPanel writes the field PanelPrm, and SetDesParam1Panel writes PanelDesParam1.
        ' The helper names do not always match the field names they set.
        f.PanelPrm = c
    End Sub
    Private Shared Sub SetDesParam1Panel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Panel)
        f.PanelDesParam1 = c
    End Sub
    Private Shared Sub SetPDesTableColIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        ' The combo helpers write fields named cmb_ plus a row letter plus DesTableColID or
        ' DesParamID. For example, SetPDesTableColIdCombo writes cmb_pDesTableColID.
        f.cmb_pDesTableColID = c
    End Sub
    Private Shared Sub SetZDesTableColIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_zDesTableColID = c
    End Sub
    Private Shared Sub SetLabel46(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label46 = c
    End Sub
    Private Shared Sub SetYDesTableColIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_yDesTableColID = c
    End Sub
    Private Shared Sub SetXDesTableColIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_xDesTableColID = c
    End Sub
    Private Shared Sub SetLabel28(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label28 = c
    End Sub
    Private Shared Sub SetLabel27(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label27 = c
    End Sub
    Private Shared Sub SetSFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        ' The fixed-value editors go to txt_ fields: txt_sFixedValue here and txt_pFixedValue,
        ' txt_zFixedValue, txt_yFixedValue and txt_xFixedValue below.
        f.txt_sFixedValue = c
    End Sub
    Private Shared Sub SetSDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_sDesParamID = c
    End Sub
    Private Shared Sub SetPFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_pFixedValue = c
    End Sub
    Private Shared Sub SetZFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_zFixedValue = c
    End Sub
    Private Shared Sub SetYFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_yFixedValue = c
    End Sub
    Private Shared Sub SetXFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_xFixedValue = c
    End Sub
    Private Shared Sub SetPDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_pDesParamID = c
    End Sub
    Private Shared Sub SetZDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_zDesParamID = c
    End Sub
    Private Shared Sub SetYDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_yDesParamID = c
    End Sub
    Private Shared Sub SetXDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_xDesParamID = c
    End Sub
    Private Shared Sub SetLabel17(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label17 = c
    End Sub
    Private Shared Sub SetSNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_sName = c
    End Sub
    Private Shared Sub SetSLabel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        ' SetSLabel writes lblS. The X, Y, Z and S labels go to lbl fields, while the P label goes
        ' to Label5.
        f.lblS = c
    End Sub
    Private Shared Sub SetPNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        ' The field is txt_pname. Visual Basic names are case-insensitive, so this lower-case
        ' spelling behaves exactly like any other casing of the same name.
        f.txt_pname = c
    End Sub
    Private Shared Sub SetLabel5(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label5 = c
    End Sub
    Private Shared Sub SetZNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_zName = c
    End Sub
    Private Shared Sub SetZLabel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.lblZ = c
    End Sub
    Private Shared Sub SetYNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_yName = c
    End Sub
    Private Shared Sub SetYLabel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.lblY = c
    End Sub
    Private Shared Sub SetXNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_xName = c
    End Sub
    Private Shared Sub SetXLabel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.lblX = c
    End Sub
    Private Shared Sub SetTabPageControl1(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl1 = c
    End Sub
    Private Shared Sub SetDesParam2Panel(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Panel)
        f.PanelDesParam2 = c
    End Sub
    Private Shared Sub SetLabel48(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label48 = c
    End Sub
    Private Shared Sub SetVyFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_vyFixedValue = c
    End Sub
    Private Shared Sub SetVxFixedValueEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        ' The field txt_vxfixedvalue is spelled in lower case after the prefix, but because Visual
        ' Basic names are case-insensitive, any casing of it refers to the same field.
        f.txt_vxfixedvalue = c
    End Sub
    Private Shared Sub SetLabel41(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label41 = c
    End Sub
    Private Shared Sub SetVyDesTableColIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_vyDesTableColID = c
    End Sub
    Private Shared Sub SetVxDesTableColIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_vxDesTableColID = c
    End Sub
    Private Shared Sub SetLabel42(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label42 = c
    End Sub
    Private Shared Sub SetVYDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        ' SetVYDesParamIdCombo writes cmb_vyDesParamID. The capital Y in the helper name has no
        ' effect, for the same case-insensitivity reason.
        f.cmb_vyDesParamID = c
    End Sub
    Private Shared Sub SetVxDesParamIdCombo(ByVal f As frmSubCatParamDef, ByVal c As UltraCombo)
        f.cmb_vxDesParamID = c
    End Sub
    Private Shared Sub SetLabel43(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label43 = c
    End Sub
    Private Shared Sub SetVyNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_vyname = c
    End Sub
    Private Shared Sub SetLabel44(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label44 = c
    End Sub
    Private Shared Sub SetVxNameEditor(ByVal f As frmSubCatParamDef, ByVal c As UltraTextEditor)
        f.txt_vxName = c
    End Sub
    Private Shared Sub SetLabel45(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Label)
        f.Label45 = c
    End Sub
    Private Shared Sub SetTabPageControl4(ByVal f As frmSubCatParamDef, ByVal c As UltraTabPageControl)
        f.UltraTabPageControl4 = c
    End Sub
    Private Shared Sub SetParamGrid(ByVal f As frmSubCatParamDef, ByVal c As UltraGrid)
        ' SetParamGrid writes UGridParam, the grid on the third outer page.
        f.UGridParam = c
    End Sub
    Private Shared Sub SetPanel7(ByVal f As frmSubCatParamDef, ByVal c As System.Windows.Forms.Panel)
        f.Panel7 = c
    End Sub
    Private Shared Sub SetDeleteParamButton(ByVal f As frmSubCatParamDef, ByVal c As Infragistics.Win.Misc.UltraButton)
        ' The Delete and Add buttons go to btnDelParam and btnAddParam.
        f.btnDelParam = c
    End Sub
    Private Shared Sub SetAddParamButton(ByVal f As frmSubCatParamDef, ByVal c As Infragistics.Win.Misc.UltraButton)
        f.btnAddParam = c
    End Sub
    Private Shared Sub SetTabControl5(ByVal f As frmSubCatParamDef, ByVal c As UltraTabControl)
        f.UltraTabControl5 = c
    End Sub
    Private Shared Sub SetSharedControlsPage5(ByVal f As frmSubCatParamDef, ByVal c As UltraTabSharedControlsPage)
        f.UltraTabSharedControlsPage5 = c
    End Sub
    Private Shared Function GetTabPageControl17(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        ' The getters only read their field. Before the matching setter has run, they return
        ' Nothing, and any helper that then uses the result throws NullReferenceException.
        Return f.UltraTabPageControl17
    End Function
    Private Shared Function GetTabPageControl18(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl18
    End Function
    Private Shared Function GetTabPageControl19(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl19
    End Function
    Private Shared Function GetTabPageControl20(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl20
    End Function
    Private Shared Function GetTabPageControl21(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl21
    End Function
    Private Shared Function GetTabPageControl25(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl25
    End Function
    Private Shared Function GetTabPageControl1(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl1
    End Function
    Private Shared Function GetTabPageControl4(ByVal f As frmSubCatParamDef) As UltraTabPageControl
        Return f.UltraTabPageControl4
    End Function
    Private Shared Function GetTabControl3(ByVal f As frmSubCatParamDef) As UltraTabControl
        Return f.UltraTabControl3
    End Function
    Private Shared Function GetSharedControlsPage3(ByVal f As frmSubCatParamDef) As UltraTabSharedControlsPage
        Return f.UltraTabSharedControlsPage3
    End Function
    Private Shared Function GetParamPanel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Panel
        ' GetParamPanel returns the PanelPrm field set by SetParamPanel.
        Return f.PanelPrm
    End Function
    Private Shared Function GetDesParam1Panel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Panel
        Return f.PanelDesParam1
    End Function
    Private Shared Function GetXmlList1(ByVal f As frmSubCatParamDef) As Global.valrotix.[shared].win.ctlXMLVList
        Return f.CtlXMLVList1
    End Function
    Private Shared Function GetXmlList2(ByVal f As frmSubCatParamDef) As Global.valrotix.[shared].win.ctlXMLVList
        Return f.CtlXMLVList2
    End Function
    Private Shared Function GetXmlList3(ByVal f As frmSubCatParamDef) As Global.valrotix.[shared].win.ctlXMLVList
        Return f.CtlXMLVList3
    End Function
    Private Shared Function GetXmlList4(ByVal f As frmSubCatParamDef) As Global.valrotix.[shared].win.ctlXMLVList
        Return f.CtlXMLVList4
    End Function
    Private Shared Function GetXmlList5(ByVal f As frmSubCatParamDef) As Global.valrotix.[shared].win.ctlXMLVList
        Return f.CtlXMLVList5
    End Function
    Private Shared Function GetPDesTableColIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_pDesTableColID
    End Function
    Private Shared Function GetZDesTableColIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_zDesTableColID
    End Function
    Private Shared Function GetYDesTableColIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_yDesTableColID
    End Function
    Private Shared Function GetXDesTableColIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_xDesTableColID
    End Function
    Private Shared Function GetLabel46(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label46
    End Function
    Private Shared Function GetLabel28(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label28
    End Function
    Private Shared Function GetLabel27(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label27
    End Function
    Private Shared Function GetLabel17(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label17
    End Function
    Private Shared Function GetLabel5(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label5
    End Function
    Private Shared Function GetSFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_sFixedValue
    End Function
    Private Shared Function GetPFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_pFixedValue
    End Function
    Private Shared Function GetZFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_zFixedValue
    End Function
    Private Shared Function GetYFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_yFixedValue
    End Function
    Private Shared Function GetXFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_xFixedValue
    End Function
    Private Shared Function GetSDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_sDesParamID
    End Function
    Private Shared Function GetPDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_pDesParamID
    End Function
    Private Shared Function GetZDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_zDesParamID
    End Function
    Private Shared Function GetYDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_yDesParamID
    End Function
    Private Shared Function GetXDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_xDesParamID
    End Function
    Private Shared Function GetSNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_sName
    End Function
    Private Shared Function GetPNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_pname
    End Function
    Private Shared Function GetZNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_zName
    End Function
    Private Shared Function GetYNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_yName
    End Function
    Private Shared Function GetXNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_xName
    End Function
    Private Shared Function GetSLabel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.lblS
    End Function
    Private Shared Function GetZLabel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.lblZ
    End Function
    Private Shared Function GetYLabel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.lblY
    End Function
    Private Shared Function GetXLabel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.lblX
    End Function
    Private Shared Function GetDesParam2Panel(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Panel
        Return f.PanelDesParam2
    End Function
    Private Shared Function GetLabel48(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label48
    End Function
    Private Shared Function GetLabel41(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label41
    End Function
    Private Shared Function GetLabel42(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label42
    End Function
    Private Shared Function GetLabel43(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label43
    End Function
    Private Shared Function GetLabel44(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label44
    End Function
    Private Shared Function GetLabel45(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Label
        Return f.Label45
    End Function
    Private Shared Function GetVyFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_vyFixedValue
    End Function
    Private Shared Function GetVxFixedValueEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_vxfixedvalue
    End Function
    Private Shared Function GetVyDesTableColIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_vyDesTableColID
    End Function
    Private Shared Function GetVxDesTableColIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_vxDesTableColID
    End Function
    Private Shared Function GetVYDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_vyDesParamID
    End Function
    Private Shared Function GetVxDesParamIdCombo(ByVal f As frmSubCatParamDef) As UltraCombo
        Return f.cmb_vxDesParamID
    End Function
    Private Shared Function GetVyNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_vyname
    End Function
    Private Shared Function GetVxNameEditor(ByVal f As frmSubCatParamDef) As UltraTextEditor
        Return f.txt_vxName
    End Function
    Private Shared Function GetParamGrid(ByVal f As frmSubCatParamDef) As UltraGrid
        Return f.UGridParam
    End Function
    Private Shared Function GetPanel7(ByVal f As frmSubCatParamDef) As System.Windows.Forms.Panel
        Return f.Panel7
    End Function
    Private Shared Function GetDeleteParamButton(ByVal f As frmSubCatParamDef) As Infragistics.Win.Misc.UltraButton
        Return f.btnDelParam
    End Function
    Private Shared Function GetAddParamButton(ByVal f As frmSubCatParamDef) As Infragistics.Win.Misc.UltraButton
        Return f.btnAddParam
    End Function
    Private Shared Function GetTabControl5(ByVal f As frmSubCatParamDef) As UltraTabControl
        ' GetTabControl5 is read for TabControl5's own block, for the single form-level
        ' AddControl, and for the final EndInitialize and layout release.
        Return f.UltraTabControl5
    End Function
    Private Shared Function GetSharedControlsPage5(ByVal f As frmSubCatParamDef) As UltraTabSharedControlsPage
        Return f.UltraTabSharedControlsPage5
    End Function

    ' The designer's property and layout calls.
    Private Shared Sub StartInit(ByVal o As Object)
        ' CType to ISupportInitialize throws InvalidCastException for an object that does not
        ' implement it. For Nothing, the cast yields Nothing and the BeginInit call throws
        ' NullReferenceException.
        CType(o, System.ComponentModel.ISupportInitialize).BeginInit()
    End Sub
    Private Shared Sub EndInitialize(ByVal o As Object)
        ' EndInit is the counterpart of BeginInit on the same interface, and the same cast rules
        ' apply. It marks the end of the batch of property settings made while the object was
        ' held.
        CType(o, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Private Shared Sub SuspendControlLayout(ByVal c As System.Windows.Forms.Control)
        ' SuspendLayout nests. Each call raises a counter that a matching ResumeLayout must lower
        ' again before the control lays out its children.
        c.SuspendLayout()
    End Sub
    Private Shared Sub ResumeControlLayout(ByVal c As System.Windows.Forms.Control, ByVal performLayout As Boolean)
        ' ResumeLayout(False) lowers the suspend count without laying out now. With True, the
        ' control would lay out immediately once the count reached zero.
        c.ResumeLayout(performLayout)
    End Sub
    Private Shared Sub ApplyControlLayout(ByVal c As System.Windows.Forms.Control)
        ' PerformLayout runs a layout pass at once when the control is not suspended.
        ' InitializeControls calls it only right after the matching ResumeControlLayout.
        c.PerformLayout()
    End Sub
    Private Shared Function GetChildControls(ByVal c As System.Windows.Forms.Control) As System.Windows.Forms.Control.ControlCollection
        ' This returns the parent's live collection, so adding through it changes the parent's
        ' children at once.
        Return c.Controls
    End Function
    Private Shared Sub AddControl(ByVal controls As System.Windows.Forms.Control.ControlCollection, ByVal c As System.Windows.Forms.Control)
        ' Controls.Add sets the child's Parent and appends the child at the end of the collection.
        ' That end is where WinForms starts when docking, which is why add order matters for
        ' docked siblings.
        controls.Add(c)
    End Sub
    Private Shared Sub SetLocation(ByVal c As System.Windows.Forms.Control, ByVal value As System.Drawing.Point)
        ' Location is relative to the parent's client area. The (-10000, -10000) values move pages
        ' far outside it.
        c.Location = value
    End Sub
    Private Shared Sub SetName(ByVal c As System.Windows.Forms.Control, ByVal value As String)
        c.Name = value
    End Sub
    Private Shared Sub SetSize(ByVal c As System.Windows.Forms.Control, ByVal value As System.Drawing.Size)
        ' For docked controls, the docking rules later override part or all of this size. Dock
        ' Right and Dock Left keep the width, and Dock Top and Dock Bottom keep the height.
        c.Size = value
    End Sub
    Private Shared Sub SetDock(ByVal c As System.Windows.Forms.Control, ByVal value As System.Windows.Forms.DockStyle)
        ' Dock and Anchor exclude each other: setting Dock replaces any Anchor, and setting Anchor
        ' sets Dock back to None. No control in this form is given both.
        c.Dock = value
    End Sub
    Private Shared Sub SetAnchor(ByVal c As System.Windows.Forms.Control, ByVal value As System.Windows.Forms.AnchorStyles)
        ' Anchor fixes the distances from the named edges of the parent. A Left and Right anchor
        ' therefore stretches the control when the parent widens.
        c.Anchor = value
    End Sub
    Private Shared Sub SetFont(ByVal c As System.Windows.Forms.Control, ByVal value As System.Drawing.Font)
        c.Font = value
    End Sub
    Private Shared Sub SetTabIndex(ByVal c As System.Windows.Forms.Control, ByVal value As Integer)
        ' TabIndex orders a control only among the other children of the same parent. The indices
        ' in different panels never compete.
        c.TabIndex = value
    End Sub
    Private Shared Sub SetControlText(ByVal c As System.Windows.Forms.Control, ByVal value As String)
        c.Text = value
    End Sub
    Private Shared Sub SetControlBaseText(ByVal c As System.Windows.Forms.ButtonBase, ByVal value As String)
        c.Text = value
    End Sub
    Private Shared Sub SetLabelText(ByVal c As System.Windows.Forms.Label, ByVal value As String)
        c.Text = value
    End Sub
    Private Shared Sub SetLabelTextAlign(ByVal c As System.Windows.Forms.Label, ByVal value As System.Drawing.ContentAlignment)
        ' TextAlign takes a ContentAlignment, which sets both the vertical and the horizontal
        ' placement of the label text.
        c.TextAlign = value
    End Sub
    Private Shared Sub SetEditorText(ByVal c As UltraTextEditor, ByVal value As String)
        c.Text = value
    End Sub
    Private Shared Sub SetComboText(ByVal c As UltraCombo, ByVal value As String)
        c.Text = value
    End Sub
    Private Shared Sub SetDataMember(ByVal c As UltraCombo, ByVal value As String)
        ' DataMember picks which table or list inside the combo's DataSource supplies the rows.
        c.DataMember = value
    End Sub
    Private Shared Sub SetDisplayMember(ByVal c As UltraCombo, ByVal value As String)
        ' DisplayMember names the column whose value is shown as the combo's text.
        c.DisplayMember = value
    End Sub
    Private Shared Sub SetValueMember(ByVal c As UltraCombo, ByVal value As String)
        ' ValueMember names the column whose value is read back as the combo's Value.
        c.ValueMember = value
    End Sub
    Private Shared Sub SetMaxDropDownItems(ByVal c As UltraCombo, ByVal value As Integer)
        ' MaxDropDownItems caps how many rows the open drop-down shows before it scrolls.
        c.MaxDropDownItems = value
    End Sub
    Private Shared Function GetTabs(ByVal c As UltraTabControl) As UltraTabsCollection
        Return c.Tabs
    End Function
    Private Shared Sub AddTabRange(ByVal tabs As UltraTabsCollection, ByVal range As UltraTab())
        ' AddRange appends the tabs in array order, after any tabs already in the collection.
        tabs.AddRange(range)
    End Sub
    Private Shared Sub SetTabPage(ByVal tab As UltraTab, ByVal page As UltraTabPageControl)
        ' TabPage ties a tab to the page control that is shown when that tab is selected.
        tab.TabPage = page
    End Sub
    Private Shared Sub SetTabText(ByVal tab As UltraTab, ByVal value As String)
        tab.Text = value
    End Sub
    Private Shared Sub SetTabKey(ByVal tab As UltraTab, ByVal value As String)
        ' Key gives the tab a string by which it can be found in the Tabs collection, besides its
        ' index.
        tab.Key = value
    End Sub
    Private Shared Sub SetSharedControlsPage(ByVal c As UltraTabControl, ByVal page As UltraTabSharedControlsPage)
        ' Controls on a shared controls page appear on every tab of the tab control that owns it.
        c.SharedControlsPage = page
    End Sub
    Private Shared Sub SetSelectedTabAppearance(ByVal c As UltraTabControl, ByVal value As Infragistics.Win.Appearance)
        ' SelectedTabAppearance applies only to the tab currently selected, so the bold setting
        ' moves with the selection.
        c.SelectedTabAppearance = value
    End Sub
    Private Shared Sub SetTabOrientation(ByVal c As UltraTabControl, ByVal value As Infragistics.Win.UltraWinTabs.TabOrientation)
        ' TabOrientation decides on which side of the control the tab row is drawn, and from which
        ' end it starts.
        c.TabOrientation = value
    End Sub
    Private Shared Sub SetTabTextOrientation(ByVal c As UltraTabControl, ByVal value As Infragistics.Win.UltraWinTabs.TextOrientation)
        c.TextOrientation = value
    End Sub
    Private Shared Function GetAppearanceFontData(ByVal a As Infragistics.Win.Appearance) As Infragistics.Win.FontData
        ' This returns the Appearance's FontData object, which SetFontBoldAsString then changes on
        ' that same Appearance.
        Return a.FontData
    End Function
    Private Shared Sub SetFontBoldAsString(ByVal fd As Infragistics.Win.FontData, ByVal value As String)
        ' BoldAsString takes the bold setting as text rather than as an enumeration value.
        fd.BoldAsString = value
    End Sub
    Private Shared Sub SetAutoScaleDimensions(ByVal f As System.Windows.Forms.Form, ByVal value As System.Drawing.SizeF)
        f.AutoScaleDimensions = value
    End Sub
    Private Shared Sub SetAutoScaleMode(ByVal f As System.Windows.Forms.Form, ByVal value As System.Windows.Forms.AutoScaleMode)
        ' AutoScaleMode selects what the scaling at load time is based on. With Font, it uses the
        ' AutoScaleDimensions given just before.
        f.AutoScaleMode = value
    End Sub
    Private Shared Sub SetClientSize(ByVal f As System.Windows.Forms.Form, ByVal value As System.Drawing.Size)
        f.ClientSize = value
    End Sub
    Private Shared Sub SetFormBorderStyle(ByVal f As System.Windows.Forms.Form, ByVal value As System.Windows.Forms.FormBorderStyle)
        ' With FormBorderStyle None, the form has no title bar or frame. The window's size equals
        ' the ClientSize set earlier.
        f.FormBorderStyle = value
    End Sub
    Private Shared Sub SetFormText(ByVal f As System.Windows.Forms.Form, ByVal value As String)
        ' Text is the standard Form title. Caption, set by SetFormCaption below, is a separate
        ' member of this form's type.
        f.Text = value
    End Sub
    Private Shared Sub SetFormCaption(ByVal f As frmSubCatParamDef, ByVal value As String)
        ' SetFormCaption takes frmSubCatParamDef rather than Form, because Caption is not a member
        ' of Form itself.
        f.Caption = value
    End Sub
End Class
End Namespace
