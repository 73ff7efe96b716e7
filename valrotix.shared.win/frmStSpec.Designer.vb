<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmStSpec
    Inherits valrotix.[shared].win.frmMax

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCalc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_SpecNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chk_Amendment As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txt_Part As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_WriteAs As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_Title As Infragistics.Win.UltraWinEditors.UltraTextEditor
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCalc = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_SpecNum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chk_Amendment = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txt_Part = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_WriteAs = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_Title = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txt_SpecNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Part, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_WriteAs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 246)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(544, 48)
        Me.Panel1.TabIndex = 4
        '
        'btnCalc
        '
        Me.btnCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.BoldAsString = "True"
        Me.btnCalc.Appearance = Appearance1
        Me.btnCalc.Location = New System.Drawing.Point(248, 8)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(88, 32)
        Me.btnCalc.TabIndex = 11
        Me.btnCalc.Text = "Calculate"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.FontData.BoldAsString = "True"
        Me.btnCancel.Appearance = Appearance2
        Me.btnCancel.Location = New System.Drawing.Point(344, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.FontData.BoldAsString = "True"
        Me.btnOK.Appearance = Appearance3
        Me.btnOK.Location = New System.Drawing.Point(440, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        '
        'UltraLabel1
        '
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 24)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(72, 24)
        Me.UltraLabel1.TabIndex = 5
        Me.UltraLabel1.Text = "Specification No."
        '
        'txt_SpecNum
        '
        Me.txt_SpecNum.Location = New System.Drawing.Point(88, 24)
        Me.txt_SpecNum.Name = "txt_SpecNum"
        Me.txt_SpecNum.Size = New System.Drawing.Size(400, 21)
        Me.txt_SpecNum.TabIndex = 6
        Me.txt_SpecNum.Text = "UltraTextEditor1"
        '
        'chk_Amendment
        '
        Me.chk_Amendment.Location = New System.Drawing.Point(88, 56)
        Me.chk_Amendment.Name = "chk_Amendment"
        Me.chk_Amendment.Size = New System.Drawing.Size(200, 24)
        Me.chk_Amendment.TabIndex = 7
        Me.chk_Amendment.Text = "Amendment"
        '
        'txt_Part
        '
        Me.txt_Part.Location = New System.Drawing.Point(88, 88)
        Me.txt_Part.Name = "txt_Part"
        Me.txt_Part.Size = New System.Drawing.Size(400, 21)
        Me.txt_Part.TabIndex = 9
        Me.txt_Part.Text = "UltraTextEditor1"
        '
        'UltraLabel2
        '
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 88)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(72, 24)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Text = "Part No."
        '
        'txt_WriteAs
        '
        Me.txt_WriteAs.Location = New System.Drawing.Point(88, 136)
        Me.txt_WriteAs.Name = "txt_WriteAs"
        Me.txt_WriteAs.Size = New System.Drawing.Size(400, 21)
        Me.txt_WriteAs.TabIndex = 11
        Me.txt_WriteAs.Text = "UltraTextEditor1"
        '
        'UltraLabel3
        '
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 136)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(72, 24)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.Text = "Write As"
        '
        'UltraLabel4
        '
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.Location = New System.Drawing.Point(24, 176)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(56, 16)
        Me.UltraLabel4.TabIndex = 13
        Me.UltraLabel4.Text = "Title"
        '
        'txt_Title
        '
        Me.txt_Title.AcceptsReturn = True
        Me.txt_Title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Left
        Me.txt_Title.Appearance = Appearance8
        Me.txt_Title.Location = New System.Drawing.Point(88, 176)
        Me.txt_Title.Multiline = True
        Me.txt_Title.Name = "txt_Title"
        Me.txt_Title.Size = New System.Drawing.Size(424, 56)
        Me.txt_Title.TabIndex = 12
        Me.txt_Title.Text = "UltraTextEditor1"
        '
        'frmStSpec
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 294)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.txt_Title)
        Me.Controls.Add(Me.txt_WriteAs)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.txt_Part)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.chk_Amendment)
        Me.Controls.Add(Me.txt_SpecNum)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmStSpec"
        Me.Text = "Standard Spec"
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txt_SpecNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Part, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_WriteAs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Title, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
