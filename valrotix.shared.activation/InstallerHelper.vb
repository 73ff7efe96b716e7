' Runs as an installer custom action that starts an executable after installation finishes and
' passes the install context's parameters on to it. OnAfterInstall resolves the executable path
' from the targetdir parameter, and LaunchApplication starts and raises the process. The shared
' helpers build the command string as /key=value pieces and drop any excluded keys. Any failure
' after install is logged to the install context and rethrown, so the install action fails.
Imports System.Reflection, System.Configuration.Install, System.IO, System.Windows.Forms, System.Text, System.Threading

<System.ComponentModel.RunInstaller(True)> _
Public Class InstallerHelper
    Inherits System.Configuration.Install.Installer

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not components Is Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region " Component Designer generated code "

    'Required by the Component Designer
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Installer overrides this method and we can add our own custom actions here
    Protected Overrides Sub OnAfterInstall(ByVal savedState As IDictionary)
        Try
            MyBase.OnAfterInstall(savedState)
            Dim filePath As String

            Dim fi As New FileInfo(Assembly.GetExecutingAssembly().Location)
            filePath = Me.Context.Parameters("targetdir")
            ' Path.Combine returns targetdir unchanged when it is absolute; a relative value
            ' resolves against the folder holding this assembly.
            filePath = Path.Combine(fi.DirectoryName, filePath)
            Trace.WriteLine("Installing Service : " & filePath)
            Me.LaunchApplication(filePath)

        Catch ex As Exception
            ' Logging before rethrowing keeps the cause in the install log.
            Me.Context.LogMessage(ex.ToString)
            Throw
        End Try
    End Sub

    Private Sub LaunchApplication(ByVal sPath As String)
        Dim args As String()
        Dim p As System.Diagnostics.Process
        Dim psi As System.Diagnostics.ProcessStartInfo

        psi = New System.Diagnostics.ProcessStartInfo(sPath)
        psi.WindowStyle = ProcessWindowStyle.Normal
        ' These are excluded keys, not arguments: context parameters named True or launchhost, in
        ' any case, are left off the command line.
        args = New String() {Boolean.TrueString, "launchhost"}
        psi.Arguments = ContextParametersToCommandArguments(Me.Context, args)
        Trace.WriteLine("Starting process : " & sPath & psi.Arguments)
        p = Process.Start(psi)
        Utils.ShowWindow(p.MainWindowHandle, Utils.ShowWindowCommands.Show)
        Utils.SetForegroundWindow(p.MainWindowHandle)
        Utils.BringWindowToTop(p.MainWindowHandle)
        Trace.WriteLine("Process responding : " & CStr(p.Responding))
        ' A true NOSTART parameter makes the installer block until the started program exits.
        If Me.Context.IsParameterTrue("NOSTART") Then
            p.WaitForExit()
        End If

    End Sub

    ' constructs command line arguments from a string dictionary containing context parameters 
    ''  ExcludeKeys means one or more parameters that are not passed on in the constructed command string
    Public Shared Function ContextParametersToCommandArguments(ByVal context As InstallContext, ByVal ExcludeKeys As String()) As String
        Dim sbArgs As StringBuilder
        Dim bKeycheck As Boolean
        Dim value As DictionaryEntry
        Dim key As String


        ' Lowercasing both the exclude list and each key makes matching case-insensitive; this
        ' rewrites the caller's array in place.
        ExcludeKeys = ToLower(ExcludeKeys)
        sbArgs = New StringBuilder
        For Each value In context.Parameters
            ' value is parameter name and inner value has actual value  
            bKeycheck = True
            key = CStr(value.Key)
            If ExcludeKeys IsNot Nothing AndAlso Array.IndexOf(ExcludeKeys, key.ToLower) >= 0 Then
                bKeycheck = False
            End If
            If bKeycheck Then
                ' Each kept parameter adds /key=value, e.g. key mode with value silent gives
                ' /mode=silent.
                AppendArgument(sbArgs, key, CStr(value.Value))
            End If
        Next
        Return sbArgs.ToString
    End Function

    Public Shared Function AppendArgument(ByVal sb As StringBuilder, ByVal Key As String, ByVal value As String) As StringBuilder
        sb.Append("/")
        sb.Append(Key)
        ' A Nothing value writes the bare switch /key with no equals sign.
        If Not value Is Nothing Then
            sb.Append("=")
            sb.Append(value)
        End If
        Return sb
    End Function

    Public Shared Function ToLower(ByVal Strings As String()) As String()
        Dim i As Integer
        ' A Nothing array passes through, which the caller treats as no exclusions.
        If Strings Is Nothing Then Return Strings
        For i = 0 To Strings.Length - 1
            Strings(i) = Strings(i).ToLower
        Next
        Return Strings
    End Function

    'Required by the Component Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub


#End Region


End Class
