Imports valrotix.shared
Imports valrotix.shared.win

''' <summary>The form framework on the real database, through the library example's way of opening its dialogs.</summary>
Public Class FrameworkTests

    ''' <summary>
    ''' myApp is created only when no other test class has set it already, so every class shares one
    ''' app and connection.
    ''' </summary>
    Shared Sub New()
        If myApp Is Nothing Then myApp = New clsApp(valrotix.example.Program.ConnectionString())
    End Sub

    Private Shared Function Query(ByVal sql As String, ByVal id As Object) As DataRow
        Using cmd = myApp.dbConn.CreateCommand()
            cmd.CommandText = sql
            Dim prm = cmd.CreateParameter()
            prm.ParameterName = "id"
            prm.Value = id
            cmd.Parameters.Add(prm)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            Return If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        End Using
    End Function

    ''' <summary>
    ''' The arguments are passed as to the example program, for example "stspec", "new" or "stspec",
    ''' "edit", id.
    ''' </summary>
    Private Shared Function StSpec(ByVal ParamArray args() As String) As frmStSpec
        Dim f As frmStSpec = valrotix.example.Program.Open(args)
        UI.Show(f)
        Return f
    End Function

    <Fact>
    Public Sub NewSpecNeedsWriteAsThenIsCalculatedAndSaved()
        Dim f = StSpec("stspec", "new")
        Assert.Equal("", f.txt_SpecNum.Text)
        ' UI.Run returns the messages shown during the action. An empty spec yields exactly one
        ' prompt, and the form stays open.
        Assert.Equal({"Please enter the specification to be displayed"}, UI.Run(Sub() f.btnOK.PerformClick()))
        Assert.False(f.IsDisposed)
        f.txt_SpecNum.Text = "IS 1786"
        f.chk_Amendment.Checked = True
        f.txt_Part.Text = "2"
        f.txt_Title.Text = "Bars"
        ' Calc builds WriteAs from the spec, part and amendment: "IS 1786" + " Part 2" + "
        ' (Amendment)".
        f.btnCalc.PerformClick()
        Assert.Equal("IS 1786 Part 2 (Amendment)", f.txt_WriteAs.Text)
        ' The view is taken before OK because OK disposes the form.
        Dim view As clsWinView = f.pView
        Assert.Empty(UI.Run(Sub() f.btnOK.PerformClick()))
        Assert.True(f.IsDisposed)
        Assert.Equal(DialogResult.OK, f.DialogResult)
        ' After the save, frmIDX holds the new row's id.
        Dim r As DataRow = Query("select * from stanspecs where stanspecid = @id", CInt(f.frmIDX))
        Assert.Equal({"IS 1786", "2", "IS 1786 Part 2 (Amendment)", "Bars"}, {r("specnum"), r("part"), r("writeas"), r("title")})
        Assert.True(CBool(r("amendment")))
        ' The saved row joins the view's rows once, unchanged.
        Dim inView = view.mainGrid.myDS.Tables(0).Select("stanspecid = " & f.frmIDX)
        Assert.Single(inView)
        Assert.Equal(DataRowState.Unchanged, inView(0).RowState)
    End Sub

    <Fact>
    Public Sub EditShowsSavedValuesAndSavesAChange()
        ' The title "Old" is bound through @id, and "returning" yields the new id.
        Dim id As Integer = CInt(Query("insert into stanspecs (specnum, amendment, part, writeas, title) values ('BS 4449', false, '', 'BS 4449', @id) returning stanspecid", "Old")(0))
        Dim f = StSpec("stspec", "edit", id.ToString)
        Assert.Equal({"BS 4449", "", "BS 4449", "Old"}, {f.txt_SpecNum.Text, f.txt_Part.Text, f.txt_WriteAs.Text, f.txt_Title.Text})
        Assert.False(f.chk_Amendment.Checked)
        ' The id in the title makes the count query below match only this run's row.
        f.txt_Title.Text = "New " & id
        f.chk_Amendment.Checked = True
        Dim view As clsWinView = f.pView
        Assert.Empty(UI.Run(Sub() f.btnOK.PerformClick()))
        Dim r As DataRow = Query("select * from stanspecs where stanspecid = @id", id)
        Assert.Equal("New " & id, r("title"))
        Assert.True(CBool(r("amendment")))
        Assert.Equal(1, CInt(Query("select count(*) from stanspecs where title = @id", "New " & id)(0)))
        ' The view's row shows the change.
        Assert.Equal("New " & id, view.mainGrid.myDS.Tables(0).Select("stanspecid = " & id)(0)("title"))
    End Sub

    <Fact>
    Public Sub RecordSelectorMovesThroughFiveRowsAndStopsAtTheEnds()
        Dim dt As New DataTable
        dt.Columns.Add("n", GetType(Integer))
        ' The table has five rows, n = 1 to 5.
        For i As Integer = 1 To 5 : dt.Rows.Add(i) : Next
        Using f As New Form
            Dim c As New ctlRecordSelector
            f.Controls.Add(c)
            UI.Show(f)
            Dim moves As New List(Of Integer)
            ' The handler collects the zero-based index of each move.
            AddHandler c.OnRecordMove, Sub(n) moves.Add(n)
            c.RecordDataTable = dt
            Dim label = Function() c.UltraTextEditor2.Text
            Assert.Equal("Record 1 of 5", label())
            ' At the first record, exactly one move to index 0 is allowed so far, whether it comes
            ' from loading the table or from these clicks.
            c.btnPrev.PerformClick() : c.btnFirst.PerformClick()
            Assert.Equal({0}, moves)
            c.btnNext.PerformClick()
            Assert.Equal("Record 2 of 5", label())
            c.btnLast.PerformClick()
            Assert.Equal("Record 5 of 5", label())
            ' At the last record, Next and Last raise no move.
            c.btnNext.PerformClick() : c.btnLast.PerformClick()
            c.btnFirst.PerformClick()
            Assert.Equal("Record 1 of 5", label())
            c.btnPrev.PerformClick()
            ' Indexes are zero-based, so record 2 is 1 and record 5 is 4. The final Prev at the
            ' first record adds nothing.
            Assert.Equal({0, 1, 4, 0}, moves)
        End Using
    End Sub
End Class
