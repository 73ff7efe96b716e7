<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlItemVMS2
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblWO As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UGridStdSpec = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblVersion = New Infragistics.Win.Misc.UltraLabel()
        Me.chk_IsCurrent = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_Make = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_SuppSpec = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_Packing = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_KanSpecs = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMatSpec = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_SpecMatSpec = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_SelectFormula = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmb_vyValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmb_vxValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblVY = New System.Windows.Forms.Label()
        Me.lblVX = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRev = New Infragistics.Win.Misc.UltraButton()
        Me.btnEdit = New Infragistics.Win.Misc.UltraButton()
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblWO = New Infragistics.Win.Misc.UltraLabel()
        Me.lbltitle = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UGridSpecNum = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UGridRevNum = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PanelItemSpecSumm = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UGridStdSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.chk_IsCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Make, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SuppSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Packing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KanSpecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtMatSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SpecMatSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txt_SelectFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_vyValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_vxValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UGridSpecNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGridRevNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelItemSpecSumm.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UGridStdSpec)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(524, 278)
        '
        'UGridStdSpec
        '
        Me.UGridStdSpec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UGridStdSpec.Location = New System.Drawing.Point(0, 200)
        Me.UGridStdSpec.Name = "UGridStdSpec"
        Me.UGridStdSpec.Size = New System.Drawing.Size(524, 78)
        Me.UGridStdSpec.TabIndex = 5
        Me.UGridStdSpec.Text = "Standard Specifications"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblVersion)
        Me.Panel4.Controls.Add(Me.chk_IsCurrent)
        Me.Panel4.Controls.Add(Me.label9)
        Me.Panel4.Controls.Add(Me.txt_Make)
        Me.Panel4.Controls.Add(Me.UltraLabel4)
        Me.Panel4.Controls.Add(Me.txt_SuppSpec)
        Me.Panel4.Controls.Add(Me.UltraLabel3)
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Controls.Add(Me.txt_Packing)
        Me.Panel4.Controls.Add(Me.txt_KanSpecs)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(524, 200)
        Me.Panel4.TabIndex = 4
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Center"
        Me.lblVersion.Appearance = Appearance1
        Me.lblVersion.Location = New System.Drawing.Point(420, 176)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(88, 16)
        Me.lblVersion.TabIndex = 14
        Me.lblVersion.Text = "Version 1"
        '
        'chk_IsCurrent
        '
        Me.chk_IsCurrent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_IsCurrent.Enabled = False
        Me.chk_IsCurrent.Location = New System.Drawing.Point(260, 168)
        Me.chk_IsCurrent.Name = "chk_IsCurrent"
        Me.chk_IsCurrent.Size = New System.Drawing.Size(144, 24)
        Me.chk_IsCurrent.TabIndex = 13
        Me.chk_IsCurrent.Text = "Specification is current"
        '
        'label9
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.label9.Appearance = Appearance2
        Me.label9.Location = New System.Drawing.Point(8, 168)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(48, 16)
        Me.label9.TabIndex = 12
        Me.label9.Text = "Make"
        '
        'txt_Make
        '
        Me.txt_Make.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.White
        Me.txt_Make.Appearance = Appearance3
        Me.txt_Make.BackColor = System.Drawing.Color.White
        Me.txt_Make.Location = New System.Drawing.Point(56, 168)
        Me.txt_Make.Name = "txt_Make"
        Me.txt_Make.ReadOnly = True
        Me.txt_Make.Size = New System.Drawing.Size(172, 21)
        Me.txt_Make.TabIndex = 11
        Me.txt_Make.Text = "UltraTextEditor2"
        '
        'UltraLabel4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.Location = New System.Drawing.Point(8, 72)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(48, 32)
        Me.UltraLabel4.TabIndex = 10
        Me.UltraLabel4.Text = "Supplier Specs"
        '
        'txt_SuppSpec
        '
        Me.txt_SuppSpec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.White
        Me.txt_SuppSpec.Appearance = Appearance5
        Me.txt_SuppSpec.BackColor = System.Drawing.Color.White
        Me.txt_SuppSpec.Location = New System.Drawing.Point(56, 64)
        Me.txt_SuppSpec.Multiline = True
        Me.txt_SuppSpec.Name = "txt_SuppSpec"
        Me.txt_SuppSpec.ReadOnly = True
        Me.txt_SuppSpec.Size = New System.Drawing.Size(460, 48)
        Me.txt_SuppSpec.TabIndex = 9
        Me.txt_SuppSpec.Text = "UltraTextEditor1"
        '
        'UltraLabel3
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 128)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(48, 16)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.Text = "Packing"
        '
        'UltraLabel2
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(40, 32)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Our Specs"
        '
        'txt_Packing
        '
        Me.txt_Packing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.White
        Me.txt_Packing.Appearance = Appearance8
        Me.txt_Packing.BackColor = System.Drawing.Color.White
        Me.txt_Packing.Location = New System.Drawing.Point(56, 120)
        Me.txt_Packing.Multiline = True
        Me.txt_Packing.Name = "txt_Packing"
        Me.txt_Packing.ReadOnly = True
        Me.txt_Packing.Size = New System.Drawing.Size(460, 40)
        Me.txt_Packing.TabIndex = 6
        Me.txt_Packing.Text = "UltraTextEditor2"
        '
        'txt_KanSpecs
        '
        Me.txt_KanSpecs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.White
        Me.txt_KanSpecs.Appearance = Appearance9
        Me.txt_KanSpecs.BackColor = System.Drawing.Color.White
        Me.txt_KanSpecs.Location = New System.Drawing.Point(56, 8)
        Me.txt_KanSpecs.Multiline = True
        Me.txt_KanSpecs.Name = "txt_KanSpecs"
        Me.txt_KanSpecs.ReadOnly = True
        Me.txt_KanSpecs.Size = New System.Drawing.Size(460, 48)
        Me.txt_KanSpecs.TabIndex = 5
        Me.txt_KanSpecs.Text = "UltraTextEditor1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(524, 278)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(524, 278)
        Me.UltraGrid1.TabIndex = 10
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.PanelItemSpecSumm)
        Me.UltraTabPageControl3.Controls.Add(Me.Label5)
        Me.UltraTabPageControl3.Controls.Add(Me.txt_SpecMatSpec)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(524, 278)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(32, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 40)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Item Spec Summary"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMatSpec
        '
        Me.txtMatSpec.AcceptsReturn = True
        Me.txtMatSpec.Location = New System.Drawing.Point(96, 32)
        Me.txtMatSpec.Multiline = True
        Me.txtMatSpec.Name = "txtMatSpec"
        Me.txtMatSpec.ReadOnly = True
        Me.txtMatSpec.Size = New System.Drawing.Size(384, 40)
        Me.txtMatSpec.TabIndex = 60
        Me.txtMatSpec.Text = "UltraTextEditor3"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(5, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 40)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Version Spec Summary"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_SpecMatSpec
        '
        Me.txt_SpecMatSpec.AcceptsReturn = True
        Me.txt_SpecMatSpec.Location = New System.Drawing.Point(96, 160)
        Me.txt_SpecMatSpec.Multiline = True
        Me.txt_SpecMatSpec.Name = "txt_SpecMatSpec"
        Me.txt_SpecMatSpec.Size = New System.Drawing.Size(384, 40)
        Me.txt_SpecMatSpec.TabIndex = 58
        Me.txt_SpecMatSpec.Text = "UltraTextEditor3"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl4.Controls.Add(Me.txt_SelectFormula)
        Me.UltraTabPageControl4.Controls.Add(Me.cmb_vyValue)
        Me.UltraTabPageControl4.Controls.Add(Me.cmb_vxValue)
        Me.UltraTabPageControl4.Controls.Add(Me.lblVY)
        Me.UltraTabPageControl4.Controls.Add(Me.lblVX)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(524, 278)
        '
        'UltraLabel6
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.Location = New System.Drawing.Point(8, 152)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel6.TabIndex = 176
        Me.UltraLabel6.Text = "Selection Formula"
        '
        'txt_SelectFormula
        '
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.FontData.Name = "Arial"
        Appearance11.FontData.SizeInPoints = 8.25!
        Appearance11.FontData.StrikeoutAsString = "False"
        Appearance11.FontData.UnderlineAsString = "False"
        Me.txt_SelectFormula.Appearance = Appearance11
        Me.txt_SelectFormula.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txt_SelectFormula.Location = New System.Drawing.Point(8, 176)
        Me.txt_SelectFormula.Name = "txt_SelectFormula"
        Me.txt_SelectFormula.Size = New System.Drawing.Size(504, 21)
        Me.txt_SelectFormula.TabIndex = 175
        '
        'cmb_vyValue
        '
        Me.cmb_vyValue.Location = New System.Drawing.Point(256, 56)
        Me.cmb_vyValue.Name = "cmb_vyValue"
        Me.cmb_vyValue.Size = New System.Drawing.Size(264, 21)
        Me.cmb_vyValue.TabIndex = 174
        Me.cmb_vyValue.Text = "UltraComboEditor1"
        '
        'cmb_vxValue
        '
        Me.cmb_vxValue.Location = New System.Drawing.Point(256, 24)
        Me.cmb_vxValue.Name = "cmb_vxValue"
        Me.cmb_vxValue.Size = New System.Drawing.Size(264, 21)
        Me.cmb_vxValue.TabIndex = 173
        Me.cmb_vxValue.Text = "UltraComboEditor1"
        '
        'lblVY
        '
        Me.lblVY.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblVY.Location = New System.Drawing.Point(8, 56)
        Me.lblVY.Name = "lblVY"
        Me.lblVY.Size = New System.Drawing.Size(240, 16)
        Me.lblVY.TabIndex = 169
        Me.lblVY.Text = "Item Code"
        Me.lblVY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVX
        '
        Me.lblVX.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblVX.Location = New System.Drawing.Point(8, 24)
        Me.lblVX.Name = "lblVX"
        Me.lblVX.Size = New System.Drawing.Size(240, 16)
        Me.lblVX.TabIndex = 168
        Me.lblVX.Text = "Item Code"
        Me.lblVX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRev)
        Me.Panel1.Controls.Add(Me.btnEdit)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 328)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 40)
        Me.Panel1.TabIndex = 3
        '
        'btnRev
        '
        Me.btnRev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.FontData.BoldAsString = "True"
        Me.btnRev.Appearance = Appearance12
        Me.btnRev.Enabled = False
        Me.btnRev.Location = New System.Drawing.Point(520, 8)
        Me.btnRev.Name = "btnRev"
        Me.btnRev.Size = New System.Drawing.Size(88, 24)
        Me.btnRev.TabIndex = 11
        Me.btnRev.Text = "Add Revision"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.FontData.BoldAsString = "True"
        Me.btnEdit.Appearance = Appearance13
        Me.btnEdit.Enabled = False
        Me.btnEdit.Location = New System.Drawing.Point(328, 8)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(88, 24)
        Me.btnEdit.TabIndex = 10
        Me.btnEdit.Text = "Edit Spec"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.FontData.BoldAsString = "True"
        Me.btnAdd.Appearance = Appearance14
        Me.btnAdd.Enabled = False
        Me.btnAdd.Location = New System.Drawing.Point(424, 8)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "Add Spec"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblWO)
        Me.Panel3.Controls.Add(Me.lbltitle)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(640, 24)
        Me.Panel3.TabIndex = 5
        '
        'lblWO
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblWO.Appearance = Appearance15
        Me.lblWO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWO.Location = New System.Drawing.Point(263, 0)
        Me.lblWO.Name = "lblWO"
        Me.lblWO.Size = New System.Drawing.Size(377, 24)
        Me.lblWO.TabIndex = 1
        Me.lblWO.Text = "WO"
        '
        'lbltitle
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lbltitle.Appearance = Appearance16
        Me.lbltitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbltitle.Location = New System.Drawing.Point(0, 0)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(263, 24)
        Me.lbltitle.TabIndex = 0
        Me.lbltitle.Text = "Specification Version Management System"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(112, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(528, 304)
        Me.Panel2.TabIndex = 7
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(528, 304)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Specification"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Bill of Material"
        UltraTab3.Key = "summ"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Spec Summary"
        UltraTab4.Key = "params"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Parameters"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(524, 278)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UGridSpecNum)
        Me.Panel5.Controls.Add(Me.UGridRevNum)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(112, 304)
        Me.Panel5.TabIndex = 8
        '
        'UGridSpecNum
        '
        Me.UGridSpecNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UGridSpecNum.Location = New System.Drawing.Point(0, 0)
        Me.UGridSpecNum.Name = "UGridSpecNum"
        Me.UGridSpecNum.Size = New System.Drawing.Size(112, 192)
        Me.UGridSpecNum.TabIndex = 2
        Me.UGridSpecNum.Text = "UltraGrid2"
        '
        'UGridRevNum
        '
        Me.UGridRevNum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGridRevNum.Location = New System.Drawing.Point(0, 192)
        Me.UGridRevNum.Name = "UGridRevNum"
        Me.UGridRevNum.Size = New System.Drawing.Size(112, 112)
        Me.UGridRevNum.TabIndex = 1
        Me.UGridRevNum.Text = "UltraGrid2"
        '
        'PanelItemSpecSumm
        '
        Me.PanelItemSpecSumm.Controls.Add(Me.txtMatSpec)
        Me.PanelItemSpecSumm.Controls.Add(Me.Label1)
        Me.PanelItemSpecSumm.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelItemSpecSumm.Location = New System.Drawing.Point(0, 0)
        Me.PanelItemSpecSumm.Name = "PanelItemSpecSumm"
        Me.PanelItemSpecSumm.Size = New System.Drawing.Size(524, 117)
        Me.PanelItemSpecSumm.TabIndex = 62
        '
        'ctlItemVMS2
        '
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Name = "ctlItemVMS2"
        Me.Size = New System.Drawing.Size(640, 368)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UGridStdSpec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.chk_IsCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Make, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SuppSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Packing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_KanSpecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.txtMatSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SpecMatSpec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.txt_SelectFormula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_vyValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_vxValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UGridSpecNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGridRevNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelItemSpecSumm.ResumeLayout(False)
        Me.PanelItemSpecSumm.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UGridSpecNum As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UGridRevNum As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnRev As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UGridStdSpec As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblVersion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chk_IsCurrent As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents label9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_Make As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SuppSpec As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_Packing As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_KanSpecs As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_SpecMatSpec As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMatSpec As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbltitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmb_vyValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmb_vxValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SelectFormula As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblVY As System.Windows.Forms.Label
    Friend WithEvents lblVX As System.Windows.Forms.Label

    Friend WithEvents PanelItemSpecSumm As System.Windows.Forms.Panel
End Class
