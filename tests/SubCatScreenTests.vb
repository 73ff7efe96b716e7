Imports valrotix.app.shared
Imports valrotix.app.powerbom

''' <summary>
''' Each test starts the program through Program.Main with one command and checks the form that the
''' command opens.
''' </summary>
Public Class SubCatScreenTests

    ''' <summary>Runs the App command and, once its screen of type T is up, checks it and closes it.</summary>
    Private Sub OpenWith(Of T As Form)(ByVal command As String, ByVal check As Action(Of T))
        ' failure and opened are set inside the Tick handler and read only after Program.Main
        ' returns.
        Dim failure As Exception = Nothing
        Dim opened As Boolean = False
        Using tm As New Timer With {.Interval = 100}
            ' A Windows Forms timer ticks on the thread that pumps messages, so the check runs
            ' while Program.Main is still running. Stopping the timer first makes the check run
            ' once.
            AddHandler tm.Tick, Sub()
                                    Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                    If f Is Nothing Then Return
                                    tm.Stop()
                                    opened = True
                                    ' An exception thrown in the Tick handler would reach the
                                    ' message loop, not the test, so it is kept and rethrown once
                                    ' Main returns. The form is closed whether or not the check
                                    ' passed.
                                    Try
                                        check(f)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                    f.Close()
                                End Sub
            tm.Start()
            Program.Main({command})
        End Using
        ' Fails when the command returned without ever showing a form of type T.
        Assert.True(opened, command & " opened no " & GetType(T).Name)
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub SubCatOpensWithTabsFieldsAndButtons()
        OpenWith(Of frmSubCat)("subcat",
            Sub(f)
                ' The two tab pages must appear in this order.
                Assert.Equal({f.UltraTabPageControl1, f.UltraTabPageControl2}, f.UltraTabControl1.Tabs.Select(Function(t) t.TabPage))
                Assert.True(f.txtInitialCode.Visible AndAlso f.txtSubCatName.Visible AndAlso f.cmbItemFK.Visible)
                Assert.True(f.btnSave.Visible AndAlso f.btnCancel.Visible AndAlso f.btnOK.Visible)
                Assert.Same(f.Panel12, f.cmbRMCONMNTCAP.Parent)
                ' The RMCONMNTCAP combo must hold four items and sit on Panel12.
                Assert.Equal(4, f.cmbRMCONMNTCAP.Items.Count)
                Assert.Equal("", f.cmbClassSDE.Items(0).DataValue)
            End Sub)
    End Sub

    <Fact>
    Public Sub SubCatDefOpensWithGroupFieldsAndGrids()
        OpenWith(Of frmSubCatDef)("subcatdef",
            Sub(f)
                Assert.Equal(2, f.UltraTabControl5.Tabs.Count)
                ' UltraTabControl2 must have eight tabs.
                Assert.Equal(8, f.UltraTabControl2.Tabs.Count)
                Assert.True(f.txt_numGroups.Visible AndAlso f.txt_Grp1Name.Visible AndAlso f.txt_Grp7CharNum.Visible)
                Assert.True(f.cmbGrp7DesParamId.Visible AndAlso f.txt_Example.Visible AndAlso f.UltraGrid1.Visible)
                Assert.True(f.btnCopy.Visible AndAlso f.btnPaste.Visible AndAlso f.btnDel.Visible)
                ' The remark box must sit on UltraTabPageControl28.
                Assert.Same(f.UltraTabPageControl28, f.txt_Remark.Parent)
            End Sub)
    End Sub

    <Fact>
    Public Sub SubCatParamDefOpensWithParameterFields()
        OpenWith(Of frmSubCatParamDef)("subcatparamdef",
            Sub(f)
                ' The three pages must come in this order on UltraTabControl5.
                Assert.Equal({f.UltraTabPageControl25, f.UltraTabPageControl1, f.UltraTabPageControl4}, f.UltraTabControl5.Tabs.Select(Function(t) t.TabPage))
                Assert.True(f.txt_xName.Visible AndAlso f.cmb_sDesParamID.Visible AndAlso f.txt_pFixedValue.Visible AndAlso f.cmb_xDesTableColID.Visible)
                Assert.Same(f.PanelDesParam2, f.cmb_vyDesParamID.Parent)
                Assert.Same(f.PanelDesParam2, f.Label42.Parent)
                Assert.Same(f.UltraTabPageControl1, f.txt_vxName.Parent)
            End Sub)
    End Sub

    <Fact>
    Public Sub SubCatParamDefTabsSwitchToGridAndValueLists()
        OpenWith(Of frmSubCatParamDef)("subcatparamdef",
            Sub(f)
                Dim lists = {f.CtlXMLVList1, f.CtlXMLVList2, f.CtlXMLVList3, f.CtlXMLVList4, f.CtlXMLVList5}
                ' Selecting tab i must leave list i as the first, and therefore the only expected,
                ' visible value list, filling its area.
                For i As Integer = 0 To 4
                    f.UltraTabControl3.Tabs(i).Selected = True
                    Assert.Equal(i, Array.FindIndex(lists, Function(l) l.Visible))
                    Assert.Equal(DockStyle.Fill, lists(i).Dock)
                Next
                ' Each tab of the strip down the left is clicked in the middle of its own place.
                Dim strip As ToolStrip = f.UltraTabControl5.Controls.OfType(Of ToolStrip)().Single()
                ' Clicks the middle of item i: its location plus half its size. For example, an
                ' item at (0, 40) that is 80 by 24 is clicked at (40, 52).
                Dim clickTab = Sub(i As Integer) UI.Click(strip, Point.Add(strip.Items(i).Bounds.Location, New Size(strip.Items(i).Width \ 2, strip.Items(i).Height \ 2)))
                ' The third tab shows the parameter grid and its buttons and hides PanelPrm. The
                ' second shows the vx column combo and hides the grid, and the first brings back
                ' the name fields.
                clickTab(2)
                Assert.True(f.UGridParam.Visible AndAlso f.btnAddParam.Visible AndAlso f.btnDelParam.Visible)
                Assert.False(f.PanelPrm.Visible)
                clickTab(1)
                Assert.True(f.cmb_vxDesTableColID.Visible)
                Assert.False(f.UGridParam.Visible)
                clickTab(0)
                Assert.True(f.txt_xName.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DrgPartOpensWithItsLabels()
        ' The form must open with these three labels visible.
        OpenWith(Of frmDrgPart)("drgpart",
            Sub(f) Assert.True(f.Label13.Visible AndAlso f.Label18.Visible AndAlso f.Label19.Visible))
    End Sub
End Class
