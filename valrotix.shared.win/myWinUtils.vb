Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Helpers for the grids of the forms.
''' </summary>
Public Module myWinUtils
    ''' <summary>
    ''' The first row of the grid whose field strCol reads as value (the whole text with blnWhole,
    ''' else its start; without regard to case), made the active row with blnActivate; Nothing when
    ''' none does.
    ''' </summary>
    Public Function FindRow(ByVal grid As UltraGrid, ByVal strCol As String, ByVal value As String, ByVal blnWhole As Boolean, ByVal blnActivate As Boolean) As UltraGridRow
        For Each r As UltraGridRow In grid.Rows
            Dim s As String = myUtils.cStrTN(r.Cells(strCol).Value)
            If String.Equals(s, value, StringComparison.OrdinalIgnoreCase) OrElse (Not blnWhole AndAlso s.StartsWith(value, StringComparison.OrdinalIgnoreCase)) Then
                If blnActivate Then grid.ActiveRow = r
                Return r
            End If
        Next
        Return Nothing
    End Function
End Module
