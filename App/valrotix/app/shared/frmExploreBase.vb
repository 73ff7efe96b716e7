' Provides a folder explorer form with a folder tree under a chosen home path, a list of the
' selected folder's contents, a details pane, and a toolbar with back, forward, up, a path combo
' and view choices. Toolbar, combo and list navigation all go through SelectTreePath, which hands
' the path to ExplorerHelper.SelectPathInTree. Selecting a tree node sets CurrentPath, whose
' setter records the path in history, updates the combo and caption, and lists the folder. The
' history list and the CurrentIndex pointer into it are the shared state: back, forward and their
' drop-down menus read it, and the toolbar buttons are re-evaluated whenever the index changes.
' LoadHome and LoadHomeSelect clear the tree and rebuild it from one root.
Imports valrotix.[shared]
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports valrotix.[shared].win
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports valrotix.[shared].db
Imports System.Drawing
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinExplorerBar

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
    ''' <summary>
    ''' Details pane that shows the entry chosen in the tree or list; its SelectionChanged is
    ''' re-raised as this form's SelectionChanged.
    ''' </summary>
    Public WithEvents details1 As Details
    ''' <summary>
    ''' View style read by LoadDirectory; only ListViewWithDetails lists anything, and it is set
    ''' only in the constructor.
    ''' </summary>
    Private _savedViewStyle As ViewStyle
    ''' <summary>
    ''' Visited paths in navigation order; CurrentIndex points at the current one, entries before it
    ''' feed the back menu and entries after it the forward menu.
    ''' </summary>
    Private _history As System.Collections.ArrayList
    ''' <summary>
    ''' Backing field of CurrentIndex; -1 means no current path, so CurrentPath reads as an empty
    ''' string.
    ''' </summary>
    Private _selectedIndex As Integer
    ''' <summary>
    ''' Combo text saved when the path list opens, compared on close-up to decide whether to
    ''' navigate.
    ''' </summary>
    Private _currentFolder As String
    ''' <summary>
    ''' Home path and file pattern of the last successful load; ReloadExplorer uses them and
    ''' ApplyNavigation replaces them.
    ''' </summary>
    Public mStrHome, mFileSearchPattern As String

    Public Sub New()
        InitializeComponent()
        'Initialize state
        Me._savedViewStyle = ViewStyle.ListViewWithDetails
        ' 10 is only the starting capacity; the list grows as paths are added.
        Me._history = New System.Collections.ArrayList(10)
        Me._selectedIndex = -1
        _currentFolder = String.Empty
        mStrHome = valrotix.[shared].rsKnownFolders.Relations
        ' An empty pattern here makes ApplyNavigation fall back to its default pattern on the
        ' first load.
        mFileSearchPattern = ""
        'Initialize the rest of the form.
        WireEvents()
        ' Runs last because LoadHome reads the fields set above, and the tree selection it
        ' triggers fires the handlers wired just before.
        ReloadExplorer()

    End Sub 'New

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

    ''' <summary>
    ''' Wires the toolbar tools, the tree's select and expand events, the explorer bar's items, the
    ''' folders label's border and the details pane.
    ''' </summary>
    Private Sub WireEvents()
        WireToolEvents()
        AddHandler Me.ultraTree1.BeforeSelect, AddressOf OnNodeBeforeSelect
        AddHandler Me.ultraTree1.AfterSelect, AddressOf OnNodeSelect
        ' BeforeExpand shares the BeforeSelect handler, so a node's children are loaded whether it
        ' is expanded or selected first.
        AddHandler Me.ultraTree1.BeforeExpand, AddressOf OnNodeBeforeSelect
        ' After expansion the children are already loaded, so an empty node can drop its expand
        ' indicator.
        AddHandler Me.ultraTree1.AfterExpand, AddressOf UpdateExpansionIndicator
        AddHandler Me.ultraExplorerBar1.ItemClick, AddressOf OnExplorerBarItemClick
        AddHandler Me.lblFolders.Paint, AddressOf DrawFoldersLabelBorder
        AddHandler Me.details1.SelectionChanged, AddressOf RaiseSelectionChanged
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from the stored home and pattern.
    ''' </summary>
    Private Sub ReloadExplorer()
        LoadHome(mStrHome, mFileSearchPattern)
    End Sub

    ''' <summary>
    ''' Handler shape for SelectionChanged: the raising form, the new entry text and whether it is a
    ''' file, as passed on from the details pane.
    ''' </summary>
    Public Delegate Sub SelectionChangedEventHandler(f As frmExploreBase, newFile As String, ByVal [file] As Boolean)

    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer

    Public Event SelectionChanged As SelectionChangedEventHandler

    ''' <summary>
    ''' Adds the single root node for a home path. A blank or whitespace home gives a root keyed by
    ''' an empty string, shown as the computer node. A rooted path gives a root keyed by that path
    ''' in lower case, with the path in its Tag. Any other path returns Nothing.
    ''' </summary>
    Private Function AddRootNode(ByVal strPath As String) As UltraTreeNode
        Dim node As UltraTreeNode = Nothing
        If Len(Trim(strPath)) = 0 Then
            node = Me.UltraTree1.Nodes.Add("", ExplorerHelper.MYCOMPUTER)
            node.Override.NodeAppearance.Image = 2
        ElseIf Path.IsPathRooted(strPath) Then
            node = Me.UltraTree1.Nodes.Add(strPath.ToLower(), strPath)
            node.Tag = strPath
        End If
        Return node
    End Function

    ''' <summary>
    ''' Finishes a load after the tree has been reset to one root: stores the home and pattern,
    ''' loads and expands the root, selects a start node and resets the view tool.
    ''' </summary>
    Private Sub ApplyNavigation(ByVal node As UltraTreeNode, ByVal strHome As String, ByVal strSelect As String, ByVal strFileSearchPattern As String)
        ' With no root (a path neither blank nor rooted) the tree stays empty and the stored home
        ' and pattern keep their old values.
        If node Is Nothing Then Exit Sub
        mStrHome = strHome
        If Len(Trim(strFileSearchPattern)) > 0 Then
            mFileSearchPattern = strFileSearchPattern
        Else
            ' A blank pattern is replaced by a fixed default rather than left empty.
            mFileSearchPattern = StringDecryptor.Strings2.KVhKw3jxK(16474)
        End If
        ' Nodes was cleared just before, so index 0 is the root that AddRootNode added. Its children
        ' are loaded before it is expanded and before a child is selected.
        LoadNodeChildren(Me.UltraTree1.Nodes(0), True, False)
        node.Expanded = True
        ' Lists the folder CurrentPath holds at this point, which is the one from before this
        ' load, or nothing when no path has been visited yet.
        RunPendingRefresh()
        ' LoadHome passes the home as strSelect, so a rooted home selects itself; for a blank home
        ' the first child of the computer node is selected by its key.
        If Len(Trim(strSelect)) > 0 Then
            SelectTreePath(strSelect)
        Else
            SelectTreePath(node.Nodes(0).Key)
        End If
        ' Sets the view list tool to one of its items by key, when the tool exists.
        Dim viewTool As ListTool = CType(Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16484)), ListTool)
        If viewTool IsNot Nothing Then
            viewTool.SelectedItemIndex = viewTool.ListToolItems(StringDecryptor.Strings2.KVhKw3jxK(16498)).Index
        End If
    End Sub

    ''' <summary>
    ''' Like LoadHome, but selects strSelect after the load instead of the home, so the tree can
    ''' open on a folder below the home.
    ''' </summary>
    Public Sub LoadHomeSelect(ByVal strHome As String, ByVal strSelect As String, ByVal fileSearchPattern As String)
        Dim node As UltraTreeNode = Nothing
        ' Clearing first puts the new root at index 0, which ApplyNavigation relies on.
        Me.UltraTree1.Nodes.Clear()
        node = AddRootNode(strHome)
        ApplyNavigation(node, strHome, strSelect, fileSearchPattern)
    End Sub

    ''' <summary>
    ''' Public reload entry; the home is also the node selected after loading.
    ''' </summary>
    Public Sub LoadHome(ByVal strHome As String, ByVal fileSearchPattern As String)
        Dim node As UltraTreeNode = Nothing
        Me.UltraTree1.Nodes.Clear()
        node = AddRootNode(strHome)
        ApplyNavigation(node, strHome, strHome, fileSearchPattern)
    End Sub

    ''' <summary>
    ''' Hides three tools, then connects the list view and each toolbar tool to its handler by key.
    ''' It also subscribes to the shared colour-scheme event so a theme change re-lists the folder.
    ''' </summary>
    Private Sub WireToolEvents()
        Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16516)).SharedProps.Visible = False
        Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16528)).SharedProps.Visible = False
        Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16550)).SharedProps.Visible = False
        AddHandler Office2007ColorTable.ColorSchemeChanged, AddressOf OnColorSchemeChanged
        AddHandler Me.ListView1.SelectedIndexChanged, AddressOf OnListViewSelectedIndexChanged
        AddHandler Me.ListView1.DoubleClick, AddressOf OnListViewDoubleClick
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16566)).ToolClick, AddressOf OpenBackHistoryItem
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16586)).BeforeToolDropdown, AddressOf PopulateBackMenu
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16598)).ToolClick, AddressOf GoBack
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16610)).ToolClick, AddressOf OpenForwardHistoryItem
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16636)).BeforeToolDropdown, AddressOf PopulateForwardMenu
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16654)).ToolClick, AddressOf GoForward
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16672)).ToolClick, AddressOf GoUp
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16680)).ToolClick, AddressOf GoToSelectedPath
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16688)).ToolKeyPress, AddressOf OnPathKeyPress
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16716)).BeforeToolDropdown, AddressOf SavePathBeforeDropdown
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16744)).AfterToolCloseup, AddressOf OnPathCloseup
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16772)).ToolClick, AddressOf ChangeViewStyle
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16786)).ToolClick, AddressOf CloseExplorer
        AddHandler Me.UltraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(16800)).ToolClick, AddressOf ToggleViewOption
    End Sub

    ''' <summary>
    ''' Forwards the details pane's selection to subscribers of this form's SelectionChanged, with
    ''' this form as sender.
    ''' </summary>
    Private Sub RaiseSelectionChanged(ByVal newFile As String, ByVal isFile As Boolean)
        RaiseEvent SelectionChanged(Me, newFile, isFile)
    End Sub

    ''' <summary>
    ''' Loads the directory children (no files) of the node about to be selected or expanded, so the
    ''' tree shows subfolders before it opens.
    ''' </summary>
    Private Sub OnNodeBeforeSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs)
        LoadNodeChildren(e.TreeNode, True, False)
    End Sub

    Private Sub OnNodeSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs)
        If e.NewSelections.Count > 0 Then
            ' A node with an empty key is the computer root of a blank home; it has no path, so
            ' CurrentPath is left unchanged and only the panes below are refreshed.
            If e.NewSelections(0).Key <> "" Then
                ' Setting the path records it in history and lists the folder; see the CurrentPath
                ' setter.
                SetCurrentPath(CStr(e.NewSelections(0).Tag))
                LoadNodeChildren(e.NewSelections(0), True, False)
            End If
            ' Shows the directory group, points the details pane at the current folder and
            ' re-evaluates the back, forward and up buttons.
            SetEntryTypeFilter(FileSystemEntryType.Directory)
            SetDetailsEntry(Me.Details1, New FileSystemEntry(FileSystemEntryType.Directory, GetCurrentPath()))
            UpdateToolbarButtons()
        End If
    End Sub

    Private Sub OnExplorerBarItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        ' Shows the clicked item's text inside a fixed message; no navigation happens.
        MessageBox.Show(Me, StringDecryptor.Strings2.KVhKw3jxK(16818) & e.Item.Text & StringDecryptor.Strings2.KVhKw3jxK(16824), StringDecryptor.Strings2.KVhKw3jxK(16850), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Uses the mouse position because DoubleClick carries no item; a double-click on empty space
    ''' does nothing.
    ''' </summary>
    Private Sub OnListViewDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pt As Point = Me.ListView1.PointToClient(Control.MousePosition)
        Dim item As ListViewItem = Me.ListView1.GetItemAt(pt.X, pt.Y)
        If item Is Nothing Then Exit Sub
        Dim entry As FileSystemEntry = CType(item.Tag, FileSystemEntry)
        If entry Is Nothing Then Exit Sub
        ' Only folders navigate; for a file the double-click just switches the explorer bar to the
        ' file group.
        If entry.EntryType = FileSystemEntryType.Directory Then
            SelectTreePath(entry.FullName)
        End If
        SetEntryTypeFilter(entry.EntryType)
    End Sub

    Private Sub OnListViewSelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pt As Point = Me.ListView1.PointToClient(Control.MousePosition)
        Dim item As ListViewItem
        ' Prefers the first selected item; when the selection was cleared, it falls back to the
        ' item under the mouse, and with neither nothing changes.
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


    ''' <summary>
    ''' The clicked item's key is the full path stored by PopulateBackMenu, so the tree goes
    ''' straight to that history entry.
    ''' </summary>
    Private Sub OpenBackHistoryItem(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If e.ListToolItem IsNot Nothing Then
            SelectTreePath(e.ListToolItem.Key)
        End If
    End Sub

    ''' <summary>
    ''' Lists the current folder again, with the file pattern and colours now in force.
    ''' </summary>
    Private Sub RunPendingRefresh()
        ShowPathContents(CurrentPath, True, True)
    End Sub

    ''' <summary>
    ''' Every call in this form passes loadDirectories True and loadFiles False, so files appear
    ''' only in the list view, never in the tree.
    ''' </summary>
    Private Shared Sub LoadNodeChildren(ByVal node As UltraTreeNode, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean)
        ExplorerHelper.LoadTreeNodes(node, loadDirectories, loadFiles)
    End Sub

    ''' <summary>
    ''' Navigation entry for back, forward, up, the path combo and list double-clicks;
    ''' OnPathKeyPress uses the returned flag to decide whether to keep the typed path.
    ''' </summary>
    Private Function SelectTreePath(ByVal path As String) As Boolean
        Return ExplorerHelper.SelectPathInTree(Me, path)
    End Function

    ''' <summary>
    ''' Goes through the CurrentPath setter, so history, combo text, caption and list are all
    ''' updated.
    ''' </summary>
    Private Sub SetCurrentPath(ByVal path As String)
        CurrentPath = path
    End Sub

    Private Function GetCurrentPath() As String
        Return CurrentPath
    End Function

    Private Sub UpdateToolbarButtons()
        SetToolbarButtonsEnabledStatus()
    End Sub

    ''' <summary>
    ''' Only switches which explorer bar group is visible for the entry type.
    ''' </summary>
    Private Sub SetEntryTypeFilter(ByVal entryType As FileSystemEntryType)
        RefreshEntry(entryType)
    End Sub

    Private Shared Sub SetDetailsEntry(ByVal details As Details, ByVal entry As FileSystemEntry)
        details.FileSystemEntry = entry
    End Sub

#Region "NaviGate"

    ''' <summary>
    ''' Lists earlier history entries newest first. Example: history a, b, c, d with CurrentIndex 2
    ''' gives items b then a.
    ''' </summary>
    Private Sub PopulateBackMenu(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)
        Dim tool As ListTool = CType(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16878)), ListTool)
        If tool Is Nothing Then Exit Sub
        ClearListToolItems(GetListToolItems(tool))
        Dim i As Integer
        For i = GetCurrentIndex(Me) - 1 To 0 Step -1
            ' The full path is the item key that OpenBackHistoryItem navigates to, and the shortened
            ' path is the displayed text.
            AddListToolItem(GetListToolItems(tool), ConvertToString(GetArrayListItem(_history, i)), RemoveTrailingPath(ConvertToString(GetArrayListItem(_history, i))), False)
        Next
    End Sub

    ''' <summary>
    ''' Selects the entry one before CurrentIndex. Because that path is already in history, the
    ''' CurrentPath setter only moves the index back and keeps the forward entries. At index 0 or -1
    ''' nothing happens.
    ''' </summary>
    Private Sub GoBack(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If GetCurrentIndex(Me) - 1 > -1 Then
            If GetCurrentIndex(Me) - 1 < GetArrayListCount(_history) Then
                SelectTreePath(Me, ConvertToString(GetArrayListItem(_history, GetCurrentIndex(Me) - 1)))
            End If
        End If
    End Sub

    Private Sub OpenForwardHistoryItem(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If GetClickedListToolItem(e) IsNot Nothing Then
            SelectTreePath(Me, GetListToolItemKey(GetClickedListToolItem(e)))
        End If
    End Sub

    ''' <summary>
    ''' Lists later history entries in order; with CurrentIndex at the last entry the loop runs zero
    ''' times and the menu is empty.
    ''' </summary>
    Private Sub PopulateForwardMenu(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)
        Dim tool As ListTool = CType(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16898)), ListTool)
        If tool Is Nothing Then Exit Sub
        ClearListToolItems(GetListToolItems(tool))
        Dim i As Integer
        For i = GetCurrentIndex(Me) + 1 To GetArrayListCount(_history) - 1
            AddListToolItem(GetListToolItems(tool), ConvertToString(GetArrayListItem(_history, i)), RemoveTrailingPath(ConvertToString(GetArrayListItem(_history, i))), False)
        Next
    End Sub

    ''' <summary>
    ''' The first check holds for any index of -1 or more; the second stops at the last entry.
    ''' Example: with 4 entries at index 3, 3 + 1 = 4 is not below 4, so nothing happens.
    ''' </summary>
    Private Sub GoForward(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If GetCurrentIndex(Me) + 1 > -1 Then
            If GetCurrentIndex(Me) + 1 < GetArrayListCount(_history) Then
                SelectTreePath(Me, ConvertToString(GetArrayListItem(_history, GetCurrentIndex(Me) + 1)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Navigates to the parent of the current folder; at a root or with no current path there is no
    ''' parent and nothing happens.
    ''' </summary>
    Private Sub GoUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim dirinfo As DirectoryInfo
        dirinfo = GetParentDirectory(GetCurrentPath(Me))
        If dirinfo IsNot Nothing Then SelectTreePath(Me, GetFileSystemFullName(dirinfo))
    End Sub

    ''' <summary>
    ''' The parent folder of a path; Nothing for an empty path and for a root.
    ''' </summary>
    Private Shared Function GetParentDirectory(ByVal path As String) As DirectoryInfo
        ' CurrentPath is empty when history is empty, so that case is answered without calling
        ' Directory.GetParent.
        If path = "" Then Return Nothing
        Return Directory.GetParent(path)
    End Function

    ''' <summary>
    ''' Each Shared helper from here on reaches one control, collection or property, and takes this
    ''' form as an argument where it needs one.
    ''' </summary>
    Private Shared Function GetToolbarsManager1(ByVal f As frmExploreBase) As UltraToolbarsManager
        Return f.ultraToolbarsManager1
    End Function

    Private Shared Function GetManagerTools(ByVal manager As UltraToolbarsManager) As ToolsCollection
        Return manager.Tools
    End Function

    Private Shared Function GetToolByKey(ByVal tools As ToolsCollection, ByVal key As String) As ToolBase
        Return tools(key)
    End Function

    Private Shared Function GetListToolItems(ByVal tool As ListTool) As ListToolItemsCollection
        Return tool.ListToolItems
    End Function

    Private Shared Sub ClearListToolItems(ByVal items As ListToolItemsCollection)
        items.Clear()
    End Sub

    Private Shared Sub AddListToolItem(ByVal items As ListToolItemsCollection, ByVal key As String, ByVal text As String, ByVal isChecked As Boolean)
        items.Add(key, text, isChecked)
    End Sub

    Private Shared Function GetCurrentIndex(ByVal f As frmExploreBase) As Integer
        Return f.CurrentIndex
    End Function

    Private Shared Function GetArrayListCount(ByVal list As System.Collections.ArrayList) As Integer
        Return list.Count
    End Function

    Private Shared Function GetArrayListItem(ByVal list As System.Collections.ArrayList, ByVal index As Integer) As Object
        Return list(index)
    End Function

    Private Shared Function ConvertToString(ByVal value As Object) As String
        Return CStr(value)
    End Function

    Private Shared Function RemoveTrailingPath(ByVal fullName As String) As String
        Return ExplorerHelper.RemovePath(fullName)
    End Function

    ''' <summary>
    ''' Shared overload of the instance SelectTreePath, chosen by its extra form parameter.
    ''' </summary>
    Private Shared Function SelectTreePath(ByVal f As frmExploreBase, ByVal path As String) As Boolean
        Return f.SelectTreePath(path)
    End Function

    Private Shared Function GetClickedListToolItem(ByVal e As ToolClickEventArgs) As ListToolItem
        Return e.ListToolItem
    End Function

    Private Shared Function GetListToolItemKey(ByVal item As ListToolItem) As String
        Return item.Key
    End Function

    Private Shared Function GetCurrentPath(ByVal f As frmExploreBase) As String
        Return f.CurrentPath
    End Function

    Private Shared Function GetFileSystemFullName(ByVal info As FileSystemInfo) As String
        Return info.FullName
    End Function

#End Region

#Region "Type Combo"
    ''' <summary>
    ''' Navigates to the path combo's current text when its button is clicked, without adding that
    ''' text to the combo's list.
    ''' </summary>
    Private Sub GoToSelectedPath(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim tool As ComboBoxTool = CType(GetToolByKey(GetToolbarTools(GetToolbarByKey(GetManagerToolbars(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16924))), StringDecryptor.Strings2.GetString(16948)), ComboBoxTool)
        If tool IsNot Nothing Then SelectTreePath(Me, GetTextBoxToolText(tool))
    End Sub

    Private Sub OnPathKeyPress(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolKeyPressEventArgs)
        Dim tool As ComboBoxTool
        ' Only Enter acts; other keys just edit the combo text.
        If GetKeyPressChar(e) <> ControlChars.Cr Then Exit Sub
        tool = CType(GetToolByKey(GetToolbarTools(GetToolbarByKey(GetManagerToolbars(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16976))), StringDecryptor.Strings2.GetString(17000)), ComboBoxTool)
        If tool Is Nothing Then Exit Sub
        ' The typed text joins the combo's drop-down list only when SelectTreePath returns True.
        If SelectTreePath(Me, GetTextBoxToolText(tool)) Then
            AddValueListItem(GetValueListItems(GetComboBoxValueList(tool)), GetTextBoxToolText(tool))
        End If
    End Sub

    ''' <summary>
    ''' Records the combo text as the list opens; with no tool the saved text is cleared, so any
    ''' later text counts as a change.
    ''' </summary>
    Private Sub SavePathBeforeDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)
        Dim tool As ComboBoxTool = CType(GetCancelableTool(e), ComboBoxTool)
        If tool Is Nothing Then
            _currentFolder = String.Empty
            Exit Sub
        End If
        _currentFolder = GetTextBoxToolText(tool)
    End Sub

    Private Sub OnPathCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs)
        Dim tool As ComboBoxTool = CType(GetEventTool(e), ComboBoxTool)
        If tool Is Nothing Then Exit Sub

        ' Navigates only when the text differs from the value saved in SavePathBeforeDropdown before the
        ' list opened, so opening and closing the list without a change does not reload the
        ' folder.
        If CompareStringValues(GetTextBoxToolText(tool), _currentFolder, True) <> 0 Then
            SelectTreePath(Me, GetTextBoxToolText(tool))
        End If
    End Sub

    Private Shared Function GetManagerToolbars(ByVal manager As UltraToolbarsManager) As ToolbarsCollection
        Return manager.Toolbars
    End Function

    Private Shared Function GetToolbarByKey(ByVal toolbars As ToolbarsCollection, ByVal key As String) As UltraToolbar
        Return toolbars(key)
    End Function

    Private Shared Function GetToolbarTools(ByVal toolbar As UltraToolbar) As ToolsCollection
        Return toolbar.Tools
    End Function

    Private Shared Function GetTextBoxToolText(ByVal tool As ComboBoxTool) As String
        Return tool.Text
    End Function

    Private Shared Function GetKeyPressChar(ByVal e As ToolKeyPressEventArgs) As Char
        Return e.KeyChar
    End Function

    Private Shared Function GetComboBoxValueList(ByVal tool As ComboBoxTool) As ValueList
        Return tool.ValueList
    End Function

    Private Shared Function GetValueListItems(ByVal list As ValueList) As ValueListItemsCollection
        Return list.ValueListItems
    End Function

    Private Shared Sub AddValueListItem(ByVal items As ValueListItemsCollection, ByVal value As Object)
        items.Add(value)
    End Sub

    Private Shared Function GetCancelableTool(ByVal e As BeforeToolDropdownEventArgs) As ToolBase
        Return e.Tool
    End Function

    Private Shared Function GetEventTool(ByVal e As ToolDropdownEventArgs) As ToolBase
        Return e.Tool
    End Function

    ''' <summary>
    ''' textCompare True makes the comparison ignore case, so C:\Data and c:\data count as equal
    ''' here.
    ''' </summary>
    Private Shared Function CompareStringValues(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(left, right, textCompare)
    End Function

#End Region

#Region "View Type"
    ''' <summary>
    ''' Maps the clicked item's key to a ListView view by exact match; an unknown key keeps the view
    ''' as it is but still re-lists the folder.
    ''' </summary>
    Private Sub ChangeViewStyle(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim s As String
        If GetClickedListToolItem(e) Is Nothing Then Exit Sub
        ' BeginUpdate and EndUpdate bracket both the view change and the reload, so the list
        ' repaints once at the end.
        BeginListViewUpdate(GetListView1(Me))
        s = GetListToolItemKey(GetClickedListToolItem(e))

        If CompareStringsWithOption(s, StringDecryptor.Strings2.GetString(17028), False) = 0 Then
            SetListViewView(GetListView1(Me), System.Windows.Forms.View.LargeIcon)
        ElseIf CompareStringsWithOption(s, StringDecryptor.Strings2.GetString(17042), False) = 0 Then
            SetListViewView(GetListView1(Me), System.Windows.Forms.View.List)
        ElseIf CompareStringsWithOption(s, StringDecryptor.Strings2.GetString(17054), False) = 0 Then
            SetListViewView(GetListView1(Me), System.Windows.Forms.View.Details)
        End If

        ShowPathContents(Me, GetCurrentPath(Me), True, True)
        EndListViewUpdate(GetListView1(Me))
    End Sub

    Private Shared Function GetListView1(ByVal f As frmExploreBase) As ListView
        Return f.listView1
    End Function

    Private Shared Sub BeginListViewUpdate(ByVal list As ListView)
        list.BeginUpdate()
    End Sub

    Private Shared Sub EndListViewUpdate(ByVal list As ListView)
        list.EndUpdate()
    End Sub

    ''' <summary>
    ''' textCompare False compares exactly, so keys that differ only in case do not match.
    ''' </summary>
    Private Shared Function CompareStringsWithOption(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(left, right, textCompare)
    End Function

    Private Shared Sub SetListViewView(ByVal list As ListView, ByVal view As System.Windows.Forms.View)
        list.View = view
    End Sub

    ''' <summary>
    ''' Shared overload of ShowPathContents, resolved by its extra form parameter.
    ''' </summary>
    Private Shared Sub ShowPathContents(ByVal f As frmExploreBase, ByVal path As String, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean)
        f.ShowPathContents(path, loadDirectories, loadFiles)
    End Sub

    Private Sub ShowPathContents(ByVal path As String, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean)
        LoadDirectory(path, loadDirectories, loadFiles)
    End Sub
#End Region

    Private Sub CloseExplorer(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        CloseForm(Me)
    End Sub

    ''' <summary>
    ''' Moves the single tree control between two hosts. Checked, it goes into the left-hand pane,
    ''' with the folders panel shown and the explorer bar hidden. Unchecked, it goes into the
    ''' container of an explorer bar group. Checking the current parent first makes a repeated click
    ''' do nothing.
    ''' </summary>
    Private Sub ToggleViewOption(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim tool As StateButtonTool = CType(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17072)), StateButtonTool)
        If tool Is Nothing Then Exit Sub

        If IsStateButtonChecked(tool) Then
            If GetParentControl(GetTree1(Me)) IsNot GetLeftHandPane(Me) Then
                ' Layout is suspended on the pane while the tree is reparented and resumed with an
                ' immediate pass, so the pane lays out once.
                SuspendControlLayout(GetLeftHandPane(Me))
                SetVisible(GetExplorerBar1(Me), False)
                SetVisible(GetFoldersPanel(Me), True)
                SetParentControl(GetTree1(Me), GetLeftHandPane(Me))
                ' Brings the tree to the front of the pane's z-order so it is drawn above its
                ' siblings there.
                BringControlToFront(GetTree1(Me))
                ResumeControlLayoutNow(GetLeftHandPane(Me))
            End If
        Else
            If GetParentControl(GetTree1(Me)) IsNot GetGroupContainer(GetExplorerBarGroup(GetExplorerBarGroups(GetExplorerBar1(Me)), StringDecryptor.Strings2.GetString(17090))) Then
                SuspendControlLayout(GetLeftHandPane(Me))
                SetParentControl(GetTree1(Me), GetGroupContainer(GetExplorerBarGroup(GetExplorerBarGroups(GetExplorerBar1(Me)), StringDecryptor.Strings2.GetString(17108))))
                SetVisible(GetFoldersPanel(Me), False)
                SetVisible(GetExplorerBar1(Me), True)
                ResumeControlLayoutNow(GetLeftHandPane(Me))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after BeforeExpand has loaded children. A node with none loses its expand indicator,
    ''' and nothing here sets it back.
    ''' </summary>
    Private Sub UpdateExpansionIndicator(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs)
        If GetTreeNodeCount(GetChildNodes(GetNodeEventTreeNode(e))) = 0 Then
            SetShowExpansionIndicator(GetNodeOverride(GetNodeEventTreeNode(e)), Infragistics.Win.UltraWinTree.ShowExpansionIndicator.Never)
        End If
    End Sub

    ''' <summary>
    ''' Draws a one-pixel line along the bottom row of the folders label. Example: a label 200 by 24
    ''' gets a line from (0, 23) to (199, 23).
    ''' </summary>
    Private Sub DrawFoldersLabelBorder(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim graphics As Graphics = GetPaintGraphics(e)
        Dim pen As Pen = GetControlDarkPen()
        Dim startPoint As Point = New Point(0, GetControlHeight(GetFoldersLabel(Me)) - 1)
        Dim endPoint As Point = New Point(GetControlWidth(GetFoldersLabel(Me)) - 1, GetControlHeight(GetFoldersLabel(Me)) - 1)
        DrawLine(graphics, pen, startPoint, endPoint)
    End Sub

    ''' <summary>
    ''' An empty path lists nothing and leaves the list as it was. Otherwise the ListViewWithDetails
    ''' style lists the folder, using mFileSearchPattern for files.
    ''' </summary>
    Private Sub LoadDirectory(ByVal path As String, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean)
        Dim vs As ViewStyle
        If CompareStringsWithOption(path, "", False) <> 0 Then
            vs = _savedViewStyle
            If vs = ViewStyle.ListViewWithDetails Then LoadListViewWithDetails(Me, path, loadDirectories, loadFiles, mFileSearchPattern)
        End If
    End Sub

    ''' <summary>
    ''' Re-lists the current folder after the colour scheme changes.
    ''' </summary>
    Private Sub OnColorSchemeChanged(ByVal sender As Object, ByVal e As EventArgs)
        RunPendingRefresh(Me)
    End Sub

    ''' <summary>
    ''' Gives the details pane the explorer bar's back colour.
    ''' </summary>
    Private Sub UpdateCaption()
        SetBackColor(GetDetails1(Me), GetThemedGroupFillColor(GetExplorerTheme()))
    End Sub

    ''' <summary>
    ''' Back is enabled past the first entry, forward before the last, and up when the current path
    ''' has a parent. Example: 3 entries at index 1 enable both back and forward; with no history
    ''' (index -1, count 0) both are disabled.
    ''' </summary>
    Public Sub SetToolbarButtonsEnabledStatus()
        SetSharedPropsEnabled(GetSharedProps(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17126))), GetCurrentIndex(Me) > 0)
        SetSharedPropsEnabled(GetSharedProps(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17138))), GetCurrentIndex(Me) < GetArrayListCount(_history) - 1)
        SetSharedPropsEnabled(GetSharedProps(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17156))), GetParentDirectory(GetCurrentPath(Me)) IsNot Nothing)
    End Sub

    ''' <summary>
    ''' Shows the directory group only for directories and the file group only for files; any other
    ''' entry type hides both. The update bracket repaints the bar once.
    ''' </summary>
    Private Sub RefreshEntry(ByVal FolderType As FileSystemEntryType)
        BeginExplorerBarUpdate(GetExplorerBar1(Me))
        GetExplorerBarGroup(GetExplorerBarGroups(GetExplorerBar1(Me)), StringDecryptor.Strings2.GetString(15006)).Visible = (FolderType = FileSystemEntryType.Directory)
        GetExplorerBarGroup(GetExplorerBarGroups(GetExplorerBar1(Me)), StringDecryptor.Strings2.GetString(15614)).Visible = (FolderType = FileSystemEntryType.File)
        EndExplorerBarUpdate(GetExplorerBar1(Me))
    End Sub

    Private Shared Sub CloseForm(ByVal f As Form)
        f.Close()
    End Sub

    Private Shared Function IsStateButtonChecked(ByVal tool As StateButtonTool) As Boolean
        Return tool.Checked
    End Function

    Private Shared Function GetTree1(ByVal f As frmExploreBase) As UltraTree
        Return f.ultraTree1
    End Function

    Private Shared Function GetLeftHandPane(ByVal f As frmExploreBase) As Panel
        Return f.pnlLeftHandPane
    End Function

    Private Shared Function GetExplorerBar1(ByVal f As frmExploreBase) As UltraExplorerBar
        Return f.ultraExplorerBar1
    End Function

    Private Shared Function GetFoldersPanel(ByVal f As frmExploreBase) As Panel
        Return f.pnlFolders
    End Function

    Private Shared Function GetFoldersLabel(ByVal f As frmExploreBase) As Label
        Return f.lblFolders
    End Function

    Private Shared Function GetDetails1(ByVal f As frmExploreBase) As Details
        Return f.details1
    End Function

    Private Shared Function GetParentControl(ByVal c As Control) As Control
        Return c.Parent
    End Function

    Private Shared Sub SetParentControl(ByVal c As Control, ByVal parent As Control)
        c.Parent = parent
    End Sub

    Private Shared Sub SuspendControlLayout(ByVal c As Control)
        c.SuspendLayout()
    End Sub

    Private Shared Sub ResumeControlLayoutNow(ByVal c As Control)
        c.ResumeLayout(True)
    End Sub

    Private Shared Sub SetVisible(ByVal c As Control, ByVal visible As Boolean)
        c.Visible = visible
    End Sub

    Private Shared Sub BringControlToFront(ByVal c As Control)
        c.BringToFront()
    End Sub

    Private Shared Function GetExplorerBarGroups(ByVal bar As UltraExplorerBar) As UltraExplorerBarGroupsCollection
        Return bar.Groups
    End Function

    Private Shared Function GetExplorerBarGroup(ByVal groups As UltraExplorerBarGroupsCollection, ByVal key As String) As UltraExplorerBarGroup
        Return groups(key)
    End Function

    Private Shared Function GetGroupContainer(ByVal group As UltraExplorerBarGroup) As UltraExplorerBarContainerControl
        Return group.Container
    End Function

    Private Shared Function GetNodeEventTreeNode(ByVal e As NodeEventArgs) As UltraTreeNode
        Return e.TreeNode
    End Function

    Private Shared Function GetChildNodes(ByVal node As UltraTreeNode) As TreeNodesCollection
        Return node.Nodes
    End Function

    Private Shared Function GetTreeNodeCount(ByVal nodes As TreeNodesCollection) As Integer
        Return nodes.Count
    End Function

    Private Shared Function GetNodeOverride(ByVal node As UltraTreeNode) As Override
        Return node.Override
    End Function

    Private Shared Sub SetShowExpansionIndicator(ByVal settings As Override, ByVal value As ShowExpansionIndicator)
        settings.ShowExpansionIndicator = value
    End Sub

    Private Shared Function GetPaintGraphics(ByVal e As PaintEventArgs) As Graphics
        Return e.Graphics
    End Function

    Private Shared Function GetControlDarkPen() As Pen
        Return SystemPens.ControlDark
    End Function

    Private Shared Function GetControlHeight(ByVal c As Control) As Integer
        Return c.Height
    End Function

    Private Shared Function GetControlWidth(ByVal c As Control) As Integer
        Return c.Width
    End Function

    Private Shared Sub DrawLine(ByVal g As Graphics, ByVal pen As Pen, ByVal startPoint As Point, ByVal endPoint As Point)
        g.DrawLine(pen, startPoint, endPoint)
    End Sub

    Private Shared Function LoadListViewWithDetails(ByVal f As frmExploreBase, ByVal path As String, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean, ByVal fileSearchPattern As String) As Boolean
        Return ExplorerHelper.LoadListViewWithDetails(f, path, loadDirectories, loadFiles, fileSearchPattern)
    End Function

    Private Shared Sub RunPendingRefresh(ByVal f As frmExploreBase)
        f.RunPendingRefresh()
    End Sub

    Private Function GetExplorerTheme() As Control
        Return Me.ultraExplorerBar1
    End Function

    Private Shared Function GetThemedGroupFillColor(ByVal theme As Control) As Color
        Return theme.BackColor
    End Function

    Private Shared Sub SetBackColor(ByVal c As Control, ByVal color As Color)
        c.BackColor = color
    End Sub

    Private Shared Function GetSharedProps(ByVal tool As ToolBase) As SharedProps
        Return tool.SharedProps
    End Function

    Private Shared Sub SetSharedPropsEnabled(ByVal props As SharedProps, ByVal enabled As Boolean)
        props.Enabled = enabled
    End Sub

    Private Shared Sub BeginExplorerBarUpdate(ByVal bar As UltraExplorerBar)
        bar.BeginUpdate()
    End Sub

    Private Shared Sub EndExplorerBarUpdate(ByVal bar As UltraExplorerBar)
        bar.EndUpdate()
    End Sub

    ''' <summary>
    ''' Every change re-evaluates the back, forward and up buttons, so callers that move the index
    ''' need no separate refresh.
    ''' </summary>
    Private Property CurrentIndex() As Integer
        Get
            Return _selectedIndex
        End Get
        Set(ByVal value As Integer)
            _selectedIndex = value
            UpdateToolbarButtons()
        End Set
    End Property

    Public Property CurrentPath() As String
        Get
            ' Out-of-range indexes, including the initial -1, read as no path.
            If (CurrentIndex < 0) Or (CurrentIndex > _history.Count - 1) Then
                Return String.Empty
            End If
            Return CStr(_history(CurrentIndex))
        End Get
        Set(ByVal value As String)
            Dim cmb As Infragistics.Win.UltraWinToolbars.ComboBoxTool
            Dim found As Integer
            Dim done As Boolean

            ' Navigating to the path already current does nothing, so the folder is not listed
            ' again.
            If value = CurrentPath Then
                Exit Property
            End If

            done = False
            ' Searches history ignoring case, and the loop does not stop at a match, so with
            ' duplicates the last matching index wins. A match only moves the index, so back,
            ' forward and the history menus do not truncate history.
            For found = 0 To _history.Count - 1
                If String.Compare(value, _history(found).ToString, True) = 0 Then
                    CurrentIndex = found
                    done = True
                End If
            Next

            If Not done Then
                ' A new path drops every entry after the current one before being appended.
                ' Example: history a, b, c, d at index 1 with new path e: the loop runs twice,
                ' removing d then c, and Add returns 2, giving a, b, e. From index -1 the whole
                ' list is cleared first.
                For found = CurrentIndex + 1 To _history.Count - 1
                    _history.RemoveAt(_history.Count - 1)
                Next
                CurrentIndex = _history.Add(value)
            End If

            ' Shows the path in the path combo and the caption, then lists the folder.
            cmb = CType(ultraToolbarsManager1.Toolbars(StringDecryptor.Strings2.GetString(16924)).Tools(StringDecryptor.Strings2.GetString(16948)), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
            If cmb IsNot Nothing Then
                cmb.Text = value
            End If
            Me.Text = value
            ShowPathContents(value, True, True)
        End Set
    End Property
End Class 'frmExploreBase

''' <summary>
''' Only one style exists, so LoadDirectory lists only when _savedViewStyle holds it.
''' </summary>
Public Enum ViewStyle
    ListViewWithDetails
End Enum
End Namespace
