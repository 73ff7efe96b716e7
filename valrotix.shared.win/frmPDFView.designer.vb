<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmPDFView
        Inherits valrotix.[shared].win.frmMax

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
        Friend WithEvents Panel2 As System.Windows.Forms.Panel

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.Container

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Me.Panel2 = New System.Windows.Forms.Panel
            Me.PdfViewerControl1 = New Syncfusion.Windows.Forms.PdfViewer.PdfViewerControl
            CType(Me.dsForm, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Panel2.SuspendLayout()
            Me.SuspendLayout()
            '
            'Panel2
            '
            Me.Panel2.AutoScroll = True
            Me.Panel2.AutoScrollMargin = New System.Drawing.Size(5, 5)
            Me.Panel2.AutoScrollMinSize = New System.Drawing.Size(5, 5)
            Me.Panel2.Controls.Add(Me.PdfViewerControl1)
            Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Panel2.Location = New System.Drawing.Point(0, 0)
            Me.Panel2.Name = "Panel2"
            Me.Panel2.Size = New System.Drawing.Size(672, 446)
            Me.Panel2.TabIndex = 56
            '
            'PdfViewerControl1
            '
            Me.PdfViewerControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PdfViewerControl1.Location = New System.Drawing.Point(0, 0)
            Me.PdfViewerControl1.Name = "PdfViewerControl1"
            Me.PdfViewerControl1.ShowToolBar = True
            Me.PdfViewerControl1.Size = New System.Drawing.Size(672, 446)
            Me.PdfViewerControl1.TabIndex = 1
            Me.PdfViewerControl1.Text = "PdfViewerControl1"
            '
            'frmPDFView
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.Caption = "Viewer"
            Me.ClientSize = New System.Drawing.Size(672, 446)
            Me.Controls.Add(Me.Panel2)
            Me.Name = "frmPDFView"
            Me.Text = "Viewer"
            CType(Me.dsForm, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsCombo, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel2.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents PdfViewerControl1 As Syncfusion.Windows.Forms.PdfViewer.PdfViewerControl

    End Class
