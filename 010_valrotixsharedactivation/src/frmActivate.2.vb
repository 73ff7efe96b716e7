Partial Public Class frmActivate
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Private Sub InitializeActivation(sender As Object, e As EventArgs)

        ' The tab headers are shrunk to one pixel high, and pages are switched from code.
        TabControl1.ItemSize = New Size(0, 1)
        lblTitle.Text = ""
        LicenseData = CType(Activator.CreateInstance(System.Reflection.Assembly.Load(System.Reflection.Assembly.GetExecutingAssembly().GetName()).GetType("", True), True), DataSet)
        LicenseUtils = New clsLicUtilsExa()
        ResetStatus()
        Timer1.Enabled = True

    End Sub

    Private Sub HandleTimerTick(sender As Object, e As EventArgs)
        ResetStatus()
    End Sub

    Private Sub HandleActivateClick(sender As Object, e As EventArgs)

        Dim actCode As String = ""
        Dim canActivate As Boolean = False
        Dim licKey As String = txtKey.Text
        Dim hwCode As String = GetActivationCode()
        Dim pageName As String = UCase(Trim(TabControl1.SelectedTab.Name))

        If pageName = "" Then
            ' Only the automatic option requests a code and activates. The e-mail and site options
            ' just prefill the key and machine ID and switch pages, so canActivate stays False.
            If rbAuto.Checked Then
                If ValidateLicense() Then
                    actCode = RequestActivationCode(txtKey.Text, hwCode)
                    canActivate = True
                End If
            ElseIf rbEmail.Checked Then
                SetStatusText("")
                txtLicEmail.Text = txtKey.Text
                txtHEmail.Text = GetActivationCode()
            ElseIf rbSite.Checked Then
                SetStatusText("")
                txtLicWeb.Text = txtKey.Text
                txtHWeb.Text = GetActivationCode()
            End If
        ElseIf pageName = "" Then
            If CollectRegistrationErrors() Then
                canActivate = True
                actCode = txtActCodeEmail.Text
            End If
        ElseIf pageName = "" Then
            If CollectInputErrors() Then
                canActivate = True
                actCode = txtActCodeWeb.Text
            End If
        End If

        ' Activation needs three things in order: a non-blank code, a passing CheckActivationCode,
        ' then ActivateLicense. If any step fails, no message is shown here and the dialog stays
        ' open.
        If canActivate Then
            If Len(Trim(actCode)) > 0 Then
                If LicenseUtils.CheckActivationCode(licKey, hwCode, actCode) Then
                    If TryActivateLicense(licKey, hwCode, actCode) Then
                        MsgBox("", MsgBoxStyle.OkOnly)
                        CloseWithResult(ApplicationExitCode.Activated, DialogResult.OK)
                    End If
                End If
            End If
        End If

    End Sub

#Region "Pre check Methods"
    Private Function CollectInputErrors() As Boolean
        Dim errList As New List(Of String)

        If Len(Trim(txtActCodeWeb.Text)) = 0 Then
            errList.Add("")
        End If

        Return ShowErrors(errList)
    End Function

    Private Function CollectRegistrationErrors() As Boolean
        Dim errList As New List(Of String)

        If Len(Trim(txtActCodeEmail.Text)) = 0 Then
            errList.Add("")
        End If

        Return ShowErrors(errList)
    End Function

    ''' <summary>
    ''' This machine ID is also what gets passed on as hwCode.
    ''' </summary>
    Private Function GetActivationCode() As String
        Return LicenseUtils.GetUniqueID()
    End Function

    ''' <summary>
    ''' The license is checked again before the page changes, so invalid input leaves the current
    ''' page and Back state unchanged.
    ''' </summary>
    Private Sub SetStatusText(ByVal pageKey As String)
        If ValidateLicense() Then
            TabControl1.SelectedTab = TabControl1.TabPages(pageKey)
            btnBack.Enabled = True
        End If
    End Sub

    Private Sub ResetStatus()
        TabControl1.SelectedTab = TabControl1.TabPages("")
        btnBack.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns True only for an empty list. Otherwise one exclamation box shows either the single
    ''' error as-is, or a header followed by each error prefixed with "- ".
    ''' </summary>
    Private Function ShowErrors(ByVal ErrList As List(Of String)) As Boolean
        Dim retVal As Boolean = False
        Dim msg As String

        If ErrList.Count = 0 Then
            retVal = True
        Else

            If ErrList.Count = 1 Then
                msg = ErrList(0)
            Else
                msg = "Cannot activate due to the following errors : "
                For Each err As String In ErrList
                    msg = String.Concat(msg, "- ", err)
                Next
            End If
            MsgBox(msg, MsgBoxStyle.Exclamation, "Cannot activate")
        End If

        Return retVal

    End Function

    Private Function ValidateLicense() As Boolean
        Dim errList As New List(Of String)

        If Len(Trim(txtUser.Text)) = 0 Then
            errList.Add("Activation Key not entered")
        End If

        If Len(Trim(txtCompany.Text)) = 0 Then
            errList.Add("Inventory Code not entered")
        End If

        If Len(Trim(txtKey.Text)) = 0 Then
            ' The license is only opened when a key was entered.
            errList.Add("License Key not entered")
        ElseIf LicenseUtils.OpenLicense(LicenseData, txtKey.Text) = False Then
            errList.Add("Error opening license")
        ElseIf errList.Count = 0 Then
            Dim prodLic As ProductLicense = LicenseUtils.GetProductLicense(LicenseData)
            If Not prodLic Is Nothing Then
                If prodLic.IsActivated Then
                    If MsgBox("Existing Activation Key will be cleared." & vbCrLf & "Are you sure you want to activate with a new Activation Key?", MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.No Then
                        errList.Add("")
                    End If
                End If
            End If
        End If

        Return ShowErrors(errList)

    End Function
#End Region

    Private Function TryActivateLicense(ByVal licKey As String, ByVal hwCode As String, ByVal actCode As String) As Boolean
        Return LicenseUtils.ActivateLicense(txtUser.Text, txtCompany.Text, licKey, hwCode, actCode)
    End Function

    Private Sub CloseWithResult(ByVal exitCode As ApplicationExitCode, ByVal result As DialogResult)

        If IsCompleted Then
            ' Only a completed run sets the exit code. When busy, an Activated or AlreadyActivated
            ' result is reported as 0; any other value keeps its numeric enum value.
            If IsBusy AndAlso (exitCode = ApplicationExitCode.Activated OrElse exitCode = ApplicationExitCode.AlreadyActivated) Then
                Environment.ExitCode = 0
            Else
                Environment.ExitCode = CInt(exitCode)
            End If
        End If

        ' The dialog result is set and the form closed whether or not the exit code was changed.
        Me.DialogResult = result
        Me.Close()

    End Sub
End Class
