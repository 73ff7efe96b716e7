Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' A view of the Windows client: the grid of rows (mainGrid) a form is opened over, the window it
''' belongs to and the row a command works on.
''' </summary>
Public Class clsWinView
    Inherits clsView

    Public mainGrid As New clsWinGrid
    ''' <summary>The window the view belongs to; dialogs opened from it are its children.</summary>
    Public fParentWin As Form
    ''' <summary>The row a command of the view works on (e.g. the one to edit).</summary>
    Public ContextRow As UltraGridRow
    Public MultiSelect As Boolean
    Public myMode As EnumViewMode

    ''' <summary>Gives the view its grid; with none it gets one of its own that no form shows.</summary>
    Public Sub SetGrid(Optional ByVal grid As UltraGrid = Nothing, Optional ByVal oBar As Object = Nothing, Optional ByVal oLabel As Object = Nothing)
        mainGrid.SetGrid(If(grid, New UltraGrid))
    End Sub
End Class
