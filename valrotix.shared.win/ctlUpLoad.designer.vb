<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlUpLoad
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnUpLoadFTP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnViewFTP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowseFTP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextDocFTP As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnRemoveFTP As Infragistics.Win.Misc.UltraButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel6_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnRemoveFTP_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnBrowseFTP_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnUpLoadFTP_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnViewFTP_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnClearFile_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnBrowseFile_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnViewFile_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextDocFTP = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.btnRemoveFTP = New Infragistics.Win.Misc.UltraButton
        Me.btnBrowseFTP = New Infragistics.Win.Misc.UltraButton
        Me.btnUpLoadFTP = New Infragistics.Win.Misc.UltraButton
        Me.btnViewFTP = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextDocFile = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.btnClearFile = New Infragistics.Win.Misc.UltraButton
        Me.btnBrowseFile = New Infragistics.Win.Misc.UltraButton
        Me.btnViewFile = New Infragistics.Win.Misc.UltraButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TextDocFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TextDocFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(592, 40)
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(592, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Save to enable file uploading ..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TextDocFTP)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.btnRemoveFTP)
        Me.UltraTabPageControl2.Controls.Add(Me.btnBrowseFTP)
        Me.UltraTabPageControl2.Controls.Add(Me.btnUpLoadFTP)
        Me.UltraTabPageControl2.Controls.Add(Me.btnViewFTP)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(592, 40)
        '
        'TextDocFTP
        '
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.FontData.Name = "Arial"
        Appearance11.FontData.SizeInPoints = 8.25!
        Appearance11.FontData.StrikeoutAsString = "False"
        Appearance11.FontData.UnderlineAsString = "False"
        Me.TextDocFTP.Appearance = Appearance11
        Me.TextDocFTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextDocFTP.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextDocFTP.Location = New System.Drawing.Point(60, 0)
        Me.TextDocFTP.Name = "TextDocFTP"
        Me.TextDocFTP.ReadOnly = True
        Me.TextDocFTP.Size = New System.Drawing.Size(308, 21)
        Me.TextDocFTP.TabIndex = 165
        '
        'UltraLabel6
        '
        UltraLabel6_Appearance.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = UltraLabel6_Appearance
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(60, 40)
        Me.UltraLabel6.TabIndex = 166
        Me.UltraLabel6.Text = "Document Source"
        '
        'btnRemoveFTP
        '
        btnRemoveFTP_Appearance.FontData.BoldAsString = "True"
        Me.btnRemoveFTP.Appearance = btnRemoveFTP_Appearance
        Me.btnRemoveFTP.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRemoveFTP.Location = New System.Drawing.Point(368, 0)
        Me.btnRemoveFTP.Name = "btnRemoveFTP"
        Me.btnRemoveFTP.Size = New System.Drawing.Size(64, 40)
        Me.btnRemoveFTP.TabIndex = 170
        Me.btnRemoveFTP.Text = "Remove"
        '
        'btnBrowseFTP
        '
        btnBrowseFTP_Appearance.FontData.BoldAsString = "True"
        Me.btnBrowseFTP.Appearance = btnBrowseFTP_Appearance
        Me.btnBrowseFTP.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBrowseFTP.Location = New System.Drawing.Point(432, 0)
        Me.btnBrowseFTP.Name = "btnBrowseFTP"
        Me.btnBrowseFTP.Size = New System.Drawing.Size(56, 40)
        Me.btnBrowseFTP.TabIndex = 167
        Me.btnBrowseFTP.Text = "Browse"
        '
        'btnUpLoadFTP
        '
        btnUpLoadFTP_Appearance.FontData.BoldAsString = "True"
        Me.btnUpLoadFTP.Appearance = btnUpLoadFTP_Appearance
        Me.btnUpLoadFTP.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpLoadFTP.Location = New System.Drawing.Point(488, 0)
        Me.btnUpLoadFTP.Name = "btnUpLoadFTP"
        Me.btnUpLoadFTP.Size = New System.Drawing.Size(56, 40)
        Me.btnUpLoadFTP.TabIndex = 169
        Me.btnUpLoadFTP.Text = "Upload"
        '
        'btnViewFTP
        '
        btnViewFTP_Appearance.FontData.BoldAsString = "True"
        Me.btnViewFTP.Appearance = btnViewFTP_Appearance
        Me.btnViewFTP.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewFTP.Location = New System.Drawing.Point(544, 0)
        Me.btnViewFTP.Name = "btnViewFTP"
        Me.btnViewFTP.Size = New System.Drawing.Size(48, 40)
        Me.btnViewFTP.TabIndex = 168
        Me.btnViewFTP.Text = "View"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TextDocFile)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl3.Controls.Add(Me.btnClearFile)
        Me.UltraTabPageControl3.Controls.Add(Me.btnBrowseFile)
        Me.UltraTabPageControl3.Controls.Add(Me.btnViewFile)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(592, 40)
        '
        'TextDocFile
        '
        Appearance28.FontData.BoldAsString = "False"
        Appearance28.FontData.ItalicAsString = "False"
        Appearance28.FontData.Name = "Arial"
        Appearance28.FontData.SizeInPoints = 8.25!
        Appearance28.FontData.StrikeoutAsString = "False"
        Appearance28.FontData.UnderlineAsString = "False"
        Me.TextDocFile.Appearance = Appearance28
        Me.TextDocFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextDocFile.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TextDocFile.Location = New System.Drawing.Point(60, 0)
        Me.TextDocFile.Name = "TextDocFile"
        Me.TextDocFile.ReadOnly = True
        Me.TextDocFile.Size = New System.Drawing.Size(364, 21)
        Me.TextDocFile.TabIndex = 171
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(60, 40)
        Me.UltraLabel1.TabIndex = 172
        Me.UltraLabel1.Text = "Document Source"
        '
        'btnClearFile
        '
        btnClearFile_Appearance.FontData.BoldAsString = "True"
        Me.btnClearFile.Appearance = btnClearFile_Appearance
        Me.btnClearFile.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClearFile.Location = New System.Drawing.Point(424, 0)
        Me.btnClearFile.Name = "btnClearFile"
        Me.btnClearFile.Size = New System.Drawing.Size(64, 40)
        Me.btnClearFile.TabIndex = 176
        Me.btnClearFile.Text = "Clear"
        '
        'btnBrowseFile
        '
        btnBrowseFile_Appearance.FontData.BoldAsString = "True"
        Me.btnBrowseFile.Appearance = btnBrowseFile_Appearance
        Me.btnBrowseFile.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBrowseFile.Location = New System.Drawing.Point(488, 0)
        Me.btnBrowseFile.Name = "btnBrowseFile"
        Me.btnBrowseFile.Size = New System.Drawing.Size(56, 40)
        Me.btnBrowseFile.TabIndex = 173
        Me.btnBrowseFile.Text = "Browse"
        '
        'btnViewFile
        '
        btnViewFile_Appearance.FontData.BoldAsString = "True"
        Me.btnViewFile.Appearance = btnViewFile_Appearance
        Me.btnViewFile.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewFile.Location = New System.Drawing.Point(544, 0)
        Me.btnViewFile.Name = "btnViewFile"
        Me.btnViewFile.Size = New System.Drawing.Size(48, 40)
        Me.btnViewFile.TabIndex = 174
        Me.btnViewFile.Text = "View"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(592, 40)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 171
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "DesignMode"
        UltraTab1.Key = "ftp"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "ftp"
        UltraTab2.Key = "file"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "file"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(592, 40)
        '
        'ctlUpLoad
        '
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Name = "ctlUpLoad"
        Me.Size = New System.Drawing.Size(592, 40)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.TextDocFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.TextDocFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TextDocFile As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnClearFile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowseFile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnViewFile As Infragistics.Win.Misc.UltraButton

End Class
