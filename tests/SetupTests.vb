''' <summary>
''' The App's setup command (SetupFlow.Run) with a product details file, a registry and the
''' stand-ins of stubs/setup made for the run; the dialogs it opens are answered as a user would.
''' </summary>
Public Class SetupTests
    Implements IDisposable

    ''' <summary>
    ''' Built by plain concatenation rather than Path.Combine, so any separator comes from
    ''' XmlFilePath.
    ''' </summary>
    Private Shared ReadOnly Details As String = Application.StartupPath & XmlFilePath
    Private Shared ReadOnly Log As String = IO.Path.Combine(Application.StartupPath, "stub.log")
    Private Const Uninstall As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\valrotix.Tests"
    Private Const Settings As String = "SOFTWARE\valrotix.Tests"
    ''' <summary>
    ''' Read when each test instance is created; Dispose writes it back, so a test that rewrites or
    ''' deletes the file leaves the next test the shipped content.
    ''' </summary>
    Private ReadOnly shipped As String = IO.File.ReadAllText(Details)
    Private ReadOnly shown As New List(Of Form)
    ''' <summary>
    ''' Replaced by each Setup call; tests compare it with the expected prompt texts of that run.
    ''' </summary>
    Private messages As List(Of String)

    ''' <summary>
    ''' Runs once per process. It gives the registry a fresh folder through MONO_REGISTRY_PATH and
    ''' puts stubs/setup, four levels above the startup path, first on PATH, so executables named
    ''' there are found before any others. STUB_LOG names the log file that the tests later read.
    ''' </summary>
    Shared Sub New()
        Dim machine As String = IO.Path.Combine(Application.StartupPath, "registry")
        If IO.Directory.Exists(machine) Then IO.Directory.Delete(machine, True)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", machine)
        Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(Application.StartupPath & "/../../../../stubs/setup") & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("STUB_LOG", Log)
    End Sub

    ''' <summary>
    ''' Undoes what a test may have changed. Passing False to DeleteSubKeyTree makes a missing key
    ''' no error, so Dispose also works after tests that never created the keys.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.WriteAllText(Details, shipped)
        IO.File.Delete(Log)
        Registry.LocalMachine.DeleteSubKeyTree(Uninstall, False)
        Registry.LocalMachine.DeleteSubKeyTree(Settings, False)
    End Sub

    ''' <summary>Writes the product details file; it has no x64 location.</summary>
    Private Sub WriteDetails(ByVal uninstallProduct As String, ByVal sqlRequired As String)
        ' SQLSetupLocation climbs four levels to the stubs/setup folder that the shared
        ' constructor also puts on PATH. The test that reads these details back expects the x64
        ' setup location to equal the x86 one.
        IO.File.WriteAllText(Details, "<products><product><ImageName>Test-Product</ImageName>" &
            "<ProductSetupLocation>\app.msi</ProductSetupLocation><SQLInstanceName>localhost</SQLInstanceName>" &
            "<SQLSetupLocation>\..\..\..\..\stubs\setup\sqlsetup.exe</SQLSetupLocation>" &
            "<UninstallProduct>" & uninstallProduct & "</UninstallProduct><SQLRequired>" & sqlRequired & "</SQLRequired>" &
            "<SettingsRegLocation>HKEY_LOCAL_MACHINE\" & Settings & "</SettingsRegLocation></product></products>")
    End Sub

    ''' <summary>Runs the setup flow; each dialog it shows is passed once to answer, message boxes get reply.</summary>
    Private Function Setup(ByVal answer As Action(Of Form), Optional ByVal reply As DialogResult = DialogResult.OK) As Boolean
        Dim result As Boolean
        ' Clearing shown and taking a snapshot of the open forms ensures only forms opened during
        ' this run are answered and listed by Types.
        shown.Clear()
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Using t As New Timer With {.Interval = 100}
            ' Every 100 ms the open forms are scanned. Each visible new form that is not a
            ' MessageBoxForm is recorded once, in the order found, and handed to answer; message
            ' boxes are left to the run's reply.
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Visible AndAlso f.GetType().Name <> "MessageBoxForm" AndAlso Not shown.Contains(f) AndAlso Not before.Contains(f) Then
                                           shown.Add(f)
                                           answer(f)
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' The timer is disposed at the end of the Using block, so it cannot answer forms for a
            ' later call.
            messages = UI.Run(Sub() result = SetupFlow.Run(), reply)
        End Using
        Return result
    End Function

    ''' <summary>Checks the named radio buttons and clicks the named buttons of f, in turn.</summary>
    Private Shared Sub Press(ByVal f As Form, ByVal ParamArray names As String())
        For Each n In names
            ' Find searches nested controls too. A missing name throws on (0), and a control that
            ' is neither a RadioButton nor a Button fails the cast.
            Dim c = f.Controls.Find(n, True)(0)
            If TypeOf c Is RadioButton Then DirectCast(c, RadioButton).Checked = True Else DirectCast(c, Button).PerformClick()
        Next
    End Sub

    Private Function Types() As String()
        Return shown.Select(Function(f) f.GetType().Name).ToArray()
    End Function

    <Fact>
    Public Sub ReadsProductDetailsAndStopsWithoutTheFile()
        WriteDetails("true", "false")
        ' Closing the first form makes the run return False, but the details have been read by
        ' then, so Utils.ProductInfomation reflects the file just written.
        Assert.False(Setup(Sub(f) Press(f, "btnClose")))
        Dim p As ProductInfo = Utils.ProductInfomation
        Assert.Equal({"Test-Product", "\app.msi", "\app.msi", "localhost"}, {p.Name, p.ProductSetupLocationx86, p.ProductSetupLocationx64, p.SQLInstanceName})
        Assert.True(p.UninstallProduct)
        Assert.False(p.SQLRequired)
        ' Without the file, the run must stop with its one message before any form opens.
        IO.File.Delete(Details)
        Assert.False(Setup(Sub(f) Press(f, "btnClose")))
        Assert.Equal({"Can't find product details file."}, messages)
        Assert.Empty(shown)
    End Sub

    <Fact>
    Public Sub EarlierInstallIsRemovedWhenTheUserAgrees()
        ' With no uninstall key present, only the installation type form appears and there is no
        ' prompt.
        WriteDetails("true", "false")
        Assert.False(Setup(Sub(f) Press(f, "btnClose")))
        Assert.Empty(messages)
        Assert.Equal({"frmInstallationType"}, Types())
        ' A DisplayName alone, with no UninstallString, still produces no prompt.
        Using k = Registry.LocalMachine.CreateSubKey(Uninstall)
            k.SetValue("DisplayName", "TestProduct")
        End Using
        Setup(Sub(f) Press(f, "btnClose"))
        Assert.Empty(messages)
        ' Once an UninstallString exists, one prompt appears. Answering Yes logs the command
        ' lowercased, with /I turned into /x, and then the installation type form follows.
        Registry.LocalMachine.OpenSubKey(Uninstall, True).SetValue("UninstallString", "MsiExec.exe /I{0A1B}")
        Setup(Sub(f) Press(f, "btnClose"), DialogResult.Yes)
        Assert.Single(messages)
        Assert.Equal({"frmInstallationType"}, Types())
        Assert.Equal({"msiexec.exe /x{0A1B}"}, IO.File.ReadAllLines(Log))
        ' Answering No ends the run with False before any form opens, and the log keeps only the
        ' earlier line.
        Assert.False(Setup(Sub(f) Press(f, "btnClose"), DialogResult.No))
        Assert.Single(messages)
        Assert.Empty(shown)
        Assert.Single(IO.File.ReadAllLines(Log))
    End Sub

    <Fact>
    Public Sub InstallationTypeStoresMultiUserAndReturnsTheChoice()
        WriteDetails("false", "true")
        ' The null-conditional returns Nothing while the Settings key is absent, which the last
        ' assertion relies on.
        Dim flag = Function() Registry.LocalMachine.OpenSubKey(Settings)?.GetValue("IsMultiUserInstall")
        ' Multi-user plus client, then Next, gives Selection 2 and a True result, with the flag
        ' stored as the text "true".
        Assert.True(Setup(Sub(f) Press(f, "rbMultiUser", "rbClient", "btnNext")))
        Assert.Equal({"frmInstallationType"}, Types())
        Assert.Equal(2, DirectCast(shown(0), frmInstallationType).Selection)
        Assert.Equal("true", flag())
        ' Next alone with the defaults leads on to frmSelect; cancelling it makes the run False,
        ' with Selection 3 and the flag stored as "false".
        Assert.False(Setup(Sub(f) Press(f, If(TypeOf f Is frmSelect, "btnCancel", "btnNext"))))
        Assert.Equal({"frmInstallationType", "frmSelect"}, Types())
        Assert.Equal(3, DirectCast(shown(0), frmInstallationType).Selection)
        Assert.Equal("false", flag())
        Registry.LocalMachine.DeleteSubKeyTree(Settings)
        ' With the key removed first, closing after checking multi-user leaves Selection at -1 and
        ' writes no flag.
        Assert.False(Setup(Sub(f) Press(f, "rbMultiUser", "btnClose")))
        Assert.Equal(-1, DirectCast(shown(0), frmInstallationType).Selection)
        Assert.Null(flag())
    End Sub

    <Fact>
    Public Sub SqlSetupRunsWithTheConnectionStringAndClosesOnExit()
        WriteDetails("false", "true")
        ' Both variables are set before each run and cleared afterwards, so other tests run
        ' without them.
        Environment.SetEnvironmentVariable("SQLSETUP_SECONDS", "1")
        Dim bar As ProgressBar = Nothing
        For Each code In {0, 3}
            Environment.SetEnvironmentVariable("SQLSETUP_EXIT_CODE", code.ToString())
            Dim done = Setup(Sub(f)
                                 If TypeOf f Is frmInstallationType Then Press(f, "btnNext")
                                 ' Only the exit-code-0 run switches to server authentication with
                                 ' password pw; the code-3 run keeps the default.
                                 If TypeOf f Is frmSelect AndAlso code = 0 Then DirectCast(f, frmSelect).txtPassword.Text = "pw" : Press(f, "rdbServerAuthentication")
                                 If TypeOf f Is frmSelect Then Press(f, "btnOK")
                                 If TypeOf f Is frmSQLInstall Then bar = DirectCast(f.Controls.Find("pbrStatus", True)(0), ProgressBar)
                             End Sub)
            ' The third form shown is the SQL install form: installation type, then frmSelect,
            ' then frmSQLInstall.
            Dim sql = DirectCast(shown(2), frmSQLInstall)
            Assert.Equal(code = 0, done)
            Assert.Equal(done, sql.Installed)
            ' The progress bar ends at 100 when the run succeeds, and somewhere from 1 to 90 when
            ' it fails.
            Assert.InRange(bar.Value, If(done, 100, 1), If(done, 100, 90))
        Next
        Environment.SetEnvironmentVariable("SQLSETUP_SECONDS", Nothing)
        Environment.SetEnvironmentVariable("SQLSETUP_EXIT_CODE", Nothing)
        ' The first log line shows server authentication adding uid=sa and SAPWD=pw; the second
        ' shows only the integrated connection string.
        Assert.Equal({"sqlsetup.exe SERVER=localhost;Integrated Security=True;uid=sa; SAPWD=pw",
                      "sqlsetup.exe SERVER=localhost;Integrated Security=True"}, IO.File.ReadAllLines(Log))
    End Sub
End Class
