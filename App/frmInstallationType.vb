''' <summary>
''' Shows a setup dialog that asks whether the product should be installed multi-user or
''' stand-alone, with the product name put into its labels. Clicking Next turns the radio buttons
''' into a numeric Selection, saves a multi-user flag to the registry when a settings location is
''' set, and closes with OK. Close ends with Cancel. The caller reads Selection after the dialog
''' closes.
''' </summary>
Public Class frmInstallationType

    ''' <summary>
    ''' Stays -1 until Next is clicked. Next sets it to 1 for server, 2 for the other multi-user
    ''' choice and 3 when multi-user is unchecked.
    ''' </summary>
    Public Selection As Integer

    Public Sub New(ByVal productName As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selection = -1
        lblop1.Text = "Setup allows you to carry out one of the following operations depending on the selection below: "
        lblop2.Text = "Connects to a database server that is already running " + productName
        lblop3.Text = "Installs a stand-alone copy of " + productName
        lblCan.Text = "Welcome to the " + productName + " Setup Program."
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub rbMultiUser_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbMultiUser.CheckedChanged
        ' The server and client choices can only be used while multi-user is checked.
        rbServer.Enabled = rbMultiUser.Checked
        lblop1.Enabled = rbMultiUser.Checked
        rbClient.Enabled = rbMultiUser.Checked
        lblop2.Enabled = rbMultiUser.Checked
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        Dim reg As Microsoft.Win32.RegistryKey = Nothing
        Dim valueName As String = Nothing

        If rbMultiUser.Checked Then
            If rbServer.Checked Then
                Selection = 1
            Else
                Selection = 2
            End If
        Else
            Selection = 3
        End If

        ' If the location is null or empty, or the key can't be resolved, nothing is written, but
        ' the dialog still returns OK.
        If Utils.ProductInfomation.SettingsRegLocation IsNot Nothing Then
            If Utils.ProductInfomation.SettingsRegLocation.Length > 0 Then

                reg = Utils.RegistryKeyFromString(Utils.ProductInfomation.SettingsRegLocation)

                If reg IsNot Nothing Then
                    valueName = "IsMultiUserInstall"
                    ' Selections 1 and 2 both store "true", because the registry keeps only
                    ' multi-user versus stand-alone.
                    If Selection <> 3 Then
                        reg.SetValue(valueName, "true")
                    Else
                        reg.SetValue(valueName, "false")
                    End If
                    reg.Close()
                End If
            End If
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
