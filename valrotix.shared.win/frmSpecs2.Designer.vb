<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecs2
    Inherits frmMax

    Friend WithEvents PanelWO As System.Windows.Forms.Panel
    Friend WithEvents btnDel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWO As Infragistics.Win.Misc.UltraLabel
    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblSpec As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SpecNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_RevNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_VMSIndex As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chk_IsCurrent As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents label9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_Make As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SuppSpec As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_Packing As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_KanSpecs As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnDelBOM As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnEditBOM As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddBOM As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_SpecMatSpec As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnSuggest As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddTemp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlFormulaChk1 As ctlFormulaChk
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SelectFormula As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmb_vyValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmb_vxValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblVY As System.Windows.Forms.Label
    Friend WithEvents lblVX As System.Windows.Forms.Label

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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnEdit = New Infragistics.Win.Misc.UltraButton()
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_SpecMatSpec = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnSuggest = New Infragistics.Win.Misc.UltraButton()
        Me.chk_IsCurrent = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_Make = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_SuppSpec = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_Packing = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_KanSpecs = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAddTemp = New Infragistics.Win.Misc.UltraButton()
        Me.btnDelBOM = New Infragistics.Win.Misc.UltraButton()
        Me.btnEditBOM = New Infragistics.Win.Misc.UltraButton()
        Me.btnAddBOM = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmb_vyValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmb_vxValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblVY = New System.Windows.Forms.Label()
        Me.lblVX = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlFormulaChk1 = New ctlFormulaChk()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_SelectFormula = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSaveAdd = New Infragistics.Win.Misc.UltraButton()
        Me.btnSave = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt_VMSIndex = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_RevNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txt_SpecNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSpec = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelWO = New System.Windows.Forms.Panel()
        Me.lblWO = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnDel = New Infragistics.Win.Misc.UltraButton()
        Me.btnSelect = New Infragistics.Win.Misc.UltraButton()
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txt_SpecMatSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_IsCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Make, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SuppSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Packing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KanSpecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.cmb_vyValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_vxValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.txt_SelectFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txt_VMSIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_RevNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SpecNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.PanelWO.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(764, 384)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(316, 336)
        Me.UltraGrid1.TabIndex = 14
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnEdit)
        Me.Panel6.Controls.Add(Me.btnAdd)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 336)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(316, 48)
        Me.Panel6.TabIndex = 13
        '
        'btnEdit
        '
        Appearance1.FontData.BoldAsString = "True"
        Me.btnEdit.Appearance = Appearance1
        Me.btnEdit.Location = New System.Drawing.Point(168, 12)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(64, 24)
        Me.btnEdit.TabIndex = 16
        Me.btnEdit.Text = "Edit"
        '
        'btnAdd
        '
        Appearance2.FontData.BoldAsString = "True"
        Me.btnAdd.Appearance = Appearance2
        Me.btnAdd.Location = New System.Drawing.Point(240, 12)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 24)
        Me.btnAdd.TabIndex = 15
        Me.btnAdd.Text = "Add"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txt_SpecMatSpec)
        Me.Panel2.Controls.Add(Me.btnSuggest)
        Me.Panel2.Controls.Add(Me.chk_IsCurrent)
        Me.Panel2.Controls.Add(Me.label9)
        Me.Panel2.Controls.Add(Me.txt_Make)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.txt_SuppSpec)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.txt_Packing)
        Me.Panel2.Controls.Add(Me.txt_KanSpecs)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(316, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(448, 384)
        Me.Panel2.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(8, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 40)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Spec Summary"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_SpecMatSpec
        '
        Me.txt_SpecMatSpec.AcceptsReturn = True
        Me.txt_SpecMatSpec.Location = New System.Drawing.Point(72, 272)
        Me.txt_SpecMatSpec.Multiline = True
        Me.txt_SpecMatSpec.Name = "txt_SpecMatSpec"
        Me.txt_SpecMatSpec.Size = New System.Drawing.Size(264, 40)
        Me.txt_SpecMatSpec.TabIndex = 56
        Me.txt_SpecMatSpec.Text = "UltraTextEditor3"
        '
        'btnSuggest
        '
        Appearance3.FontData.BoldAsString = "True"
        Me.btnSuggest.Appearance = Appearance3
        Me.btnSuggest.Location = New System.Drawing.Point(342, 268)
        Me.btnSuggest.Name = "btnSuggest"
        Me.btnSuggest.Size = New System.Drawing.Size(72, 48)
        Me.btnSuggest.TabIndex = 55
        Me.btnSuggest.Text = "Suggest"
        '
        'chk_IsCurrent
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.ItalicAsString = "True"
        Appearance4.FontData.SizeInPoints = 9.0!
        Me.chk_IsCurrent.Appearance = Appearance4
        Me.chk_IsCurrent.Location = New System.Drawing.Point(8, 330)
        Me.chk_IsCurrent.Name = "chk_IsCurrent"
        Me.chk_IsCurrent.Size = New System.Drawing.Size(112, 32)
        Me.chk_IsCurrent.TabIndex = 18
        Me.chk_IsCurrent.Text = "Specification is current"
        '
        'label9
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.label9.Appearance = Appearance5
        Me.label9.Location = New System.Drawing.Point(16, 160)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(48, 16)
        Me.label9.TabIndex = 17
        Me.label9.Text = "Make"
        '
        'txt_Make
        '
        Me.txt_Make.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.White
        Me.txt_Make.Appearance = Appearance6
        Me.txt_Make.BackColor = System.Drawing.Color.White
        Me.txt_Make.Location = New System.Drawing.Point(64, 160)
        Me.txt_Make.Multiline = True
        Me.txt_Make.Name = "txt_Make"
        Me.txt_Make.Size = New System.Drawing.Size(368, 24)
        Me.txt_Make.TabIndex = 16
        Me.txt_Make.Text = "UltraTextEditor2"
        '
        'UltraLabel4
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.Location = New System.Drawing.Point(8, 88)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel4.TabIndex = 15
        Me.UltraLabel4.Text = "Supplier Specs"
        '
        'txt_SuppSpec
        '
        Me.txt_SuppSpec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.White
        Me.txt_SuppSpec.Appearance = Appearance8
        Me.txt_SuppSpec.BackColor = System.Drawing.Color.White
        Me.txt_SuppSpec.Location = New System.Drawing.Point(8, 104)
        Me.txt_SuppSpec.Multiline = True
        Me.txt_SuppSpec.Name = "txt_SuppSpec"
        Me.txt_SuppSpec.Size = New System.Drawing.Size(424, 48)
        Me.txt_SuppSpec.TabIndex = 14
        Me.txt_SuppSpec.Text = "UltraTextEditor1"
        '
        'UltraLabel1
        '
        Appearance9.ForeColor = System.Drawing.Color.Red
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(127, 330)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(312, 40)
        Me.UltraLabel1.TabIndex = 13
        Me.UltraLabel1.Text = "Changes Done to Version Management System are reflected immediately in the database"
        '
        'UltraLabel3
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance10
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 184)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(48, 16)
        Me.UltraLabel3.TabIndex = 12
        Me.UltraLabel3.Text = "Packing"
        '
        'UltraLabel2
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel2.TabIndex = 11
        Me.UltraLabel2.Text = "Our Specs"
        '
        'txt_Packing
        '
        Me.txt_Packing.AcceptsReturn = True
        Me.txt_Packing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.TextHAlignAsString = "Left"
        Me.txt_Packing.Appearance = Appearance12
        Me.txt_Packing.BackColor = System.Drawing.Color.White
        Me.txt_Packing.Location = New System.Drawing.Point(8, 200)
        Me.txt_Packing.Multiline = True
        Me.txt_Packing.Name = "txt_Packing"
        Me.txt_Packing.Size = New System.Drawing.Size(424, 56)
        Me.txt_Packing.TabIndex = 10
        Me.txt_Packing.Text = "UltraTextEditor2"
        '
        'txt_KanSpecs
        '
        Me.txt_KanSpecs.AcceptsReturn = True
        Me.txt_KanSpecs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.TextHAlignAsString = "Left"
        Me.txt_KanSpecs.Appearance = Appearance13
        Me.txt_KanSpecs.BackColor = System.Drawing.Color.White
        Me.txt_KanSpecs.Location = New System.Drawing.Point(8, 24)
        Me.txt_KanSpecs.Multiline = True
        Me.txt_KanSpecs.Name = "txt_KanSpecs"
        Me.txt_KanSpecs.Size = New System.Drawing.Size(424, 56)
        Me.txt_KanSpecs.TabIndex = 9
        Me.txt_KanSpecs.Text = "UltraTextEditor1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(764, 384)
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(764, 336)
        Me.UltraGrid2.TabIndex = 12
        Me.UltraGrid2.Text = "UltraGrid2"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnAddTemp)
        Me.Panel4.Controls.Add(Me.btnDelBOM)
        Me.Panel4.Controls.Add(Me.btnEditBOM)
        Me.Panel4.Controls.Add(Me.btnAddBOM)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 336)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(764, 48)
        Me.Panel4.TabIndex = 11
        '
        'btnAddTemp
        '
        Appearance14.FontData.BoldAsString = "True"
        Me.btnAddTemp.Appearance = Appearance14
        Me.btnAddTemp.Location = New System.Drawing.Point(664, 8)
        Me.btnAddTemp.Name = "btnAddTemp"
        Me.btnAddTemp.Size = New System.Drawing.Size(96, 32)
        Me.btnAddTemp.TabIndex = 16
        Me.btnAddTemp.Text = "Add Version Template"
        '
        'btnDelBOM
        '
        Appearance15.FontData.BoldAsString = "True"
        Me.btnDelBOM.Appearance = Appearance15
        Me.btnDelBOM.Location = New System.Drawing.Point(416, 16)
        Me.btnDelBOM.Name = "btnDelBOM"
        Me.btnDelBOM.Size = New System.Drawing.Size(64, 24)
        Me.btnDelBOM.TabIndex = 15
        Me.btnDelBOM.Text = "Delete"
        '
        'btnEditBOM
        '
        Appearance16.FontData.BoldAsString = "True"
        Me.btnEditBOM.Appearance = Appearance16
        Me.btnEditBOM.Location = New System.Drawing.Point(488, 16)
        Me.btnEditBOM.Name = "btnEditBOM"
        Me.btnEditBOM.Size = New System.Drawing.Size(64, 24)
        Me.btnEditBOM.TabIndex = 14
        Me.btnEditBOM.Text = "Edit"
        '
        'btnAddBOM
        '
        Appearance17.FontData.BoldAsString = "True"
        Me.btnAddBOM.Appearance = Appearance17
        Me.btnAddBOM.Location = New System.Drawing.Point(560, 16)
        Me.btnAddBOM.Name = "btnAddBOM"
        Me.btnAddBOM.Size = New System.Drawing.Size(96, 24)
        Me.btnAddBOM.TabIndex = 13
        Me.btnAddBOM.Text = "Add Version"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_vyValue)
        Me.UltraTabPageControl3.Controls.Add(Me.cmb_vxValue)
        Me.UltraTabPageControl3.Controls.Add(Me.lblVY)
        Me.UltraTabPageControl3.Controls.Add(Me.lblVX)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(764, 384)
        '
        'cmb_vyValue
        '
        Me.cmb_vyValue.Location = New System.Drawing.Point(336, 80)
        Me.cmb_vyValue.Name = "cmb_vyValue"
        Me.cmb_vyValue.Size = New System.Drawing.Size(264, 21)
        Me.cmb_vyValue.TabIndex = 178
        Me.cmb_vyValue.Text = "UltraComboEditor1"
        '
        'cmb_vxValue
        '
        Me.cmb_vxValue.Location = New System.Drawing.Point(336, 48)
        Me.cmb_vxValue.Name = "cmb_vxValue"
        Me.cmb_vxValue.Size = New System.Drawing.Size(264, 21)
        Me.cmb_vxValue.TabIndex = 177
        Me.cmb_vxValue.Text = "UltraComboEditor1"
        '
        'lblVY
        '
        Me.lblVY.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblVY.Location = New System.Drawing.Point(88, 80)
        Me.lblVY.Name = "lblVY"
        Me.lblVY.Size = New System.Drawing.Size(240, 16)
        Me.lblVY.TabIndex = 176
        Me.lblVY.Text = "Item Code"
        Me.lblVY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVX
        '
        Me.lblVX.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblVX.Location = New System.Drawing.Point(88, 48)
        Me.lblVX.Name = "lblVX"
        Me.lblVX.Size = New System.Drawing.Size(240, 16)
        Me.lblVX.TabIndex = 175
        Me.lblVX.Text = "Item Code"
        Me.lblVX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlFormulaChk1)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(764, 384)
        '
        'CtlFormulaChk1
        '
        Me.CtlFormulaChk1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlFormulaChk1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CtlFormulaChk1.Location = New System.Drawing.Point(0, 72)
        Me.CtlFormulaChk1.Name = "CtlFormulaChk1"
        Me.CtlFormulaChk1.ParamsLoaded = False
        Me.CtlFormulaChk1.Size = New System.Drawing.Size(764, 312)
        Me.CtlFormulaChk1.TabIndex = 177
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel7)
        Me.Panel5.Controls.Add(Me.txt_SelectFormula)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(764, 72)
        Me.Panel5.TabIndex = 176
        '
        'UltraLabel7
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance18
        Me.UltraLabel7.Location = New System.Drawing.Point(32, 24)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(136, 16)
        Me.UltraLabel7.TabIndex = 173
        Me.UltraLabel7.Text = "Selection Formula"
        '
        'txt_SelectFormula
        '
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.FontData.ItalicAsString = "False"
        Appearance19.FontData.Name = "Arial"
        Appearance19.FontData.SizeInPoints = 8.25!
        Appearance19.FontData.StrikeoutAsString = "False"
        Appearance19.FontData.UnderlineAsString = "False"
        Me.txt_SelectFormula.Appearance = Appearance19
        Me.txt_SelectFormula.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txt_SelectFormula.Location = New System.Drawing.Point(176, 24)
        Me.txt_SelectFormula.Name = "txt_SelectFormula"
        Me.txt_SelectFormula.Size = New System.Drawing.Size(504, 21)
        Me.txt_SelectFormula.TabIndex = 172
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSaveAdd)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 472)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 48)
        Me.Panel1.TabIndex = 3
        '
        'btnSaveAdd
        '
        Me.btnSaveAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.FontData.BoldAsString = "True"
        Me.btnSaveAdd.Appearance = Appearance20
        Me.btnSaveAdd.Location = New System.Drawing.Point(376, 8)
        Me.btnSaveAdd.Name = "btnSaveAdd"
        Me.btnSaveAdd.Size = New System.Drawing.Size(88, 32)
        Me.btnSaveAdd.TabIndex = 15
        Me.btnSaveAdd.Text = "Save and Add Another"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.FontData.BoldAsString = "True"
        Me.btnSave.Appearance = Appearance21
        Me.btnSave.Location = New System.Drawing.Point(472, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 32)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.FontData.BoldAsString = "True"
        Me.btnCancel.Appearance = Appearance22
        Me.btnCancel.Location = New System.Drawing.Point(568, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.FontData.BoldAsString = "True"
        Me.btnOK.Appearance = Appearance23
        Me.btnOK.Location = New System.Drawing.Point(664, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txt_VMSIndex)
        Me.Panel3.Controls.Add(Me.txt_RevNum)
        Me.Panel3.Controls.Add(Me.txt_SpecNum)
        Me.Panel3.Controls.Add(Me.UltraLabel6)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.lblSpec)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(768, 42)
        Me.Panel3.TabIndex = 6
        '
        'txt_VMSIndex
        '
        Me.txt_VMSIndex.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.White
        Me.txt_VMSIndex.Appearance = Appearance24
        Me.txt_VMSIndex.BackColor = System.Drawing.Color.White
        Me.txt_VMSIndex.Location = New System.Drawing.Point(547, 13)
        Me.txt_VMSIndex.Name = "txt_VMSIndex"
        Me.txt_VMSIndex.ReadOnly = True
        Me.txt_VMSIndex.Size = New System.Drawing.Size(180, 21)
        Me.txt_VMSIndex.TabIndex = 20
        Me.txt_VMSIndex.Text = "UltraTextEditor2"
        '
        'txt_RevNum
        '
        Me.txt_RevNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.White
        Me.txt_RevNum.Appearance = Appearance25
        Me.txt_RevNum.BackColor = System.Drawing.Color.White
        Me.txt_RevNum.Location = New System.Drawing.Point(355, 13)
        Me.txt_RevNum.Name = "txt_RevNum"
        Me.txt_RevNum.ReadOnly = True
        Me.txt_RevNum.Size = New System.Drawing.Size(88, 21)
        Me.txt_RevNum.TabIndex = 19
        Me.txt_RevNum.Text = "UltraTextEditor2"
        '
        'txt_SpecNum
        '
        Me.txt_SpecNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.White
        Me.txt_SpecNum.Appearance = Appearance26
        Me.txt_SpecNum.BackColor = System.Drawing.Color.White
        Me.txt_SpecNum.Location = New System.Drawing.Point(155, 15)
        Me.txt_SpecNum.Name = "txt_SpecNum"
        Me.txt_SpecNum.ReadOnly = True
        Me.txt_SpecNum.Size = New System.Drawing.Size(88, 21)
        Me.txt_SpecNum.TabIndex = 18
        Me.txt_SpecNum.Text = "UltraTextEditor2"
        '
        'UltraLabel6
        '
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.TextHAlignAsString = "Center"
        Me.UltraLabel6.Appearance = Appearance27
        Me.UltraLabel6.Location = New System.Drawing.Point(459, 15)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel6.TabIndex = 17
        Me.UltraLabel6.Text = "Version No."
        '
        'UltraLabel5
        '
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.TextHAlignAsString = "Center"
        Me.UltraLabel5.Appearance = Appearance28
        Me.UltraLabel5.Location = New System.Drawing.Point(251, 15)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel5.TabIndex = 16
        Me.UltraLabel5.Text = "Revision No."
        '
        'lblSpec
        '
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.TextHAlignAsString = "Center"
        Me.lblSpec.Appearance = Appearance29
        Me.lblSpec.Location = New System.Drawing.Point(27, 15)
        Me.lblSpec.Name = "lblSpec"
        Me.lblSpec.Size = New System.Drawing.Size(128, 16)
        Me.lblSpec.TabIndex = 15
        Me.lblSpec.Text = "Specification No."
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 62)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(768, 410)
        Me.UltraTabControl1.TabIndex = 7
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Specification"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Bill of Material"
        UltraTab3.Key = "params"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Parameters"
        UltraTab4.Key = "formula"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Selection Formula"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(764, 384)
        '
        'PanelWO
        '
        Me.PanelWO.Controls.Add(Me.lblWO)
        Me.PanelWO.Controls.Add(Me.UltraLabel8)
        Me.PanelWO.Controls.Add(Me.btnDel)
        Me.PanelWO.Controls.Add(Me.btnSelect)
        Me.PanelWO.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelWO.Location = New System.Drawing.Point(0, 42)
        Me.PanelWO.Name = "PanelWO"
        Me.PanelWO.Size = New System.Drawing.Size(768, 20)
        Me.PanelWO.TabIndex = 8
        '
        'lblWO
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblWO.Appearance = Appearance30
        Me.lblWO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWO.Location = New System.Drawing.Point(128, 0)
        Me.lblWO.Name = "lblWO"
        Me.lblWO.Size = New System.Drawing.Size(512, 20)
        Me.lblWO.TabIndex = 19
        Me.lblWO.Text = "NONE"
        '
        'UltraLabel8
        '
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.TextHAlignAsString = "Center"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance31
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(128, 20)
        Me.UltraLabel8.TabIndex = 18
        Me.UltraLabel8.Text = "File Version:"
        '
        'btnDel
        '
        Appearance32.FontData.BoldAsString = "True"
        Me.btnDel.Appearance = Appearance32
        Me.btnDel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDel.Location = New System.Drawing.Point(640, 0)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(64, 20)
        Me.btnDel.TabIndex = 17
        Me.btnDel.Text = "Delete"
        '
        'btnSelect
        '
        Appearance33.FontData.BoldAsString = "True"
        Me.btnSelect.Appearance = Appearance33
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Location = New System.Drawing.Point(704, 0)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(64, 20)
        Me.btnSelect.TabIndex = 16
        Me.btnSelect.Text = "Select"
        '
        'frmSpecs2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = "Specs"
        Me.ClientSize = New System.Drawing.Size(768, 520)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelWO)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmSpecs2"
        Me.Text = "Specs"
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txt_SpecMatSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_IsCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Make, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SuppSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Packing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_KanSpecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.cmb_vyValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_vxValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txt_SelectFormula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txt_VMSIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_RevNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SpecNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.PanelWO.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
