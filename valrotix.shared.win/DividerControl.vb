' Draws a caption followed by a one-pixel horizontal line that fills the rest of the control's
' width. The caption lives in a private field behind the overridden Text property. Setting Text
' triggers a repaint, and OnPaint measures the caption to decide where the line goes.
Imports System.ComponentModel

Partial Public Class DividerControl

    Private _text As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Class Composition Designer.
        InitializeComponent()

        Me.Font = New Font("Tahoma", _
                           9, _
                           FontStyle.Regular, _
          GraphicsUnit.Point, (CType(0, Byte)))
        _text = Name
        ForeColor = Color.Gray
        Width = 200
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim r As Rectangle

        Dim brushLine As New SolidBrush(Color.FromArgb(176, 191, 222))
        Dim brushText As New SolidBrush(ForeColor)

        e.Graphics.DrawString(Text, Font, brushText, 0, 0)

        Dim s As SizeF = e.Graphics.MeasureString(Text, Font)

        ' The line starts at the caption's right edge, one pixel below its vertical middle. For
        ' example, a 60x14 caption in a 200-wide control gives x=60, y=8, width 140.
        r = New Rectangle(CInt(s.Width), _
                          CInt(s.Height / 2) + 1, _
                          (Width - CInt(s.Width)), 1)

        e.Graphics.FillRectangle(brushLine, r)

        brushText.Dispose()
        brushLine.Dispose()
    End Sub

    <DefaultValue(""), _
     Description("The text that will display as the caption."), _
     Category("Appearance")> _
    Public Overrides Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
            ' Without Invalidate, the new caption would not appear until something else repainted
            ' the control.
            Invalidate()
        End Set
    End Property

End Class
