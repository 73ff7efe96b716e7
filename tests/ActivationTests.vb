Imports System.Configuration.Install
Imports valrotix.shared
Imports valrotix.shared.activation

Public Class ActivationTests

    Private Function Wizard() As frmActivate
        Dim f As New frmActivate()
        UI.Show(f)
        Return f
    End Function

    Private Sub Fill(ByVal f As frmActivate)
        f.txtUser.Text = "user"
        f.txtCompany.Text = "company"
        f.txtKey.Text = "KEY-1234"
    End Sub

    <Fact>
    Public Sub OpensOnStartPageWithLicencePanel()
        Using f = Wizard()
            Assert.Same(f.Start, f.TabControl1.SelectedTab)
            Assert.True(f.txtUser.Visible AndAlso f.txtCompany.Visible AndAlso f.txtKey.Visible)
            Assert.True(f.rbAuto.Visible AndAlso f.rbEmail.Visible AndAlso f.rbSite.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NextWithEmptyFieldsNamesEachMissingField()
        Using f = Wizard()
            Dim msgs = UI.Run(Sub() f.btnNext.PerformClick())
            Assert.Single(msgs)
            Assert.Contains("Activation Key not entered", msgs(0))
            Assert.Contains("Inventory Code not entered", msgs(0))
            Assert.Contains("License Key not entered", msgs(0))
            f.txtUser.Text = "user"
            f.txtCompany.Text = "company"
            Assert.Equal({"License Key not entered"}, UI.Run(Sub() f.btnNext.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticActivationIsRefusedByTheLicence()
        Using f = Wizard()
            Fill(f)
            f.rbAuto.Checked = True
            Assert.Equal({"Error opening license"}, UI.Run(Sub() f.btnNext.PerformClick()))
            Assert.Same(f.Start, f.TabControl1.SelectedTab)
            Assert.False(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub EmailAndSiteMethodsAreRefusedWithoutPageChange()
        Using f = Wizard()
            Fill(f)
            For Each rb In {f.rbEmail, f.rbSite}
                rb.Checked = True
                Assert.Equal({"Error opening license"}, UI.Run(Sub() f.btnNext.PerformClick()))
                Assert.Same(f.Start, f.TabControl1.SelectedTab)
                Assert.False(f.btnBack.Enabled)
                Assert.Equal("KEY-1234", If(rb Is f.rbEmail, f.txtLicEmail, f.txtLicWeb).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BackIsDisabledAndCancelCloses()
        Dim f = Wizard()
        Assert.False(f.btnBack.Enabled)
        UI.Run(Sub() f.btnCancel.PerformClick())
        Assert.True(f.IsDisposed)
        Assert.Equal(DialogResult.Cancel, f.DialogResult)
        Assert.Equal(CInt(ApplicationExitCode.Cancel), Environment.ExitCode)
        Environment.ExitCode = 0
    End Sub

    <Fact>
    Public Sub ActivationCodeSwitchClosesWithRefusedExitCode()
        Dim exe As String = GetType(frmActivate).Assembly.Location
        Dim sw As String = StringLookup.Strings2.cz(5252) & StringLookup.Strings2.cz(5266) & "=CODE123"
        Using p As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & sw) With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(60000), "the wizard waited for input")
            Assert.Equal(CInt(ApplicationExitCode.Cancel), p.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub InstallerLaunchesTheWizardWithTheContextsSwitches()
        Dim exe As String = GetType(frmActivate).Assembly.Location
        Dim tool As String = IO.Path.GetFullPath(Application.StartupPath & "/../../../../stubs/installutil/bin/Debug/net48/installutil.exe")
        Dim user As String = "ann" & Process.GetCurrentProcess().Id
        Using p As Process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" /targetdir=valrotix.shared.activation.exe /user={1} /launchhost=yes ""{2}""", tool, user, exe)) With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(60000), "the installer waited")
            Assert.Equal(0, p.ExitCode)
        End Using
        Dim wizard As Process = Nothing, cmd As String() = Nothing
        Assert.True(Threading.SpinWait.SpinUntil(Function()
                                                     For Each q As Process In Process.GetProcesses()
                                                         Try
                                                             cmd = IO.File.ReadAllText("/proc/" & q.Id & "/cmdline").Split(ChrW(0))
                                                         Catch ex As IO.IOException
                                                             Continue For
                                                         End Try
                                                         If cmd.Contains("/targetdir=valrotix.shared.activation.exe/user=" & user) Then wizard = q : Return True
                                                     Next
                                                     Return False
                                                 End Function, 30000), "no program was launched with the helper's switches")
        wizard.Kill()
        Assert.Equal(exe, cmd(1))
    End Sub

    <Fact>
    Public Sub ContextParametersBecomeSwitchesButExcludedKeys()
        Dim ctx As New InstallContext()
        ctx.Parameters.Add("targetdir", "/opt/app")
        ctx.Parameters.Add("User", "ann")
        ctx.Parameters.Add("LaunchHost", "yes")
        Dim args As String = InstallerHelper.ContextParametersToCommandArguments(ctx, {"launchHOST"})
        Assert.Contains("/targetdir=/opt/app", args)
        Assert.Contains("/user=ann", args)
        Assert.DoesNotContain("launchhost", args.ToLower())
        Assert.Equal("/targetdir=/opt/app/user=ann".Length, args.Length)
    End Sub
End Class
