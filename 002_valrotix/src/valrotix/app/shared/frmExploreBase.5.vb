Imports valrotix.[shared]
Imports valrotix.[shared].win
Imports System.IO
Imports Infragistics.Win
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars

Namespace valrotix.app.[shared]
Partial Public Class frmExploreBase
    Inherits frmMax

    ''' <summary>
    ''' Handlers receive the raising window, the selected path, and a flag telling files from
    ''' folders.
    ''' </summary>
    Public Delegate Sub SelectionChangedEventHandler(f As frmExploreBase, newFile As String, ByVal [file] As Boolean)

End Class
End Namespace
