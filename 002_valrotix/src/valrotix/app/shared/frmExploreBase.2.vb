Imports valrotix.[shared]
Imports valrotix.[shared].db
Imports valrotix.[shared].win

Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing
Imports Microsoft.Win32

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win

Namespace valrotix.app.[shared]
Partial Public Class frmExploreBase
    Inherits frmMax

    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer

    Public Event SelectionChanged As SelectionChangedEventHandler

    ''' <summary>
    ''' Adds the single root node for a home path. A blank or whitespace home gives a root keyed by
    ''' an empty string, shown as the computer node. A rooted path gives a root keyed by that path.
    ''' Any other path returns Nothing.
    ''' </summary>
    Private Function FindNode(ByVal strPath As String) As UltraTreeNode
        Dim node As UltraTreeNode = Nothing
        If Len(Trim(strPath)) = 0 Then
            node = Me.UltraTree1.Nodes.Add("", ExplorerHelper.MYCOMPUTER)
            node.Override.NodeAppearance.Image = 2
        ElseIf Path.IsPathRooted(strPath) Then
            node = Me.UltraTree1.Nodes.Add(strPath)
        End If
        Return node
    End Function

    ''' <summary>
    ''' Does nothing when node is Nothing, so a relative home path leaves the tree empty after the
    ''' caller cleared it.
    ''' </summary>
    Private Sub ApplyNavigation(ByVal node As UltraTreeNode, ByVal strHome As String, ByVal strSelect As String, ByVal strFileSearchPattern As String)
        If node Is Nothing Then Exit Sub
        mStrHome = strHome
        ' A blank or whitespace pattern falls back to the default pattern.
        If Len(Trim(strFileSearchPattern)) > 0 Then
            mFileSearchPattern = strFileSearchPattern
        Else
            mFileSearchPattern = StringDecryptor.Strings2.KVhKw3jxK(16474)
        End If
        ' Nodes was cleared just before, so index 0 is the root that FindNode added. Its children
        ' are loaded before it is expanded and before a child is selected.
        LoadNodeChildren(Me.UltraTree1.Nodes(0), False, False)
        node.Expanded = True
        RunPendingRefresh()
        If Len(Trim(strSelect)) > 0 Then
            SelectTreePath(strSelect)
        Else
            ' With no folder to select, this assumes loading gave the home node at least one child
            ' node.
            SelectTreePath(node.Nodes(0).Key)
        End If
        Dim viewTool As ListTool = CType(Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16484)), ListTool)
        If viewTool IsNot Nothing Then
            viewTool.SelectedItemIndex = viewTool.ListToolItems(StringDecryptor.Strings2.KVhKw3jxK(16498)).Index
        End If
    End Sub

    Public Sub LoadHomeSelect(ByVal strHome As String, ByVal strSelect As String, ByVal fileSearchPattern As String)
        Dim node As UltraTreeNode = Nothing
        Me.UltraTree1.Nodes.Clear()
        node = FindNode(strHome)
        ApplyNavigation(node, strHome, strSelect, fileSearchPattern)
    End Sub

    Public Sub LoadHome(ByVal strHome As String, ByVal fileSearchPattern As String)
        Dim node As UltraTreeNode = Nothing
        Me.UltraTree1.Nodes.Clear()
        node = FindNode(strHome)
        ' The home path doubles as the selection. For a blank home the selection is blank too, so
        ' the first child of the computer node is selected.
        ApplyNavigation(node, strHome, strHome, fileSearchPattern)
    End Sub

    Private Sub WireToolEvents()
        Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16516)).SharedProps.Visible = False
        Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16528)).SharedProps.Visible = False
        Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16550)).SharedProps.Visible = False
        AddHandler Office2007ColorTable.ColorSchemeChanged, AddressOf OnFormLoad
        AddHandler Me.ListView1.SelectedIndexChanged, AddressOf OnListViewItemActivate
        AddHandler Me.ListView1.DoubleClick, AddressOf OnListViewClick
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16566)).ToolClick, AddressOf OnToolClick
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16586)).BeforeToolDropdown, AddressOf PopulateBackMenu
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16598)).ToolClick, AddressOf GoBack
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16610)).ToolClick, AddressOf OpenHistoryItem
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16636)).BeforeToolDropdown, AddressOf PopulateForwardMenu
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16654)).ToolClick, AddressOf GoForward
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16672)).ToolClick, AddressOf GoUp
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16680)).ToolClick, AddressOf GoToSelectedPath
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16688)).ToolKeyPress, AddressOf OnPathKeyPress
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16716)).BeforeToolDropdown, AddressOf UpdateSearchText
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16744)).AfterToolCloseup, AddressOf OnPathDropdown
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16772)).ToolClick, AddressOf ChangeViewStyle
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16786)).ToolClick, AddressOf RefreshView
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16800)).ToolClick, AddressOf ToggleViewOption
    End Sub

    Private Sub RaiseSelectionChanged(ByVal message As String, ByVal isFile As Boolean)
        RaiseEvent SelectionChanged(message, isFile)
    End Sub

    Private Sub OnNodeBeforeSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs)
        ' Children are loaded before the selection changes, so the new node's subfolders exist
        ' when it becomes current.
        LoadNodeChildren(e.TreeNode, True, False)
    End Sub

    Private Sub OnNodeSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs)
        If e.NewSelections.Count > 0 Then
            ' The computer root is keyed by an empty string and has no path in its Tag. It changes
            ' neither the current path nor its children, but the filter, details and buttons still
            ' refresh.
            If e.NewSelections(0).Key <> "" Then
                SetCurrentPath(CStr(e.NewSelections(0).Tag))
                LoadNodeChildren(e.NewSelections(0), True, False)
            End If
            SetEntryTypeFilter(FileSystemEntryType.Directory)
            SetDetailsEntry(Me.Details1, New FileSystemEntry(FileSystemEntryType.Directory, CStr(GetCurrentPath())))
            UpdateToolbarButtons()
        End If
    End Sub

    Private Sub OnExplorerBarItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        MessageBox.Show(Me, StringDecryptor.Strings2.KVhKw3jxK(16818) & e.Item.Text & StringDecryptor.Strings2.KVhKw3jxK(16824), StringDecryptor.Strings2.KVhKw3jxK(16850), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub OnListViewClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A double-click only acts on the item under the cursor. Only folders move the tree, but
        ' the type filter follows any entry.
        Dim pt As Point = Me.ListView1.PointToClient(Control.MousePosition)
        Dim item As ListViewItem = Me.ListView1.GetItemAt(pt.X, pt.Y)
        If item Is Nothing Then Exit Sub
        Dim entry As FileSystemEntry = CType(item.Tag, FileSystemEntry)
        If entry Is Nothing Then Exit Sub
        If entry.EntryType = FileSystemEntryType.Directory Then
            SelectTreePath(entry.FullName)
        End If
        SetEntryTypeFilter(entry.EntryType)
    End Sub

    Private Sub OnListViewItemActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectedIndexChanged also fires when the selection is cleared. The item under the mouse
        ' is then used, and the method does nothing if there is none.
        Dim pt As Point = Me.ListView1.PointToClient(Control.MousePosition)
        Dim item As ListViewItem
        If Me.ListView1.SelectedItems.Count > 0 Then
            item = Me.ListView1.SelectedItems(0)
        Else
            item = Me.ListView1.GetItemAt(pt.X, pt.Y)
        End If
        If item Is Nothing Then Exit Sub
        Dim entry As FileSystemEntry = CType(item.Tag, FileSystemEntry)
        If entry Is Nothing Then Exit Sub
        SetEntryTypeFilter(entry.EntryType)
        SetDetailsEntry(Me.Details1, entry)
    End Sub


    Private Sub OnToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' Each list item's key is a path to select in the tree. Clicks without a list item are
        ' ignored.
        If e.ListToolItem IsNot Nothing Then
            SelectTreePath(e.ListToolItem.Key)
        End If
    End Sub

End Class
End Namespace
