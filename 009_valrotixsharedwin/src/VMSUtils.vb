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

    ''' <summary>
    ''' Where a specification version is used: "" when nowhere, else how many bills of materials
    ''' hold it, e.g. "This version is used in 2 bills of materials."
    ''' </summary>
    Public Function GiveVMSUsage(ByVal itemvmsid As String) As String
        Dim n As Integer = CInt(SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select count(*) from itemvmsbom where childitemvmsid = @id", New Npgsql.NpgsqlParameter("id", CInt(myUtils.cValTN(itemvmsid)))).Tables(0).Rows(0)(0))
        If n = 0 Then Return ""
        Return "This version is used in " & n & IIf(n = 1, " bill of materials.", " bills of materials.")
    End Function
End Module
