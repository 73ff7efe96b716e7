' Runs the license activation dialog. On load it reads an activation code from the command line;
' if one is given, it activates without user input and closes. Otherwise the user enters user,
' company and license key on the Start page and picks automatic, email or website activation.
' Automatic activation requests a code from LicenseUtils at once, while email and website move to
' a page prefilled with the key and machine ID, where the user types the code they received.
' Cancel, a successful activation and the command-line path all close through CloseWithResult, and
' a timer pushes the window to the foreground after it opens.
Imports valrotix.shared
Imports valrotix.shared.lm
Imports valrotix.shared.portable

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmActivate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Start As System.Windows.Forms.TabPage
    Friend WithEvents Web As System.Windows.Forms.TabPage
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents Email As System.Windows.Forms.TabPage
    Private WithEvents label39 As System.Windows.Forms.Label
    Private WithEvents label40 As System.Windows.Forms.Label
    Private WithEvents label41 As System.Windows.Forms.Label
    Private WithEvents label42 As System.Windows.Forms.Label
    Private WithEvents label43 As System.Windows.Forms.Label
    Private WithEvents label44 As System.Windows.Forms.Label
    Private WithEvents label45 As System.Windows.Forms.Label
    Private WithEvents label46 As System.Windows.Forms.Label


    ''' <summary>
    ''' Filled by OpenLicense inside ValidateLicense and then read by GetProductLicense, so it only
    ''' holds license content after a successful validation.
    ''' </summary>
    Dim LicenseData As DataSet
    Dim LicenseUtils As clsLicUtilsExa
    ''' <summary>
    ''' Set from the command line by ParseActivationFields; when non-blank at load, the form
    ''' activates with it and closes without showing its pages.
    ''' </summary>
    Dim ActivationCode As String = ""
    Dim IsCompleted As Boolean = True
    Dim IsBusy As Boolean = False
    ''' <summary>
    ''' Counts timer ticks so that the second tick can stop the timer.
    ''' </summary>
    Dim TickCount As Integer = 0

    Sub New()

        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose runs in Finally so the form is released even if disposing the component
        ' container throws.
        Try
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Private Sub InitializeActivation(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A one-pixel item height hides the tab headers, so pages change only through the Next and
        ' Back buttons.
        TabControl1.ItemSize = New Size(0, 1)
        lblProductName.Text = ""
        LicenseData = New DataSet()
        ' Both objects must exist before ParseActivationFields and HandleFormLoad run, because the
        ' command-line path uses them immediately.
        LicenseUtils = New clsLicUtilsExa()
        ResetStatus()
        Timer1.Enabled = True
        ParseActivationFields()
        ' A non-blank code from the command line skips the interactive pages; HandleFormLoad
        ' closes the form in every branch.
        If Len(Trim(ActivationCode)) > 0 Then HandleFormLoad(sender, e)

    End Sub

    Private Sub HandleCancelClick(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Ends with the Cancel exit code whichever page is showing.
        CloseWithResult(ApplicationExitCode.Cancel, DialogResult.Cancel)
    End Sub

    Private Sub HandleBackClick(sender As Object, e As EventArgs) Handles btnBack.Click
        ResetStatus()
    End Sub

    Private Sub HandleActivateClick(sender As Object, e As EventArgs) Handles btnNext.Click

        Dim actCode As String = ""
        Dim canActivate As Boolean = False
        Dim licKey As String = txtKey.Text
        ' The machine ID is fetched again on each click and must match the one shown on the email
        ' or web page for CheckActivationCode to accept the typed code.
        Dim hwCode As String = GetActivationCode()
        ' The current page is identified by comparing tab names, trimmed and upper-cased, against
        ' the Start, Email and Web pages.
        Dim pageName As String = UCase(Trim(TabControl1.SelectedTab.Name))

        If pageName = UCase(Trim(Start.Name)) Then
            If rbAuto.Checked Then
                If ValidateLicense() Then
                    ' In automatic mode the code is requested right away from the key and machine
                    ' ID, so no code needs to be typed.
                    actCode = RequestActivationCode(txtKey.Text, hwCode)
                    canActivate = True
                End If
            ElseIf rbEmail.Checked Then
                ' Moves to the Email page only if ValidateLicense passes, then copies the key and
                ' machine ID into that page's boxes for the user to send.
                SetStatusText(Email.Name)
                txtLicEmail.Text = txtKey.Text
                txtHEmail.Text = GetActivationCode()
            ElseIf rbSite.Checked Then
                SetStatusText(Web.Name)
                txtLicWeb.Text = txtKey.Text
                txtHWeb.Text = GetActivationCode()
            End If
        ElseIf pageName = UCase(Trim(Email.Name)) Then
            If CollectRegistrationErrors() Then
                canActivate = True
                actCode = txtActCodeEmail.Text
            End If
        ElseIf pageName = UCase(Trim(Web.Name)) Then
            ' The Web page checks that its own code box is not blank before activating.
            If CollectInputErrors() Then
                canActivate = True
                actCode = txtActCodeWeb.Text
            End If
        End If

        ' Activation goes ahead only when a page check passed, the code is non-blank and
        ' LicenseUtils accepts it for this key and machine ID; any failure leaves the form open on
        ' the same page.
        If canActivate Then
            If Len(Trim(actCode)) > 0 Then
                If LicenseUtils.CheckActivationCode(licKey, hwCode, actCode) Then
                    If TryActivateLicense(licKey, hwCode, actCode) Then
                        MsgBox("", MsgBoxStyle.OkOnly)
                        ' Success exits with LicenseActivated and DialogResult.OK, the only path
                        ' in this form that returns OK.
                        CloseWithResult(ApplicationExitCode.LicenseActivated, DialogResult.OK)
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

        ' Returns True only when the code box held text once trimmed.
        Return ShowErrors(errList)
    End Function

    Private Function CollectRegistrationErrors() As Boolean
        Dim errList As New List(Of String)

        If Len(Trim(txtActCodeEmail.Text)) = 0 Then
            errList.Add("")
        End If

        Return ShowErrors(errList)
    End Function

    Private Function GetActivationCode() As String
        Return LicenseUtils.GetUniqueID()
    End Function

    ''' <summary>
    ''' Navigation to the Email or Web page happens only after validation succeeds; TabPages is
    ''' indexed by the page's name.
    ''' </summary>
    Private Sub SetStatusText(ByVal pageKey As String)
        If ValidateLicense() Then
            TabControl1.SelectedTab = TabControl1.TabPages(pageKey)
            btnBack.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns to the Start page and disables Back, because Start has no earlier page.
    ''' </summary>
    Private Sub ResetStatus()
        TabControl1.SelectedTab = TabControl1.TabPages(Start.Name)
        btnBack.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns True only for an empty list; otherwise it shows the errors in a warning box and
    ''' returns False.
    ''' </summary>
    Private Function ShowErrors(ByVal ErrList As List(Of String)) As Boolean
        Dim retVal As Boolean = False
        Dim msg As String

        If ErrList.Count = 0 Then
            retVal = True
        Else

            ' One error is shown as is; several are appended after a heading, each with a "- "
            ' prefix, so errors "A" and "B" give "Cannot activate due to the following errors : -
            ' A- B".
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

    ''' <summary>
    ''' Checks that user, company and key are filled in and that the key opens; on a failure it
    ''' returns False after ShowErrors reports it.
    ''' </summary>
    Private Function ValidateLicense() As Boolean
        Dim errList As New List(Of String)

        If Len(Trim(txtUser.Text)) = 0 Then
            errList.Add("Activation Key not entered")
        End If

        If Len(Trim(txtCompany.Text)) = 0 Then
            errList.Add("Inventory Code not entered")
        End If

        If Len(Trim(txtKey.Text)) = 0 Then
            errList.Add("License Key not entered")
        ElseIf LicenseUtils.OpenLicense(LicenseData, txtKey.Text) = False Then
            errList.Add("Error opening license")
        ElseIf errList.Count = 0 Then
            Dim prodLic As ProductLicense = LicenseUtils.GetProductLicense(LicenseData)
            If Not prodLic Is Nothing Then
                If prodLic.IsActivated Then
                    ' An already activated license needs explicit confirmation; answering No adds
                    ' an entry to the list, so validation fails and nothing is replaced.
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
        ' User and company are read from the Start page boxes, so they must still hold the values
        ' that were validated.
        Return LicenseUtils.ActivateLicense(txtUser.Text, txtCompany.Text, licKey, hwCode, actCode)
    End Function

    Private Sub CloseWithResult(ByVal exitCode As ApplicationExitCode, ByVal result As DialogResult)

        If IsCompleted Then
            ' When IsBusy is set, both activation outcomes report exit code 0; any other outcome
            ' uses the enum's numeric value.
            If IsBusy AndAlso (exitCode = ApplicationExitCode.LicenseActivated OrElse exitCode = ApplicationExitCode.AlreadyActivated) Then
                Environment.ExitCode = 0
            Else
                ' Environment.ExitCode is what the process returns when it ends, so a caller
                ' launching this form can read the outcome.
                Environment.ExitCode = CInt(exitCode)
            End If
        End If

        ' Setting DialogResult before Close gives a ShowDialog caller the result.
        Me.DialogResult = result
        Me.Close()

    End Sub

    Friend WithEvents imgNetwork As PictureBox
    Friend WithEvents linkHelp As LinkLabel
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents lblProductName As Label
    Friend WithEvents rbPhone As RadioButton
    Friend WithEvents rbEmail As RadioButton
    Friend WithEvents rbSite As RadioButton
    Friend WithEvents rbAuto As RadioButton
    Friend WithEvents linkActivationSite As LinkLabel
    Friend WithEvents txtHWeb As TextBox
    Friend WithEvents txtActCodeWeb As TextBox
    Friend WithEvents txtLicWeb As TextBox
    Friend WithEvents linkSendMail As LinkLabel
    Friend WithEvents txtHEmail As TextBox
    Friend WithEvents txtActCodeEmail As TextBox
    Friend WithEvents txtLicEmail As TextBox
    Friend WithEvents panelSerialNumber As Panel
    Friend WithEvents txtUser As TextBox
    Friend WithEvents txtKey As MaskedTextBox
    Friend WithEvents txtCompany As TextBox

    Private Sub ParseActivationFields()

        Dim aArgs() As String
        Dim sText As String, sHead, sVal As String
        Dim aText() As String
        Dim a As Char()
        Dim i As Integer
        Dim rn As Boolean

        ' Element 0 of GetCommandLineArgs is the program path and goes through the same checks as
        ' the real arguments.
        aArgs = Environment.GetCommandLineArgs()
        For i = 0 To aArgs.Length - 1

            sText = aArgs(i)
            a = New Char(1) {}
            a(0) = ":"c
            a(1) = "="c
            ' Each argument is split on both ':' and '='; only the text before the first separator
            ' and the piece after it are used, so a value containing ':' or '=' is cut at that
            ' character.
            aText = sText.Split(a)

            If aText.Length > 0 Then
                If aText(0).StartsWith(StringLookup.Strings2.cz(5252)) Then
                    ' The switch prefix is dropped before the name is matched.
                    sHead = aText(0).Substring(Len(StringLookup.Strings2.cz(5252)))
                    If aText.Length > 1 Then
                        sVal = aText(1)
                    Else
                        ' A switch with no separator gets an empty value.
                        sVal = String.Empty
                    End If
                    rn = False

                    ' The name is trimmed and lower-cased before matching, so the Case values are
                    ' compared against lower-case text.
                    Select Case LCase(Trim(sHead))
                        Case StringLookup.Strings2.cz(5258)
                        Case StringLookup.Strings2.cz(5266)
                            ' Only this switch stores its value; the form's later behaviour
                            ' depends on ActivationCode alone.
                            Me.ActivationCode = sVal
                        Case StringLookup.Strings2.cz(5274)
                            rn = True
                        Case StringLookup.Strings2.cz(5282)
                            rn = True
                        Case StringLookup.Strings2.cz(5290)
                            rn = True
                        Case StringLookup.Strings2.cz(5298)
                        Case StringLookup.Strings2.cz(5306)
                        Case StringLookup.Strings2.cz(5314)
                        Case StringLookup.Strings2.cz(5328)
                        Case StringLookup.Strings2.cz(5336)
                    End Select
                End If
            End If

        Next i

    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs)

        If Len(Trim(Me.ActivationCode)) > 0 Then

            ' Activation is decided by LicenseUtils.IsActivated after the call, and the form
            ' closes in every branch, reporting only the exit code.
            Me.LicenseUtils.Activate(Me.LicenseData, Me.ActivationCode)
            If Me.LicenseUtils.IsActivated Then
                CloseWithResult(ApplicationExitCode.LicenseActivated, DialogResult.Cancel)
            Else
                CloseWithResult(ApplicationExitCode.Cancel, DialogResult.Cancel)
            End If

        Else
            CloseWithResult(ApplicationExitCode.Cancel, DialogResult.Cancel)
        End If

    End Sub

    Private Sub HelpLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles linkHelp.LinkClicked
        ' Starts a target taken from the string lookup table.
        Process.Start(StringLookup.Strings2.cz(5344))
    End Sub

    Private Sub WebLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles linkActivationSite.LinkClicked
        ' Passes the link's own visible text to Process.Start, so changing that text changes what
        ' is opened.
        Process.Start(Me.linkActivationSite.Text)
    End Sub

    Private Sub EmailLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles linkSendMail.LinkClicked
        Process.Start(Me.linkSendMail.Text)
    End Sub

    Private Sub TimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        ' The first tick only pushes the window forward; the second one also stops the timer and
        ' calls Show, so the window is raised on two ticks in a row.
        If Me.TickCount = 1 Then
            Me.Timer1.Enabled = False
            Me.Show()
        End If

        ' The window is shown, made the foreground window and put on top, in that order, each time
        ' this runs.
        Utils.ShowWindow(Me.Handle, Utils.ShowWindowCommands.Show)
        Utils.SetForegroundWindow(Me.Handle)
        Utils.BringWindowToTop(Me.Handle)
        Me.TickCount += 1

    End Sub

    ''' <summary>
    ''' The z-order changes only for a TopMost form, but the form is activated in every case.
    ''' </summary>
    Public Sub BringFormToFront()
        If Me.TopMost Then
            Me.BringToFront()
        End If
        Me.Activate()
    End Sub
End Class
