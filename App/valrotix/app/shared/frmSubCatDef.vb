Namespace valrotix.app.[shared]
    Partial Public Class frmSubCatDef
        Inherits Global.valrotix.[shared].win.frmMax

        ''' <summary>
        ''' Builds the base form, then all of this form's tabs, grids and fields.
        ''' </summary>
        Public Sub New()
            ' Runs first because InitializeComponent uses dsForm and dsCombo without creating
            ' them.
            MyBase.New()
            InitializeComponent()
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
            Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid4 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid5 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid6 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraGrid7 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.txtGrp7FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp6FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp5FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label47 = New System.Windows.Forms.Label()
            Me.txtGrp4FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp3FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp2FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp1FixedValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.UltraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.Panel2 = New System.Windows.Forms.Panel()
            Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
            Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
            Me.Panel5 = New System.Windows.Forms.Panel()
            Me.btnPaste = New Infragistics.Win.Misc.UltraButton()
            Me.btnCopy = New Infragistics.Win.Misc.UltraButton()
            Me.btnDel = New Infragistics.Win.Misc.UltraButton()
            Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.PanelDesParam = New System.Windows.Forms.Panel()
            Me.chkAutoChkItemCode = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.txtGrp7MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp6MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp5MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label31 = New System.Windows.Forms.Label()
            Me.txtGrp4MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp3MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp2MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txtGrp1MultFactor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label29 = New System.Windows.Forms.Label()
            Me.cmbGrp7DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.cmbGrp6DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.cmbGrp5DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.cmbGrp4DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.cmbGrp3DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.cmbGrp2DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.cmbGrp1DesParamId = New Infragistics.Win.UltraWinGrid.UltraCombo()
            Me.Label30 = New System.Windows.Forms.Label()
            Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
            Me.lblDigits = New System.Windows.Forms.Label()
            Me.Label16 = New System.Windows.Forms.Label()
            Me.txt_Grp7Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txt_Grp6Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txt_Grp5Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txt_Grp7CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label13 = New System.Windows.Forms.Label()
            Me.txt_Grp6CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label14 = New System.Windows.Forms.Label()
            Me.txt_Grp5CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label15 = New System.Windows.Forms.Label()
            Me.Label12 = New System.Windows.Forms.Label()
            Me.txt_Grp4Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txt_Grp3Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txt_Grp2Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.txt_Grp1Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label11 = New System.Windows.Forms.Label()
            Me.txt_Grp4CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label6 = New System.Windows.Forms.Label()
            Me.txt_Grp3CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label7 = New System.Windows.Forms.Label()
            Me.txt_Grp2CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label8 = New System.Windows.Forms.Label()
            Me.txt_Grp1CharNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label9 = New System.Windows.Forms.Label()
            Me.txt_numGroups = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label10 = New System.Windows.Forms.Label()
            Me.Panel3 = New System.Windows.Forms.Panel()
            Me.txt_Example = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label18 = New System.Windows.Forms.Label()
            Me.UltraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
            Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
            Me.txt_Remark = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.PictureBox1 = New System.Windows.Forms.PictureBox()
            Me.UltraTabControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
            Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
            CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl3.SuspendLayout()
            CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl4.SuspendLayout()
            CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl5.SuspendLayout()
            CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl6.SuspendLayout()
            CType(Me.UltraGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl7.SuspendLayout()
            CType(Me.UltraGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl8.SuspendLayout()
            CType(Me.UltraGrid6, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl9.SuspendLayout()
            CType(Me.UltraGrid7, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl10.SuspendLayout()
            CType(Me.txtGrp7FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp6FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp5FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp4FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp3FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp2FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp1FixedValue, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl25.SuspendLayout()
            Me.Panel2.SuspendLayout()
            CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabControl2.SuspendLayout()
            Me.Panel5.SuspendLayout()
            Me.Panel1.SuspendLayout()
            Me.PanelDesParam.SuspendLayout()
            CType(Me.chkAutoChkItemCode, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp7MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp6MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp5MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp4MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp3MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp2MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtGrp1MultFactor, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp7DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp6DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp5DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp4DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp3DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp2DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbGrp1DesParamId, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp7Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp6Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp5Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp7CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp6CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp5CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp4Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp3Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp2Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp1Name, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp4CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp3CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp2CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_Grp1CharNum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txt_numGroups, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Panel3.SuspendLayout()
            CType(Me.txt_Example, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabPageControl28.SuspendLayout()
            CType(Me.txt_Remark, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraTabControl5.SuspendLayout()
            Me.SuspendLayout()
            '
            'UltraTabPageControl3
            '
            Me.UltraTabPageControl3.Controls.Add(Me.UltraGrid1)
            Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
            Me.UltraTabPageControl3.Name = ""
            Me.UltraTabPageControl3.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid1
            '
            Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid1.Name = ""
            Me.UltraGrid1.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid1.TabIndex = 9
            Me.UltraGrid1.Text = ""
            '
            'UltraTabPageControl4
            '
            Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid2)
            Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl4.Name = ""
            Me.UltraTabPageControl4.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid2
            '
            Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid2.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid2.Name = ""
            Me.UltraGrid2.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid2.TabIndex = 10
            Me.UltraGrid2.Text = ""
            '
            'UltraTabPageControl5
            '
            Me.UltraTabPageControl5.Controls.Add(Me.UltraGrid3)
            Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl5.Name = ""
            Me.UltraTabPageControl5.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid3
            '
            Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid3.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid3.Name = ""
            Me.UltraGrid3.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid3.TabIndex = 10
            Me.UltraGrid3.Text = ""
            '
            'UltraTabPageControl6
            '
            Me.UltraTabPageControl6.Controls.Add(Me.UltraGrid4)
            Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl6.Name = ""
            Me.UltraTabPageControl6.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid4
            '
            Me.UltraGrid4.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid4.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid4.Name = ""
            Me.UltraGrid4.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid4.TabIndex = 10
            Me.UltraGrid4.Text = ""
            '
            'UltraTabPageControl7
            '
            Me.UltraTabPageControl7.Controls.Add(Me.UltraGrid5)
            Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl7.Name = ""
            Me.UltraTabPageControl7.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid5
            '
            Me.UltraGrid5.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid5.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid5.Name = ""
            Me.UltraGrid5.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid5.TabIndex = 10
            Me.UltraGrid5.Text = ""
            '
            'UltraTabPageControl8
            '
            Me.UltraTabPageControl8.Controls.Add(Me.UltraGrid6)
            Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl8.Name = ""
            Me.UltraTabPageControl8.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid6
            '
            Me.UltraGrid6.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid6.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid6.Name = ""
            Me.UltraGrid6.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid6.TabIndex = 10
            Me.UltraGrid6.Text = ""
            '
            'UltraTabPageControl9
            '
            Me.UltraTabPageControl9.Controls.Add(Me.UltraGrid7)
            Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl9.Name = ""
            Me.UltraTabPageControl9.Size = New System.Drawing.Size(344, 332)
            '
            'UltraGrid7
            '
            Me.UltraGrid7.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraGrid7.Location = New System.Drawing.Point(0, 0)
            Me.UltraGrid7.Name = ""
            Me.UltraGrid7.Size = New System.Drawing.Size(344, 332)
            Me.UltraGrid7.TabIndex = 10
            Me.UltraGrid7.Text = ""
            '
            'UltraTabPageControl10
            '
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp7FixedValue)
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp6FixedValue)
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp5FixedValue)
            Me.UltraTabPageControl10.Controls.Add(Me.Label47)
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp4FixedValue)
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp3FixedValue)
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp2FixedValue)
            Me.UltraTabPageControl10.Controls.Add(Me.txtGrp1FixedValue)
            Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl10.Name = ""
            Me.UltraTabPageControl10.Size = New System.Drawing.Size(344, 332)
            '
            'txtGrp7FixedValue
            '
            Appearance1.TextHAlignAsString = ""
            Me.txtGrp7FixedValue.Appearance = Appearance1
            Me.txtGrp7FixedValue.Location = New System.Drawing.Point(5, 260)
            Me.txtGrp7FixedValue.Name = ""
            Me.txtGrp7FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp7FixedValue.TabIndex = 97
            Me.txtGrp7FixedValue.Text = ""
            '
            'txtGrp6FixedValue
            '
            Appearance2.TextHAlignAsString = ""
            Me.txtGrp6FixedValue.Appearance = Appearance2
            Me.txtGrp6FixedValue.Location = New System.Drawing.Point(5, 228)
            Me.txtGrp6FixedValue.Name = ""
            Me.txtGrp6FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp6FixedValue.TabIndex = 96
            Me.txtGrp6FixedValue.Text = ""
            '
            'txtGrp5FixedValue
            '
            Appearance3.TextHAlignAsString = ""
            Me.txtGrp5FixedValue.Appearance = Appearance3
            Me.txtGrp5FixedValue.Location = New System.Drawing.Point(5, 196)
            Me.txtGrp5FixedValue.Name = ""
            Me.txtGrp5FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp5FixedValue.TabIndex = 95
            Me.txtGrp5FixedValue.Text = ""
            '
            'Label47
            '
            Me.Label47.Font = New System.Drawing.Font("", 8.25!)
            Me.Label47.Location = New System.Drawing.Point(5, 44)
            Me.Label47.Name = ""
            Me.Label47.Size = New System.Drawing.Size(112, 16)
            Me.Label47.TabIndex = 94
            Me.Label47.Text = ""
            Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'txtGrp4FixedValue
            '
            Appearance4.TextHAlignAsString = ""
            Me.txtGrp4FixedValue.Appearance = Appearance4
            Me.txtGrp4FixedValue.Location = New System.Drawing.Point(5, 164)
            Me.txtGrp4FixedValue.Name = ""
            Me.txtGrp4FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp4FixedValue.TabIndex = 93
            Me.txtGrp4FixedValue.Text = ""
            '
            'txtGrp3FixedValue
            '
            Appearance5.TextHAlignAsString = ""
            Me.txtGrp3FixedValue.Appearance = Appearance5
            Me.txtGrp3FixedValue.Location = New System.Drawing.Point(5, 132)
            Me.txtGrp3FixedValue.Name = ""
            Me.txtGrp3FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp3FixedValue.TabIndex = 92
            Me.txtGrp3FixedValue.Text = ""
            '
            'txtGrp2FixedValue
            '
            Appearance6.TextHAlignAsString = ""
            Me.txtGrp2FixedValue.Appearance = Appearance6
            Me.txtGrp2FixedValue.Location = New System.Drawing.Point(5, 100)
            Me.txtGrp2FixedValue.Name = ""
            Me.txtGrp2FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp2FixedValue.TabIndex = 91
            Me.txtGrp2FixedValue.Text = ""
            '
            'txtGrp1FixedValue
            '
            Appearance7.TextHAlignAsString = ""
            Me.txtGrp1FixedValue.Appearance = Appearance7
            Me.txtGrp1FixedValue.Location = New System.Drawing.Point(5, 68)
            Me.txtGrp1FixedValue.Name = ""
            Me.txtGrp1FixedValue.Size = New System.Drawing.Size(112, 21)
            Me.txtGrp1FixedValue.TabIndex = 90
            Me.txtGrp1FixedValue.Text = ""
            '
            'UltraTabPageControl25
            '
            Me.UltraTabPageControl25.Controls.Add(Me.Panel2)
            Me.UltraTabPageControl25.Controls.Add(Me.Panel3)
            Me.UltraTabPageControl25.Location = New System.Drawing.Point(0, 23)
            Me.UltraTabPageControl25.Name = ""
            Me.UltraTabPageControl25.Size = New System.Drawing.Size(890, 452)
            '
            'Panel2
            '
            Me.Panel2.Controls.Add(Me.UltraTabControl2)
            Me.Panel2.Controls.Add(Me.Panel5)
            Me.Panel2.Controls.Add(Me.Panel1)
            Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Panel2.Location = New System.Drawing.Point(0, 0)
            Me.Panel2.Name = ""
            Me.Panel2.Size = New System.Drawing.Size(890, 406)
            Me.Panel2.TabIndex = 16
            '
            'UltraTabControl2
            '
            Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl9)
            Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl10)
            Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraTabControl2.Location = New System.Drawing.Point(542, 0)
            Me.UltraTabControl2.Name = ""
            Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
            Me.UltraTabControl2.Size = New System.Drawing.Size(348, 358)
            Me.UltraTabControl2.TabIndex = 19
            Me.UltraTabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
            UltraTab1.TabPage = Me.UltraTabPageControl3
            UltraTab1.Text = ""
            UltraTab2.TabPage = Me.UltraTabPageControl4
            UltraTab2.Text = ""
            UltraTab3.TabPage = Me.UltraTabPageControl5
            UltraTab3.Text = ""
            UltraTab4.TabPage = Me.UltraTabPageControl6
            UltraTab4.Text = ""
            UltraTab5.TabPage = Me.UltraTabPageControl7
            UltraTab5.Text = ""
            UltraTab6.TabPage = Me.UltraTabPageControl8
            UltraTab6.Text = ""
            UltraTab7.TabPage = Me.UltraTabPageControl9
            UltraTab7.Text = ""
            UltraTab8.Key = ""
            UltraTab8.TabPage = Me.UltraTabPageControl10
            UltraTab8.Text = ""
            Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8})
            '
            'UltraTabSharedControlsPage2
            '
            Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabSharedControlsPage2.Name = ""
            Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(344, 332)
            '
            'Panel5
            '
            Me.Panel5.Controls.Add(Me.btnPaste)
            Me.Panel5.Controls.Add(Me.btnCopy)
            Me.Panel5.Controls.Add(Me.btnDel)
            Me.Panel5.Controls.Add(Me.UltraButton3)
            Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.Panel5.Location = New System.Drawing.Point(542, 358)
            Me.Panel5.Name = ""
            Me.Panel5.Size = New System.Drawing.Size(348, 48)
            Me.Panel5.TabIndex = 21
            '
            'btnPaste
            '
            Me.btnPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnPaste.Location = New System.Drawing.Point(115, 6)
            Me.btnPaste.Name = ""
            Me.btnPaste.Size = New System.Drawing.Size(70, 24)
            Me.btnPaste.TabIndex = 7
            Me.btnPaste.Text = ""
            '
            'btnCopy
            '
            Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnCopy.Location = New System.Drawing.Point(43, 6)
            Me.btnCopy.Name = ""
            Me.btnCopy.Size = New System.Drawing.Size(70, 24)
            Me.btnCopy.TabIndex = 6
            Me.btnCopy.Text = ""
            '
            'btnDel
            '
            Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnDel.Location = New System.Drawing.Point(187, 6)
            Me.btnDel.Name = ""
            Me.btnDel.Size = New System.Drawing.Size(70, 24)
            Me.btnDel.TabIndex = 5
            Me.btnDel.Text = ""
            '
            'UltraButton3
            '
            Me.UltraButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.UltraButton3.Location = New System.Drawing.Point(259, 6)
            Me.UltraButton3.Name = ""
            Me.UltraButton3.Size = New System.Drawing.Size(72, 24)
            Me.UltraButton3.TabIndex = 4
            Me.UltraButton3.Text = ""
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.PanelDesParam)
            Me.Panel1.Controls.Add(Me.Label30)
            Me.Panel1.Controls.Add(Me.UltraButton1)
            Me.Panel1.Controls.Add(Me.lblDigits)
            Me.Panel1.Controls.Add(Me.Label16)
            Me.Panel1.Controls.Add(Me.txt_Grp7Name)
            Me.Panel1.Controls.Add(Me.txt_Grp6Name)
            Me.Panel1.Controls.Add(Me.txt_Grp5Name)
            Me.Panel1.Controls.Add(Me.txt_Grp7CharNum)
            Me.Panel1.Controls.Add(Me.Label13)
            Me.Panel1.Controls.Add(Me.txt_Grp6CharNum)
            Me.Panel1.Controls.Add(Me.Label14)
            Me.Panel1.Controls.Add(Me.txt_Grp5CharNum)
            Me.Panel1.Controls.Add(Me.Label15)
            Me.Panel1.Controls.Add(Me.Label12)
            Me.Panel1.Controls.Add(Me.txt_Grp4Name)
            Me.Panel1.Controls.Add(Me.txt_Grp3Name)
            Me.Panel1.Controls.Add(Me.txt_Grp2Name)
            Me.Panel1.Controls.Add(Me.txt_Grp1Name)
            Me.Panel1.Controls.Add(Me.Label11)
            Me.Panel1.Controls.Add(Me.txt_Grp4CharNum)
            Me.Panel1.Controls.Add(Me.Label6)
            Me.Panel1.Controls.Add(Me.txt_Grp3CharNum)
            Me.Panel1.Controls.Add(Me.Label7)
            Me.Panel1.Controls.Add(Me.txt_Grp2CharNum)
            Me.Panel1.Controls.Add(Me.Label8)
            Me.Panel1.Controls.Add(Me.txt_Grp1CharNum)
            Me.Panel1.Controls.Add(Me.Label9)
            Me.Panel1.Controls.Add(Me.txt_numGroups)
            Me.Panel1.Controls.Add(Me.Label10)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
            Me.Panel1.Location = New System.Drawing.Point(0, 0)
            Me.Panel1.Name = ""
            Me.Panel1.Size = New System.Drawing.Size(542, 406)
            Me.Panel1.TabIndex = 20
            '
            'PanelDesParam
            '
            Me.PanelDesParam.Controls.Add(Me.chkAutoChkItemCode)
            Me.PanelDesParam.Controls.Add(Me.txtGrp7MultFactor)
            Me.PanelDesParam.Controls.Add(Me.txtGrp6MultFactor)
            Me.PanelDesParam.Controls.Add(Me.txtGrp5MultFactor)
            Me.PanelDesParam.Controls.Add(Me.Label31)
            Me.PanelDesParam.Controls.Add(Me.txtGrp4MultFactor)
            Me.PanelDesParam.Controls.Add(Me.txtGrp3MultFactor)
            Me.PanelDesParam.Controls.Add(Me.txtGrp2MultFactor)
            Me.PanelDesParam.Controls.Add(Me.txtGrp1MultFactor)
            Me.PanelDesParam.Controls.Add(Me.Label29)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp7DesParamId)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp6DesParamId)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp5DesParamId)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp4DesParamId)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp3DesParamId)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp2DesParamId)
            Me.PanelDesParam.Controls.Add(Me.cmbGrp1DesParamId)
            Me.PanelDesParam.Dock = System.Windows.Forms.DockStyle.Right
            Me.PanelDesParam.Location = New System.Drawing.Point(308, 0)
            Me.PanelDesParam.Name = ""
            Me.PanelDesParam.Size = New System.Drawing.Size(234, 406)
            Me.PanelDesParam.TabIndex = 140
            '
            'chkAutoChkItemCode
            '
            Me.chkAutoChkItemCode.Location = New System.Drawing.Point(3, 11)
            Me.chkAutoChkItemCode.Name = ""
            Me.chkAutoChkItemCode.Size = New System.Drawing.Size(176, 32)
            Me.chkAutoChkItemCode.TabIndex = 165
            Me.chkAutoChkItemCode.Text = ""
            '
            'txtGrp7MultFactor
            '
            Appearance8.TextHAlignAsString = ""
            Me.txtGrp7MultFactor.Appearance = Appearance8
            Me.txtGrp7MultFactor.Location = New System.Drawing.Point(195, 283)
            Me.txtGrp7MultFactor.Name = ""
            Me.txtGrp7MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp7MultFactor.TabIndex = 164
            Me.txtGrp7MultFactor.Text = ""
            '
            'txtGrp6MultFactor
            '
            Appearance9.TextHAlignAsString = ""
            Me.txtGrp6MultFactor.Appearance = Appearance9
            Me.txtGrp6MultFactor.Location = New System.Drawing.Point(195, 251)
            Me.txtGrp6MultFactor.Name = ""
            Me.txtGrp6MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp6MultFactor.TabIndex = 163
            Me.txtGrp6MultFactor.Text = ""
            '
            'txtGrp5MultFactor
            '
            Appearance10.TextHAlignAsString = ""
            Me.txtGrp5MultFactor.Appearance = Appearance10
            Me.txtGrp5MultFactor.Location = New System.Drawing.Point(195, 219)
            Me.txtGrp5MultFactor.Name = ""
            Me.txtGrp5MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp5MultFactor.TabIndex = 162
            Me.txtGrp5MultFactor.Text = ""
            '
            'Label31
            '
            Me.Label31.Font = New System.Drawing.Font("", 8.25!)
            Me.Label31.Location = New System.Drawing.Point(195, 67)
            Me.Label31.Name = ""
            Me.Label31.Size = New System.Drawing.Size(32, 16)
            Me.Label31.TabIndex = 161
            Me.Label31.Text = ""
            Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'txtGrp4MultFactor
            '
            Appearance11.TextHAlignAsString = ""
            Me.txtGrp4MultFactor.Appearance = Appearance11
            Me.txtGrp4MultFactor.Location = New System.Drawing.Point(195, 187)
            Me.txtGrp4MultFactor.Name = ""
            Me.txtGrp4MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp4MultFactor.TabIndex = 160
            Me.txtGrp4MultFactor.Text = ""
            '
            'txtGrp3MultFactor
            '
            Appearance12.TextHAlignAsString = ""
            Me.txtGrp3MultFactor.Appearance = Appearance12
            Me.txtGrp3MultFactor.Location = New System.Drawing.Point(195, 155)
            Me.txtGrp3MultFactor.Name = ""
            Me.txtGrp3MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp3MultFactor.TabIndex = 159
            Me.txtGrp3MultFactor.Text = ""
            '
            'txtGrp2MultFactor
            '
            Appearance13.TextHAlignAsString = ""
            Me.txtGrp2MultFactor.Appearance = Appearance13
            Me.txtGrp2MultFactor.Location = New System.Drawing.Point(195, 123)
            Me.txtGrp2MultFactor.Name = ""
            Me.txtGrp2MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp2MultFactor.TabIndex = 158
            Me.txtGrp2MultFactor.Text = ""
            '
            'txtGrp1MultFactor
            '
            Appearance14.TextHAlignAsString = ""
            Me.txtGrp1MultFactor.Appearance = Appearance14
            Me.txtGrp1MultFactor.Location = New System.Drawing.Point(195, 91)
            Me.txtGrp1MultFactor.Name = ""
            Me.txtGrp1MultFactor.Size = New System.Drawing.Size(32, 21)
            Me.txtGrp1MultFactor.TabIndex = 157
            Me.txtGrp1MultFactor.Text = ""
            '
            'Label29
            '
            Me.Label29.Font = New System.Drawing.Font("", 8.25!)
            Me.Label29.Location = New System.Drawing.Point(11, 67)
            Me.Label29.Name = ""
            Me.Label29.Size = New System.Drawing.Size(184, 16)
            Me.Label29.TabIndex = 156
            Me.Label29.Text = ""
            Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'cmbGrp7DesParamId
            '
            Me.cmbGrp7DesParamId.DataMember = ""
            Me.cmbGrp7DesParamId.DisplayMember = ""
            Me.cmbGrp7DesParamId.Location = New System.Drawing.Point(3, 283)
            Me.cmbGrp7DesParamId.MaxDropDownItems = 15
            Me.cmbGrp7DesParamId.Name = ""
            Me.cmbGrp7DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp7DesParamId.TabIndex = 155
            Me.cmbGrp7DesParamId.Text = ""
            Me.cmbGrp7DesParamId.ValueMember = ""
            '
            'cmbGrp6DesParamId
            '
            Me.cmbGrp6DesParamId.DataMember = ""
            Me.cmbGrp6DesParamId.DisplayMember = ""
            Me.cmbGrp6DesParamId.Location = New System.Drawing.Point(3, 251)
            Me.cmbGrp6DesParamId.MaxDropDownItems = 15
            Me.cmbGrp6DesParamId.Name = ""
            Me.cmbGrp6DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp6DesParamId.TabIndex = 154
            Me.cmbGrp6DesParamId.Text = ""
            Me.cmbGrp6DesParamId.ValueMember = ""
            '
            'cmbGrp5DesParamId
            '
            Me.cmbGrp5DesParamId.DataMember = ""
            Me.cmbGrp5DesParamId.DisplayMember = ""
            Me.cmbGrp5DesParamId.Location = New System.Drawing.Point(3, 219)
            Me.cmbGrp5DesParamId.MaxDropDownItems = 15
            Me.cmbGrp5DesParamId.Name = ""
            Me.cmbGrp5DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp5DesParamId.TabIndex = 153
            Me.cmbGrp5DesParamId.Text = ""
            Me.cmbGrp5DesParamId.ValueMember = ""
            '
            'cmbGrp4DesParamId
            '
            Me.cmbGrp4DesParamId.DataMember = ""
            Me.cmbGrp4DesParamId.DisplayMember = ""
            Me.cmbGrp4DesParamId.Location = New System.Drawing.Point(3, 187)
            Me.cmbGrp4DesParamId.MaxDropDownItems = 15
            Me.cmbGrp4DesParamId.Name = ""
            Me.cmbGrp4DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp4DesParamId.TabIndex = 152
            Me.cmbGrp4DesParamId.Text = ""
            Me.cmbGrp4DesParamId.ValueMember = ""
            '
            'cmbGrp3DesParamId
            '
            Me.cmbGrp3DesParamId.DataMember = ""
            Me.cmbGrp3DesParamId.DisplayMember = ""
            Me.cmbGrp3DesParamId.Location = New System.Drawing.Point(3, 155)
            Me.cmbGrp3DesParamId.MaxDropDownItems = 15
            Me.cmbGrp3DesParamId.Name = ""
            Me.cmbGrp3DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp3DesParamId.TabIndex = 151
            Me.cmbGrp3DesParamId.Text = ""
            Me.cmbGrp3DesParamId.ValueMember = ""
            '
            'cmbGrp2DesParamId
            '
            Me.cmbGrp2DesParamId.DataMember = ""
            Me.cmbGrp2DesParamId.DisplayMember = ""
            Me.cmbGrp2DesParamId.Location = New System.Drawing.Point(3, 123)
            Me.cmbGrp2DesParamId.MaxDropDownItems = 15
            Me.cmbGrp2DesParamId.Name = ""
            Me.cmbGrp2DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp2DesParamId.TabIndex = 150
            Me.cmbGrp2DesParamId.Text = ""
            Me.cmbGrp2DesParamId.ValueMember = ""
            '
            'cmbGrp1DesParamId
            '
            Me.cmbGrp1DesParamId.DataMember = ""
            Me.cmbGrp1DesParamId.DisplayMember = ""
            Me.cmbGrp1DesParamId.Location = New System.Drawing.Point(3, 91)
            Me.cmbGrp1DesParamId.MaxDropDownItems = 15
            Me.cmbGrp1DesParamId.Name = ""
            Me.cmbGrp1DesParamId.Size = New System.Drawing.Size(184, 22)
            Me.cmbGrp1DesParamId.TabIndex = 149
            Me.cmbGrp1DesParamId.Text = ""
            Me.cmbGrp1DesParamId.ValueMember = ""
            '
            'Label30
            '
            Me.Label30.Font = New System.Drawing.Font("", 8.25!)
            Me.Label30.Location = New System.Drawing.Point(3, 51)
            Me.Label30.Name = ""
            Me.Label30.Size = New System.Drawing.Size(24, 32)
            Me.Label30.TabIndex = 139
            Me.Label30.Text = ""
            Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'UltraButton1
            '
            Me.UltraButton1.Location = New System.Drawing.Point(139, 40)
            Me.UltraButton1.Name = ""
            Me.UltraButton1.Size = New System.Drawing.Size(96, 24)
            Me.UltraButton1.TabIndex = 92
            Me.UltraButton1.Text = ""
            '
            'lblDigits
            '
            Me.lblDigits.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold)
            Me.lblDigits.Location = New System.Drawing.Point(59, 315)
            Me.lblDigits.Name = ""
            Me.lblDigits.Size = New System.Drawing.Size(40, 16)
            Me.lblDigits.TabIndex = 91
            Me.lblDigits.Text = ""
            Me.lblDigits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label16
            '
            Me.Label16.Font = New System.Drawing.Font("", 8.25!)
            Me.Label16.Location = New System.Drawing.Point(-5, 315)
            Me.Label16.Name = ""
            Me.Label16.Size = New System.Drawing.Size(56, 16)
            Me.Label16.TabIndex = 90
            Me.Label16.Text = ""
            Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtGrp7Name
            '
            Me.txt_Grp7Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance15.TextHAlignAsString = ""
            Me.txt_Grp7Name.Appearance = Appearance15
            Me.txt_Grp7Name.Location = New System.Drawing.Point(75, 283)
            Me.txt_Grp7Name.Name = ""
            Me.txt_Grp7Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp7Name.TabIndex = 89
            Me.txt_Grp7Name.Text = ""
            '
            'txtGrp6Name
            '
            Me.txt_Grp6Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance16.TextHAlignAsString = ""
            Me.txt_Grp6Name.Appearance = Appearance16
            Me.txt_Grp6Name.Location = New System.Drawing.Point(75, 251)
            Me.txt_Grp6Name.Name = ""
            Me.txt_Grp6Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp6Name.TabIndex = 88
            Me.txt_Grp6Name.Text = ""
            '
            'txtGrp5Name
            '
            Me.txt_Grp5Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance17.TextHAlignAsString = ""
            Me.txt_Grp5Name.Appearance = Appearance17
            Me.txt_Grp5Name.Location = New System.Drawing.Point(75, 219)
            Me.txt_Grp5Name.Name = ""
            Me.txt_Grp5Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp5Name.TabIndex = 87
            Me.txt_Grp5Name.Text = ""
            '
            'txtGrp7CharNum
            '
            Appearance18.TextHAlignAsString = ""
            Me.txt_Grp7CharNum.Appearance = Appearance18
            Me.txt_Grp7CharNum.Location = New System.Drawing.Point(27, 283)
            Me.txt_Grp7CharNum.Name = ""
            Me.txt_Grp7CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp7CharNum.TabIndex = 86
            Me.txt_Grp7CharNum.Text = ""
            '
            'Label13
            '
            Me.Label13.Font = New System.Drawing.Font("", 8.25!)
            Me.Label13.Location = New System.Drawing.Point(3, 283)
            Me.Label13.Name = ""
            Me.Label13.Size = New System.Drawing.Size(16, 16)
            Me.Label13.TabIndex = 85
            Me.Label13.Text = ""
            Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtGrp6CharNum
            '
            Appearance19.TextHAlignAsString = ""
            Me.txt_Grp6CharNum.Appearance = Appearance19
            Me.txt_Grp6CharNum.Location = New System.Drawing.Point(27, 251)
            Me.txt_Grp6CharNum.Name = ""
            Me.txt_Grp6CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp6CharNum.TabIndex = 84
            Me.txt_Grp6CharNum.Text = ""
            '
            'Label14
            '
            Me.Label14.Font = New System.Drawing.Font("", 8.25!)
            Me.Label14.Location = New System.Drawing.Point(3, 251)
            Me.Label14.Name = ""
            Me.Label14.Size = New System.Drawing.Size(16, 16)
            Me.Label14.TabIndex = 83
            Me.Label14.Text = ""
            Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtGrp5CharNum
            '
            Appearance20.TextHAlignAsString = ""
            Me.txt_Grp5CharNum.Appearance = Appearance20
            Me.txt_Grp5CharNum.Location = New System.Drawing.Point(27, 219)
            Me.txt_Grp5CharNum.Name = ""
            Me.txt_Grp5CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp5CharNum.TabIndex = 82
            Me.txt_Grp5CharNum.Text = ""
            '
            'Label15
            '
            Me.Label15.Font = New System.Drawing.Font("", 8.25!)
            Me.Label15.Location = New System.Drawing.Point(3, 219)
            Me.Label15.Name = ""
            Me.Label15.Size = New System.Drawing.Size(16, 16)
            Me.Label15.TabIndex = 81
            Me.Label15.Text = ""
            Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Label12
            '
            Me.Label12.Font = New System.Drawing.Font("", 8.25!)
            Me.Label12.Location = New System.Drawing.Point(83, 67)
            Me.Label12.Name = ""
            Me.Label12.Size = New System.Drawing.Size(224, 16)
            Me.Label12.TabIndex = 80
            Me.Label12.Text = ""
            Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'txtGrp4Name
            '
            Me.txt_Grp4Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance21.TextHAlignAsString = ""
            Me.txt_Grp4Name.Appearance = Appearance21
            Me.txt_Grp4Name.Location = New System.Drawing.Point(75, 187)
            Me.txt_Grp4Name.Name = ""
            Me.txt_Grp4Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp4Name.TabIndex = 79
            Me.txt_Grp4Name.Text = ""
            '
            'txtGrp3Name
            '
            Me.txt_Grp3Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance22.TextHAlignAsString = ""
            Me.txt_Grp3Name.Appearance = Appearance22
            Me.txt_Grp3Name.Location = New System.Drawing.Point(75, 155)
            Me.txt_Grp3Name.Name = ""
            Me.txt_Grp3Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp3Name.TabIndex = 78
            Me.txt_Grp3Name.Text = ""
            '
            'txtGrp2Name
            '
            Me.txt_Grp2Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance23.TextHAlignAsString = ""
            Me.txt_Grp2Name.Appearance = Appearance23
            Me.txt_Grp2Name.Location = New System.Drawing.Point(75, 123)
            Me.txt_Grp2Name.Name = ""
            Me.txt_Grp2Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp2Name.TabIndex = 77
            Me.txt_Grp2Name.Text = ""
            '
            'txtGrp1Name
            '
            Me.txt_Grp1Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance24.TextHAlignAsString = ""
            Me.txt_Grp1Name.Appearance = Appearance24
            Me.txt_Grp1Name.Location = New System.Drawing.Point(75, 91)
            Me.txt_Grp1Name.Name = ""
            Me.txt_Grp1Name.Size = New System.Drawing.Size(224, 21)
            Me.txt_Grp1Name.TabIndex = 76
            Me.txt_Grp1Name.Text = ""
            '
            'Label11
            '
            Me.Label11.Font = New System.Drawing.Font("", 8.25!)
            Me.Label11.Location = New System.Drawing.Point(35, 51)
            Me.Label11.Name = ""
            Me.Label11.Size = New System.Drawing.Size(40, 32)
            Me.Label11.TabIndex = 75
            Me.Label11.Text = ""
            Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'txtGrp4CharNum
            '
            Appearance25.TextHAlignAsString = ""
            Me.txt_Grp4CharNum.Appearance = Appearance25
            Me.txt_Grp4CharNum.Location = New System.Drawing.Point(27, 187)
            Me.txt_Grp4CharNum.Name = ""
            Me.txt_Grp4CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp4CharNum.TabIndex = 74
            Me.txt_Grp4CharNum.Text = ""
            '
            'Label6
            '
            Me.Label6.Font = New System.Drawing.Font("", 8.25!)
            Me.Label6.Location = New System.Drawing.Point(3, 187)
            Me.Label6.Name = ""
            Me.Label6.Size = New System.Drawing.Size(16, 16)
            Me.Label6.TabIndex = 73
            Me.Label6.Text = ""
            Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtGrp3CharNum
            '
            Appearance26.TextHAlignAsString = ""
            Me.txt_Grp3CharNum.Appearance = Appearance26
            Me.txt_Grp3CharNum.Location = New System.Drawing.Point(27, 155)
            Me.txt_Grp3CharNum.Name = ""
            Me.txt_Grp3CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp3CharNum.TabIndex = 72
            Me.txt_Grp3CharNum.Text = ""
            '
            'Label7
            '
            Me.Label7.Font = New System.Drawing.Font("", 8.25!)
            Me.Label7.Location = New System.Drawing.Point(3, 155)
            Me.Label7.Name = ""
            Me.Label7.Size = New System.Drawing.Size(16, 16)
            Me.Label7.TabIndex = 71
            Me.Label7.Text = ""
            Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtGrp2CharNum
            '
            Appearance27.TextHAlignAsString = ""
            Me.txt_Grp2CharNum.Appearance = Appearance27
            Me.txt_Grp2CharNum.Location = New System.Drawing.Point(27, 123)
            Me.txt_Grp2CharNum.Name = ""
            Me.txt_Grp2CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp2CharNum.TabIndex = 70
            Me.txt_Grp2CharNum.Text = ""
            '
            'Label8
            '
            Me.Label8.Font = New System.Drawing.Font("", 8.25!)
            Me.Label8.Location = New System.Drawing.Point(3, 123)
            Me.Label8.Name = ""
            Me.Label8.Size = New System.Drawing.Size(16, 16)
            Me.Label8.TabIndex = 69
            Me.Label8.Text = ""
            Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtGrp1CharNum
            '
            Appearance28.TextHAlignAsString = ""
            Me.txt_Grp1CharNum.Appearance = Appearance28
            Me.txt_Grp1CharNum.Location = New System.Drawing.Point(27, 91)
            Me.txt_Grp1CharNum.Name = ""
            Me.txt_Grp1CharNum.Size = New System.Drawing.Size(40, 21)
            Me.txt_Grp1CharNum.TabIndex = 68
            Me.txt_Grp1CharNum.Text = ""
            '
            'Label9
            '
            Me.Label9.Font = New System.Drawing.Font("", 8.25!)
            Me.Label9.Location = New System.Drawing.Point(3, 91)
            Me.Label9.Name = ""
            Me.Label9.Size = New System.Drawing.Size(16, 16)
            Me.Label9.TabIndex = 67
            Me.Label9.Text = ""
            Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtNumGroups
            '
            Me.txt_numGroups.Location = New System.Drawing.Point(139, 14)
            Me.txt_numGroups.Name = ""
            Me.txt_numGroups.Size = New System.Drawing.Size(128, 21)
            Me.txt_numGroups.TabIndex = 66
            Me.txt_numGroups.Text = ""
            '
            'Label10
            '
            Me.Label10.Font = New System.Drawing.Font("", 8.25!)
            Me.Label10.Location = New System.Drawing.Point(3, 14)
            Me.Label10.Name = ""
            Me.Label10.Size = New System.Drawing.Size(128, 16)
            Me.Label10.TabIndex = 65
            Me.Label10.Text = ""
            Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Panel3
            '
            Me.Panel3.Controls.Add(Me.txt_Example)
            Me.Panel3.Controls.Add(Me.Label18)
            Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.Panel3.Location = New System.Drawing.Point(0, 406)
            Me.Panel3.Name = ""
            Me.Panel3.Size = New System.Drawing.Size(890, 46)
            Me.Panel3.TabIndex = 14
            '
            'txtExample
            '
            Me.txt_Example.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.txt_Example.Location = New System.Drawing.Point(104, 6)
            Me.txt_Example.Name = ""
            Me.txt_Example.Size = New System.Drawing.Size(777, 21)
            Me.txt_Example.TabIndex = 68
            Me.txt_Example.Text = ""
            '
            'Label18
            '
            Me.Label18.Font = New System.Drawing.Font("", 8.25!)
            Me.Label18.Location = New System.Drawing.Point(8, 6)
            Me.Label18.Name = ""
            Me.Label18.Size = New System.Drawing.Size(88, 16)
            Me.Label18.TabIndex = 67
            Me.Label18.Text = ""
            Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'UltraTabPageControl28
            '
            Me.UltraTabPageControl28.Controls.Add(Me.UltraLabel4)
            Me.UltraTabPageControl28.Controls.Add(Me.txt_Remark)
            Me.UltraTabPageControl28.Controls.Add(Me.PictureBox1)
            Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabPageControl28.Name = ""
            Me.UltraTabPageControl28.Size = New System.Drawing.Size(890, 452)
            '
            'UltraLabel4
            '
            Appearance29.TextHAlignAsString = ""
            Me.UltraLabel4.Appearance = Appearance29
            Me.UltraLabel4.Location = New System.Drawing.Point(16, 256)
            Me.UltraLabel4.Name = ""
            Me.UltraLabel4.Size = New System.Drawing.Size(56, 16)
            Me.UltraLabel4.TabIndex = 17
            Me.UltraLabel4.Text = ""
            '
            'txtRemark
            '
            Me.txt_Remark.AcceptsReturn = True
            Me.txt_Remark.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Appearance30.BackColor = System.Drawing.Color.White
            Appearance30.TextHAlignAsString = ""
            Me.txt_Remark.Appearance = Appearance30
            Me.txt_Remark.BackColor = System.Drawing.Color.White
            Me.txt_Remark.Location = New System.Drawing.Point(16, 280)
            Me.txt_Remark.Multiline = True
            Me.txt_Remark.Name = ""
            Me.txt_Remark.Size = New System.Drawing.Size(722, 144)
            Me.txt_Remark.TabIndex = 16
            Me.txt_Remark.Text = ""
            '
            'PictureBox1
            '
            Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
            Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
            Me.PictureBox1.Name = ""
            Me.PictureBox1.Size = New System.Drawing.Size(890, 200)
            Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
            Me.PictureBox1.TabIndex = 10
            Me.PictureBox1.TabStop = False
            '
            'UltraTabControl5
            '
            Appearance31.FontData.SizeInPoints = 10.0!
            Me.UltraTabControl5.Appearance = Appearance31
            Me.UltraTabControl5.Controls.Add(Me.UltraTabSharedControlsPage5)
            Me.UltraTabControl5.Controls.Add(Me.UltraTabPageControl25)
            Me.UltraTabControl5.Controls.Add(Me.UltraTabPageControl28)
            Me.UltraTabControl5.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UltraTabControl5.Location = New System.Drawing.Point(0, 0)
            Me.UltraTabControl5.Name = ""
            Appearance32.FontData.BoldAsString = ""
            Me.UltraTabControl5.SelectedTabAppearance = Appearance32
            Me.UltraTabControl5.SharedControlsPage = Me.UltraTabSharedControlsPage5
            Me.UltraTabControl5.Size = New System.Drawing.Size(890, 475)
            Me.UltraTabControl5.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
            Me.UltraTabControl5.TabIndex = 1
            Me.UltraTabControl5.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
            UltraTab9.TabPage = Me.UltraTabPageControl25
            UltraTab9.Text = ""
            UltraTab10.TabPage = Me.UltraTabPageControl28
            UltraTab10.Text = ""
            Me.UltraTabControl5.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab10})
            Me.UltraTabControl5.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
            '
            'UltraTabSharedControlsPage5
            '
            Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
            Me.UltraTabSharedControlsPage5.Name = ""
            Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(890, 452)
            '
            'frmSubCatDef
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Caption = ""
            Me.ClientSize = New System.Drawing.Size(890, 475)
            Me.Controls.Add(Me.UltraTabControl5)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.Name = "frmSubCatDef"
            Me.Text = "Sub Category Definition"
            CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl3.ResumeLayout(False)
            CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl4.ResumeLayout(False)
            CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl5.ResumeLayout(False)
            CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl6.ResumeLayout(False)
            CType(Me.UltraGrid4, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl7.ResumeLayout(False)
            CType(Me.UltraGrid5, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl8.ResumeLayout(False)
            CType(Me.UltraGrid6, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl9.ResumeLayout(False)
            CType(Me.UltraGrid7, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl10.ResumeLayout(False)
            Me.UltraTabPageControl10.PerformLayout()
            CType(Me.txtGrp7FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp6FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp5FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp4FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp3FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp2FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp1FixedValue, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl25.ResumeLayout(False)
            Me.Panel2.ResumeLayout(False)
            CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabControl2.ResumeLayout(False)
            Me.Panel5.ResumeLayout(False)
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.PanelDesParam.ResumeLayout(False)
            Me.PanelDesParam.PerformLayout()
            CType(Me.chkAutoChkItemCode, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp7MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp6MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp5MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp4MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp3MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp2MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtGrp1MultFactor, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp7DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp6DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp5DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp4DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp3DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp2DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbGrp1DesParamId, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp7Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp6Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp5Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp7CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp6CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp5CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp4Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp3Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp2Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp1Name, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp4CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp3CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp2CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_Grp1CharNum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txt_numGroups, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel3.ResumeLayout(False)
            Me.Panel3.PerformLayout()
            CType(Me.txt_Example, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl28.ResumeLayout(False)
            Me.UltraTabPageControl28.PerformLayout()
            CType(Me.txt_Remark, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabControl5.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace
