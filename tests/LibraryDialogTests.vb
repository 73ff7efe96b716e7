Imports valrotix.shared
Imports valrotix.shared.win

''' <summary>The library's dialogs (groups, filters, the data browser, the divider) as the library example opens them, on the real database.</summary>
Public Class LibraryDialogTests

    ''' <summary>
    ''' Creates myApp only when it is still Nothing, so every test in this class shares one clsApp
    ''' on the example program's connection string, and Col runs all its queries through that
    ''' instance's dbConn.
    ''' </summary>
    Shared Sub New()
        If myApp Is Nothing Then myApp = New clsApp(valrotix.example.Program.ConnectionString())
    End Sub

    ''' <summary>The first column of the rows the SQL gives.</summary>
    Private Shared Function Col(ByVal sql As String) As Object()
        ' The command runs on the shared connection, and the whole result is loaded into a
        ' DataTable before the first column is taken. An empty result gives an empty array, so
        ' callers that index (0) need a query that returns at least one row, as each insert ...
        ' returning here does.
        Using cmd = myApp.dbConn.CreateCommand()
            cmd.CommandText = sql
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray
        End Using
    End Function

    ''' <summary>
    ''' Callers assign the result to the dialog type they expect, so an argument list that builds a
    ''' different form fails at that conversion, before any control is touched.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray args() As String) As Form
        Dim f As Form = valrotix.example.Program.Open(args)
        UI.Show(f)
        Return f
    End Function

    ''' <summary>The values the filter dialog's set holds, one text a row of the fields named.</summary>
    Private Shared Function Vals(ByVal f As frmMax, ByVal ParamArray fields() As String) As String()
        ' The named fields of each row are joined with "|" in the order given. For example, fields
        ' value1 and dispValue on the South row give "2|South".
        Return f.myView.ListFilts.myFiltData.vals.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", fields.Select(Function(c) r(c)))).ToArray
    End Function

    <Fact>
    Public Sub GroupOfThreeItemsIsSavedThenEditedByDeletingAMember()
        ' Inserts three items, GRP1 to GRP3, keeping each returned itemid in insertion order.
        ' members() later sorts by entityid, so comparing it with ids expects these ids to be
        ' ascending.
        Dim ids = Enumerable.Range(1, 3).Select(Function(i) CInt(Col("insert into items (itemcode, itemname) values ('GRP" & i & "', 'Grouped') returning itemid")(0))).ToArray
        Dim f As frmGroup = Open("group", "new", String.Join(",", ids))
        Assert.Equal(3, f.UltraGridGrp.Rows.Count)
        ' An empty name must produce only the "Enter a group name" message and leave the form
        ' open. The name set afterwards includes ids(0), so it differs from run to run.
        f.txt_MyGroupName.Text = ""
        Assert.Equal({"Enter a group name"}, UI.Run(Sub() f.btnOK.PerformClick()))
        f.txt_MyGroupName.Text = "Group " & ids(0)
        f.txt_Remark.Text = "Three"
        Assert.Empty(UI.Run(Sub() f.btnOK.PerformClick()))
        ' After a successful OK the form is disposed, yet frmIDX still holds the new mygroupid
        ' that the queries below use.
        Assert.True(f.IsDisposed)
        Dim gid As String = f.frmIDX
        ' unnest turns the three fields into rows of one column, in array order, so Col returns
        ' the name, the remark and systableid as text.
        Assert.Equal({"Group " & ids(0), "Three", "1"}, Col("select unnest(array[mygroupname, remark, systableid::text]) from mygroups where mygroupid = " & gid))
        ' A lambda rather than a value, so each call queries the members again after the edits
        ' that follow.
        Dim members = Function() Col("select entityid from mygroupitems where mygroupid = " & gid & " order by entityid").Cast(Of Integer)
        Assert.Equal(ids, members())

        f = Open("group", "edit", gid)
        Assert.Equal("Group " & ids(0), f.txt_MyGroupName.Text)
        ' The grid's row order is not assumed; its itemids are sorted before they are compared
        ' with ids.
        Assert.Equal(ids, f.UltraGridGrp.Rows.Select(Function(r) CInt(r.Cells("itemid").Value)).OrderBy(Function(i) i))
        ' The first row's itemid is read before that row is clicked and deleted, so the expected
        ' remaining members are known.
        Dim first As Integer = f.UltraGridGrp.Rows(0).Cells("itemid").Value
        UI.ClickRow(f.UltraGridGrp, 0)
        ' The delete is run with DialogResult.Yes and must yield exactly one entry. The OK after
        ' it must yield none.
        Assert.Single(UI.Run(Sub() f.btnDelete.PerformClick(), DialogResult.Yes))
        Assert.Empty(UI.Run(Sub() f.btnOK.PerformClick()))
        Assert.Equal(ids.Where(Function(i) i <> first), members())
    End Sub

    <Fact>
    Public Sub FilterEnumAddsTheChosenValueAndSelectAnotherStaysOpen()
        ' The lookup is a VALUES list of four regions, with regionid as the value and region as
        ' the displaymember. The doubled quotes escape the inner literals inside the outer SQL
        ' string.
        Dim id = Col("insert into clientfilters (dispname, lookupsql, displaymember) values ('Region', 'select * from (values (1, ''North''), (2, ''South''), (3, ''East''), (4, ''West'')) as v(regionid, region)', 'region') returning clientfilterid")(0)
        Dim f As frmFilterEnum = Open("filterenum", id)
        Dim grid = f.SimpleCombo1.UltraGrid1
        Assert.Equal(4, grid.Rows.Count)
        ' UltraButton2 with no row chosen must add nothing to the set.
        f.UltraButton2.PerformClick()
        Assert.Empty(Vals(f, "value1"))
        ' Selecting South and pressing UltraButton3 adds it, clears the combo text and leaves
        ' DialogResult at None, so the dialog stays open for another value.
        grid.Rows(1).Selected = True
        f.UltraButton3.PerformClick()
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.Equal("", f.SimpleCombo1.Text)
        ' Clicking North and pressing UltraButton2 adds it and closes with OK.
        UI.ClickRow(grid, 0)
        f.UltraButton2.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        ' Entries appear in the order they were added: value1 is the regionid, dispValue the
        ' region name, opertype "eq", and descrip reads "dispname = region".
        Assert.Equal({"2|South|eq|Region = South", "1|North|eq|Region = North"}, Vals(f, "value1", "dispValue", "opertype", "descrip"))
        f.Close()
    End Sub

    <Fact>
    Public Sub FilterEnumCodeListsCodeAndNameFromALookupAndAFixedList()
        ' The same region is defined twice: once as lookup SQL with columns id, code and name, and
        ' once as a strenum whose entries take the form id;code;name separated by "|". Both must
        ' give the same stored entry.
        For Each def As String() In {New String() {"lookupsql", "select * from (values (1, ''N'', ''North''), (2, ''S'', ''South'')) as v(id, code, name)"}, New String() {"strenum", "1;N;North|2;S;South"}}
            ' def(0) names the column to fill and def(1) holds its text.
            Dim id = Col("insert into clientfilters (dispname, " & def(0) & ") values ('Region', '" & def(1) & "') returning clientfilterid")(0)
            Dim f As frmFilterEnumCode = Open("filterenumcode", id)
            UI.ClickRow(f.DoubleCombo1.UltraGrid1, 0)
            Assert.Equal({"N", "North"}, {f.DoubleCombo1.TextCode, f.DoubleCombo1.TextName})
            f.UltraButton2.PerformClick()
            ' value1 keeps the id, while dispValue and descrip append the code as "(Code:N)" after
            ' the name.
            Assert.Equal({"1|North (Code:N)|Region = North (Code:N)"}, Vals(f, "value1", "dispValue", "descrip"))
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub FilterDateStoresEachOperatorAndTheRangeButtonsDescribeTheirRange()
        Dim id = Col("insert into clientfilters (dispname) values ('Due') returning clientfilterid")(0)
        Dim f As frmFilterDate = Open("filterdate", id)
        ' Each operator is chosen by its tree node key and added with UltraButton3, giving eight
        ' entries in this order.
        Dim ops = {"eq", "gt", "lt", "gte", "lte", "btw", "ne", "isnull"}
        For Each op In ops
            f.UltraTree1.Nodes(op).Selected = True
            f.UltraButton3.PerformClick()
        Next
        ' No date is entered, so every entry carries today's date in both value1 and value2,
        ' stored in the yyyy-MMM-dd format.
        Dim d As Date = Today, fmt = Function(x As Date) Format(x, "yyyy-MMM-dd")
        Assert.Equal(ops.Select(Function(op) op & "|" & fmt(d) & "|" & fmt(d)), Vals(f, "opertype", "value1", "value2"))
        ' Index 5 is the "btw" entry; its description shows both ends in the short date format.
        Assert.Equal("Due Is Between " & d.ToShortDateString & " AND " & d.ToShortDateString, Vals(f, "descrip")(5))
        ' Each of UltraButton4, 5 and 6 sets a range that UltraButton3 then adds, so three entries
        ' follow the eight operator entries.
        For Each b In {f.UltraButton4, f.UltraButton5, f.UltraButton6}
            b.PerformClick()
            f.UltraButton3.PerformClick()
        Next
        ' The range ends are today plus 7 days, plus 14 days, and plus one month less a day. For
        ' example, day 31 of a month followed by a 28-day month ends on day 27 (AddMonths clamps
        ' to day 28, then one day is taken off).
        Assert.Equal({"btw|" & fmt(d.AddDays(7)) & "|Due Is Within a week of " & d.ToShortDateString,
                      "btw|" & fmt(d.AddDays(14)) & "|Due Is Within two weeks of " & d.ToShortDateString,
                      "btw|" & fmt(d.AddMonths(1).AddDays(-1)) & "|Due Is Within a month of " & d.ToShortDateString},
                     Vals(f, "opertype", "value2", "descrip").Skip(ops.Length))
        f.Close()
    End Sub

    <Fact>
    Public Sub DataBrowserShowsADataSetsTablesAndLoadsADatabaseTableWhenChosen()
        ' With table names as arguments, the tree lists those tables in the order given, and the
        ' first one is shown on opening.
        Dim f As frmDataBrowser = Open("databrowser", "systables", "sysviews")
        Assert.Equal({"systables", "sysviews"}, f.UltraTree1.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Select(Function(n) n.Key))
        ' The grid's row count is widened to Long so that it compares equal to the count value as
        ' Col returns it.
        Assert.Equal(Col("select count(*) from systables")(0), CLng(f.UltraGrid1.Rows.Count))
        Assert.True(f.UltraGrid1.ReadOnly)
        ' Selecting the second node replaces the grid's rows with those of sysviews.
        f.UltraTree1.Nodes(1).Selected = True
        Assert.Equal(Col("select count(*) from sysviews")(0), CLng(f.UltraGrid1.Rows.Count))
        f.Close()
        ' With no table names, the tree lists stanspecs while mds does not yet hold it. Selecting
        ' the node loads it, again read-only.
        f = Open("databrowser")
        Assert.True(f.UltraTree1.Nodes.Exists("stanspecs"))
        Assert.False(f.mds.Tables.Contains("stanspecs"))
        f.UltraTree1.Nodes("stanspecs").Selected = True
        Assert.Equal(Col("select count(*) from stanspecs")(0), CLng(f.UltraGrid1.Rows.Count))
        Assert.True(f.UltraGrid1.ReadOnly)
        f.Close()
    End Sub

    <Fact>
    Public Sub RecordSelectorTitlesTheFormWithTheRecordItMovedToAndStopsAtBothEnds()
        ' keys holds the first column of each sysviews row, which is what the form's title shows
        ' for the current record.
        Dim keys = Col("select * from sysviews")
        Dim f As Form = Open("recordselector", "sysviews")
        Dim c As ctlRecordSelector = f.Controls(0)
        Dim titles As New List(Of String) From {f.Text}
        ' Next, Next, Prev, Prev, Last, First is expected to give titles at indexes 0,1,1,0,0,1,0.
        ' The second Next stays on 1 and the second Prev stays on 0, so movement stops at both
        ' ends. Last landing on index 1 means sysviews holds two rows here.
        For Each b In {c.btnNext, c.btnNext, c.btnPrev, c.btnPrev, c.btnLast, c.btnFirst}
            b.PerformClick()
            titles.Add(f.Text)
        Next
        Assert.Equal({0, 1, 1, 0, 0, 1, 0}.Select(Function(i) CStr(keys(i))), titles)
        f.Close()
    End Sub

    <Fact>
    Public Sub DividerDrawsItsCaptionAndTheLineAfterIt()
        Dim f As Form = Open("divider", "Parts")
        Dim c As DividerControl = f.Controls(0)
        Using bmp As New Bitmap(c.Width, c.Height), g As Graphics = Graphics.FromImage(bmp)
            ' The control is rendered into a bitmap the size of its own bounds, so pixel
            ' coordinates match the control's.
            c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
            Dim s As SizeF = g.MeasureString("Parts", c.Font)
            ' The line row is half the caption height plus one. For example, a height of 15 gives
            ' CInt(7.5), which rounds to even as 8, so y is 9.
            Dim y As Integer = CInt(s.Height / 2) + 1
            Dim line As Integer = Color.FromArgb(176, 191, 222).ToArgb
            ' Every pixel from one past the caption width up to c.Width - 2 on that row must be
            ' the line colour. The Range count c.Width - w - 2 starting at w + 1 ends exactly at
            ' c.Width - 2.
            Assert.True(Enumerable.Range(CInt(s.Width) + 1, c.Width - CInt(s.Width) - 2).All(Function(x) bmp.GetPixel(x, y).ToArgb = line))
            ' Within the caption's measured box, at least one pixel must differ from the back
            ' colour, which shows the text was drawn.
            Assert.Contains(Enumerable.Range(0, CInt(s.Width)).SelectMany(Function(x) Enumerable.Range(0, CInt(s.Height)).Select(Function(yy) bmp.GetPixel(x, yy).ToArgb)), Function(p) p <> c.BackColor.ToArgb)
        End Using
        f.Close()
    End Sub
End Class
