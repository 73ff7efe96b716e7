Imports valrotix.shared
Imports valrotix.shared.win
Imports valrotix.app.mdata

''' <summary>Spec versions added, edited and revised through frmSpecs2 from the item screen.</summary>
Public Class SpecVersionTests

    Private Shared Function Rows(ByVal query As String, ByVal ParamArray args() As Object) As Integer
        ' The query is counted as a subquery, so any select list works. args are passed to Sql
        ' and, by their use below, are bound as @p0, @p1 and so on in order.
        Return CInt(Sql("select count(*) from (" & query & ") as q", args))
    End Function

    <Fact>
    Public Sub AddSpecSavesTheNextSpecNumberAndAdvancesNextIndex()
        ' In the queries below, ids(0) serves as the itemid and ids(1) as an itemvmsid. Two
        ' versions already exist, so the add dialog proposes spec 3, revision 0, index 3.
        Dim ids = NewItem("Steel", Nothing, "1.0", "2.0")
        Using f = Screen(ids(0))
            Dim c = f.CtlItemVMS21
            OnDialog(Of frmSpecs2)(Sub() c.btnAdd.PerformClick(),
                Sub(d)
                    Assert.Equal({"3", "0", "3"}, {d.txt_SpecNum.Text, d.txt_RevNum.Text, d.txt_VMSIndex.Text})
                    d.txt_KanSpecs.Text = "Grade A"
                    d.btnOK.PerformClick()
                End Sub)
            Assert.Equal({"Spec 1", "Spec 2", "Spec 3"}, Cells(c.UGridSpecNum, "spec").OrderBy(Function(s) s))
            Assert.Equal(1, Rows("select 1 from itemvms where itemid = @p0 and specnum = 3 and revnum = 0 and iscurrent = 1 and kanspecs = 'Grade A'", ids(0)))
            ' Saving index 3 moves the item's nextindex on to 4.
            Assert.Equal(4, CInt(Sql("select nextindex from items where itemid = @p0", ids(0))))
        End Using
    End Sub

    <Fact>
    Public Sub EditSpecShowsItsValuesTicksAndParametersAndSavesAChange()
        ' The subcategory's names become the dialog's vx and vy labels. Its vyfixedvalue fills the
        ' vy combo and disables it, and that value is saved with the version.
        Dim subcat As Integer = CInt(Sql("insert into itemsubcats (vxname, vyname, vyfixedvalue) values ('Length', 'Grade', 'Fe500') returning subcatid"))
        Dim ids = NewItem("", subcat, "1.0")
        ' Linking a standard spec to the version makes it the only row with sysincl ticked in the
        ' edit dialog.
        Dim st As Integer = CInt(Sql("insert into stanspecs (specnum, writeas) values ('IS 2', 'IS 2') returning stanspecid"))
        Sql("insert into itemspecs (itemvmsid, stanspecid) values (@p0, @p1)", ids(1), st)
        Using f = Screen(ids(0))
            Dim c = f.CtlItemVMS21
            OnDialog(Of frmSpecs2)(Sub() c.btnEdit.PerformClick(),
                Sub(d)
                    Assert.Equal("K1.0", d.txt_KanSpecs.Text)
                    Assert.Equal({st}, d.myView.mainGrid.myDS.Tables(0).Select("sysincl = true").Select(Function(r) CInt(r("stanspecid"))))
                    Assert.Equal({"Length", "Grade", "Fe500"}, {d.lblVX.Text, d.lblVY.Text, d.cmb_vyValue.Text})
                    Assert.True(d.cmb_vxValue.Enabled)
                    Assert.False(d.cmb_vyValue.Enabled)
                    d.txt_KanSpecs.Text = "Changed"
                    d.btnOK.PerformClick()
                End Sub)
            Assert.Equal("Changed", c.txt_KanSpecs.Text)
            Assert.Equal(1, Rows("select 1 from itemvms where itemvmsid = @p0 and kanspecs = 'Changed' and vyvalue = 'Fe500'", ids(1)))
        End Using
    End Sub

    <Fact>
    Public Sub AddRevisionCopiesTheCurrentRevisionAndBecomesCurrent()
        ' Revising copies the current revision, here the one made from "1.1", so the dialog shows
        ' spec 1, revision 2 and its kanspecs text. The new revision becomes the only current row,
        ' giving three rows for spec 1.
        Dim ids = NewItem("", Nothing, "1.0", "1.1")
        Using f = Screen(ids(0))
            OnDialog(Of frmSpecs2)(Sub() f.CtlItemVMS21.btnRev.PerformClick(),
                Sub(d)
                    Assert.Equal({"1", "2", "K1.1"}, {d.txt_SpecNum.Text, d.txt_RevNum.Text, d.txt_KanSpecs.Text})
                    d.btnOK.PerformClick()
                End Sub)
            Assert.Equal(2, CInt(Sql("select revnum from itemvms where itemid = @p0 and iscurrent = 1", ids(0))))
            Assert.Equal(3, Rows("select 1 from itemvms where itemid = @p0 and specnum = 1", ids(0)))
        End Using
    End Sub

    <Fact>
    Public Sub EditingAVersionInUseAddsANewVersionWithItsOwnNumbers()
        Dim ids = NewItem("", Nothing, "1.0")
        Dim parent = NewItem("", Nothing, "1.0")
        ' Putting the version into another item's bill of materials makes an edit raise the "used
        ' in 1 bill of materials" prompt.
        Sql("insert into itemvmsbom (itemvmsid, childitemvmsid, qty) values (@p0, @p1, 1)", parent(1), ids(1))
        Using f = Screen(ids(0))
            Dim msgs = UI.Run(Sub() OnDialog(Of frmSpecs2)(Sub() f.CtlItemVMS21.btnEdit.PerformClick(),
                Sub(d)
                    ' After Yes, the dialog switches to acAddM with the spec, revision and
                    ' kanspecs blank and index 2. Saving therefore adds a row and leaves the
                    ' original spec 1, revision 0 untouched.
                    Assert.Equal(EnumfrmMode.acAddM, d.frmMode)
                    Assert.Equal({"", "", "2", ""}, {d.txt_SpecNum.Text, d.txt_RevNum.Text, d.txt_VMSIndex.Text, d.txt_KanSpecs.Text})
                    d.btnOK.PerformClick()
                End Sub), DialogResult.Yes)
            Assert.Equal({"This version is used in 1 bill of materials." & vbCrLf & "Would you like to add a new version?"}, msgs)
            Assert.Equal(1, Rows("select 1 from itemvms where itemid = @p0 and specnum = 1 and revnum = 0", ids(0)))
            Assert.Equal(1, Rows("select 1 from itemvms where itemid = @p0 and specnum is null and vmsindex = 2 and kanspecs is null", ids(0)))
        End Using
    End Sub

    <Fact>
    Public Sub StandardSpecAddedEditedAndTickedIsSavedForTheVersion()
        Dim ids = NewItem("", Nothing, "1.0")
        ' A random suffix keeps the standard spec name unique, since stanspecs rows remain in the
        ' database between runs.
        Dim name As String = "EN " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Using f = Screen(ids(0))
            OnDialog(Of frmSpecs2)(Sub() f.CtlItemVMS21.btnEdit.PerformClick(),
                Sub(d)
                    Assert.Equal("Standard Spec", d.UltraGrid1.Columns("writeas").HeaderText)
                    OnDialog(Of frmStSpec)(Sub() d.btnAdd.PerformClick(),
                        Sub(s)
                            s.txt_SpecNum.Text = name
                            s.txt_WriteAs.Text = name
                            s.btnOK.PerformClick()
                        End Sub)
                    Dim row = d.UltraGrid1.Rows.First(Function(r) CStr(r.Cells("writeas").Value) = name)
                    ' The new spec is ticked and made the active row so that btnEdit opens that
                    ' spec rather than another.
                    row.Cells("sysincl").Value = True
                    d.UltraGrid1.ActiveRow = row
                    OnDialog(Of frmStSpec)(Sub() d.btnEdit.PerformClick(),
                        Sub(s)
                            Assert.Equal(name, s.txt_WriteAs.Text)
                            s.txt_Title.Text = "Edited"
                            s.btnOK.PerformClick()
                        End Sub)
                    d.btnOK.PerformClick()
                End Sub)
            Assert.Equal(1, Rows("select 1 from itemspecs i join stanspecs s on s.stanspecid = i.stanspecid where i.itemvmsid = @p0 and s.writeas = @p1 and s.title = 'Edited'", ids(1), name))
            Assert.Equal({name}, Cells(f.CtlItemVMS21.UGridStdSpec, "writeas"))
        End Using
    End Sub

    <Fact>
    Public Sub BOMLineNeedsAValidQuantityAndNoCircularReference()
        Dim ids = NewItem("", Nothing, "1.0")
        Dim child = NewItem("", Nothing, "1.0")
        Using f = Screen(ids(0))
            OnDialog(Of frmSpecs2)(Sub() f.CtlItemVMS21.btnEdit.PerformClick(),
                Sub(d)
                    ' The second tab holds the BOM lines.
                    d.UltraTabControl1.Tabs(1).Selected = True
                    ' First a line for the other item's version, then one for this version itself.
                    ' Each is first given the quantity "two", which must be rejected, and then 2.
                    For Each line In {child(1), ids(1)}
                        OnDialog(Of frmVMSBOM)(Sub() d.btnAddBOM.PerformClick(),
                            Sub(b)
                                b.cmb_childitemvmsid.Value = line
                                b.txt_qty.Text = "two"
                                Assert.Equal({"Please enter a valid quantity"}, UI.Run(Sub() b.btnOK.PerformClick()))
                                b.txt_qty.Text = "2"
                                b.btnOK.PerformClick()
                            End Sub)
                    Next
                    ' OK is refused while the version lists itself as a child. Deleting that line,
                    ' confirmed with Yes, lets OK save.
                    Assert.Equal({"Circular reference"}, UI.Run(Sub() d.btnOK.PerformClick()))
                    Dim own = d.UltraGrid2.Rows.First(Function(r) CInt(r.Cells("childitemvmsid").Value) = ids(1))
                    own.Selected = True
                    UI.Run(Sub() d.btnDelBOM.PerformClick(), DialogResult.Yes)
                    Assert.Empty(UI.Run(Sub() d.btnOK.PerformClick()))
                End Sub)
            ' Only the line for the other item remains, with quantity 2.
            Assert.Equal(1, Rows("select 1 from itemvmsbom where itemvmsid = @p0 and childitemvmsid = @p1 and qty = 2", ids(1), child(1)))
            Assert.Equal(1, Rows("select 1 from itemvmsbom where itemvmsid = @p0", ids(1)))
        End Using
    End Sub

    <Fact>
    Public Sub SuggestJoinsTheMaterialSpecAndTheInHouseSpecs()
        Dim ids = NewItem("Steel", Nothing)
        Using f = Screen(ids(0))
            OnDialog(Of frmSpecs2)(Sub() f.CtlItemVMS21.btnAdd.PerformClick(),
                Sub(d)
                    d.txt_KanSpecs.Text = "Grade A"
                    d.btnSuggest.PerformClick()
                    ' Suggest joins the material text given to NewItem and the in-house spec with
                    ' ", ".
                    Assert.Equal("Steel, Grade A", d.txt_SpecMatSpec.Text)
                End Sub)
        End Using
    End Sub
End Class
