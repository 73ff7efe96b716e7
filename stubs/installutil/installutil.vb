' Stand-in for the installer that runs an assembly's installers (installutil, or Windows Installer's
' custom actions), which can't be had here: Mono's installutil gives an installer no Context, and
' Mono's InstallContext keeps the / in a key and lowercases the value, and its Installer.Install and
' Commit raise none of the installer's steps. It loads each assembly named on its command line,
' creates each RunInstaller(True) installer in it, gives it an InstallContext with the other
' arguments (/key=value: key and value as given) and runs Install, then Commit, with their
' Before/After steps as an installer does.
Module InstallUtil
    Sub Main(ByVal args As String())
        Dim ctx As New InstallContext()
        For Each arg As String In Array.FindAll(args, Function(a) Not File.Exists(a))
            Dim kv As String() = arg.TrimStart("/"c, "-"c).Split(New Char() {"="c}, 2)
            ctx.Parameters(kv(0)) = If(kv.Length > 1, kv(1), "")
        Next
        For Each path As String In Array.FindAll(args, Function(a) File.Exists(a))
            For Each t As Type In Assembly.LoadFrom(path).GetTypes()
                Dim ri = CType(Attribute.GetCustomAttribute(t, GetType(RunInstallerAttribute)), RunInstallerAttribute)
                If ri IsNot Nothing AndAlso ri.RunInstaller AndAlso GetType(Installer).IsAssignableFrom(t) Then
                    Dim inst As Installer = CType(Activator.CreateInstance(t), Installer)
                    inst.Context = ctx
                    Dim state As New Hashtable()
                    RaiseStep(inst, "OnBeforeInstall", state)
                    inst.Install(state)
                    RaiseStep(inst, "OnAfterInstall", state)
                    RaiseStep(inst, "OnCommitting", state)
                    inst.Commit(state)
                    RaiseStep(inst, "OnCommitted", state)
                End If
            Next
        Next
    End Sub

    Private Sub RaiseStep(ByVal inst As Installer, ByVal name As String, ByVal state As IDictionary)
        GetType(Installer).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(inst, New Object() {state})
    End Sub
End Module
