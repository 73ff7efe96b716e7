Option Strict On
Option Explicit On


Namespace My
    Partial Friend Class MyApplication

        Public Shared Function ResolveEmbeddedAssembly(ByVal sender As Object, ByVal args As Object) As System.Reflection.Assembly
            If (CType(args, System.ResolveEventArgs).Name.Contains("")) Then

                Dim assemblyResource As System.IO.Stream
                Dim Byte_Arr As Byte()

                Dim assemblyResource_Name As String


                For Each assemblyResource_Name In System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceNames
                    If (assemblyResource_Name.EndsWith("")) Then

                        assemblyResource = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(assemblyResource_Name)

                        Byte_Arr = New Byte(CInt(assemblyResource.Length)) {}

                        assemblyResource.Read(Byte_Arr, 0, Byte_Arr.Length)
                        assemblyResource.Close()

                        ' The first matching resource is returned, so later resources are never
                        ' tried; an assembly loaded from bytes has no file location.
                        Return System.Reflection.Assembly.Load(Byte_Arr)
                    End If
                Next
            End If
            ' Returning Nothing leaves the load unresolved, so the runtime reports its normal
            ' failure.
            Return Nothing
        End Function

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            ' The main form comes from the shared activation library.
            Me.MainForm = Global.valrotix.shared.activation.frmActivate
        End Sub
    End Class
End Namespace
