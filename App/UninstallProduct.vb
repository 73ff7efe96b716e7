' Uninstalls a product that is already on the machine by finding its entry in the machine-wide
' Windows uninstall registry and running msiexec on it once the user agrees. RemoveProduct gets
' the stored uninstall command from GetUninstallString, asks a Yes/No question, then starts
' msiexec and waits for it to finish. It returns True when nothing needs removing or the removal
' succeeds, and False otherwise.
Imports Microsoft.Win32

Public Class UninstallProduct

    Public Function RemoveProduct(ByVal productName As String) As Boolean
        Dim p As New Process
        Dim startInfo As ProcessStartInfo
        Dim uninstallString As String

        startInfo = New ProcessStartInfo

        uninstallString = GetUninstallString(productName)

        ' An empty string means no matching registry entry, and it is reported as success without
        ' prompting.
        If String.IsNullOrEmpty(uninstallString) Then
            Return True
        End If

        If MessageBox.Show("The product " & productName & " is already installed." & vbCrLf & "Do you want to remove it?", "Installation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then
            Return False
        End If

        startInfo.FileName = "msiexec.exe"
        ' The first 14 characters of the stored command are dropped and the rest follows /x, so a
        ' 20-character string gives /x plus its last 6 characters.
        startInfo.Arguments = "/x" & uninstallString.Substring(14, uninstallString.Length - 14)

        p.StartInfo = startInfo
        p.Start()

        ' ExitCode can only be read after the wait, and any nonzero code counts as failure.
        p.WaitForExit()

        Using p
            If p.ExitCode <> 0 Then
                Return False
            Else
                Return True
            End If
        End Using

    End Function

    Private Function GetUninstallString(ByVal productName As String) As String

        Dim codes() As String
        Dim uninstallString As String = ""
        Dim uninstallKey = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"

        Dim regKey As RegistryKey
        Dim regSubKey As RegistryKey
        Dim key As String
        Dim displayName As Object
        Dim i As Integer

        regKey = Registry.LocalMachine.OpenSubKey(uninstallKey)
        ' Without the Uninstall key, the empty string is returned, which RemoveProduct treats as
        ' nothing installed.
        If regKey Is Nothing Then Return uninstallString

        productName = productName.Replace("-", "")

        codes = regKey.GetSubKeyNames

        For i = 0 To codes.Length - 1

            key = codes(i)
            regSubKey = Registry.LocalMachine.OpenSubKey(uninstallKey & "\" & key)

            If regSubKey IsNot Nothing Then

                displayName = regSubKey.GetValue("DisplayName")

                If displayName IsNot Nothing Then
                    ' Hyphens and case are ignored, and a later matching entry with an uninstall string
                    ' overwrites an earlier one.
                    If displayName.ToString().Replace("-", "").ToUpper = productName.ToUpper Then
                        ' The default is the current result, so a match with no UninstallString
                        ' value keeps the earlier match's value.
                        uninstallString = regSubKey.GetValue("UninstallString", uninstallString).ToString()
                    End If
                End If

                regSubKey.Close()
            End If
        Next i

        If regKey IsNot Nothing Then
            regKey.Close()
        End If

        Return uninstallString

    End Function

End Class
