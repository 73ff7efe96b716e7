<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelect
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rdbWindowsAuthentication = New System.Windows.Forms.RadioButton()
        Me.rdbServerAuthentication = New System.Windows.Forms.RadioButton()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'rdbWindowsAuthentication
        '
        Me.rdbWindowsAuthentication.Checked = True
        Me.rdbWindowsAuthentication.Location = New System.Drawing.Point(20, 15)
        Me.rdbWindowsAuthentication.Name = "rdbWindowsAuthentication"
        Me.rdbWindowsAuthentication.Size = New System.Drawing.Size(300, 24)
        Me.rdbWindowsAuthentication.TabIndex = 0
        Me.rdbWindowsAuthentication.TabStop = True
        Me.rdbWindowsAuthentication.Text = "&Windows authentication"
        '
        'rdbServerAuthentication
        '
        Me.rdbServerAuthentication.Location = New System.Drawing.Point(20, 45)
        Me.rdbServerAuthentication.Name = "rdbServerAuthentication"
        Me.rdbServerAuthentication.Size = New System.Drawing.Size(300, 24)
        Me.rdbServerAuthentication.TabIndex = 1
        Me.rdbServerAuthentication.Text = "&SQL Server authentication (sa)"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(38, 80)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "&Password:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(120, 77)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(150, 115)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 25)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(240, 115)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 25)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'frmSelect
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(340, 155)
        Me.Controls.Add(Me.rdbWindowsAuthentication)
        Me.Controls.Add(Me.rdbServerAuthentication)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SQL Server login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdbWindowsAuthentication As System.Windows.Forms.RadioButton
    Friend WithEvents rdbServerAuthentication As System.Windows.Forms.RadioButton
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
