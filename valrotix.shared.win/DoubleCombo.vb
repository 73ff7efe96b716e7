Imports Infragistics.Win.UltraWinEditors
''' <summary>
''' A picker that shows two columns of the chosen row: its code (DMCode) in UltraTextEditor1
''' (TextCode) and its name (DMName) in UltraTextEditor2 (TextName).
''' </summary>
Public Class DoubleCombo
    Inherits SimpleCombo
    Friend UltraTextEditor2 As New UltraTextEditor
    Public DMName As String

    Public Sub New()
        MyBase.New()
        UltraTextEditor2.Dock = DockStyle.Top
        UltraTextEditor2.ReadOnly = True
        Controls.Add(UltraTextEditor2)
        Controls.SetChildIndex(UltraTextEditor2, 1)
    End Sub

    Public Property DMCode() As String
        Get
            Return DisplayMember
        End Get
        Set(ByVal value As String)
            DisplayMember = value
        End Set
    End Property

    Public Property TextCode() As String
        Get
            Return UltraTextEditor1.Text
        End Get
        Set(ByVal value As String)
            UltraTextEditor1.Text = value
        End Set
    End Property

    Public Property TextName() As String
        Get
            Return UltraTextEditor2.Text
        End Get
        Set(ByVal value As String)
            UltraTextEditor2.Text = value
        End Set
    End Property

    ''' <summary>Clears the texts and the choice.</summary>
    Public Sub InitText()
        ShowRow(Nothing)
    End Sub

    Protected Overrides Sub ShowRow(ByVal r As DataRow)
        MyBase.ShowRow(r)
        UltraTextEditor2.Text = If(r Is Nothing, "", myUtils.cStrTN(r(DMName)))
    End Sub
End Class
