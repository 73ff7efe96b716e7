Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
''' <summary>
''' A picker over a list: the list's rows in a grid (UltraGrid1, filled by its form, e.g. through a
''' view) and the chosen row's DisplayMember in a text box (UltraTextEditor1, which Text reads).
''' Choosing a row makes its ValueMember the SelectedValue, which is Nothing until a row is chosen;
''' setting Text or a SelectedValue that no row has takes the choice away.
''' </summary>
Public Class SimpleCombo
    Inherits UserControl
    Friend WithEvents UltraGrid1 As New UltraGrid
    Friend UltraTextEditor1 As New UltraTextEditor
    Public ValueMember As String, DisplayMember As String
    Private mValue As Object

    Public Sub New()
        UltraGrid1.Dock = DockStyle.Fill
        UltraGrid1.ReadOnly = True
        UltraTextEditor1.Dock = DockStyle.Top
        UltraTextEditor1.ReadOnly = True
        Controls.AddRange({UltraGrid1, UltraTextEditor1})
    End Sub

    Public Property SelectedValue() As Object
        Get
            Return mValue
        End Get
        Set(ByVal value As Object)
            Dim row As UltraGridRow = Nothing
            If value IsNot Nothing AndAlso ValueMember <> "" Then row = myWinUtils.FindRow(UltraGrid1, ValueMember, myUtils.cStrTN(value), True, True)
            If row Is Nothing Then ShowRow(Nothing) Else row.Selected = True
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return UltraTextEditor1.Text
        End Get
        Set(ByVal value As String)
            mValue = Nothing
            UltraTextEditor1.Text = value
        End Set
    End Property

    ''' <summary>Makes the row (Nothing: none) the choice.</summary>
    Protected Overridable Sub ShowRow(ByVal r As DataRow)
        mValue = If(r Is Nothing, Nothing, r(ValueMember))
        UltraTextEditor1.Text = If(r Is Nothing, "", myUtils.cStrTN(r(DisplayMember)))
    End Sub

    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        Dim row As UltraGridRow = UltraGrid1.Rows.FirstOrDefault(Function(r) r.Selected)
        If row IsNot Nothing Then ShowRow(myUtils.RowOf(row))
    End Sub
End Class
