Namespace Global.valrotix.shared.portable
    ''' <summary>Helpers for texts that go into XML.</summary>
    Public Class XMLUtils
        ''' <summary>The text with the characters XML reserves written as entities, for an attribute value.</summary>
        Public Shared Function ReplaceSpecialChars(ByVal s As String) As String
            Return System.Security.SecurityElement.Escape(s)
        End Function
    End Class

    ''' <summary>Helpers for file paths.</summary>
    Public Class myPathUtils
        ''' <summary>The path of strFile relative to the folder strDir (with ".." where it lies outside).</summary>
        Public Shared Function RelativePathTo(ByVal strDir As String, ByVal strFile As String) As String
            Dim root As New Uri(IO.Path.GetFullPath(strDir).TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar)
            Dim rel As String = Uri.UnescapeDataString(root.MakeRelativeUri(New Uri(IO.Path.GetFullPath(strFile))).ToString())
            Return rel.Replace("/"c, IO.Path.DirectorySeparatorChar)
        End Function
    End Class
End Namespace
