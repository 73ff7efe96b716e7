''' <summary>
''' The library's example: creates the application object and opens the dialog named on its command
''' line with the context the framework gives it (a view over a table, a mode, an id).
''' </summary>
Module Program
    ''' <summary>The database on this machine that db/setup creates; VALROTIX_DB names another.</summary>
    Public Const DefaultConnection As String = "Host=127.0.0.1;Port=5432;Database=valrotix;Username=valrotix;Password=valrotix"

    Public Function ConnectionString() As String
        Dim s As String = Environment.GetEnvironmentVariable("VALROTIX_DB")
        Return If(String.IsNullOrEmpty(s), DefaultConnection, s)
    End Function

    <STAThread()>
    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        myApp = New clsApp(ConnectionString())
        ExampleDocuments.InitStores()
        Dim f As Form = Open(args)
        If f Is Nothing Then
            Console.Error.WriteLine("usage: valrotix.example stspec new | stspec edit ID | group new [IDS] | group edit ID | filterenum ID | filterenumcode ID | filterdate ID | databrowser [TABLE...] | divider CAPTION | recordselector TABLE | pdfview SOURCE DOCUMENT [PASSWORD] | upload ftp|file NAME.EXT [SOURCE [PASSWORD]] | mail")
            Environment.ExitCode = 2
            Return
        End If
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>The dialog the command line names, prepared; Nothing for an unknown command.</summary>
    Public Function Open(ByVal args() As String) As Form
        Dim arg As Func(Of Integer, String) = Function(i) If(args.Length > i, args(i), "")
        Select Case LCase(arg(0))
            Case "stspec" : Return StSpec(arg(1), arg(2))
            Case "group" : Return Group(arg(1), arg(2))
            Case "filterenum", "filterenumcode", "filterdate" : Return Filter(LCase(arg(0)), CInt(Val(arg(1))))
            Case "databrowser" : Return DataBrowser(args.Skip(1).ToArray)
            Case "divider" : Return Divider(arg(1))
            Case "recordselector" : Return RecordSelector(arg(1))
            Case "pdfview" : Return ExampleDocuments.PDFView(arg(1), arg(2), arg(3))
            Case "upload" : Return ExampleDocuments.UpLoad(arg(1), arg(2), arg(3), arg(4))
            Case "mail" : Return ExampleDocuments.Mail()
        End Select
        Return Nothing
    End Function

    ''' <summary>A view over the rows of a table, as a screen of the program would give a dialog; with an id, its row is the active one.</summary>
    Public Function ViewOver(ByVal sql As String, ByVal idField As String, ByVal id As String) As clsWinView
        Dim v As New clsWinView
        v.SetGrid()
        v.mainGrid.myCMain.QuickConf(sql, True, "", False, "", False)
        If id <> "" Then v.ContextRow = myWinUtils.FindRow(v.mainGrid.myGrid, idField, id, True, True)
        Return v
    End Function

    ''' <summary>The standard specification dialog: "new", or "edit" with the stanspecid.</summary>
    Public Function StSpec(ByVal strMode As String, ByVal id As String) As Form
        Dim mode As EnumfrmMode = If(LCase(strMode) = "edit", EnumfrmMode.acEditM, EnumfrmMode.acAddM)
        Dim f As New frmStSpec
        If f.PrepForm(ViewOver("select * from stanspecs order by stanspecid", "stanspecid", id), mode, id) Then Return f
        Return Nothing
    End Function

    ''' <summary>The group dialog: "new" over a view of the items with the ids listed (comma separated; all when none), "edit" with the mygroupid over the view of the groups.</summary>
    Public Function Group(ByVal strMode As String, ByVal id As String) As Form
        Dim f As New frmGroup
        If LCase(strMode) = "edit" Then
            If f.PrepForm(ViewOver("select g.*, t.idfield, t.selectviewkey from mygroups g join systables t on t.systableid = g.systableid order by mygroupid", "mygroupid", id), EnumfrmMode.acEditM, id) Then Return f
        ElseIf f.PrepForm(ViewOver("select * from items" & If(id <> "", " where itemid in (" & id & ")", "") & " order by itemid", "itemid", ""), EnumfrmMode.acAddM, "") Then
            Return f
        End If
        Return Nothing
    End Function

    ''' <summary>A filter dialog that adds a value of the filter clientfilterid to a new filter set of the program's filters (clientfilters).</summary>
    Public Function Filter(ByVal strKind As String, ByVal id As Integer) As Form
        Dim filt As New clsFilters
        Select Case strKind
            Case "filterenum"
                Dim f As New frmFilterEnum
                f.PrepForm(filt, EnumfrmMode.acAddM, id)
                Return f
            Case "filterenumcode"
                Dim f As New frmFilterEnumCode
                f.PrepForm(filt, EnumfrmMode.modefilter, id)
                Return f
        End Select
        Dim fd As New frmFilterDate
        fd.PrepForm(filt, EnumfrmMode.acAddM, id)
        Return fd
    End Function

    ''' <summary>The data browser over a DataSet of the tables named, or with none over the database's tables, each read when chosen.</summary>
    Public Function DataBrowser(ByVal tables() As String) As Form
        Dim f As New frmDataBrowser, src As New clsDbSource(myApp.dbConn)
        If tables.Length = 0 Then
            f.LoadTableList(src, src.TableList)
        Else
            Dim ds As New DataSet
            For Each t As String In tables
                src.GetDbDataAdapterTV(t).Fill(ds, t)
            Next
            f.LoadDataSet(ds)
        End If
        Return f
    End Function

    ''' <summary>A form with a divider of that caption.</summary>
    Public Function Divider(ByVal caption As String) As Form
        Dim f As New Form
        f.Controls.Add(New DividerControl With {.Text = caption, .Dock = DockStyle.Top, .Height = 20})
        Return f
    End Function

    ''' <summary>A form with a record selector over the rows of the table, titled with the first field of the record it moved to.</summary>
    Public Function RecordSelector(ByVal table As String) As Form
        Dim f As New Form With {.ClientSize = New Drawing.Size(768, 46)}, dt As New DataTable, c As New ctlRecordSelector With {.Dock = DockStyle.Fill}
        Call New clsDbSource(myApp.dbConn).GetDbDataAdapterTV(table).Fill(dt)
        AddHandler c.OnRecordMove, Sub(i) f.Text = If(i < 0, "", dt.Rows(i)(0).ToString)
        f.Controls.Add(c)
        c.RecordDataTable = dt
        Return f
    End Function
End Module
