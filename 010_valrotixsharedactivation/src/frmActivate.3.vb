Imports valrotix.shared
Imports valrotix.shared.lm

Partial Public Class frmActivate
    Inherits System.Windows.Forms.Form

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

        ' Index 0 holds the program path, and the loop starts there, so that entry is tested like
        ' any other argument.
        aArgs = Environment.GetCommandLineArgs()
        For i = 0 To aArgs.Length - 1

            sText = aArgs(i)
            a = New Char(1) {}
            a(0) = ":"c
            a(1) = "="c
            ' Splitting on either ':' or '=' accepts both separators, but only the piece after the
            ' first separator is kept as the value.
            aText = sText.Split(a)

            If aText.Length > 0 Then
                If aText(0).StartsWith(StringLookup.Strings2.cz(5252)) Then
                    ' Exactly one leading character is dropped before the name is matched.
                    sHead = aText(0).Substring(1)
                    ' An argument with no separator yields an empty value.
                    If aText.Length > 1 Then
                        sVal = aText(1)
                    Else
                        sVal = String.Empty
                    End If
                    rn = False

                    ' The name is trimmed and lowercased before matching, so the case labels must
                    ' be lowercase to match.
                    Select Case LCase(Trim(sHead))
                        Case StringLookup.Strings2.cz(5258)
                        Case StringLookup.Strings2.cz(5266)
                            ' If the argument repeats, the last occurrence wins.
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

        ' Nothing, empty or blank codes close as Cancelled without calling the licensing library.
        If Len(Trim(Me.ActivationCode)) > 0 Then

            Me.LicenseUtils.Activate(Me.LicenseData, Me.ActivationCode)
            If Me.LicenseUtils.IsActivated Then
                ' Both outcomes return DialogResult.Cancel, so only the exit code tells success
                ' from failure.
                Me.Close(ApplicationExitCode.Activated, DialogResult.Cancel)
            Else
                Me.Close(ApplicationExitCode.Cancelled, DialogResult.Cancel)
            End If

        Else
            Me.Close(ApplicationExitCode.Cancelled, DialogResult.Cancel)
        End If

    End Sub

    Private Sub HelpLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Process.Start(StringLookup.Strings2.cz(5344))
    End Sub

    Private Sub WebLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        ' This opens whatever text the link currently shows.
        Process.Start(Me.linkActivationSite.Text)
    End Sub

    Private Sub EmailLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Process.Start(Me.linkSendMail.Text)
    End Sub

    Private Sub TimerTick(ByVal sender As Object, ByVal e As EventArgs)

        ' The timer stops on the tick where the counter equals 1, and that tick still raises the
        ' window.
        If Me.SelectedMethod = 1 Then
            Me.Timer1.Enabled = False
            Me.Show()
        End If

        Utils.ShowWindow(Me.Handle, Utils.ShowWindowCommands.Show)
        Utils.SetForegroundWindow(Me.Handle)
        Utils.BringWindowToTop(Me.Handle)
        Me.SelectedMethod += 1

    End Sub

    Public Sub BringFormToFront()
        If Me.TopMost Then
            Me.BringToFront()
        End If
        Me.Activate()
    End Sub
End Class
