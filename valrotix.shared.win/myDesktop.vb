''' <summary>
''' The desktop's handler of documents and links (mailto:, http:). Mono's shell execute opens
''' neither, so off Windows they go to xdg-open, found through PATH.
''' </summary>
Public Module myDesktop
    ''' <summary>Opens the document or link with the desktop's handler.</summary>
    Public Function Open(ByVal target As String) As Process
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return Process.Start(target)
        Return Process.Start(New ProcessStartInfo("xdg-open", """" & target.Replace("\", "\\").Replace("""", "\""") & """") With {.UseShellExecute = False})
    End Function
End Module
