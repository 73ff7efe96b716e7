<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstallationType
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblop1 = New System.Windows.Forms.Label()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbServer = New System.Windows.Forms.RadioButton()
        Me.rbClient = New System.Windows.Forms.RadioButton()
        Me.lblop2 = New System.Windows.Forms.Label()
        Me.rbMultiUser = New System.Windows.Forms.RadioButton()
        Me.lblop3 = New System.Windows.Forms.Label()
        Me.rbSingleUser = New System.Windows.Forms.RadioButton()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tmInstall = New System.Windows.Forms.Timer(Me.components)
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCan = New System.Windows.Forms.Label()
        Me.tableLayoutPanel1.SuspendLayout()
        Me.tableLayoutPanel2.SuspendLayout()
        Me.panel1.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.ColumnCount = 2
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 58.62069!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.37931!))
        Me.tableLayoutPanel1.Controls.Add(Me.tableLayoutPanel2, 1, 0)
        Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tableLayoutPanel1.Location = New System.Drawing.Point(0, 339)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        Me.tableLayoutPanel1.RowCount = 1
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel1.Size = New System.Drawing.Size(577, 40)
        Me.tableLayoutPanel1.TabIndex = 40
        '
        'tableLayoutPanel2
        '
        Me.tableLayoutPanel2.ColumnCount = 2
        Me.tableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel2.Controls.Add(Me.btnNext, 0, 0)
        Me.tableLayoutPanel2.Controls.Add(Me.btnClose, 1, 0)
        Me.tableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel2.Location = New System.Drawing.Point(341, 3)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        Me.tableLayoutPanel2.RowCount = 1
        Me.tableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel2.Size = New System.Drawing.Size(233, 34)
        Me.tableLayoutPanel2.TabIndex = 0
        '
        'btnNext
        '
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(3, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(110, 28)
        Me.btnNext.TabIndex = 22
        Me.btnNext.Text = "&Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(119, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(111, 28)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "&Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblop1
        '
        Me.lblop1.AutoSize = True
        Me.lblop1.Enabled = False
        Me.lblop1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblop1.Location = New System.Drawing.Point(39, 35)
        Me.lblop1.Name = "lblop1"
        Me.lblop1.Size = New System.Drawing.Size(171, 13)
        Me.lblop1.TabIndex = 24
        Me.lblop1.Text = "Select Operation"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.Label1)
        Me.panel1.Controls.Add(Me.rbServer)
        Me.panel1.Controls.Add(Me.lblop1)
        Me.panel1.Controls.Add(Me.rbClient)
        Me.panel1.Controls.Add(Me.lblop2)
        Me.panel1.Location = New System.Drawing.Point(60, 192)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(385, 127)
        Me.panel1.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Installation"
        '
        'rbServer
        '
        Me.rbServer.Checked = True
        Me.rbServer.Enabled = False
        Me.rbServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbServer.Location = New System.Drawing.Point(13, 8)
        Me.rbServer.Name = "rbServer"
        Me.rbServer.Size = New System.Drawing.Size(218, 24)
        Me.rbServer.TabIndex = 23
        Me.rbServer.TabStop = True
        Me.rbServer.Text = "As a Database &Server"
        Me.rbServer.UseVisualStyleBackColor = True
        '
        'rbClient
        '
        Me.rbClient.Enabled = False
        Me.rbClient.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbClient.Location = New System.Drawing.Point(13, 57)
        Me.rbClient.Name = "rbClient"
        Me.rbClient.Size = New System.Drawing.Size(218, 24)
        Me.rbClient.TabIndex = 25
        Me.rbClient.Text = "Only as a &Client"
        Me.rbClient.UseVisualStyleBackColor = True
        '
        'lblop2
        '
        Me.lblop2.AutoSize = True
        Me.lblop2.Enabled = False
        Me.lblop2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblop2.Location = New System.Drawing.Point(39, 84)
        Me.lblop2.Name = "lblop2"
        Me.lblop2.Size = New System.Drawing.Size(92, 13)
        Me.lblop2.TabIndex = 26
        Me.lblop2.Text = "Database Server and Client"
        '
        'rbMultiUser
        '
        Me.rbMultiUser.AutoSize = True
        Me.rbMultiUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMultiUser.Location = New System.Drawing.Point(27, 170)
        Me.rbMultiUser.Name = "rbMultiUser"
        Me.rbMultiUser.Size = New System.Drawing.Size(101, 20)
        Me.rbMultiUser.TabIndex = 38
        Me.rbMultiUser.Text = "&Multi-User Desktop"
        Me.rbMultiUser.UseVisualStyleBackColor = True
        '
        'lblop3
        '
        Me.lblop3.AutoSize = True
        Me.lblop3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblop3.Location = New System.Drawing.Point(45, 126)
        Me.lblop3.Name = "lblop3"
        Me.lblop3.Size = New System.Drawing.Size(190, 13)
        Me.lblop3.TabIndex = 37
        Me.lblop3.Text = "Recommended for most Desktop Database access, and limited Server access."
        '
        'rbSingleUser
        '
        Me.rbSingleUser.Checked = True
        Me.rbSingleUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSingleUser.Location = New System.Drawing.Point(27, 99)
        Me.rbSingleUser.Name = "rbSingleUser"
        Me.rbSingleUser.Size = New System.Drawing.Size(338, 24)
        Me.rbSingleUser.TabIndex = 36
        Me.rbSingleUser.TabStop = True
        Me.rbSingleUser.Text = "A Single &Database"
        Me.rbSingleUser.UseVisualStyleBackColor = True
        '
        'groupBox2
        '
        Me.groupBox2.Location = New System.Drawing.Point(-12, 325)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(577, 7)
        Me.groupBox2.TabIndex = 35
        Me.groupBox2.TabStop = False
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.Image = My.Resources.Resources.install
        Me.pictureBox1.Location = New System.Drawing.Point(15, 19)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(42, 48)
        Me.pictureBox1.TabIndex = 7
        Me.pictureBox1.TabStop = False
        '
        'tmInstall
        '
        Me.tmInstall.Enabled = True
        Me.tmInstall.Interval = 1000
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.Color.White
        Me.pnlHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHeader.Controls.Add(Me.pictureBox1)
        Me.pnlHeader.Controls.Add(Me.lblHeader)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(577, 70)
        Me.pnlHeader.TabIndex = 34
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(63, 28)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(130, 16)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "What type of Installation would you like?"
        '
        'groupBox1
        '
        Me.groupBox1.Location = New System.Drawing.Point(-6, 65)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(510, 7)
        Me.groupBox1.TabIndex = 33
        Me.groupBox1.TabStop = False
        '
        'lblCan
        '
        Me.lblCan.AutoSize = True
        Me.lblCan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCan.Location = New System.Drawing.Point(45, 145)
        Me.lblCan.Name = "lblCan"
        Me.lblCan.Size = New System.Drawing.Size(371, 13)
        Me.lblCan.TabIndex = 41
        Me.lblCan.Text = "Microsoft SQL Server Setup"
        '
        'frmInstallationType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 379)
        Me.Controls.Add(Me.tableLayoutPanel1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.rbMultiUser)
        Me.Controls.Add(Me.lblop3)
        Me.Controls.Add(Me.rbSingleUser)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.lblCan)
        Me.Name = "frmInstallationType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmInstallationType"
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel2.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnNext As System.Windows.Forms.Button
    Private WithEvents btnClose As System.Windows.Forms.Button
    Private WithEvents lblop1 As System.Windows.Forms.Label
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents rbServer As System.Windows.Forms.RadioButton
    Private WithEvents rbClient As System.Windows.Forms.RadioButton
    Private WithEvents lblop2 As System.Windows.Forms.Label
    Private WithEvents rbMultiUser As System.Windows.Forms.RadioButton
    Private WithEvents lblop3 As System.Windows.Forms.Label
    Private WithEvents rbSingleUser As System.Windows.Forms.RadioButton
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents tmInstall As System.Windows.Forms.Timer
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Private WithEvents lblHeader As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents lblCan As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label

End Class
