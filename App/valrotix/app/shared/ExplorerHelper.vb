' Builds an Explorer-like view from the file system: an Infragistics UltraTree of drives, folders
' and files, and a ListView with details for one folder. Tree nodes are keyed by the lowercased
' full path and keep the original path in Tag, which LoadTreeNodes reads back as the folder to
' list. The root node, keyed by an empty string, is filled with logical drives, and other nodes
' are refreshed through AddDirectory and AddFile. SelectPathInTree reaches a deep path by loading
' one level at a time. LoadListViewWithDetails fills the list, using SetImage, DarkenColor,
' FormatFileSize and RemovePath for its icons, row colour and column text.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Namespace valrotix.app.[shared]
Partial Public Class ExplorerHelper
    ''' <summary>
    ''' These values match System.IO.DriveType, so the integer from QueryDriveType can be compared
    ''' with them directly; LoadTreeNodes tests DriveRemovable, DriveCdRom and DriveFixed.
    ''' </summary>
    Friend Const DriveUnknown As Integer = 0
    Friend Const DriveNoRootDir As Integer = 1
    Friend Const DriveRemovable As Integer = 2
    Friend Const DriveFixed As Integer = 3
    Friend Const DriveRemote As Integer = 4
    Friend Const DriveCdRom As Integer = 5
    Friend Const DriveRamDisk As Integer = 6

    ''' <summary>
    ''' Text of the root node that AddDirectory creates for an empty path; its children are the
    ''' logical drives.
    ''' </summary>
    Public Shared ReadOnly MYCOMPUTER As String = "MY COMPUTER"

    Private Const SHGFI_ICON As Integer = &H100
    Const SHGFI_SMALLICON As Integer = &H1 ' Small Icon
    Const SHGFI_LARGEICON As Integer = &H0 ' Large Icon
    ''' <summary>
    ''' Length of the DisplayName buffer in ShellFileInfo.
    ''' </summary>
    Private Const MAX_PATH As Integer = 260

    ''' <summary>
    ''' Keeps alpha and lowers each RGB channel by amount, stopping at zero; for example (200, 5,
    ''' 100) darkened by 10 gives (190, 0, 90).
    ''' </summary>
    Friend Shared Function DarkenColor(ByVal baseColor As Color, ByVal amount As Integer) As Color
        Return Color.FromArgb(baseColor.A, Math.Max(baseColor.R - amount, 0), Math.Max(baseColor.G - amount, 0), Math.Max(baseColor.B - amount, 0))
    End Function

    ''' <summary>
    ''' info must be a FileInfo, or DirectCast throws. The result counts thousands of bytes, not
    ''' 1024-byte units.
    ''' </summary>
    Friend Shared Function FormatFileSize(ByVal info As Object) As String
        Dim size As Decimal = 0
        Dim kb As Integer
        If DirectCast(info, FileInfo).Length > 0 Then
            ' The division yields a Double. Math.Round on a Decimal rounds halves to even, so 1500
            ' bytes gives 2, 2500 bytes also gives 2, and 400 bytes gives 0.
            size = Convert.ToDecimal(DirectCast(info, FileInfo).Length / 1000)
            size = Math.Round(size)
            ' A non-empty file never shows less than 1, so 400 bytes shows 1. Zero-length files
            ' skip this block and show 0.
            size = Math.Max(Decimal.One, size)
        End If
        kb = Convert.ToInt32(size)
        Return kb.ToString("") & ""
    End Function

    ''' <summary>
    ''' Returns the text after the last path separator, or the whole string if there is none. A
    ''' root such as "C:\" or "/" yields "".
    ''' </summary>
    Public Shared Function RemovePath(ByVal fullyQualifedName As String) As String
        Dim i As Integer = fullyQualifedName.LastIndexOf(Path.DirectorySeparatorChar)
        If i = -1 Then
            Return fullyQualifedName
        End If

        Return fullyQualifedName.Substring(i + 1)
    End Function

    ''' <summary>
    ''' A drive root, where RemovePath would return nothing, becomes "\\" plus the drive letter and
    ''' colon, so "D:\" gives "\\D:". Any other input goes to RemovePath.
    ''' </summary>
    Public Shared Function RemovePathEx(ByVal fullyQualifedName As String) As String
        If fullyQualifedName.Length = 3 Then
            If fullyQualifedName.Substring(1, 1) = ":" Then
                If fullyQualifedName.Substring(2, 1) = "\" Then
                    Return "\\" & fullyQualifedName.Substring(0, 2) & ""
                End If
            End If
        End If
        Return RemovePath(fullyQualifedName)
    End Function

    ''' <summary>
    ''' The result is compared with the Drive* constants in LoadTreeNodes.
    ''' </summary>
    Friend Shared Function QueryDriveType(ByVal drive As Object) As Integer
        ' DriveType has the values of GetDriveType. Drive must be a String.
        Return CInt(New DriveInfo(DirectCast(drive, String)).DriveType)
    End Function

    ''' <summary>
    ''' An empty Directory creates the root node. Any other value adds a folder node keyed by its
    ''' lowercased path, or reuses the one already present under that key.
    ''' </summary>
    Public Shared Function AddDirectory(ByVal colNode As TreeNodesCollection, ByVal Directory As String) As UltraTreeNode
        Dim nodeNew As UltraTreeNode
        ' When a node is reused, its Text is set again. LoadTreeNodes blanks the text of every
        ' child first and then removes those still blank, so this line keeps the node alive.
        If colNode.Exists(Directory) Then
            nodeNew = colNode(Directory)
            nodeNew.Text = RemovePath(Directory)
            nodeNew.Override.ShowExpansionIndicator = ShowExpansionIndicator.Always
        ElseIf Directory = "" Then
            nodeNew = colNode.Add("", ExplorerHelper.MYCOMPUTER)
            nodeNew.Override.NodeAppearance.Image = 2
        Else
            nodeNew = colNode.Add(Directory.ToLower(), RemovePath(Directory))
            ' The original-case path stays in Tag because LoadTreeNodes lists the folder named by
            ' Tag when this node is expanded.
            nodeNew.Tag = Directory
            ' The indicator is forced on because children are not known until the node is loaded.
            nodeNew.Override.ShowExpansionIndicator = ShowExpansionIndicator.Always
            nodeNew.Override.NodeAppearance.Image = 0
        End If
        Return nodeNew
    End Function

    ''' <summary>
    ''' Works like AddDirectory for files: it reuses or adds a child of parentNode, sets no
    ''' expansion indicator and uses image 1.
    ''' </summary>
    Public Shared Function AddFile(ByVal parentNode As UltraTreeNode, ByVal File As String) As UltraTreeNode
        Dim nodeNew As UltraTreeNode
        If parentNode.Nodes.Exists(File) Then
            nodeNew = parentNode.Nodes(File)
            nodeNew.Text = RemovePath(File)
        Else
            nodeNew = parentNode.Nodes.Add(File.ToLower(), RemovePath(File))
            nodeNew.Tag = File
            nodeNew.Override.NodeAppearance.Image = 1
        End If

        Return nodeNew
    End Function

    ''' <summary>
    ''' Returns False if any listing throws, for example on an unready drive or a denied folder. The
    ''' parent's Tag is used as the path.
    ''' </summary>
    Public Shared Function LoadTreeNodes(ByVal parentNode As UltraTreeNode, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean) As Boolean
        ' The cast from Control to UltraTree is implicit, so parentNode must belong to an
        ' UltraTree.
        Dim tree As UltraTree = parentNode.Control
        Try
            ' The root node lists drives. Each drive is keyed like "c:\" with Tag "C:\", which
            ' SelectPathInTree relies on when it looks up the first segment of a path.
            If parentNode.Key = "" Then
                Dim drives As String() = Directory.GetLogicalDrives()
                tree.BeginUpdate()
                For Each drv In drives
                    Dim newnode As UltraTreeNode = parentNode.Nodes.Add(drv.ToLower(), drv)
                    newnode.Tag = drv
                    newnode.Override.ShowExpansionIndicator = ShowExpansionIndicator.Always

                    ' "A:\" gets image 3 without calling QueryDriveType. Other drives take image 5
                    ' (removable or CD), image 4 (fixed), or just reserved image space.
                    If drv = "A:\" Then
                        newnode.Override.NodeAppearance.Image = 3
                    Else
                        Select Case QueryDriveType(drv)
                            Case DriveRemovable, DriveCdRom
                                newnode.Override.NodeAppearance.Image = 5
                            Case DriveFixed
                                newnode.Override.NodeAppearance.Image = 4
                            Case Else
                                newnode.Override.ReserveImageSpace = DefaultableBoolean.True
                        End Select
                    End If

                Next
            Else
                If loadDirectories Or loadFiles Then
                    tree.BeginUpdate()
                    Dim cm As UltraTreeNode
                    ' Mark and sweep: every child is blanked here, AddDirectory and AddFile
                    ' restore the text of entries that still exist, and the loop after them
                    ' removes children left blank, such as deleted folders.
                    For Each cm In parentNode.Nodes
                        cm.Text = ""
                    Next cm

                    Dim dr As String
                    If loadDirectories Then
                        ' Folders are added before files, so in a mixed load the folders come
                        ' first among new nodes.
                        For Each dr In Directory.GetDirectories(CStr(parentNode.Tag))
                            AddDirectory(parentNode.Nodes, dr)
                        Next dr
                    End If

                    Dim fl As String
                    If loadFiles Then
                        For Each fl In Directory.GetFiles(CStr(parentNode.Tag))
                            AddFile(parentNode, fl)
                        Next fl
                    End If
                    Dim td As UltraTreeNode
                    For Each td In parentNode.Nodes.All
                        If td.Text = "" Then
                            parentNode.Nodes.Remove(td)
                        End If
                    Next td
                End If
            End If

            Return True
        Catch
            Return False
        Finally
            tree.EndUpdate()
        End Try

    End Function


    ''' <summary>
    ''' The drive nodes must already be under the root, or the lookup of the first segment fails and
    ''' the method returns False.
    ''' </summary>
    Public Shared Function SelectPathInTree(ByVal f As frmExploreBase, ByVal path As String) As Boolean
        Dim ch As UltraTreeNode
        Dim nd As UltraTreeNode
        Dim nextPath As String
        Dim paths As String()
        Dim ini As Integer
        Dim fin As Integer
        Dim i As Integer

        ch = f.ultraTree1.GetNodeByKey(path.ToLower())
        If ch Is Nothing Then

            ' "C:\Data\Logs" splits into {"C:", "Data", "Logs"}, and the drive node is found under
            ' "c:\".
            paths = path.Split(New Char() {System.IO.Path.DirectorySeparatorChar}, 100)

            ' Drive nodes are keyed with a trailing separator, as GetLogicalDrives returns "C:\".
            nd = f.ultraTree1.GetNodeByKey(paths(0).ToLower() & System.IO.Path.DirectorySeparatorChar)
            If nd Is Nothing Then
                Return False
            End If
            nextPath = paths(0)

            ini = 1
            fin = paths.Length - 1
            i = ini
            Do While i <= fin
                ' Loads only the folders of the current level, so the next segment's node exists
                ' before it is looked up. The result of the load is not checked, and a failed load
                ' shows up as a missing node.
                LoadTreeNodes(nd, True, False)
                ' Rebuilds the path so that it matches the keys AddDirectory uses: "C:" becomes
                ' "C:\Data", looked up as "c:\data". A trailing separator leaves an empty last
                ' segment, which matches no node.
                nextPath = nextPath & System.IO.Path.DirectorySeparatorChar & paths(i)
                nd = f.ultraTree1.GetNodeByKey(nextPath.ToLower())
                If nd Is Nothing Then
                    Return False
                End If
                i += 1
            Loop

            ch = f.ultraTree1.GetNodeByKey(path.ToLower())
            If ch Is Nothing Then
                Return False
            End If
        End If

        ch.Selected = True
        ch.BringIntoView()
        ' Refreshes the form's toolbar now that the selection has changed.
        f.SetToolbarButtonsEnabledStatus()
        Return True
    End Function

    Public Shared Function LoadListViewWithDetails(ByVal f As frmExploreBase, ByVal path As String, ByVal loadDirectories As Boolean, ByVal loadFiles As Boolean, ByVal fileSearchPattern As String) As Boolean

        ' An empty path returns before the list is cleared, so the current contents stay.
        If path = "" Then
            Return False
        End If
        Try
            ' The list is cleared before listing. If a listing throws, the method returns False
            ' and keeps the items added so far.
            f.listView1.Items.Clear()
            If loadDirectories Or loadFiles Then
                f.listView1.BeginUpdate()
                If loadDirectories Then
                    For Each dr In Directory.GetDirectories(path)
                        Dim fi As ListViewItem
                        ' Folders use image index 0, while files use an image key that SetImage
                        ' registers under the file's extension.
                        fi = f.listView1.Items.Add(RemovePath(dr), 0)
                        Dim entry = New FileSystemEntry(FileSystemEntryType.Directory, dr)
                        fi.Tag = entry
                        If f.listView1.View = View.Details Then
                            fi.BackColor = DarkenColor(f.listView1.BackColor, 10)
                        End If
                        ' With item styles off, each sub-item keeps its own colours, so only the
                        ' name column shows the darker row colour.
                        fi.UseItemStyleForSubItems = False
                        Dim d As New DirectoryInfo(dr)
                        fi.SubItems.Add("")
                        fi.SubItems.Add("")
                        fi.SubItems.Add(d.LastWriteTime.ToString(""))
                    Next dr
                End If
                Dim fl As String
                If loadFiles Then
                    ' Only files are filtered by fileSearchPattern; every folder is listed.
                    For Each fl In Directory.GetFiles(path, fileSearchPattern)
                        SetImage(fl, f.imageList1, False)
                        SetImage(fl, f.imageList2, True)
                        Dim fi As ListViewItem
                        ' Each extension is registered in both image lists before it is used as
                        ' the key, so the icon exists in small and large views.
                        fi = f.listView1.Items.Add(RemovePath(fl), System.IO.Path.GetExtension(fl))
                        Dim entry = New FileSystemEntry(FileSystemEntryType.File, fl)
                        fi.Tag = entry
                        If f.listView1.View = View.Details Then
                            fi.BackColor = DarkenColor(f.listView1.BackColor, 10)
                        End If
                        fi.UseItemStyleForSubItems = False
                        Dim d As New FileInfo(fl)
                        fi.SubItems.Add(FormatFileSize(d))
                        fi.SubItems.Add(d.Extension & "")
                        fi.SubItems.Add(d.LastWriteTime.ToString(""))
                    Next fl
                End If
            End If
            Return True
        Catch
            Return False
        Finally
            f.listView1.EndUpdate()
        End Try
    End Function

    ''' <summary>
    ''' Registers the icon of a file's type in an image list under its extension: the icon associated
    ''' with the file, or a blank placeholder when there is none.
    ''' </summary>
    Friend Shared Sub SetImage(ByVal file As String, ByVal list As ImageList, ByVal large As Boolean)
        Dim key As String = Path.GetExtension(file)
        ' The first file seen with an extension fixes the icon for that extension, so a second
        ' .exe file reuses the icon taken from the first.
        If list.Images.ContainsKey(key) Then Exit Sub
        Try
            list.Images.Add(key, Icon.ExtractAssociatedIcon(file))
        Catch
            ' The blank bitmap has the list's image size, so the key still resolves and the item
            ' keeps its text without an icon.
            list.Images.Add(key, New Bitmap(list.ImageSize.Width, list.ImageSize.Height))
        End Try
    End Sub

    ''' <summary>
    ''' Field order and sizes follow the shell's SHFILEINFO; 260 equals MAX_PATH. Its strings take
    ''' the character set of an Auto call, wide where the shell is.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure ShellFileInfo
        Public IconHandle As IntPtr ' The handle to the icon that represents the file.
        Public IconIndex As Integer
        Public Attributes As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> _
        Public DisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> _
        Public TypeName As String
    End Structure
End Class
End Namespace
