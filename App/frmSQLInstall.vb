' Runs an external setup program for the configured instance, shows progress while it runs, and
' records whether it succeeded. InitForm must be called first: it builds the arguments and setup
' path, then starts setup through InstallSQLServer. When the process exits, FinishInstall reads
' its exit code from the shared process field. On success it opens the firewall for paths read
' from the registry, sets Installed and closes the form.
Imports Microsoft.Win32
Imports System.IO

Partial Public Class frmSQLInstall
    ''' <summary>
    ''' Passed as setup's command line, and checked for ";uid=sa;" to decide whether SAPWD is set.
    ''' </summary>
    Private setupArguments As String
    Private instance_proc As Process
    Private instance_proc_startInfo As ProcessStartInfo
    Private sqlSetupPath As String
    ''' <summary>
    ''' Stays False unless setup exits with code 0, so callers read it after the form closes.
    ''' </summary>
    Public Installed As Boolean


    Public Sub New()

        InitializeComponent()

    End Sub

    Public Sub InitForm(ByVal f As frmSelect)

        Installed = False

        ' For an instance named X this gives "SERVER=X;Integrated Security=True", with ";uid=sa;"
        ' appended when server authentication is chosen.
        Dim connString As String = "SERVER=" & Utils.ProductInfomation.SQLInstanceName & ";Integrated Security=True"

        ' Server authentication adds the sa login; otherwise only the Windows login is used. Its
        ' password reaches setup in setup's environment (SAPWD), not on the command line.
        If f.rdbServerAuthentication.Checked Then

            connString = connString & ";uid=sa;"

        End If

        connString = connString & ""

        setupArguments = connString

        ' The location is appended with no separator, so it must start with its own path
        ' separator.
        sqlSetupPath = Application.StartupPath & Utils.ProductInfomation.SQLSetupLocation

        Me.InstallSQLServer()
    End Sub

    ''' <summary>
    ''' Does two lookups: the instance name maps to a value, and that value becomes a subkey whose
    ''' ODBCPATH is returned. Any failure gives an empty string.
    ''' </summary>
    Public Function GetInstancePath(ByVal instanceName As String) As String
        Dim instancePath As String = ""
        Dim keyPath As String = ""
        Dim key As RegistryKey = Nothing
        Try

            ' On 64-bit Windows the 32-bit registry view under WOW6432Node is read.
            If Environment.Is64BitOperatingSystem Then

                keyPath = keyPath & "\WOW6432Node"
            End If
            key = Registry.LocalMachine.OpenSubKey(keyPath & "", False)
            ' A missing key or value makes OpenSubKey or GetValue return Nothing, which throws
            ' here and yields an empty result; the open key is closed either way.
            instancePath = key.GetValue(instanceName).ToString()
            key.Close()

            ' The second key path is built from the result of the first lookup.
            key = Registry.LocalMachine.OpenSubKey(keyPath & "" & instancePath & "", False)
            instancePath = key.GetValue("ODBCPATH").ToString() & ""
            key.Close()


        Catch
            instancePath = ""
        Finally
            If key IsNot Nothing Then key.Close()
        End Try

        Return instancePath
    End Function

    ''' <summary>
    ''' Reads a single ODBCPATH value. The key is opened with write access, so being denied that
    ''' access also throws and yields an empty string.
    ''' </summary>
    Public Function GetSQLBrowserPath() As String
        Dim ServerPath As String = ""
        Dim keyPath As String = ""
        Dim key As RegistryKey = Nothing
        Try

            If Environment.Is64BitOperatingSystem Then
                keyPath = keyPath & "\WOW6432Node"
            End If

            key = Registry.LocalMachine.OpenSubKey(keyPath & "", True)
            ServerPath = key.GetValue("ODBCPATH").ToString() & ""
            key.Close()
        Catch
            ServerPath = ""
        Finally
            If key IsNot Nothing Then key.Close()
        End Try

        Return ServerPath
    End Function

    ''' <summary>
    ''' Exited is raised off the UI thread, so the call re-enters itself through Invoke before
    ''' touching any control.
    ''' </summary>
    Private Sub FinishInstall()
        If Me.InvokeRequired Then
            Me.Invoke(New Action(AddressOf FinishInstall))
        Else
            If instance_proc.ExitCode <> 0 Then
                Me.Installed = False
            Else
                Me.pbrStatus.Value = 100

                lblStatus.Text = "Preparing to install ..."

                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    ' Lets the status label repaint before the firewall calls hold the UI thread.
                    Application.DoEvents()
                    Me.lblStatus.Text = "START INSTALLATION PROCESS..."
                    ConfigureFirewall()
                End If

                Try
                    If Directory.Exists("") Then
                        Directory.Delete("")
                    End If
                Catch
                End Try

                Me.Installed = True
            End If

            ' Closes on failure as well, leaving the caller to check Installed.
            Me.Close()
        End If

    End Sub

    Private Sub InstallSQLServer()
        Try
            Directory.CreateDirectory(Application.StartupPath)

            instance_proc_startInfo = New ProcessStartInfo()
            instance_proc_startInfo.FileName = sqlSetupPath
            instance_proc_startInfo.Arguments = setupArguments
            ' The setting must be False for the EnvironmentVariables entries below to reach the
            ' child process.
            instance_proc_startInfo.UseShellExecute = False
            If setupArguments.Contains(";uid=sa;") Then instance_proc_startInfo.EnvironmentVariables("SAPWD") = Utils.password

            instance_proc = New Process()
            instance_proc.StartInfo = instance_proc_startInfo

            ' Exited, and so FinishInstall, fires only with this set.
            instance_proc.EnableRaisingEvents = True

            AddHandler instance_proc.Exited, New EventHandler(AddressOf instance_Exited)

            AddHandler instance_proc.ErrorDataReceived, New DataReceivedEventHandler(AddressOf instance_ErrorDataReceived)

            AddHandler instance_proc.OutputDataReceived, New DataReceivedEventHandler(AddressOf instance_OutputDataReceived)

            instance_proc.Start()

            Me.pbrStatus.Value = 1
        Catch ex As Exception
            ' A failed start leaves the form open with Installed still False.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub instance_ErrorDataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        Throw New Exception("Error: ")
    End Sub

    Private Sub instance_Exited(ByVal sender As Object, ByVal e As EventArgs)
        FinishInstall()
    End Sub

    Private Sub instance_OutputDataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        Throw New Exception("Output: ")
    End Sub

    ''' <summary>
    ''' Lets the instance and the SQL Browser through the Windows Firewall.
    ''' </summary>
    Private Sub ConfigureFirewall()
        ' Initialize comes before the AllowProgram calls and Uninitialize after them. The paths
        ' are registry values, or empty when a lookup failed.
        Dim policy As New FirewallPolicy
        policy.Initialize()
        policy.AllowProgram(GetInstancePath(Utils.ProductInfomation.SQLInstanceName))
        policy.AllowProgram(GetSQLBrowserPath())
        policy.Uninitialize()
    End Sub

    Private Sub tmInstall_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmInstall.Tick
        ' Adds one per tick up to 90, and FinishInstall jumps to 100. From 1, the bar reaches 90
        ' after 89 ticks and then holds.
        Dim isCompleted As Boolean = Me.pbrStatus.Value >= 90
        If Not isCompleted Then
            Me.pbrStatus.Value += 1
        End If
    End Sub
End Class
