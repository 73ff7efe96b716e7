Partial Class frmDrgPart
    Inherits valrotix.shared.win.frmMax

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label13)
    End Sub

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
