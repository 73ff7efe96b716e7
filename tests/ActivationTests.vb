Imports System.Configuration.Install
Imports valrotix.shared
Imports valrotix.shared.activation

Public Class ActivationTests

    Private Function Wizard() As frmActivate
        Dim f As New frmActivate()
        UI.Show(f)
        Return f
    End Function

    ''' <summary>Fills the licence panel; the key box's mask (a hidden string) is cleared so a key can be typed.</summary>
    Private Sub Fill(ByVal f As frmActivate)
        f.txtUser.Text = "user"
        f.txtCompany.Text = "company"
        f.txtKey.Mask = ""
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
        Assert.Equal(CInt(ApplicationExitCode.Cancelled), Environment.ExitCode)
        Environment.ExitCode = 0
    End Sub

    <Fact>
    Public Sub ActivationCodeSwitchClosesWithRefusedExitCode()
        Dim exe As String = GetType(frmActivate).Assembly.Location
        Dim sw As String = StringLookup.Strings2.cz(5252) & StringLookup.Strings2.cz(5266) & "=CODE123"
        Using p As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & sw) With {.UseShellExecute = False})
            Assert.True(p.WaitForExit(60000), "the wizard waited for input")
            Assert.Equal(CInt(ApplicationExitCode.Cancelled), p.ExitCode)
        End Using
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
