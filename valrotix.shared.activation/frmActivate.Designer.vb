Partial Class frmActivate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.imgNetwork = New System.Windows.Forms.PictureBox()
        Me.linkHelp = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Start = New System.Windows.Forms.TabPage()
        Me.rbPhone = New System.Windows.Forms.RadioButton()
        Me.rbEmail = New System.Windows.Forms.RadioButton()
        Me.rbSite = New System.Windows.Forms.RadioButton()
        Me.rbAuto = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Web = New System.Windows.Forms.TabPage()
        Me.linkActivationSite = New System.Windows.Forms.LinkLabel()
        Me.txtHWeb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtActCodeWeb = New System.Windows.Forms.TextBox()
        Me.txtLicWeb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Email = New System.Windows.Forms.TabPage()
        Me.linkSendMail = New System.Windows.Forms.LinkLabel()
        Me.txtHEmail = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtActCodeEmail = New System.Windows.Forms.TextBox()
        Me.txtLicEmail = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PanelSerialNumber = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.Components)
        Me.Panel1.SuspendLayout()
        CType(Me.imgNetwork, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.Start.SuspendLayout()
        Me.Web.SuspendLayout()
        Me.Email.SuspendLayout()
        Me.PanelSerialNumber.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.imgNetwork)
        Me.Panel1.Controls.Add(Me.linkHelp)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 439)
        Me.Panel1.Name = StringLookup.Strings2.cz(658)
        Me.Panel1.Size = New System.Drawing.Size(423, 33)
        Me.Panel1.TabIndex = 2
        '
        'imgNetwork
        '
        Me.imgNetwork.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgNetwork.Location = New System.Drawing.Point(157, 6)
        Me.imgNetwork.Margin = New System.Windows.Forms.Padding(2)
        Me.imgNetwork.Name = StringLookup.Strings2.cz(674)
        Me.imgNetwork.Size = New System.Drawing.Size(16, 16)
        Me.imgNetwork.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgNetwork.TabIndex = 11
        Me.imgNetwork.TabStop = False
        Me.imgNetwork.Visible = False
        '
        'linkHelp
        '
        Me.linkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkHelp.AutoSize = True
        Me.linkHelp.Location = New System.Drawing.Point(9, 8)
        Me.linkHelp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.linkHelp.Name = StringLookup.Strings2.cz(700)
        Me.linkHelp.Size = New System.Drawing.Size(92, 13)
        Me.linkHelp.TabIndex = 10
        Me.linkHelp.TabStop = True
        Me.linkHelp.Text = StringLookup.Strings2.cz(722)
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(343, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Name = StringLookup.Strings2.cz(756)
        Me.btnCancel.Size = New System.Drawing.Size(78, 21)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = StringLookup.Strings2.cz(780)
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(175, 2)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBack.Name = StringLookup.Strings2.cz(796)
        Me.btnBack.Size = New System.Drawing.Size(78, 21)
        Me.btnBack.TabIndex = 7
        Me.btnBack.Text = StringLookup.Strings2.cz(816)
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(260, 2)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNext.Name = StringLookup.Strings2.cz(832)
        Me.btnNext.Size = New System.Drawing.Size(78, 21)
        Me.btnNext.TabIndex = 8
        Me.btnNext.Text = StringLookup.Strings2.cz(852)
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'lblProductName
        '
        Me.lblProductName.BackColor = System.Drawing.Color.White
        Me.lblProductName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProductName.Font = New System.Drawing.Font(StringLookup.Strings2.cz(868), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.Image = My.Resources.logo
        Me.lblProductName.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblProductName.Location = New System.Drawing.Point(0, 0)
        Me.lblProductName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblProductName.Name = StringLookup.Strings2.cz(886)
        Me.lblProductName.Padding = New System.Windows.Forms.Padding(8, 6, 8, 6)
        Me.lblProductName.Size = New System.Drawing.Size(423, 65)
        Me.lblProductName.TabIndex = 3
        Me.lblProductName.Text = StringLookup.Strings2.cz(920)
        Me.lblProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.Start)
        Me.TabControl1.Controls.Add(Me.Web)
        Me.TabControl1.Controls.Add(Me.Email)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(60, 25)
        Me.TabControl1.Location = New System.Drawing.Point(0, 139)
        Me.TabControl1.Name = StringLookup.Strings2.cz(948)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(423, 300)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 4
        '
        'Start
        '
        Me.Start.Controls.Add(Me.rbPhone)
        Me.Start.Controls.Add(Me.rbEmail)
        Me.Start.Controls.Add(Me.rbSite)
        Me.Start.Controls.Add(Me.rbAuto)
        Me.Start.Controls.Add(Me.Label2)
        Me.Start.Controls.Add(Me.Label5)
        Me.Start.Controls.Add(Me.Label7)
        Me.Start.Location = New System.Drawing.Point(4, 29)
        Me.Start.Name = StringLookup.Strings2.cz(974)
        Me.Start.Padding = New System.Windows.Forms.Padding(3)
        Me.Start.Size = New System.Drawing.Size(415, 267)
        Me.Start.TabIndex = 0
        Me.Start.Text = StringLookup.Strings2.cz(988)
        Me.Start.UseVisualStyleBackColor = True
        '
        'rbPhone
        '
        Me.rbPhone.AutoSize = True
        Me.rbPhone.Location = New System.Drawing.Point(20, 145)
        Me.rbPhone.Margin = New System.Windows.Forms.Padding(2)
        Me.rbPhone.Name = StringLookup.Strings2.cz(1002)
        Me.rbPhone.Size = New System.Drawing.Size(114, 17)
        Me.rbPhone.TabIndex = 11
        Me.rbPhone.Text = StringLookup.Strings2.cz(1022)
        Me.rbPhone.UseVisualStyleBackColor = True
        Me.rbPhone.Visible = False
        '
        'rbEmail
        '
        Me.rbEmail.AutoSize = True
        Me.rbEmail.Location = New System.Drawing.Point(20, 124)
        Me.rbEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.rbEmail.Name = StringLookup.Strings2.cz(1054)
        Me.rbEmail.Size = New System.Drawing.Size(80, 17)
        Me.rbEmail.TabIndex = 10
        Me.rbEmail.Text = StringLookup.Strings2.cz(1074)
        Me.rbEmail.UseVisualStyleBackColor = True
        '
        'rbSite
        '
        Me.rbSite.AutoSize = True
        Me.rbSite.Location = New System.Drawing.Point(20, 103)
        Me.rbSite.Margin = New System.Windows.Forms.Padding(2)
        Me.rbSite.Name = StringLookup.Strings2.cz(1096)
        Me.rbSite.Size = New System.Drawing.Size(128, 17)
        Me.rbSite.TabIndex = 9
        Me.rbSite.Text = StringLookup.Strings2.cz(1114)
        Me.rbSite.UseVisualStyleBackColor = True
        '
        'rbAuto
        '
        Me.rbAuto.AutoSize = True
        Me.rbAuto.Checked = True
        Me.rbAuto.Location = New System.Drawing.Point(20, 82)
        Me.rbAuto.Margin = New System.Windows.Forms.Padding(2)
        Me.rbAuto.Name = StringLookup.Strings2.cz(1152)
        Me.rbAuto.Size = New System.Drawing.Size(204, 17)
        Me.rbAuto.TabIndex = 8
        Me.rbAuto.TabStop = True
        Me.rbAuto.Text = StringLookup.Strings2.cz(1170)
        Me.rbAuto.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 172)
        Me.Label2.Name = StringLookup.Strings2.cz(1236)
        Me.Label2.Size = New System.Drawing.Size(369, 26)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = StringLookup.Strings2.cz(1252)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 42)
        Me.Label5.Name = StringLookup.Strings2.cz(1460)
        Me.Label5.Size = New System.Drawing.Size(377, 26)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = StringLookup.Strings2.cz(1476)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 3)
        Me.Label7.Name = StringLookup.Strings2.cz(1714)
        Me.Label7.Size = New System.Drawing.Size(360, 26)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = StringLookup.Strings2.cz(1730)
        '
        'Web
        '
        Me.Web.Controls.Add(Me.linkActivationSite)
        Me.Web.Controls.Add(Me.txtHWeb)
        Me.Web.Controls.Add(Me.Label6)
        Me.Web.Controls.Add(Me.txtActCodeWeb)
        Me.Web.Controls.Add(Me.txtLicWeb)
        Me.Web.Controls.Add(Me.Label8)
        Me.Web.Controls.Add(Me.Label9)
        Me.Web.Controls.Add(Me.Label10)
        Me.Web.Controls.Add(Me.Label11)
        Me.Web.Controls.Add(Me.Label12)
        Me.Web.Controls.Add(Me.Label13)
        Me.Web.Controls.Add(Me.Label15)
        Me.Web.Location = New System.Drawing.Point(4, 29)
        Me.Web.Name = StringLookup.Strings2.cz(1954)
        Me.Web.Padding = New System.Windows.Forms.Padding(3)
        Me.Web.Size = New System.Drawing.Size(415, 267)
        Me.Web.TabIndex = 1
        Me.Web.Text = StringLookup.Strings2.cz(1964)
        Me.Web.UseVisualStyleBackColor = True
        '
        'linkActivationSite
        '
        Me.linkActivationSite.AutoSize = True
        Me.linkActivationSite.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.linkActivationSite.Location = New System.Drawing.Point(31, 59)
        Me.linkActivationSite.Name = StringLookup.Strings2.cz(1974)
        Me.linkActivationSite.Size = New System.Drawing.Size(200, 13)
        Me.linkActivationSite.TabIndex = 15
        Me.linkActivationSite.TabStop = True
        Me.linkActivationSite.Text = StringLookup.Strings2.cz(2016)
        '
        'txtHWeb
        '
        Me.txtHWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHWeb.BackColor = System.Drawing.SystemColors.Info
        Me.txtHWeb.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2086), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWeb.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txtHWeb.Location = New System.Drawing.Point(35, 166)
        Me.txtHWeb.Name = StringLookup.Strings2.cz(2112)
        Me.txtHWeb.ReadOnly = True
        Me.txtHWeb.Size = New System.Drawing.Size(367, 21)
        Me.txtHWeb.TabIndex = 20
        Me.txtHWeb.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 146)
        Me.Label6.Name = StringLookup.Strings2.cz(2132)
        Me.Label6.Size = New System.Drawing.Size(277, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = StringLookup.Strings2.cz(2148)
        '
        'txtActCodeWeb
        '
        Me.txtActCodeWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtActCodeWeb.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2248), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActCodeWeb.Location = New System.Drawing.Point(34, 226)
        Me.txtActCodeWeb.Name = StringLookup.Strings2.cz(2274)
        Me.txtActCodeWeb.Size = New System.Drawing.Size(367, 21)
        Me.txtActCodeWeb.TabIndex = 23
        '
        'txtLicWeb
        '
        Me.txtLicWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLicWeb.BackColor = System.Drawing.SystemColors.Info
        Me.txtLicWeb.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2306), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicWeb.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txtLicWeb.Location = New System.Drawing.Point(35, 119)
        Me.txtLicWeb.Name = StringLookup.Strings2.cz(2332)
        Me.txtLicWeb.ReadOnly = True
        Me.txtLicWeb.Size = New System.Drawing.Size(367, 21)
        Me.txtLicWeb.TabIndex = 18
        Me.txtLicWeb.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2356), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 206)
        Me.Label8.Name = StringLookup.Strings2.cz(2374)
        Me.Label8.Size = New System.Drawing.Size(26, 19)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = StringLookup.Strings2.cz(2390)
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 206)
        Me.Label9.Name = StringLookup.Strings2.cz(2398)
        Me.Label9.Size = New System.Drawing.Size(318, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = StringLookup.Strings2.cz(2414)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2524), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 99)
        Me.Label10.Name = StringLookup.Strings2.cz(2542)
        Me.Label10.Size = New System.Drawing.Size(26, 20)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = StringLookup.Strings2.cz(2560)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(31, 99)
        Me.Label11.Name = StringLookup.Strings2.cz(2568)
        Me.Label11.Size = New System.Drawing.Size(271, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = StringLookup.Strings2.cz(2586)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2686), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 43)
        Me.Label12.Name = StringLookup.Strings2.cz(2704)
        Me.Label12.Size = New System.Drawing.Size(26, 20)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = StringLookup.Strings2.cz(2722)
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(31, 43)
        Me.Label13.Name = StringLookup.Strings2.cz(2730)
        Me.Label13.Size = New System.Drawing.Size(184, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = StringLookup.Strings2.cz(2748)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label15.Font = New System.Drawing.Font(StringLookup.Strings2.cz(2812), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 9)
        Me.Label15.Name = StringLookup.Strings2.cz(2830)
        Me.Label15.Size = New System.Drawing.Size(146, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = StringLookup.Strings2.cz(2848)
        '
        'Email
        '
        Me.Email.Controls.Add(Me.linkSendMail)
        Me.Email.Controls.Add(Me.txtHEmail)
        Me.Email.Controls.Add(Me.Label39)
        Me.Email.Controls.Add(Me.txtActCodeEmail)
        Me.Email.Controls.Add(Me.txtLicEmail)
        Me.Email.Controls.Add(Me.Label40)
        Me.Email.Controls.Add(Me.Label41)
        Me.Email.Controls.Add(Me.Label42)
        Me.Email.Controls.Add(Me.Label43)
        Me.Email.Controls.Add(Me.Label44)
        Me.Email.Controls.Add(Me.Label45)
        Me.Email.Controls.Add(Me.Label46)
        Me.Email.Location = New System.Drawing.Point(4, 29)
        Me.Email.Name = StringLookup.Strings2.cz(2894)
        Me.Email.Padding = New System.Windows.Forms.Padding(3)
        Me.Email.Size = New System.Drawing.Size(415, 267)
        Me.Email.TabIndex = 2
        Me.Email.Text = StringLookup.Strings2.cz(2908)
        Me.Email.UseVisualStyleBackColor = True
        '
        'linkSendMail
        '
        Me.linkSendMail.AutoSize = True
        Me.linkSendMail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.linkSendMail.Location = New System.Drawing.Point(39, 68)
        Me.linkSendMail.Name = StringLookup.Strings2.cz(2922)
        Me.linkSendMail.Size = New System.Drawing.Size(137, 13)
        Me.linkSendMail.TabIndex = 17
        Me.linkSendMail.TabStop = True
        Me.linkSendMail.Text = StringLookup.Strings2.cz(2952)
        '
        'txtHEmail
        '
        Me.txtHEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHEmail.BackColor = System.Drawing.SystemColors.Info
        Me.txtHEmail.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3000), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHEmail.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txtHEmail.Location = New System.Drawing.Point(39, 162)
        Me.txtHEmail.Name = StringLookup.Strings2.cz(3026)
        Me.txtHEmail.ReadOnly = True
        Me.txtHEmail.Size = New System.Drawing.Size(363, 21)
        Me.txtHEmail.TabIndex = 22
        Me.txtHEmail.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label39.Location = New System.Drawing.Point(39, 142)
        Me.Label39.Name = StringLookup.Strings2.cz(3050)
        Me.Label39.Size = New System.Drawing.Size(284, 13)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = StringLookup.Strings2.cz(3068)
        '
        'txtActCodeEmail
        '
        Me.txtActCodeEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtActCodeEmail.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3168), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActCodeEmail.Location = New System.Drawing.Point(39, 225)
        Me.txtActCodeEmail.Name = StringLookup.Strings2.cz(3194)
        Me.txtActCodeEmail.Size = New System.Drawing.Size(363, 21)
        Me.txtActCodeEmail.TabIndex = 27
        '
        'txtLicEmail
        '
        Me.txtLicEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLicEmail.BackColor = System.Drawing.SystemColors.Info
        Me.txtLicEmail.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3230), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicEmail.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txtLicEmail.Location = New System.Drawing.Point(39, 115)
        Me.txtLicEmail.Name = StringLookup.Strings2.cz(3256)
        Me.txtLicEmail.ReadOnly = True
        Me.txtLicEmail.Size = New System.Drawing.Size(363, 21)
        Me.txtLicEmail.TabIndex = 20
        Me.txtLicEmail.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3284), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 196)
        Me.Label40.Name = StringLookup.Strings2.cz(3302)
        Me.Label40.Size = New System.Drawing.Size(19, 13)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = StringLookup.Strings2.cz(3320)
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label41.Location = New System.Drawing.Point(39, 196)
        Me.Label41.Name = StringLookup.Strings2.cz(3328)
        Me.Label41.Size = New System.Drawing.Size(275, 26)
        Me.Label41.TabIndex = 24
        Me.Label41.Text = StringLookup.Strings2.cz(3346)
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3532), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(16, 95)
        Me.Label42.Name = StringLookup.Strings2.cz(3550)
        Me.Label42.Size = New System.Drawing.Size(19, 13)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = StringLookup.Strings2.cz(3568)
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label43.Location = New System.Drawing.Point(39, 95)
        Me.Label43.Name = StringLookup.Strings2.cz(3576)
        Me.Label43.Size = New System.Drawing.Size(279, 13)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = StringLookup.Strings2.cz(3594)
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3694), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(16, 48)
        Me.Label44.Name = StringLookup.Strings2.cz(3712)
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = StringLookup.Strings2.cz(3730)
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(39, 48)
        Me.Label45.Name = StringLookup.Strings2.cz(3738)
        Me.Label45.Size = New System.Drawing.Size(367, 13)
        Me.Label45.TabIndex = 16
        Me.Label45.Text = StringLookup.Strings2.cz(3756)
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label46.Font = New System.Drawing.Font(StringLookup.Strings2.cz(3888), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(16, 14)
        Me.Label46.Name = StringLookup.Strings2.cz(3906)
        Me.Label46.Size = New System.Drawing.Size(125, 13)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = StringLookup.Strings2.cz(3924)
        '
        'PanelSerialNumber
        '
        Me.PanelSerialNumber.AutoSize = True
        Me.PanelSerialNumber.Controls.Add(Me.Label1)
        Me.PanelSerialNumber.Controls.Add(Me.txtUser)
        Me.PanelSerialNumber.Controls.Add(Me.Label3)
        Me.PanelSerialNumber.Controls.Add(Me.txtKey)
        Me.PanelSerialNumber.Controls.Add(Me.Label4)
        Me.PanelSerialNumber.Controls.Add(Me.txtCompany)
        Me.PanelSerialNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSerialNumber.Location = New System.Drawing.Point(0, 65)
        Me.PanelSerialNumber.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelSerialNumber.Name = StringLookup.Strings2.cz(3964)
        Me.PanelSerialNumber.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelSerialNumber.Size = New System.Drawing.Size(423, 74)
        Me.PanelSerialNumber.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4004), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = StringLookup.Strings2.cz(4022)
        Me.Label1.Size = New System.Drawing.Size(110, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = StringLookup.Strings2.cz(4038)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUser
        '
        Me.txtUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUser.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4062), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(117, 6)
        Me.txtUser.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUser.Name = StringLookup.Strings2.cz(4088)
        Me.txtUser.Size = New System.Drawing.Size(298, 21)
        Me.txtUser.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4108), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 26)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = StringLookup.Strings2.cz(4126)
        Me.Label3.Size = New System.Drawing.Size(110, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = StringLookup.Strings2.cz(4142)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKey
        '
        Me.txtKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKey.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4162), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey.Location = New System.Drawing.Point(117, 49)
        Me.txtKey.Margin = New System.Windows.Forms.Padding(2)
        Me.txtKey.Name = StringLookup.Strings2.cz(4252)
        Me.txtKey.Size = New System.Drawing.Size(298, 21)
        Me.txtKey.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4270), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 48)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = StringLookup.Strings2.cz(4288)
        Me.Label4.Size = New System.Drawing.Size(110, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = StringLookup.Strings2.cz(4304)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompany
        '
        Me.txtCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompany.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4332), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(117, 27)
        Me.txtCompany.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCompany.Name = StringLookup.Strings2.cz(4358)
        Me.txtCompany.Size = New System.Drawing.Size(298, 21)
        Me.txtCompany.TabIndex = 3
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmActivate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 472)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSerialNumber)
        Me.Controls.Add(Me.lblProductName)
        Me.Font = New System.Drawing.Font(StringLookup.Strings2.cz(4384), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringLookup.Strings2.cz(4402)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = StringLookup.Strings2.cz(4428)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.imgNetwork, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.Start.ResumeLayout(False)
        Me.Start.PerformLayout()
        Me.Web.ResumeLayout(False)
        Me.Web.PerformLayout()
        Me.Email.ResumeLayout(False)
        Me.Email.PerformLayout()
        Me.PanelSerialNumber.ResumeLayout(False)
        Me.PanelSerialNumber.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
