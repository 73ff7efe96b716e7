Namespace valrotix.app.[shared]
Partial Class frmExploreBase
    Inherits valrotix.[shared].win.frmMax

    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents imageList2 As System.Windows.Forms.ImageList
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents lblFolders As System.Windows.Forms.Label
    Friend WithEvents listView1 As System.Windows.Forms.ListView
    Friend WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader4 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance28 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim ListTool4 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool5 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool6 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool7 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool8 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool9 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListToolItem7 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim ListToolItem8 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim ListToolItem9 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool20 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool21 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool22 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool23 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool24 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool25 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool26 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool27 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Dim UltraExplorerBarGroup15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar
        Dim ValueList2 As Infragistics.Win.ValueList
        Me._components = New System.ComponentModel.Container()
        resources = New System.ComponentModel.ComponentResourceManager(GetType(frmExploreBase))
        OptionSet1 = New Infragistics.Win.UltraWinToolbars.OptionSet(StringDecryptor.Strings2.KVhKw3jxK(11982))
        UltraToolbar1 = New Infragistics.Win.UltraWinToolbars.UltraToolbar(StringDecryptor.Strings2.KVhKw3jxK(12000))
        PopupMenuTool12 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12030))
        PopupMenuTool20 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12042))
        PopupMenuTool21 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12054))
        PopupMenuTool22 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12066))
        PopupMenuTool23 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12088))
        PopupMenuTool24 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12102))
        UltraToolbar2 = New Infragistics.Win.UltraWinToolbars.UltraToolbar(StringDecryptor.Strings2.KVhKw3jxK(12114))
        LabelTool2 = New Infragistics.Win.UltraWinToolbars.LabelTool(StringDecryptor.Strings2.KVhKw3jxK(12138))
        ComboBoxTool2 = New Infragistics.Win.UltraWinToolbars.ComboBoxTool(StringDecryptor.Strings2.KVhKw3jxK(12156))
        ButtonTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12184))
        UltraToolbar3 = New Infragistics.Win.UltraWinToolbars.UltraToolbar(StringDecryptor.Strings2.KVhKw3jxK(12192))
        PopupMenuTool25 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12222))
        PopupMenuTool26 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12234))
        ButtonTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12252))
        ButtonTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12260))
        StateButtonTool4 = New Infragistics.Win.UltraWinToolbars.StateButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12276), StringDecryptor.Strings2.KVhKw3jxK(12294))
        PopupMenuTool27 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12312))
        PopupMenuTool13 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12334))
        ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12346))
        PopupMenuTool14 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12360))
        PopupMenuTool15 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12372))
        PopupMenuTool6 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12384))
        PopupMenuTool7 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12406))
        PopupMenuTool16 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12420))
        LabelTool3 = New Infragistics.Win.UltraWinToolbars.LabelTool(StringDecryptor.Strings2.KVhKw3jxK(12432))
        ComboBoxTool3 = New Infragistics.Win.UltraWinToolbars.ComboBoxTool(StringDecryptor.Strings2.KVhKw3jxK(12450))
        ValueList2 = New Infragistics.Win.ValueList(0)
        PopupMenuTool17 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12478))
        Appearance28 = New Infragistics.Win.Appearance()
        ListTool4 = New Infragistics.Win.UltraWinToolbars.ListTool(StringDecryptor.Strings2.KVhKw3jxK(12490))
        PopupMenuTool18 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12510))
        Appearance27 = New Infragistics.Win.Appearance()
        ListTool5 = New Infragistics.Win.UltraWinToolbars.ListTool(StringDecryptor.Strings2.KVhKw3jxK(12528))
        ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12554))
        Appearance9 = New Infragistics.Win.Appearance()
        ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12562))
        Appearance6 = New Infragistics.Win.Appearance()
        PopupMenuTool19 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(StringDecryptor.Strings2.KVhKw3jxK(12578))
        Appearance7 = New Infragistics.Win.Appearance()
        ListTool6 = New Infragistics.Win.UltraWinToolbars.ListTool(StringDecryptor.Strings2.KVhKw3jxK(12600))
        ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12614))
        Appearance44 = New Infragistics.Win.Appearance()
        ListTool7 = New Infragistics.Win.UltraWinToolbars.ListTool(StringDecryptor.Strings2.KVhKw3jxK(12622))
        ListTool8 = New Infragistics.Win.UltraWinToolbars.ListTool(StringDecryptor.Strings2.KVhKw3jxK(12642))
        ListTool9 = New Infragistics.Win.UltraWinToolbars.ListTool(StringDecryptor.Strings2.KVhKw3jxK(12668))
        ListToolItem7 = New Infragistics.Win.UltraWinToolbars.ListToolItem(StringDecryptor.Strings2.KVhKw3jxK(12682))
        ListToolItem8 = New Infragistics.Win.UltraWinToolbars.ListToolItem(StringDecryptor.Strings2.KVhKw3jxK(12696))
        ListToolItem9 = New Infragistics.Win.UltraWinToolbars.ListToolItem(StringDecryptor.Strings2.KVhKw3jxK(12708))
        ButtonTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12726))
        StateButtonTool5 = New Infragistics.Win.UltraWinToolbars.StateButtonTool(StringDecryptor.Strings2.KVhKw3jxK(12740), StringDecryptor.Strings2.KVhKw3jxK(12758))
        Appearance11 = New Infragistics.Win.Appearance()
        UltraExplorerBarGroup15 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        UltraExplorerBarItem1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance30 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem10 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance25 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem11 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance23 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem12 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance34 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem13 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance38 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem14 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance39 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem15 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance19 = New Infragistics.Win.Appearance()
        UltraExplorerBarGroup16 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        UltraExplorerBarItem16 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance20 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem17 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance21 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance24 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance42 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance22 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem5 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance1 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem6 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance2 = New Infragistics.Win.Appearance()
        UltraExplorerBarGroup17 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        UltraExplorerBarGroup18 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        UltraExplorerBarItem7 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance3 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem8 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance4 = New Infragistics.Win.Appearance()
        UltraExplorerBarItem9 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Appearance5 = New Infragistics.Win.Appearance()
        UltraExplorerBarGroup19 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Me.ultraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.ultraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.Details1 = New Details()
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me._components)
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me._components)
        Me.MainForm_Fill_Panel = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlLeftHandPane = New System.Windows.Forms.Panel()
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.pnlFolders = New System.Windows.Forms.Panel()
        Me.lblFolders = New System.Windows.Forms.Label()
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainForm_Fill_Panel.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlLeftHandPane.SuspendLayout()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBar1.SuspendLayout()
        Me.pnlFolders.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExplorerBarContainer1
        '
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraTree1)
        Me.ultraExplorerBarContainerControl1.Location = New System.Drawing.Point(12, 447)
        Me.ultraExplorerBarContainerControl1.Name = StringDecryptor.Strings2.KVhKw3jxK(12776)
        Me.ultraExplorerBarContainerControl1.Size = New System.Drawing.Size(167, 250)
        Me.ultraExplorerBarContainerControl1.TabIndex = 0
        '
        'Tree1
        '
        Me.ultraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ultraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ultraTree1.HideSelection = False
        Me.ultraTree1.ImageList = Me.ImageList1
        Me.ultraTree1.Location = New System.Drawing.Point(0, 0)
        Me.ultraTree1.Name = StringDecryptor.Strings2.KVhKw3jxK(12846)
        Me.ultraTree1.Size = New System.Drawing.Size(167, 250)
        Me.ultraTree1.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(12870)), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        '
        'ExplorerBarContainer2
        '
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.Details1)
        Me.ultraExplorerBarContainerControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.ultraExplorerBarContainerControl2.Name = StringDecryptor.Strings2.KVhKw3jxK(12918)
        Me.ultraExplorerBarContainerControl2.Size = New System.Drawing.Size(167, 104)
        Me.ultraExplorerBarContainerControl2.TabIndex = 1
        Me.ultraExplorerBarContainerControl2.Visible = False
        '
        'Details1
        '
        Me.Details1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Details1.Font = New System.Drawing.Font(StringDecryptor.Strings2.KVhKw3jxK(12988), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Details1.Location = New System.Drawing.Point(0, 0)
        Me.Details1.Name = StringDecryptor.Strings2.KVhKw3jxK(13004)
        Me.Details1.Size = New System.Drawing.Size(167, 104)
        Me.Details1.TabIndex = 0
        '
        'ToolbarsDockAreaTop
        '
        Me._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = StringDecryptor.Strings2.KVhKw3jxK(13024)
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(793, 54)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'ToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.ultraToolbarsManager1.ImageSizeSmall = New System.Drawing.Size(20, 20)
        Me.ultraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool12, PopupMenuTool20, PopupMenuTool21, PopupMenuTool22, PopupMenuTool23, PopupMenuTool24})
        UltraToolbar1.Text = StringDecryptor.Strings2.KVhKw3jxK(13092)
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 2
        ComboBoxTool2.InstanceProps.Width = 295
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool2, ComboBoxTool2, ButtonTool12})
        UltraToolbar2.Text = StringDecryptor.Strings2.KVhKw3jxK(13122)
        UltraToolbar2.Visible = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        PopupMenuTool25.InstanceProps.Caption = StringDecryptor.Strings2.KVhKw3jxK(13152)
        PopupMenuTool25.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool26.InstanceProps.Caption = StringDecryptor.Strings2.KVhKw3jxK(13164)
        PopupMenuTool26.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        PopupMenuTool27.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool25, PopupMenuTool26, ButtonTool13, ButtonTool6, StateButtonTool4, PopupMenuTool27})
        UltraToolbar3.Text = StringDecryptor.Strings2.KVhKw3jxK(13182)
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        PopupMenuTool13.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13212)
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7})
        PopupMenuTool14.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13226)
        PopupMenuTool14.SharedPropsInternal.Visible = False
        PopupMenuTool15.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13240)
        PopupMenuTool15.SharedPropsInternal.Visible = False
        PopupMenuTool6.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13254)
        PopupMenuTool7.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13278)
        PopupMenuTool7.SharedPropsInternal.Visible = False
        PopupMenuTool16.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13294)
        PopupMenuTool16.SharedPropsInternal.Visible = False
        LabelTool3.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13308)
        ComboBoxTool3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ComboBoxTool3.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13328)
        ComboBoxTool3.ValueList = ValueList2
        PopupMenuTool17.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        PopupMenuTool17.InstanceProps.Caption = StringDecryptor.Strings2.KVhKw3jxK(13356)
        PopupMenuTool17.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance28.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13368))
        PopupMenuTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        PopupMenuTool17.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13406)
        PopupMenuTool17.SharedPropsInternal.Enabled = False
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool4})
        PopupMenuTool18.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        PopupMenuTool18.InstanceProps.Caption = StringDecryptor.Strings2.KVhKw3jxK(13418)
        PopupMenuTool18.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance27.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13436))
        PopupMenuTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        PopupMenuTool18.SharedPropsInternal.CustomizerCaption = StringDecryptor.Strings2.KVhKw3jxK(13474)
        PopupMenuTool18.SharedPropsInternal.Enabled = False
        PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool5})
        Appearance9.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13492))
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool8.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13532)
        Appearance6.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13540))
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool9.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13578)
        ButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance7.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13594))
        PopupMenuTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        PopupMenuTool19.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13632)
        PopupMenuTool19.SharedPropsInternal.DisplayStyle = CType(5, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool6})
        Appearance44.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13654))
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool10.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13692)
        ButtonTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ListTool7.DisplayCheckmark = False
        ListTool7.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13700)
        ListTool8.DisplayCheckmark = False
        ListTool8.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13720)
        ListToolItem7.Key = StringDecryptor.Strings2.KVhKw3jxK(13746)
        ListToolItem7.Text = StringDecryptor.Strings2.KVhKw3jxK(13760)
        ListToolItem8.Key = StringDecryptor.Strings2.KVhKw3jxK(13774)
        ListToolItem8.Text = StringDecryptor.Strings2.KVhKw3jxK(13786)
        ListToolItem9.Key = StringDecryptor.Strings2.KVhKw3jxK(13798)
        ListToolItem9.Text = StringDecryptor.Strings2.KVhKw3jxK(13816)
        ListTool9.ListToolItems.Add(ListToolItem7)
        ListTool9.ListToolItems.Add(ListToolItem8)
        ListTool9.ListToolItems.Add(ListToolItem9)
        ListTool9.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13834)
        ButtonTool11.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13848)
        StateButtonTool5.OptionSetKey = StringDecryptor.Strings2.KVhKw3jxK(13862)
        Appearance11.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(13880))
        StateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        StateButtonTool5.SharedPropsInternal.Caption = StringDecryptor.Strings2.KVhKw3jxK(13918)
        StateButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool13, PopupMenuTool14, PopupMenuTool15, PopupMenuTool6, PopupMenuTool7, PopupMenuTool16, LabelTool3, ComboBoxTool3, PopupMenuTool17, PopupMenuTool18, ButtonTool8, ButtonTool9, PopupMenuTool19, ButtonTool10, ListTool7, ListTool8, ListTool9, ButtonTool11, StateButtonTool5})
        '
        'ToolbarsDockAreaBottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 518)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = StringDecryptor.Strings2.KVhKw3jxK(13936)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(793, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'ToolbarsDockAreaLeft
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = StringDecryptor.Strings2.KVhKw3jxK(14010)
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 464)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'ToolbarsDockAreaRight
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(793, 54)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = StringDecryptor.Strings2.KVhKw3jxK(14080)
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 464)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14152)), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        '
        'MainFormFillPanel
        '
        Me.MainForm_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.MainForm_Fill_Panel.Controls.Add(Me.Splitter1)
        Me.MainForm_Fill_Panel.Controls.Add(Me.pnlLeftHandPane)
        Me.MainForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainForm_Fill_Panel.Location = New System.Drawing.Point(0, 54)
        Me.MainForm_Fill_Panel.Name = StringDecryptor.Strings2.KVhKw3jxK(14200)
        Me.MainForm_Fill_Panel.Size = New System.Drawing.Size(793, 464)
        Me.MainForm_Fill_Panel.TabIndex = 5
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(213, 0)
        Me.SplitContainer1.Name = StringDecryptor.Strings2.KVhKw3jxK(14242)
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Size = New System.Drawing.Size(580, 464)
        Me.SplitContainer1.SplitterDistance = 281
        Me.SplitContainer1.TabIndex = 10
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.LargeImageList = Me.ImageList2
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = StringDecryptor.Strings2.KVhKw3jxK(14276)
        Me.ListView1.Size = New System.Drawing.Size(580, 464)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 9
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = StringDecryptor.Strings2.KVhKw3jxK(14298)
        Me.ColumnHeader1.Width = 181
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = StringDecryptor.Strings2.KVhKw3jxK(14310)
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = StringDecryptor.Strings2.KVhKw3jxK(14322)
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = StringDecryptor.Strings2.KVhKw3jxK(14334)
        Me.ColumnHeader4.Width = 115
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(208, 0)
        Me.Splitter1.Name = StringDecryptor.Strings2.KVhKw3jxK(14364)
        Me.Splitter1.Size = New System.Drawing.Size(5, 464)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'LeftHandPane
        '
        Me.pnlLeftHandPane.Controls.Add(Me.ultraExplorerBar1)
        Me.pnlLeftHandPane.Controls.Add(Me.pnlFolders)
        Me.pnlLeftHandPane.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeftHandPane.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeftHandPane.Name = StringDecryptor.Strings2.KVhKw3jxK(14386)
        Me.pnlLeftHandPane.Size = New System.Drawing.Size(208, 464)
        Me.pnlLeftHandPane.TabIndex = 4
        '
        'ExplorerBar1
        '
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl1)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl2)
        Me.ultraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance30.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14420))
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance30
        UltraExplorerBarItem1.Text = StringDecryptor.Strings2.KVhKw3jxK(14458)
        Appearance25.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14498))
        UltraExplorerBarItem10.Settings.AppearancesSmall.Appearance = Appearance25
        UltraExplorerBarItem10.Text = StringDecryptor.Strings2.KVhKw3jxK(14536)
        Appearance23.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14572))
        UltraExplorerBarItem11.Settings.AppearancesSmall.Appearance = Appearance23
        UltraExplorerBarItem11.Text = StringDecryptor.Strings2.KVhKw3jxK(14612)
        Appearance34.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14648))
        UltraExplorerBarItem12.Settings.AppearancesSmall.Appearance = Appearance34
        UltraExplorerBarItem12.Text = StringDecryptor.Strings2.KVhKw3jxK(14688)
        Appearance38.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14752))
        UltraExplorerBarItem13.Settings.AppearancesSmall.Appearance = Appearance38
        UltraExplorerBarItem13.Text = StringDecryptor.Strings2.KVhKw3jxK(14792)
        Appearance39.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14830))
        UltraExplorerBarItem14.Settings.AppearancesSmall.Appearance = Appearance39
        UltraExplorerBarItem14.Text = StringDecryptor.Strings2.KVhKw3jxK(14870)
        Appearance19.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(14926))
        UltraExplorerBarItem15.Settings.AppearancesSmall.Appearance = Appearance19
        UltraExplorerBarItem15.Text = StringDecryptor.Strings2.KVhKw3jxK(14966)
        UltraExplorerBarGroup15.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem10, UltraExplorerBarItem11, UltraExplorerBarItem12, UltraExplorerBarItem13, UltraExplorerBarItem14, UltraExplorerBarItem15})
        UltraExplorerBarGroup15.Key = StringDecryptor.Strings2.KVhKw3jxK(15006)
        UltraExplorerBarGroup15.Text = StringDecryptor.Strings2.KVhKw3jxK(15022)
        UltraExplorerBarGroup15.Visible = False
        Appearance20.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15068))
        UltraExplorerBarItem16.Settings.AppearancesSmall.Appearance = Appearance20
        UltraExplorerBarItem16.Text = StringDecryptor.Strings2.KVhKw3jxK(15108)
        Appearance21.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15144))
        UltraExplorerBarItem17.Settings.AppearancesSmall.Appearance = Appearance21
        UltraExplorerBarItem17.Text = StringDecryptor.Strings2.KVhKw3jxK(15184)
        Appearance24.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15216))
        UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance24
        UltraExplorerBarItem2.Text = StringDecryptor.Strings2.KVhKw3jxK(15256)
        Appearance42.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15288))
        UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance = Appearance42
        UltraExplorerBarItem3.Text = StringDecryptor.Strings2.KVhKw3jxK(15328)
        Appearance22.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15388))
        UltraExplorerBarItem4.Settings.AppearancesSmall.Appearance = Appearance22
        UltraExplorerBarItem4.Text = StringDecryptor.Strings2.KVhKw3jxK(15428)
        Appearance1.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15464))
        UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance1
        UltraExplorerBarItem5.Text = StringDecryptor.Strings2.KVhKw3jxK(15504)
        Appearance2.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15538))
        UltraExplorerBarItem6.Settings.AppearancesSmall.Appearance = Appearance2
        UltraExplorerBarItem6.Text = StringDecryptor.Strings2.KVhKw3jxK(15578)
        UltraExplorerBarGroup16.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem16, UltraExplorerBarItem17, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6})
        UltraExplorerBarGroup16.Key = StringDecryptor.Strings2.KVhKw3jxK(15614)
        UltraExplorerBarGroup16.Text = StringDecryptor.Strings2.KVhKw3jxK(15626)
        UltraExplorerBarGroup16.Visible = False
        UltraExplorerBarGroup17.Container = Me.ultraExplorerBarContainerControl1
        UltraExplorerBarGroup17.Key = StringDecryptor.Strings2.KVhKw3jxK(15672)
        UltraExplorerBarGroup17.Settings.ContainerHeight = 250
        UltraExplorerBarGroup17.Settings.ItemAreaInnerMargins.Bottom = 0
        UltraExplorerBarGroup17.Settings.ItemAreaInnerMargins.Left = 0
        UltraExplorerBarGroup17.Settings.ItemAreaInnerMargins.Right = 0
        UltraExplorerBarGroup17.Settings.ItemAreaInnerMargins.Top = 0
        UltraExplorerBarGroup17.Settings.ItemAreaOuterMargins.Bottom = 0
        UltraExplorerBarGroup17.Settings.ItemAreaOuterMargins.Left = 0
        UltraExplorerBarGroup17.Settings.ItemAreaOuterMargins.Right = 0
        UltraExplorerBarGroup17.Settings.ItemAreaOuterMargins.Top = 0
        UltraExplorerBarGroup17.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup17.Text = StringDecryptor.Strings2.KVhKw3jxK(15690)
        Appearance3.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15708))
        UltraExplorerBarItem7.Settings.AppearancesSmall.Appearance = Appearance3
        UltraExplorerBarItem7.Text = StringDecryptor.Strings2.KVhKw3jxK(15748)
        Appearance4.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15776))
        UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance4
        UltraExplorerBarItem8.Text = StringDecryptor.Strings2.KVhKw3jxK(15816)
        Appearance5.Image = resources.GetObject(StringDecryptor.Strings2.KVhKw3jxK(15842))
        UltraExplorerBarItem9.Settings.AppearancesSmall.Appearance = Appearance5
        UltraExplorerBarItem9.Text = StringDecryptor.Strings2.KVhKw3jxK(15882)
        UltraExplorerBarGroup18.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9})
        UltraExplorerBarGroup18.Text = StringDecryptor.Strings2.KVhKw3jxK(15920)
        UltraExplorerBarGroup18.Visible = False
        UltraExplorerBarGroup19.Container = Me.ultraExplorerBarContainerControl2
        UltraExplorerBarGroup19.Settings.ContainerHeight = 104
        UltraExplorerBarGroup19.Settings.ItemAreaInnerMargins.Bottom = 0
        UltraExplorerBarGroup19.Settings.ItemAreaInnerMargins.Left = 0
        UltraExplorerBarGroup19.Settings.ItemAreaInnerMargins.Right = 0
        UltraExplorerBarGroup19.Settings.ItemAreaInnerMargins.Top = 0
        UltraExplorerBarGroup19.Settings.ItemAreaOuterMargins.Bottom = 0
        UltraExplorerBarGroup19.Settings.ItemAreaOuterMargins.Left = 0
        UltraExplorerBarGroup19.Settings.ItemAreaOuterMargins.Right = 0
        UltraExplorerBarGroup19.Settings.ItemAreaOuterMargins.Top = 0
        UltraExplorerBarGroup19.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup19.Text = StringDecryptor.Strings2.KVhKw3jxK(15948)
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup15, UltraExplorerBarGroup16, UltraExplorerBarGroup17, UltraExplorerBarGroup18, UltraExplorerBarGroup19})
        Me.ultraExplorerBar1.GroupSettings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[True]
        Me.ultraExplorerBar1.ItemSettings.Height = 18
        Me.ultraExplorerBar1.ItemSettings.Indent = 0
        Me.ultraExplorerBar1.ItemSettings.MaxLines = 2
        Me.ultraExplorerBar1.Location = New System.Drawing.Point(0, 23)
        Me.ultraExplorerBar1.Margins.Bottom = 12
        Me.ultraExplorerBar1.Margins.Left = 12
        Me.ultraExplorerBar1.Margins.Right = 12
        Me.ultraExplorerBar1.Margins.Top = 12
        Me.ultraExplorerBar1.Name = StringDecryptor.Strings2.KVhKw3jxK(15966)
        Me.ultraExplorerBar1.Size = New System.Drawing.Size(208, 441)
        Me.ultraExplorerBar1.TabIndex = 0
        '
        'FoldersPanel
        '
        Me.pnlFolders.Controls.Add(Me.lblFolders)
        Me.pnlFolders.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFolders.Location = New System.Drawing.Point(0, 0)
        Me.pnlFolders.Name = StringDecryptor.Strings2.KVhKw3jxK(16004)
        Me.pnlFolders.Size = New System.Drawing.Size(208, 23)
        Me.pnlFolders.TabIndex = 1
        Me.pnlFolders.Visible = False
        '
        'FoldersLabel
        '
        Me.lblFolders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFolders.Location = New System.Drawing.Point(0, 0)
        Me.lblFolders.Name = StringDecryptor.Strings2.KVhKw3jxK(16028)
        Me.lblFolders.Size = New System.Drawing.Size(208, 23)
        Me.lblFolders.TabIndex = 0
        Me.lblFolders.Text = StringDecryptor.Strings2.KVhKw3jxK(16052)
        Me.lblFolders.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmExploreBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.Caption = StringDecryptor.Strings2.KVhKw3jxK(16072)
        Me.ClientSize = New System.Drawing.Size(793, 518)
        Me.Controls.Add(Me.MainForm_Fill_Panel)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font(StringDecryptor.Strings2.KVhKw3jxK(16092), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = StringDecryptor.Strings2.KVhKw3jxK(16108)
        Me.Text = StringDecryptor.Strings2.KVhKw3jxK(16140)
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainForm_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlLeftHandPane.ResumeLayout(False)
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBar1.ResumeLayout(False)
        Me.pnlFolders.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
