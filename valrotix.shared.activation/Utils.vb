Imports System.Runtime.InteropServices

Namespace Global.valrotix.shared.portable
    ''' <summary>
    ''' Window helpers over user32; where user32 isn't there they do nothing and return False.
    ''' </summary>
    Public Class Utils

        ''' <summary>
        ''' Each value reaches user32 as the integer nCmdShow; Show is the only one defined here.
        ''' </summary>
        Public Enum ShowWindowCommands
            Show = 5
        End Enum

        ''' <summary>
        ''' The three private imports are reached only through the public wrappers, which run them
        ''' inside CallUser32.
        ''' </summary>
        <DllImport("user32.dll", EntryPoint:="ShowWindow")>
        Private Shared Function NativeShowWindow(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
        End Function

        <DllImport("user32.dll", EntryPoint:="SetForegroundWindow")>
        Private Shared Function NativeSetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
        End Function

        <DllImport("user32.dll", EntryPoint:="BringWindowToTop")>
        Private Shared Function NativeBringWindowToTop(ByVal hWnd As IntPtr) As Boolean
        End Function

        Public Shared Function ShowWindow(ByVal hWnd As IntPtr, ByVal nCmdShow As ShowWindowCommands) As Boolean
            ' The lambda delays the native call, so any failure to load or bind user32 is raised
            ' inside CallUser32's Try.
            Return CallUser32(Function() NativeShowWindow(hWnd, nCmdShow))
        End Function

        ''' <summary>
        ''' False can mean either that the call itself failed or that user32 is absent; callers
        ''' can't tell which.
        ''' </summary>
        Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
            Return CallUser32(Function() NativeSetForegroundWindow(hWnd))
        End Function

        Public Shared Function BringWindowToTop(ByVal hWnd As IntPtr) As Boolean
            Return CallUser32(Function() NativeBringWindowToTop(hWnd))
        End Function

        ''' <summary>
        ''' A missing library or a missing entry point becomes False; any other exception still
        ''' reaches the caller.
        ''' </summary>
        Private Shared Function CallUser32(ByVal f As Func(Of Boolean)) As Boolean
            Try
                Return f()
            Catch ex As DllNotFoundException
                Return False
            Catch ex As EntryPointNotFoundException
                Return False
            End Try
        End Function
    End Class
End Namespace
