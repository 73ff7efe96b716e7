<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMail
    Inherits frmMax

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtbody As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFileName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtsub As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtcc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cbotype As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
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
        Me.txtbody = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtFileName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtcc = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtsub = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cbotype = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnSave = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtbody
        '
        Me.txtbody.AcceptsReturn = True
        Me.txtbody.Location = New System.Drawing.Point(97, 112)
        Me.txtbody.Multiline = True
        Me.txtbody.Name = "txtbody"
        Me.txtbody.Size = New System.Drawing.Size(307, 80)
        Me.txtbody.TabIndex = 3
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(97, 200)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(307, 21)
        Me.txtFileName.TabIndex = 4
        Me.txtFileName.Text = "Sample Company Ltd"
        '
        'txtto
        '
        Me.txtto.Location = New System.Drawing.Point(97, 16)
        Me.txtto.Name = "txtto"
        Me.txtto.Size = New System.Drawing.Size(307, 21)
        Me.txtto.TabIndex = 0
        '
        'txtcc
        '
        Me.txtcc.Location = New System.Drawing.Point(97, 48)
        Me.txtcc.Name = "txtcc"
        Me.txtcc.Size = New System.Drawing.Size(307, 21)
        Me.txtcc.TabIndex = 1
        '
        'txtsub
        '
        Me.txtsub.Location = New System.Drawing.Point(97, 80)
        Me.txtsub.Name = "txtsub"
        Me.txtsub.Size = New System.Drawing.Size(307, 21)
        Me.txtsub.TabIndex = 2
        '
        'cbotype
        '
        Me.cbotype.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbotype.Location = New System.Drawing.Point(97, 232)
        Me.cbotype.Name = "cbotype"
        Me.cbotype.Size = New System.Drawing.Size(307, 21)
        Me.cbotype.TabIndex = 5
        Me.cbotype.Text = Nothing
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.btnCancel)
        Me.Panel4.Controls.Add(Me.btnOK)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 261)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(440, 48)
        Me.Panel4.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance1.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.btnSave.Appearance = Appearance1
        Me.btnSave.Location = New System.Drawing.Point(152, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 32)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "&Save"
        Me.btnSave.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance2.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.btnCancel.Appearance = Appearance2
        Me.btnCancel.Location = New System.Drawing.Point(248, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance3.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Me.btnOK.Appearance = Appearance3
        Me.btnOK.Location = New System.Drawing.Point(344, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        '
        'UltraLabel6
        '
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel6.Appearance = Appearance4
        Me.UltraLabel6.Location = New System.Drawing.Point(32, 232)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(56, 24)
        Me.UltraLabel6.TabIndex = 45
        Me.UltraLabel6.Text = "File Type"
        '
        'UltraLabel5
        '
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.Location = New System.Drawing.Point(32, 200)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(56, 24)
        Me.UltraLabel5.TabIndex = 44
        Me.UltraLabel5.Text = "File Name"
        '
        'UltraLabel4
        '
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel4.Appearance = Appearance6
        Me.UltraLabel4.Location = New System.Drawing.Point(48, 112)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(40, 24)
        Me.UltraLabel4.TabIndex = 43
        Me.UltraLabel4.Text = "Body"
        '
        'UltraLabel3
        '
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.Location = New System.Drawing.Point(40, 80)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(48, 24)
        Me.UltraLabel3.TabIndex = 42
        Me.UltraLabel3.Text = "Subject"
        '
        'UltraLabel1
        '
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.Location = New System.Drawing.Point(48, 48)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(40, 24)
        Me.UltraLabel1.TabIndex = 41
        Me.UltraLabel1.Text = "CC"
        '
        'UltraLabel2
        '
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.Location = New System.Drawing.Point(48, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(40, 24)
        Me.UltraLabel2.TabIndex = 40
        Me.UltraLabel2.Text = "To"
        '
        'frmMail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 309)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.cbotype)
        Me.Controls.Add(Me.txtsub)
        Me.Controls.Add(Me.txtcc)
        Me.Controls.Add(Me.txtto)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.txtbody)
        Me.MaximizeBox = False
        Me.Name = "frmMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-Mail"
        CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
