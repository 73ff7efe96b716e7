Imports System.IO
Imports System.Reflection
Imports valrotix.app.shared

''' <summary>A home folder made for the run: Alpha (with a file and a folder), Beta, and two files.</summary>
Public Class ExplorerTree
    Implements IDisposable
    ''' <summary>
    ''' Home sits inside an "explorer-" folder named by a new GUID, so separate runs never share
    ''' files. Dispose deletes that GUID folder, not only Home.
    ''' </summary>
    Public ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "explorer-" & Guid.NewGuid().ToString("N"), "Home")

    ''' <summary>
    ''' xUnit builds one instance for the whole test class through IClassFixture, and every test
    ''' reads the same tree, so no test may change it. Alpha holds a.txt and the empty folder inner.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Home, "Alpha", "inner"))
        Directory.CreateDirectory(Path.Combine(Home, "Beta"))
        File.WriteAllText(Path.Combine(Home, "Alpha", "a.txt"), "a")
        ' notes.txt gets 2500 characters, and the details test expects its size column to read
        ' "2".
        File.WriteAllText(Path.Combine(Home, "notes.txt"), New String("n"c, 2500))
        File.WriteAllText(Path.Combine(Home, "data.json"), "{}")
    End Sub

    Public Function Entry(ByVal name As String) As String
        Return Path.Combine(Home, name)
    End Function

    ''' <summary>
    ''' Deleting recursively from Home's parent also removes the GUID folder that the constructor's
    ''' paths created.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Path.GetDirectoryName(Home), True)
    End Sub
End Class

''' <summary>
''' The ExplorerTree given to the constructor is the shared class fixture.
''' </summary>
Public Class ExplorerTests
    Implements IClassFixture(Of ExplorerTree)
    Private ReadOnly tree As ExplorerTree

    Public Sub New(ByVal tree As ExplorerTree)
        Me.tree = tree
    End Sub

    ''' <summary>The explorer as the App's explorer command opens it.</summary>
    Private Function Open(ByVal pattern As String) As frmExploreBase
        ' The form is shown before it is returned. Callers dispose it with Using.
        Dim f As frmExploreBase = Program.OpenExplorer(tree.Home, pattern)
        UI.Show(f)
        Return f
    End Function

    ''' <summary>
    ''' The texts come back in list order, so each assertion on the result checks order as well as
    ''' content: folders first, then files, each by name.
    ''' </summary>
    Private Shared Function Listed(ByVal f As frmExploreBase) As String()
        Return f.listView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>The toolbar item (or menu entry) with the key of a hidden-string id, or with a path key.</summary>
    Private Shared Function Tool(ByVal f As frmExploreBase, ByVal key As Object) As ToolStripItem
        ' An Integer key is turned into an item name by the string table. Any other key is used as
        ' the name itself, such as a folder path that names a history entry.
        Dim name As String = If(TypeOf key Is Integer, StringDecryptor.Strings2.KVhKw3jxK(CInt(key)), CStr(key))
        ' This is a depth-first search seeded with every item of every ToolStrip in the top dock
        ' area. Dropdown items push their children, so nested menu entries are found too. Nothing
        ' is returned when no name matches.
        Dim items As New Stack(Of ToolStripItem)(f._MainForm_Toolbars_Dock_Area_Top.Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)()))
        Do While items.Count > 0
            Dim i As ToolStripItem = items.Pop()
            If i.Name = name Then Return i
            If TypeOf i Is ToolStripDropDownItem Then
                For Each c As ToolStripItem In CType(i, ToolStripDropDownItem).DropDownItems
                    items.Push(c)
                Next
            End If
        Loop
        Return Nothing
    End Function

    ''' <summary>Opens a history menu (Back 12222, Forward 12234) and returns its entries' keys.</summary>
    Private Shared Function History(ByVal f As frmExploreBase, ByVal id As Integer) As String()
        ' The dropdown is shown before its entries are read and hidden again afterwards, and only
        ' enabled entries count.
        Dim menu As ToolStripDropDownItem = CType(Tool(f, id), ToolStripDropDownItem)
        menu.ShowDropDown()
        Dim keys As String() = menu.DropDownItems.Cast(Of ToolStripItem)().Where(Function(i) i.Enabled).Select(Function(i) i.Name).ToArray()
        menu.HideDropDown()
        Return keys
    End Function

    ''' <summary>
    ''' Program.Main runs until the explorer closes, so the checks run from a timer tick that polls
    ''' every 100 ms until the form exists. A failure is stored and rethrown after Main returns, so
    ''' it fails the test.
    ''' </summary>
    <Fact>
    Public Sub ExplorerCommandOpensAtHomeWithFoldersAndFilesInDetail()
        Dim seen As frmExploreBase = Nothing
        Dim failure As Exception = Nothing
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    seen = Application.OpenForms.OfType(Of frmExploreBase)().FirstOrDefault()
                                    If seen Is Nothing Then Return
                                    tm.Stop()
                                    Try
                                        Assert.Equal({"Alpha", "Beta", "data.json", "notes.txt"}, Listed(seen))
                                        ' Items(3) is notes.txt under the order asserted above.
                                        ' Skip(1) drops the name column, which leaves size,
                                        ' extension and last-write time.
                                        Dim details = seen.listView1.Items(3).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) s.Text)
                                        Assert.Equal({"2", ".txt", File.GetLastWriteTime(tree.Entry("notes.txt")).ToString()}, details)
                                        ' The root node's Tag holds the home path.
                                        Assert.Equal(tree.Home, seen.ultraTree1.Nodes(0).Tag)
                                        Assert.Equal({"Alpha", "Beta"}, seen.ultraTree1.Nodes(0).Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode)().Select(Function(n) n.Text).OrderBy(Function(t) t))
                                        Assert.True(seen.ultraTree1.Visible)
                                        ' The tree's left edge lies left of the list's on screen,
                                        ' so the tree pane is on the left.
                                        Assert.True(seen.ultraTree1.PointToScreen(Point.Empty).X < seen.listView1.PointToScreen(Point.Empty).X)
                                        Assert.Equal(tree.Home, seen.Text)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                    ' Closing happens even after a failed assertion, so Main can
                                    ' return.
                                    seen.Close()
                                End Sub
            tm.Start()
            Program.Main({"explorer", tree.Home, "*"})
        End Using
        ' This fails if the timer never found an explorer form.
        Assert.NotNull(seen)
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub SelectingAFolderInTheTreeListsItAndFillsDetails()
        Using f = Open("*")
            ' Tree nodes are keyed by the full folder path.
            f.ultraTree1.GetNodeByKey(tree.Entry("Alpha")).Selected = True
            Assert.Equal({"a.txt", "inner"}, Listed(f))
            Assert.Equal("Alpha", f.details1.lblName.Text)
            Assert.Equal(tree.Entry("Alpha"), f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOpensAFolderAndClickingAFileRaisesSelectionChanged()
        Using f = Open("*")
            Dim raised As New List(Of String)
            ' Each raise records whether the sender is the form, the path and the isFile flag.
            AddHandler f.SelectionChanged, Sub(sender, p, isFile) raised.Add((sender Is f) & " " & p & " " & isFile)
            ' Items(3) is notes.txt, so this selection must raise one event with the file's full
            ' path and isFile True.
            f.listView1.Items(3).Selected = True
            Assert.Equal("notes.txt", f.details1.lblName.Text)
            Assert.Equal({"True " & tree.Entry("notes.txt") & " True"}, raised)
            Dim alpha As Rectangle = f.listView1.Items(0).Bounds
            ' The cursor is put 5 pixels into Alpha's row (item 0), at half its height, so the
            ' double click raised next lands at Alpha's position.
            Cursor.Position = f.listView1.PointToScreen(New Point(alpha.X + 5, alpha.Y + alpha.Height \ 2))
            ' OnDoubleClick is protected, so reflection raises the event without a real mouse.
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.listView1, {EventArgs.Empty})
            Assert.Equal(tree.Entry("Alpha"), f.CurrentPath)
            Assert.Equal({"a.txt", "inner"}, Listed(f))
        End Using
    End Sub

    <Fact>
    Public Sub BackForwardAndUpFollowTheVisitedFolders()
        Using f = Open("*")
            ' Back (12222) and Forward (12234) are split buttons. With no history yet, both start
            ' disabled.
            Dim back As ToolStripSplitButton = CType(Tool(f, 12222), ToolStripSplitButton)
            Dim fwd As ToolStripSplitButton = CType(Tool(f, 12234), ToolStripSplitButton)
            Assert.False(back.Enabled Or fwd.Enabled)
            f.ultraTree1.GetNodeByKey(tree.Entry("Alpha")).Selected = True
            Assert.True(back.Enabled And Not fwd.Enabled)
            ' PerformButtonClick presses the button part, not the dropdown arrow.
            back.PerformButtonClick()
            Assert.Equal(tree.Home, f.CurrentPath)
            Assert.True(fwd.Enabled And Not back.Enabled)
            ' After going back, the forward history holds only Alpha.
            Assert.Equal({tree.Entry("Alpha")}, History(f, 12234))
            fwd.ShowDropDown()
            ' Forward's dropdown entries are keyed by folder path.
            fwd.DropDownItems(tree.Entry("Alpha")).PerformClick()
            Assert.Equal(tree.Entry("Alpha"), f.CurrentPath)
            ' From Alpha, tool 12252 is enabled, and clicking it goes to Home, the parent folder.
            Assert.True(Tool(f, 12252).Enabled)
            Tool(f, 12252).PerformClick()
            Assert.Equal(tree.Home, f.CurrentPath)
            ' Going to another folder from here drops the folder ahead.
            f.ultraTree1.GetNodeByKey(tree.Entry("Beta")).Selected = True
            Assert.False(fwd.Enabled)
            ' Back's history now holds only Home, the folder left for Beta.
            Assert.Equal({tree.Home}, History(f, 12222))
        End Using
    End Sub

    <Fact>
    Public Sub TypedPathOpensOnEnterOrGoAndAMissingOneChangesNothing()
        Using f = Open("*")
            ' The address toolbar (12114) is hidden until it is ticked in the toolbar area's right-click menu.
            Dim menu As ContextMenuStrip = f._MainForm_Toolbars_Dock_Area_Top.ContextMenuStrip
            ' The context menu is shown before its entry is clicked.
            menu.Show(f._MainForm_Toolbars_Dock_Area_Top, Point.Empty)
            menu.Items(StringDecryptor.Strings2.KVhKw3jxK(12114)).PerformClick()
            Dim combo As ToolStripComboBox = CType(Tool(f, 12156), ToolStripComboBox)
            Assert.True(combo.Visible)
            ' OnKeyPress is protected on the host. Invoking it with ChrW(13) acts as pressing
            ' Enter in the box.
            Dim enter As MethodInfo = GetType(ToolStripControlHost).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
            combo.Text = tree.Entry("Beta")
            enter.Invoke(combo, {New KeyPressEventArgs(ChrW(13))})
            Assert.Equal(tree.Entry("Beta"), f.CurrentPath)
            ' The address tool's value list collects typed paths that were opened. After Beta it
            ' has one entry.
            Dim address As Infragistics.Win.UltraWinToolbars.ComboBoxTool = f.ultraToolbarsManager1.Tools(StringDecryptor.Strings2.KVhKw3jxK(12450))
            Assert.Equal({tree.Entry("Beta")}, address.ValueList.ValueListItems.Select(Function(i) i.DataValue))
            ' A missing path is tried both with Enter and with tool 12184. Neither moves away from
            ' Beta, and neither adds to the value list.
            combo.Text = tree.Entry("Missing")
            enter.Invoke(combo, {New KeyPressEventArgs(ChrW(13))})
            Tool(f, 12184).PerformClick()
            Assert.Equal(tree.Entry("Beta"), f.CurrentPath)
            Assert.Equal(1, address.ValueList.ValueListItems.Count)
            ' Tool 12184 alone opens a typed path that exists.
            combo.Text = tree.Entry("Alpha")
            Tool(f, 12184).PerformClick()
            Assert.Equal(tree.Entry("Alpha"), f.CurrentPath)
        End Using
    End Sub

    <Fact>
    Public Sub ViewsSwitchTheListsView()
        Using f = Open("*")
            ' Tools 12682, 12696 and 12708 set LargeIcon, List and Details. The 4 entries stay
            ' through the switches.
            Tool(f, 12682).PerformClick()
            Assert.Equal(View.LargeIcon, f.listView1.View)
            Tool(f, 12696).PerformClick()
            Assert.Equal(View.List, f.listView1.View)
            Tool(f, 12708).PerformClick()
            Assert.Equal(View.Details, f.listView1.View)
            Assert.Equal(4, f.listView1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FoldersButtonMovesTheTreeBetweenPaneAndExplorerBar()
        Using f = Open("*")
            ' The tree's first parent is kept so the second click can be checked to put it back
            ' there.
            Dim container As Control = f.ultraTree1.Parent
            ' The first click moves the tree into the left pane and shows pnlFolders in place of
            ' the explorer bar. The second click reverses both.
            Tool(f, 12276).PerformClick()
            Assert.Same(f.pnlLeftHandPane, f.ultraTree1.Parent)
            Assert.True(f.pnlFolders.Visible And Not f.ultraExplorerBar1.Visible)
            Tool(f, 12276).PerformClick()
            Assert.Same(container, f.ultraTree1.Parent)
            Assert.True(f.ultraExplorerBar1.Visible And Not f.pnlFolders.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PatternListsOnlyMatchingFilesButEveryFolder()
        ' The pattern filters files only: data.json drops out, while both folders stay. Inside
        ' Alpha, a.txt matches and inner is still listed.
        Using f = Open("*.txt")
            Assert.Equal({"Alpha", "Beta", "notes.txt"}, Listed(f))
            f.ultraTree1.GetNodeByKey(tree.Entry("Alpha")).Selected = True
            Assert.Equal({"a.txt", "inner"}, Listed(f))
        End Using
    End Sub

    <Fact>
    Public Sub RemovePathExNamesADriveRootByItsDrive()
        ' A drive root such as C:\ comes back as \\C:.
        Assert.Equal("\\C:", ExplorerHelper.RemovePathEx("C:\"))
    End Sub
End Class
