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
        Dim f As Form = Open(args)
        If f Is Nothing Then
            Console.Error.WriteLine("usage: valrotix.example stspec new | stspec edit ID")
            Environment.ExitCode = 2
            Return
        End If
        Application.Run(f)
    End Sub

    ''' <summary>The dialog the command line names, prepared; Nothing for an unknown command.</summary>
    Public Function Open(ByVal args() As String) As Form
        Dim arg As Func(Of Integer, String) = Function(i) If(args.Length > i, args(i), "")
        Select Case LCase(arg(0))
            Case "stspec" : Return StSpec(arg(1), arg(2))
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
        Dim mode As EnumfrmMode = If(LCase(strMode) = "edit", EnumfrmMode.frmEdit, EnumfrmMode.frmCreate)
        Dim f As New frmStSpec
        If f.PrepForm(ViewOver("select * from stanspecs order by stanspecid", "stanspecid", id), mode, id) Then Return f
        Return Nothing
    End Function
End Module
