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

    ''' <summary>
    ''' Shows the version parameters vx and vy on the tab "params" of oTab as the subcategory row
    ''' rSubCat defines them: a parameter with a name (vxname) shows its label (lblVX) with that name
    ''' and its combo (cmb_vxValue); one without a name, or without a subcategory, is hidden. A
    ''' fixed value (vxfixedvalue) is the parameter's value, which the version row rVMS (when given)
    ''' takes and which can't be changed; with blnEdit the other values can. The tab shows only with
    ''' a named parameter.
    ''' </summary>
    Public Sub HandleParams(ByVal rSubCat As DataRow, ByVal rVMS As DataRow, ByVal oTab As Infragistics.Win.UltraWinTabControl.UltraTabControl, ByVal blnEdit As Boolean)
        Dim tab As Infragistics.Win.UltraWinTabControl.UltraTab = oTab.Tabs("params")
        Dim blnAny As Boolean = False
        For Each p As String In New String() {"vx", "vy"}
            Dim lbl As Control = tab.TabPage.Controls.Find("lbl" & p, True)(0)
            Dim cmb As Control = tab.TabPage.Controls.Find("cmb_" & p & "Value", True)(0)
            Dim strName As String = If(rSubCat Is Nothing, "", myUtils.cStrTN(rSubCat(p & "name")))
            Dim strFixed As String = If(rSubCat Is Nothing, "", myUtils.cStrTN(rSubCat(p & "fixedvalue")))
            lbl.Text = strName
            lbl.Visible = strName <> ""
            cmb.Visible = strName <> ""
            If strFixed <> "" AndAlso rVMS IsNot Nothing Then rVMS(p & "value") = strFixed
            cmb.Enabled = blnEdit AndAlso strFixed = ""
            blnAny = blnAny OrElse strName <> ""
        Next
        tab.Visible = blnAny
    End Sub
End Module
