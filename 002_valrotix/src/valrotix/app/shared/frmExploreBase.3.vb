Imports valrotix.[shared].win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports valrotix.[shared]
Imports System.IO


Namespace valrotix.app.[shared]
Partial Public Class frmExploreBase
    Inherits frmMax

#Region "NaviGate"

    Private Sub PopulateBackMenu(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)
        Dim tool As ListTool = CType(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16878)), ListTool)
        If tool Is Nothing Then Exit Sub
        ClearListToolItems(GetListToolItems2(tool))
        Dim i As Integer
        ' Walks from the entry just before the current position down to 0, so the most recently
        ' visited folder is listed first.
        For i = GetNodeTotal(Me) - 1 To 0 Step -1
            ' The full path is the item key that OpenHistoryItem navigates to, and the shortened
            ' path is the displayed text.
            AddListToolItem(GetListToolItems2(tool), ConvertToString(GetArrayListItem(_history, i)), RemoveTrailingPath(ConvertToString(GetArrayListItem(_history, i))), False)
        Next
    End Sub

    Private Sub GoBack(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If GetNodeTotal(Me) - 1 > -1 Then
            ' ArrayList throws on an out-of-range index, so the index is checked against the
            ' history count before it is read.
            If GetNodeTotal(Me) - 1 < GetArrayListCount(_history) Then
                SelectTreePath(Me, ConvertToString(GetArrayListItem(_history, GetNodeTotal(Me) - 1)))
            End If
        End If
    End Sub

    Private Sub OpenHistoryItem(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If GetClickedListToolItem(e) IsNot Nothing Then
            SelectTreePath(Me, GetListToolItemKey(GetClickedListToolItem(e)))
        End If
    End Sub

    Private Sub PopulateForwardMenu(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)
        Dim tool As ListTool = CType(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16898)), ListTool)
        If tool Is Nothing Then Exit Sub
        ClearListToolItems(GetListToolItems2(tool))
        Dim i As Integer
        ' Lists only the entries after the current position. At the last entry the loop runs zero
        ' times and the menu stays empty.
        For i = GetNodeTotal(Me) + 1 To GetArrayListCount(_history) - 1
            AddListToolItem(GetListToolItems2(tool), ConvertToString(GetArrayListItem(_history, i)), RemoveTrailingPath(ConvertToString(GetArrayListItem(_history, i))), False)
        Next
    End Sub

    Private Sub GoForward(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        If GetNodeTotal(Me) + 1 > -1 Then
            If GetNodeTotal(Me) + 1 < GetArrayListCount(_history) Then
                SelectTreePath(Me, ConvertToString(GetArrayListItem(_history, GetNodeTotal(Me) + 1)))
            End If
        End If
    End Sub

    Private Sub GoUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim dirinfo As DirectoryInfo
        dirinfo = CType(GetParentDirectory(GetCurrentPath(Me)), DirectoryInfo)
        If dirinfo IsNot Nothing Then SelectTreePath(Me, GetFileSystemFullName(dirinfo))
    End Sub

#End Region

#Region "Type Combo"
    Private Sub GoToSelectedPath(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim tool As ComboBoxTool = CType(GetToolByKey(GetToolbarTools(GetToolbarByKey(GetManagerToolbars(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16924))), StringDecryptor.Strings2.GetString(16948)), ComboBoxTool)
        If tool IsNot Nothing Then SelectTreePath(Me, GetTextBoxToolText(tool))
    End Sub

    Private Sub OnPathKeyPress(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolKeyPressEventArgs)
        Dim tool As ComboBoxTool
        ' Only the Enter key (character 13) navigates, and other keys pass through to the text
        ' box.
        If GetKeyPressChar(e) <> ChrW(13) Then Exit Sub
        tool = CType(GetToolByKey(GetToolbarTools(GetToolbarByKey(GetManagerToolbars(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(16976))), StringDecryptor.Strings2.GetString(17000)), ComboBoxTool)
        If tool Is Nothing Then Exit Sub
        ' The typed path is added to the drop-down list only when navigation succeeds, so paths
        ' that cannot be opened are not kept.
        If SelectTreePath(Me, GetTextBoxToolText(tool)) Then
            AddValueListItem(GetValueListItems(GetComboBoxValueList(tool)), GetTextBoxToolText(tool))
        End If
    End Sub

    Private Sub UpdateSearchText(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs)
        Dim tool As ComboBoxTool = CType(GetCancelableTool(e), ComboBoxTool)
        ' With no combo tool the saved text is cleared, so an old folder cannot stop the next
        ' drop-down from navigating.
        If tool Is Nothing Then
            _currentFolder = String.Empty
            Exit Sub
        End If
        _currentFolder = CStr(GetTextBoxToolText(tool))
    End Sub

    Private Sub OnPathDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs)
        Dim tool As ComboBoxTool = CType(GetEventTool(e), ComboBoxTool)
        If tool Is Nothing Then Exit Sub

        ' Navigates only when the text differs from the value saved in UpdateSearchText before the
        ' list opened, so opening and closing the list without a change does not reload the
        ' folder.
        If CompareStringValues(GetTextBoxToolText(tool), _currentFolder, True) <> 0 Then
            SelectTreePath(Me, GetTextBoxToolText(tool))
        End If
    End Sub

#End Region

#Region "View Type"
    Private Sub ChangeViewStyle(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim s As String
        If GetClickedListToolItem(e) Is Nothing Then Exit Sub
        ' The view switch and the reload sit inside one update pair, so the list repaints once. A
        ' key that matches none of the three styles leaves the view as it is but still reloads.
        BeginListViewUpdate(GetListView1(Me))
        s = CStr(GetListToolItemKey(GetClickedListToolItem(e)))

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
#End Region

    Private Sub RefreshView(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        CloseForm(Me)
    End Sub

    Private Sub ToggleViewOption(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Dim tool As StateButtonTool = CType(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17072)), StateButtonTool)
        If tool Is Nothing Then Exit Sub

        If IsStateButtonChecked(tool) Then
            ' The parent check skips re-parenting when the tree is already in place, so clicking
            ' the button again does nothing.
            If GetParentControl(GetTree1(Me)) IsNot GetLeftHandPane(Me) Then
                ' Layout of the left pane is held until both panels have switched and the tree has
                ' moved, so it is laid out once.
                SuspendControlLayout(GetLeftHandPane(Me))
                SetVisible(GetExplorerBar1(Me), False)
                SetVisible(GetFoldersPanel(Me), True)
                SetParentControl(GetTree1(Me), GetLeftHandPane(Me))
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

    Private Sub UpdateExpansionIndicator(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs)
        ' Runs for the node in the event. A node with no children loses its expansion sign, and
        ' nothing here turns the sign back on.
        If GetTreeNodeCount(GetChildNodes(GetNodeEventTreeNode(e))) = 0 Then
            SetShowExpansionIndicator(GetNodeOverride(GetNodeEventTreeNode(e)), Infragistics.Win.UltraWinTree.ShowExpansionIndicator.Never)
        End If
    End Sub

    Private Sub DrawFoldersLabelBorder(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim graphics As Object = GetPaintGraphics(e)
        Dim pen As Object = GetControlDarkPen()
        ' The last visible row is Height - 1. For a label 20 high and 150 wide, the line runs from
        ' (0, 19) to (149, 19).
        Dim startPoint As Point = New Point(0, GetControlHeight(GetFoldersLabel(Me)) - 1)
        Dim endPoint As Point = New Point(GetControlWidth(GetFoldersLabel(Me)) - 1, GetControlHeight(GetFoldersLabel(Me)) - 1)
        DrawLine2(graphics, pen, startPoint, endPoint)
    End Sub

    Private Sub LoadDirectory(ByVal path As String, ByVal new_ As Boolean, ByVal old As Boolean)
        Dim vs As ViewStyle
        ' An empty path loads nothing. Of the view styles, only ListViewWithDetails loads the
        ' folder here.
        If CompareStringsWithOption(path, "", False) <> 0 Then
            vs = _savedViewStyle
            If vs = ViewStyle.ListViewWithDetails Then LoadListViewWithDetails(Me, path, new_, old, mFileSearchPattern)
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        RunPendingRefresh(Me)
    End Sub

    Private Sub UpdateCaption()
        SetBackColor(GetDetails1(Me), GetThemedGroupFillColor(GetExplorerTheme()))
    End Sub

    Public Sub SetToolbarButtonsEnabledStatus()
        ' Back is enabled when the position is above 0. Forward is enabled only before the last
        ' entry: with 3 entries, position 1 enables both and position 2 disables Forward.
        SetSharedPropsEnabled(GetSharedProps(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17126))), GetNodeTotal(Me) > 0)
        SetSharedPropsEnabled(GetSharedProps(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17138))), GetNodeTotal(Me) < GetArrayListCount(_history) - 1)
        SetSharedPropsEnabled(GetSharedProps(GetToolByKey(GetManagerTools(GetToolbarsManager1(Me)), StringDecryptor.Strings2.GetString(17156))), GetParentDirectory(GetCurrentPath(Me)) Is Nothing)
    End Sub

    Private Sub RefreshEntry(ByVal FolderType As FileSystemEntryType)
        BeginExplorerBarUpdate(GetExplorerBar1(Me))
        EndBaseControlUpdate(GetExplorerBar1(Me))
    End Sub

End Class
End Namespace
