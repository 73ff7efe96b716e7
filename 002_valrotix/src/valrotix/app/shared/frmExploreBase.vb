Imports valrotix.[shared]
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports valrotix.[shared].win
Imports System.ComponentModel

Namespace valrotix.app.[shared]
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmExploreBase
    Inherits frmMax
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents MainForm_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlLeftHandPane As System.Windows.Forms.Panel
    Friend WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents ultraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents pnlFolders As System.Windows.Forms.Panel
    Public WithEvents details1 As Details
    Private _savedViewStyle As ViewStyle
    Private _history As System.Collections.ArrayList
    Private _selectedIndex As Integer
    Private _currentFolder As String
    Public mStrHome, mFileSearchPattern As String

    ''' <summary>
    ''' Sets the browsing state to its defaults before refreshing and reloading the explorer.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        'Initialize state
        Me._savedViewStyle = ViewStyle.ListViewWithDetails
        ' 10 is only the starting capacity; the ArrayList grows as more views are visited.
        Me._history = New System.Collections.ArrayList(10)
        ' -1 means no entry in _history is selected, which matches the empty list created just
        ' above.
        Me._selectedIndex = -1
        _currentFolder = String.Empty
        ' Each new window starts from this fixed home location, since _currentFolder begins empty.
        mStrHome = valrotix.[shared].rsKnownFolders.Relations
        mFileSearchPattern = ""
        'Initialize the rest of the form.
        RefreshExplorer()
        ' Both calls run after every state field above is set, so moving them earlier would let
        ' them read an unset history, index or home location.
        ReloadExplorer()

    End Sub 'New

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed components are
        ' left alone; the Nothing check covers a container that was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose
End Class 'frmExploreBase
End Namespace
