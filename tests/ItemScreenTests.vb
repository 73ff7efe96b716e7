Imports valrotix.shared
Imports valrotix.shared.win
Imports valrotix.app.shared
Imports Infragistics.Win.UltraWinGrid

''' <summary>Items with spec versions made for the run, and the item screen as the App's item command opens it.</summary>
Public Module ItemData
    Public Function Sql(ByVal text As String, ByVal ParamArray args() As Object) As Object
        Using cmd = myApp.dbConn.CreateCommand()
            cmd.CommandText = text
            For i As Integer = 0 To args.Length - 1
                Dim p = cmd.CreateParameter()
                p.ParameterName = "p" & i
                p.Value = If(args(i), DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' A new item (material spec matspec, subcategory subcatid or none) with a version for each
    ''' "spec.rev" given, in that order, the highest revision of each spec current; the item's id
    ''' first, then the versions' ids.
    ''' </summary>
    Public Function NewItem(ByVal matspec As String, ByVal subcatid As Object, ByVal ParamArray versions() As String) As Integer()
        ' myApp is created on first use, as in the shared constructor of FrameworkTests.
        If myApp Is Nothing Then myApp = New clsApp(valrotix.example.Program.ConnectionString())
        Dim ids As New List(Of Integer)
        ' The item code is "T" plus 8 hex digits from a new GUID, so each call makes a distinct
        ' item.
        ids.Add(CInt(Sql("insert into items (itemcode, itemname, matspec, subcatid, nextindex) values (@p0, 'Item ' || @p0, @p1, @p2, 1) returning itemid", "T" & Guid.NewGuid.ToString("N").Substring(0, 8), matspec, subcatid)))
        For Each v As String In versions
            Dim sr() As String = v.Split("."c)
            ' A version is current unless the next revision of the same spec is also given. For
            ' "1.0", "1.1", "2.0", version 1.0 is not current, while 1.1 and 2.0 are.
            Dim current As Boolean = Not versions.Contains(sr(0) & "." & (CInt(sr(1)) + 1))
            ' vmsindex is ids.Count before the add, so the first version gets 1 ("Version 1") and
            ' the second gets 2. Each text field is a letter plus the "spec.rev" string, for
            ' example kanspecs "K1.0".
            ids.Add(CInt(Sql("insert into itemvms (itemid, specnum, revnum, vmsindex, iscurrent, version, specwrite, specmatspec, kanspecs, packing, make, suppspec) " &
                "values (@p0, @p1, @p2, @p3, @p4, 'Version ' || @p3, 'W' || @p5, 'M' || @p5, 'K' || @p5, 'P' || @p5, 'Make' || @p5, 'S' || @p5) returning itemvmsid",
                ids(0), CInt(sr(0)), CInt(sr(1)), ids.Count, If(current, 1, 0), v)))
        Next
        ' ids(0) is the item, and ids(i) is the i-th version given.
        Return ids.ToArray()
    End Function

    Public Function Screen(ByVal itemid As Integer) As frmItem
        Dim f As frmItem = Program.OpenItem(itemid.ToString)
        UI.Show(f)
        ' The tab whose page is UltraTabPageControl2 is selected before the screen is returned.
        f.UltraTabControl1.Tabs.First(Function(t) t.TabPage Is f.UltraTabPageControl2).Selected = True
        Return f
    End Function

    ''' <summary>
    ''' Runs act, which opens a dialog T, and handles the dialog with answer once it shows; the
    ''' dialog is closed and then disposed (Mono's finalizer of an undisposed owned form throws).
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal act As Action, ByVal answer As Action(Of T))
        ' The timer polls every 100 ms for a visible T. An error from answer is stored, and the
        ' dialog is closed if answer left it open. The error is rethrown only after the dialog is
        ' disposed.
        Dim failure As Exception = Nothing, seen As T = Nothing
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    If d Is Nothing Then Return
                                    tm.Stop()
                                    seen = d
                                    Try
                                        answer(d)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                    If d.Visible Then d.Close()
                                End Sub
            tm.Start()
            act()
        End Using
        ' This fails with the dialog type's name if no such dialog ever became visible.
        Assert.True(seen IsNot Nothing, GetType(T).Name & " did not open")
        seen.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Public Function Cells(ByVal grid As UltraGrid, ByVal key As String) As String()
        ' There is one string per grid row, in row order, from cStrTN of the cell under key.
        Return grid.Rows.Select(Function(r) myUtils.cStrTN(r.Cells(key).Value)).ToArray()
    End Function
End Module

Public Class ItemScreenTests

    <Fact>
    Public Sub ItemOpensWithItsSpecsAndTheHighestRevisionActive()
        ' The test does not fix which spec row is active, so expectations follow it. With spec 1
        ' active, the revisions are 0 and 1 and the active version is 1.1, which is ids(2). With
        ' spec 2 active, the only revision is 0, which is ids(3).
        Dim ids = NewItem("Steel", Nothing, "1.0", "1.1", "2.0")
        Using f = Screen(ids(0))
            Dim c = f.CtlItemVMS21
            Assert.Equal(CStr(Sql("select itemcode from items where itemid = @p0", ids(0))), f.txt_ItemCode.Text)
            Assert.Equal({"Spec 1", "Spec 2"}, Cells(c.UGridSpecNum, "spec").OrderBy(Function(s) s))
            Dim spec As String = c.UGridSpecNum.ActiveRow.Cells("specnum").Value.ToString
            Assert.Equal(If(spec = "1", {"Rev 0", "Rev 1"}, {"Rev 0"}), Cells(c.UGridRevNum, "rev"))
            Assert.Equal(If(spec = "1", ids(2), ids(3)), c.ItemVMSID)
            Assert.True(c.btnAdd.Enabled AndAlso c.btnEdit.Enabled AndAlso c.btnRev.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndOKSaveTheItemCancelClosesWithoutSaving()
        Dim ids = NewItem("", Nothing)
        ' Each round opens a fresh screen: i = 0 clicks Save, 1 clicks Cancel, 2 clicks OK. Only
        ' Save leaves the form visible. After Cancel the stored name is still "Name 0" from round
        ' 0.
        For i As Integer = 0 To 2
            Using f = Screen(ids(0))
                Dim btn = {f.btnSave, f.btnCancel, f.btnOK}(i)
                ' Focus moves from the name box to the button before the click, as with a user.
                f.txt_ItemName.Focus()
                f.txt_ItemName.Text = "Name " & i
                btn.Focus()
                btn.PerformClick()
                Assert.Equal(i = 0, f.Visible)
                Assert.Equal(If(i = 1, "Name 0", "Name " & i), CStr(Sql("select itemname from items where itemid = @p0", ids(0))))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SelectingARevisionFillsItsDetailsSpecsAndBOM()
        ' Revisions 1.0 and 1.1 both link the same standard spec and the same child, with qty 2
        ' and 3. Selecting revision 0 must show only its own rows.
        Dim ids = NewItem("", Nothing, "1.0", "1.1")
        Dim st As Integer = CInt(Sql("insert into stanspecs (specnum, writeas) values ('IS 1', 'IS 1') returning stanspecid"))
        ' @p1 (the standard spec) is reused for both rows.
        Sql("insert into itemspecs (itemvmsid, stanspecid) values (@p0, @p1), (@p2, @p1)", ids(1), st, ids(2))
        Dim child = NewItem("", Nothing, "1.0")
        Sql("insert into itemvmsbom (itemvmsid, childitemvmsid, qty) values (@p0, @p1, 2), (@p2, @p1, 3)", ids(1), child(1), ids(2))
        Using f = Screen(ids(0))
            Dim c = f.CtlItemVMS21
            Dim changed As Integer = 0
            AddHandler c.VMSChanged, Sub() changed += 1
            Dim rev0 = c.UGridRevNum.Rows(0)
            ' Setting the active row and selecting it together must raise VMSChanged once.
            c.UGridRevNum.ActiveRow = rev0
            rev0.Selected = True
            Assert.Equal(1, changed)
            Assert.Equal({"K1.0", "M1.0", "P1.0", "Make1.0", "S1.0", "Version 1"}, {c.txt_KanSpecs.Text, c.txt_SpecMatSpec.Text, c.txt_Packing.Text, c.txt_Make.Text, c.txt_SuppSpec.Text, c.lblVersion.Text})
            ' 1.0 is not current because 1.1 exists.
            Assert.False(c.chk_IsCurrent.Checked)
            Assert.Equal({ids(1).ToString}, Cells(c.UGridStdSpec, "itemvmsid"))
            Assert.Equal({"2"}, Cells(c.UltraGrid1, "qty"))
        End Using
    End Sub

    <Fact>
    Public Sub SettingItemVMSIDSelectsItsSpecAndRevision()
        Dim ids = NewItem("", Nothing, "1.0", "1.1", "2.0")
        ' A null specwrite on 2.0 checks that SpecWrite returns "" in that case.
        Sql("update itemvms set specwrite = null where itemvmsid = @p0", ids(3))
        Using f = Screen(ids(0))
            Dim c = f.CtlItemVMS21
            ' Setting the id must select spec 1's row and read back the same id.
            c.ItemVMSID = ids(1)
            Assert.Equal("1", c.UGridSpecNum.ActiveRow.Cells("specnum").Value.ToString)
            Assert.Equal(ids(1), c.ItemVMSID)
            Assert.Equal("W1.0", c.SpecWrite())
            c.ItemVMSID = ids(3)
            Assert.Equal("", c.SpecWrite())
        End Using
    End Sub

    <Fact>
    Public Sub ItemWithoutVersionsShowsEmptyLists()
        ' An item with no versions has empty grids and ItemVMSID 0, yet Add stays enabled.
        Dim ids = NewItem("", Nothing)
        Using f = Screen(ids(0))
            Dim c = f.CtlItemVMS21
            Assert.Equal(0, c.UGridSpecNum.Rows.Count)
            Assert.Equal(0, c.UGridRevNum.Rows.Count)
            Assert.Equal(0, c.ItemVMSID)
            Assert.Equal("", c.txt_KanSpecs.Text)
            Assert.True(c.btnAdd.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SpecWithoutRevisionsShowsNoRevision()
        Dim ids = NewItem("", Nothing, "1.0")
        ' With specnum null, the version still gives one spec row but no revision rows, and no
        ' details are filled.
        Sql("update itemvms set specnum = null where itemvmsid = @p0", ids(1))
        Using f = Screen(ids(0))
            Assert.Equal(1, f.CtlItemVMS21.UGridSpecNum.Rows.Count)
            Assert.Equal(0, f.CtlItemVMS21.UGridRevNum.Rows.Count)
            Assert.Equal("", f.CtlItemVMS21.txt_KanSpecs.Text)
        End Using
    End Sub
End Class
