Partial Class frmActivate
#Region "Windows Form Designer generated code "
    Inherits System.Windows.Forms.Form

	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Private WithEvents _lblProductName As System.Windows.Forms.Label
	Private WithEvents _imgNetwork As System.Windows.Forms.PictureBox
	Private WithEvents _linkHelp As System.Windows.Forms.LinkLabel
	Private WithEvents _btnCancel As System.Windows.Forms.Button
	Private WithEvents _btnBack As System.Windows.Forms.Button
	Private WithEvents _btnNext As System.Windows.Forms.Button
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents Start As System.Windows.Forms.TabPage
	Friend WithEvents Web As System.Windows.Forms.TabPage
	Private WithEvents _panelSerialNumber As System.Windows.Forms.Panel
	Private WithEvents label1 As System.Windows.Forms.Label
	Private WithEvents _txtUser As System.Windows.Forms.TextBox
	Private WithEvents label3 As System.Windows.Forms.Label
	Private WithEvents _txtKey As System.Windows.Forms.MaskedTextBox
	Private WithEvents label4 As System.Windows.Forms.Label
	Private WithEvents _txtCompany As System.Windows.Forms.TextBox
	Private WithEvents _rbPhone As System.Windows.Forms.RadioButton
	Private WithEvents _rbEmail As System.Windows.Forms.RadioButton
	Private WithEvents _rbSite As System.Windows.Forms.RadioButton
	Private WithEvents _rbAuto As System.Windows.Forms.RadioButton
	Private WithEvents label2 As System.Windows.Forms.Label
	Private WithEvents Label5 As System.Windows.Forms.Label
	Private WithEvents label7 As System.Windows.Forms.Label
	Private WithEvents _linkActivationSite As System.Windows.Forms.LinkLabel
	Private WithEvents _txtHWeb As System.Windows.Forms.TextBox
	Private WithEvents Label6 As System.Windows.Forms.Label
	Private WithEvents _txtActCodeWeb As System.Windows.Forms.TextBox
	Private WithEvents _txtLicWeb As System.Windows.Forms.TextBox
	Private WithEvents Label8 As System.Windows.Forms.Label
	Private WithEvents Label9 As System.Windows.Forms.Label
	Private WithEvents Label10 As System.Windows.Forms.Label
	Private WithEvents Label11 As System.Windows.Forms.Label
	Private WithEvents Label12 As System.Windows.Forms.Label
	Private WithEvents Label13 As System.Windows.Forms.Label
	Private WithEvents label15 As System.Windows.Forms.Label
	Friend WithEvents Email As System.Windows.Forms.TabPage
	Private WithEvents _linkSendMail As System.Windows.Forms.LinkLabel
	Private WithEvents _txtHEmail As System.Windows.Forms.TextBox
	Private WithEvents label39 As System.Windows.Forms.Label
	Private WithEvents _txtActCodeEmail As System.Windows.Forms.TextBox
	Private WithEvents _txtLicEmail As System.Windows.Forms.TextBox
	Private WithEvents label40 As System.Windows.Forms.Label
	Private WithEvents label41 As System.Windows.Forms.Label
	Private WithEvents label42 As System.Windows.Forms.Label
	Private WithEvents label43 As System.Windows.Forms.Label
	Private WithEvents label44 As System.Windows.Forms.Label
	Private WithEvents label45 As System.Windows.Forms.Label
	Private WithEvents label46 As System.Windows.Forms.Label
#End Region
End Class
