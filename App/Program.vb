''' <summary>
''' The App's start: the first argument names the screen to open.
''' </summary>
Public Module Program
    <STAThread>
    Public Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Select Case args.FirstOrDefault()?.ToLower()
            Case "setup"
                If Not SetupFlow.Run() Then Environment.ExitCode = 1
            Case "subcat"
                Application.Run(New valrotix.app.shared.frmSubCat())
            Case "subcatdef"
                Application.Run(New valrotix.app.shared.frmSubCatDef())
            Case "subcatparamdef"
                Application.Run(New valrotix.app.shared.frmSubCatParamDef())
            Case "drgpart"
                Application.Run(New valrotix.app.powerbom.frmDrgPart())
            Case "explorer"
                Application.Run(OpenExplorer(args.ElementAtOrDefault(1), args.ElementAtOrDefault(2)))
            Case "item"
                valrotix.[shared].win.Globals.myApp = New valrotix.[shared].clsApp(My.Settings.ConnectionString)
                Application.Run(OpenItem(args.ElementAtOrDefault(1)))
        End Select
    End Sub

    ''' <summary>
    ''' The explorer at a home folder (its known folder), listing the files that match a pattern.
    ''' </summary>
    Public Function OpenExplorer(ByVal home As String, ByVal pattern As String) As valrotix.app.shared.frmExploreBase
        valrotix.shared.rsKnownFolders.Relations = home
        Dim f As New valrotix.app.shared.frmExploreBase()
        f.LoadHome(home, pattern)
        Return f
    End Function

    ''' <summary>
    ''' The item screen for an item id: the item heads it and its spec versions fill its VMS tab.
    ''' </summary>
    Public Function OpenItem(ByVal itemid As String) As valrotix.app.shared.frmItem
        Dim f As New valrotix.app.shared.frmItem()
        f.PrepForm(Nothing, valrotix.shared.EnumfrmMode.acEditM, itemid)
        f.CtlItemVMS21.InitVMS(CInt(Val(itemid)))
        Return f
    End Function
End Module
