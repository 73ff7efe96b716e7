Namespace valrotix.app.[shared]
Partial Class frmSubCat
    Inherits valrotix.[shared].win.frmMax

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubCat))
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkIsMacMaint = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmbClassABC = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtCostSummParamIndex = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbClassSDE = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtInitialCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbInvCatID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtOldSubCatName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAddSize = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkIsStock = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmbCostingType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkIsWOSpecific = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmbRMCONMNTCAP = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkKeepTrack = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbItemFK = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnDeleteSize = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.btnSave = New Infragistics.Win.Misc.UltraButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtShortName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSubCatName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LabelFK = New System.Windows.Forms.Label()
        Me.cmbItemUnitID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCostingType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCostSummParamIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbItemFK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldSubCatName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.chkKeepTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbClassABC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRMCONMNTCAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsMacMaint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsWOSpecific, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbClassSDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInvCatID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtInitialCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubCatName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbItemUnitID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.txtShortName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbItemFK)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.txtOldSubCatName)
        Me.UltraTabPageControl1.Controls.Add(Me.LabelFK)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(877, 436)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraCheckEditor1)
        Me.Panel2.Controls.Add(Me.UltraComboEditor1)
        Me.Panel2.Controls.Add(Me.UltraTextEditor1)
        Me.Panel2.Controls.Add(Me.lblRemark)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.cmbCostingType)
        Me.Panel2.Controls.Add(Me.UltraLabel11)
        Me.Panel2.Controls.Add(Me.txtCostSummParamIndex)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 179)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(877, 257)
        Me.Panel2.TabIndex = 58
        '
        'UltraCheckEditor1
        '
        Appearance1.FontData.BoldAsString = "True"
        Me.UltraCheckEditor1.Appearance = Appearance1
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(253, 127)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(309, 16)
        Me.UltraCheckEditor1.TabIndex = 146
        Me.UltraCheckEditor1.Text = ""
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.Location = New System.Drawing.Point(253, 3)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(448, 21)
        Me.UltraComboEditor1.TabIndex = 134
        Me.UltraComboEditor1.Text = ""
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Location = New System.Drawing.Point(253, 35)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(376, 21)
        Me.UltraTextEditor1.TabIndex = 138
        Me.UltraTextEditor1.Text = ""
        '
        'lblRemark
        '
        Me.lblRemark.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblRemark.Location = New System.Drawing.Point(77, 35)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(168, 16)
        Me.lblRemark.TabIndex = 137
        Me.lblRemark.Text = ""
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label49.Location = New System.Drawing.Point(32, 89)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(213, 32)
        Me.Label49.TabIndex = 139
        Me.Label49.Text = ""
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCostingType
        '
        Me.cmbCostingType.Location = New System.Drawing.Point(253, 67)
        Me.cmbCostingType.Name = "cmbCostingType"
        Me.cmbCostingType.Size = New System.Drawing.Size(272, 21)
        Me.cmbCostingType.TabIndex = 136
        Me.cmbCostingType.Text = "Assign Person(s) :"
        '
        'UltraLabel11
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance2
        Me.UltraLabel11.Location = New System.Drawing.Point(69, 3)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(176, 16)
        Me.UltraLabel11.TabIndex = 133
        Me.UltraLabel11.Text = ""
        '
        'txtCostSummParamIndex
        '
        Me.txtCostSummParamIndex.Location = New System.Drawing.Point(253, 100)
        Me.txtCostSummParamIndex.Name = "txtCostSummParamIndex"
        Me.txtCostSummParamIndex.Size = New System.Drawing.Size(136, 21)
        Me.txtCostSummParamIndex.TabIndex = 140
        Me.txtCostSummParamIndex.Text = ""
        '
        'UltraLabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.Location = New System.Drawing.Point(69, 67)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(176, 16)
        Me.UltraLabel3.TabIndex = 135
        Me.UltraLabel3.Text = "Description"
        '
        'cmbItemFK
        '
        Me.cmbItemFK.DataMember = ""
        Me.cmbItemFK.DisplayMember = ""
        Me.cmbItemFK.Location = New System.Drawing.Point(253, 48)
        Me.cmbItemFK.MaxDropDownItems = 15
        Me.cmbItemFK.Name = "cmbItemFK"
        Me.cmbItemFK.Size = New System.Drawing.Size(376, 22)
        Me.cmbItemFK.TabIndex = 49
        Me.cmbItemFK.Text = ""
        Me.cmbItemFK.ValueMember = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(157, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Follow Up Dt :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOldSubCatName
        '
        Me.txtOldSubCatName.Location = New System.Drawing.Point(253, 87)
        Me.txtOldSubCatName.Name = "txtOldSubCatName"
        Me.txtOldSubCatName.Size = New System.Drawing.Size(376, 21)
        Me.txtOldSubCatName.TabIndex = 52
        Me.txtOldSubCatName.Text = ""
        '
        'LabelFK
        '
        Me.LabelFK.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.LabelFK.Location = New System.Drawing.Point(157, 48)
        Me.LabelFK.Name = "LabelFK"
        Me.LabelFK.Size = New System.Drawing.Size(88, 16)
        Me.LabelFK.TabIndex = 48
        Me.LabelFK.Text = "Warranty Due"
        Me.LabelFK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(877, 436)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(377, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(500, 388)
        Me.UltraGrid1.TabIndex = 59
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnDeleteSize)
        Me.Panel8.Controls.Add(Me.btnAddSize)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(377, 388)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(500, 48)
        Me.Panel8.TabIndex = 58
        '
        'btnDeleteSize
        '
        Me.btnDeleteSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteSize.Location = New System.Drawing.Point(328, 8)
        Me.btnDeleteSize.Name = "btnDeleteSize"
        Me.btnDeleteSize.Size = New System.Drawing.Size(70, 24)
        Me.btnDeleteSize.TabIndex = 3
        Me.btnDeleteSize.Text = ""
        '
        'btnAddSize
        '
        Me.btnAddSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSize.Location = New System.Drawing.Point(408, 8)
        Me.btnAddSize.Name = "btnAddSize"
        Me.btnAddSize.Size = New System.Drawing.Size(72, 24)
        Me.btnAddSize.TabIndex = 2
        Me.btnAddSize.Text = "Priority :"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label26)
        Me.Panel12.Controls.Add(Me.txtShortName)
        Me.Panel12.Controls.Add(Me.chkKeepTrack)
        Me.Panel12.Controls.Add(Me.cmbClassABC)
        Me.Panel12.Controls.Add(Me.chkIsStock)
        Me.Panel12.Controls.Add(Me.cmbRMCONMNTCAP)
        Me.Panel12.Controls.Add(Me.chkIsMacMaint)
        Me.Panel12.Controls.Add(Me.UltraLabel1)
        Me.Panel12.Controls.Add(Me.UltraLabel9)
        Me.Panel12.Controls.Add(Me.chkIsWOSpecific)
        Me.Panel12.Controls.Add(Me.cmbClassSDE)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.UltraLabel7)
        Me.Panel12.Controls.Add(Me.cmbInvCatID)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(377, 436)
        Me.Panel12.TabIndex = 0
        '
        'chkKeepTrack
        '
        Appearance4.FontData.BoldAsString = "True"
        Me.chkKeepTrack.Appearance = Appearance4
        Me.chkKeepTrack.Enabled = False
        Me.chkKeepTrack.Location = New System.Drawing.Point(147, 253)
        Me.chkKeepTrack.Name = "chkKeepTrack"
        Me.chkKeepTrack.Size = New System.Drawing.Size(176, 32)
        Me.chkKeepTrack.TabIndex = 145
        Me.chkKeepTrack.Text = "Recall Date"
        '
        'cmbClassABC
        '
        ValueListItem1.DataValue = ""
        ValueListItem1.DisplayText = ""
        ValueListItem2.DataValue = ""
        ValueListItem2.DisplayText = ""
        ValueListItem3.DataValue = ""
        ValueListItem3.DisplayText = ""
        Me.cmbClassABC.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.cmbClassABC.LimitToList = True
        Me.cmbClassABC.Location = New System.Drawing.Point(147, 40)
        Me.cmbClassABC.Name = "cmbClassABC"
        Me.cmbClassABC.Size = New System.Drawing.Size(136, 21)
        Me.cmbClassABC.TabIndex = 120
        Me.cmbClassABC.Text = ""
        '
        'chkIsStock
        '
        Me.chkIsStock.Location = New System.Drawing.Point(147, 111)
        Me.chkIsStock.Name = "chkIsStock"
        Me.chkIsStock.Size = New System.Drawing.Size(80, 16)
        Me.chkIsStock.TabIndex = 123
        Me.chkIsStock.Text = ""
        '
        'cmbRMCONMNTCAP
        '
        ValueListItem4.DataValue = resources.GetObject("ValueListItem4.DataValue")
        ValueListItem4.DisplayText = ""
        ValueListItem5.DataValue = ""
        ValueListItem5.DisplayText = ""
        ValueListItem6.DataValue = ""
        ValueListItem6.DisplayText = ""
        ValueListItem7.DataValue = ""
        ValueListItem7.DisplayText = ""
        Me.cmbRMCONMNTCAP.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7})
        Me.cmbRMCONMNTCAP.LimitToList = True
        Me.cmbRMCONMNTCAP.Location = New System.Drawing.Point(147, 226)
        Me.cmbRMCONMNTCAP.Name = "cmbRMCONMNTCAP"
        Me.cmbRMCONMNTCAP.Size = New System.Drawing.Size(196, 21)
        Me.cmbRMCONMNTCAP.TabIndex = 144
        Me.cmbRMCONMNTCAP.Text = "New request<br>(Ins)"
        '
        'chkIsMacMaint
        '
        Me.chkIsMacMaint.Location = New System.Drawing.Point(147, 155)
        Me.chkIsMacMaint.Name = "chkIsMacMaint"
        Me.chkIsMacMaint.Size = New System.Drawing.Size(176, 16)
        Me.chkIsMacMaint.TabIndex = 122
        Me.chkIsMacMaint.Text = "Landmark Dt :"
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.Location = New System.Drawing.Point(43, 72)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel1.TabIndex = 131
        Me.UltraLabel1.Text = "AtchNotes :"
        '
        'UltraLabel9
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance6
        Me.UltraLabel9.Location = New System.Drawing.Point(15, 226)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(124, 32)
        Me.UltraLabel9.TabIndex = 143
        Me.UltraLabel9.Text = ""
        '
        'chkIsWOSpecific
        '
        Me.chkIsWOSpecific.Location = New System.Drawing.Point(147, 133)
        Me.chkIsWOSpecific.Name = "chkIsWOSpecific"
        Me.chkIsWOSpecific.Size = New System.Drawing.Size(136, 16)
        Me.chkIsWOSpecific.TabIndex = 121
        Me.chkIsWOSpecific.Text = ""
        '
        'cmbClassSDE
        '
        ValueListItem8.DataValue = resources.GetObject("ValueListItem8.DataValue")
        ValueListItem8.DisplayText = ""
        ValueListItem9.DataValue = ""
        ValueListItem9.DisplayText = ""
        ValueListItem10.DataValue = ""
        ValueListItem10.DisplayText = ""
        ValueListItem11.DataValue = ""
        ValueListItem11.DisplayText = ""
        Me.cmbClassSDE.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11})
        Me.cmbClassSDE.LimitToList = True
        Me.cmbClassSDE.Location = New System.Drawing.Point(147, 72)
        Me.cmbClassSDE.Name = "cmbClassSDE"
        Me.cmbClassSDE.Size = New System.Drawing.Size(136, 21)
        Me.cmbClassSDE.TabIndex = 132
        Me.cmbClassSDE.Text = ""
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label50.Location = New System.Drawing.Point(15, 198)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(124, 16)
        Me.Label50.TabIndex = 141
        Me.Label50.Text = "Request Created By :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraLabel7
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance7
        Me.UltraLabel7.Location = New System.Drawing.Point(43, 40)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel7.TabIndex = 119
        Me.UltraLabel7.Text = ""
        '
        'cmbInvCatID
        '
        Me.cmbInvCatID.DataMember = ""
        Me.cmbInvCatID.DisplayMember = ""
        Me.cmbInvCatID.Location = New System.Drawing.Point(147, 198)
        Me.cmbInvCatID.MaxDropDownItems = 15
        Me.cmbInvCatID.Name = "cmbInvCatID"
        Me.cmbInvCatID.Size = New System.Drawing.Size(196, 22)
        Me.cmbInvCatID.TabIndex = 142
        Me.cmbInvCatID.Text = "Secondary :"
        Me.cmbInvCatID.ValueMember = ""
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.btnCancel)
        Me.Panel4.Controls.Add(Me.btnOK)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 542)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(881, 48)
        Me.Panel4.TabIndex = 18
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.BoldAsString = "True"
        Me.btnSave.Appearance = Appearance8
        Me.btnSave.Location = New System.Drawing.Point(593, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 32)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "New request<br>(Ins)"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.FontData.BoldAsString = "True"
        Me.btnCancel.Appearance = Appearance9
        Me.btnCancel.Location = New System.Drawing.Point(689, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Save request<br>(Enter)"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.FontData.BoldAsString = "True"
        Me.btnOK.Appearance = Appearance10
        Me.btnOK.Location = New System.Drawing.Point(785, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtInitialCode)
        Me.Panel1.Controls.Add(Me.txtSubCatName)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.cmbItemUnitID)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(881, 80)
        Me.Panel1.TabIndex = 49
        '
        'txtInitialCode
        '
        Me.txtInitialCode.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtInitialCode.Location = New System.Drawing.Point(144, 16)
        Me.txtInitialCode.Name = "txtInitialCode"
        Me.txtInitialCode.Size = New System.Drawing.Size(240, 22)
        Me.txtInitialCode.TabIndex = 47
        Me.txtInitialCode.Text = "Category"
        '
        'txtSubCatName
        '
        Me.txtSubCatName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubCatName.Location = New System.Drawing.Point(144, 48)
        Me.txtSubCatName.Name = "txtSubCatName"
        Me.txtSubCatName.Size = New System.Drawing.Size(456, 22)
        Me.txtSubCatName.TabIndex = 46
        Me.txtSubCatName.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(488, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(16, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Attachment Notes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label22.Location = New System.Drawing.Point(56, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = ""
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbItemUnitID
        '
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbItemUnitID.Appearance = Appearance11
        Me.cmbItemUnitID.DataMember = ""
        Me.cmbItemUnitID.DisplayMember = ""
        Me.cmbItemUnitID.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmbItemUnitID.Location = New System.Drawing.Point(528, 16)
        Me.cmbItemUnitID.MaxDropDownItems = 15
        Me.cmbItemUnitID.Name = "cmbItemUnitID"
        Me.cmbItemUnitID.ReadOnly = True
        Me.cmbItemUnitID.Size = New System.Drawing.Size(72, 22)
        Me.cmbItemUnitID.TabIndex = 42
        Me.cmbItemUnitID.Text = "ApplyTo :"
        Me.cmbItemUnitID.ValueMember = ""
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 80)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.UltraTabControl1.Size = New System.Drawing.Size(881, 462)
        Me.UltraTabControl1.TabIndex = 51
        UltraTab1.Key = ""
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = ""
        UltraTab2.Key = ""
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(877, 436)
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label26.Location = New System.Drawing.Point(39, 286)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 32)
        Me.Label26.TabIndex = 146
        Me.Label26.Text = "Item Heading :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShortName
        '
        Me.txtShortName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtShortName.Location = New System.Drawing.Point(147, 291)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(196, 22)
        Me.txtShortName.TabIndex = 147
        Me.txtShortName.Text = ""
        '
        'frmSubCat
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = ""
        Me.ClientSize = New System.Drawing.Size(881, 590)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "frmSubCat"
        Me.Text = "valrotix"
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCostingType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCostSummParamIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbItemFK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldSubCatName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.chkKeepTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClassABC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRMCONMNTCAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsMacMaint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsWOSpecific, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClassSDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInvCatID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtInitialCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubCatName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbItemUnitID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.txtShortName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkIsMacMaint As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmbClassABC As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtCostSummParamIndex As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbClassSDE As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtInitialCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbInvCatID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtOldSubCatName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAddSize As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkIsStock As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmbCostingType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkIsWOSpecific As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmbRMCONMNTCAP As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkKeepTrack As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbItemFK As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteSize As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents txtShortName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSubCatName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents LabelFK As System.Windows.Forms.Label
    Friend WithEvents cmbItemUnitID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
