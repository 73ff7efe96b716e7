''' <summary>
''' Helpers of the specification versions and their standard specifications.
''' </summary>
Public Module VMSUtils
    ''' <summary>
    ''' How a standard specification is written: its number, then its part and whether it is an
    ''' amendment, e.g. "IS 1786", True and "2" give "IS 1786 Part 2 (Amendment)".
    ''' </summary>
    Public Function CalcWriteAs(ByVal strSpecNum As String, ByVal blnAmendment As Boolean, ByVal strPart As String) As String
        Dim s As String = Trim(strSpecNum)
        If Trim(strPart) <> "" Then s &= " Part " & Trim(strPart)
        If blnAmendment Then s &= " (Amendment)"
        Return s
    End Function
End Module
