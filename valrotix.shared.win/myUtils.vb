Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Conversions that take Nothing and DBNull (the TN), and helpers that copy and merge rows.
''' </summary>
Public Module myUtils
    ''' <summary>The number a value reads as; Nothing, DBNull and text that is no number give 0.</summary>
    Public Function cValTN(ByVal v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        If TypeOf v Is Boolean Then Return IIf(v, 1, 0)
        Return Val(v.ToString)
    End Function

    ''' <summary>The text of a value; Nothing and DBNull give "".</summary>
    Public Function cStrTN(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        Return v.ToString
    End Function

    ''' <summary>Whether a value is true: a non-zero number, True, or "true"; Nothing and DBNull give False.</summary>
    Public Function cBoolTN(ByVal v As Object) As Boolean
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        If TypeOf v Is Boolean Then Return v
        Dim b As Boolean
        If Boolean.TryParse(v.ToString, b) Then Return b
        Return cValTN(v) <> 0
    End Function

    ''' <summary>Whether the value is one of the list, compared as text without regard to case.</summary>
    Public Function IsInList(ByVal v As Object, ByVal ParamArray arrList() As Object) As Boolean
        For Each o As Object In arrList
            If String.Equals(cStrTN(v), cStrTN(o), StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    ''' <summary>The DataRow behind a grid row, a DataRowView or a DataRow; Nothing otherwise.</summary>
    Public Function RowOf(ByVal oRow As Object) As DataRow
        If TypeOf oRow Is UltraGridRow Then oRow = CType(oRow, UltraGridRow).ListObject
        If TypeOf oRow Is DataRowView Then Return CType(oRow, DataRowView).Row
        Return TryCast(oRow, DataRow)
    End Function

    ''' <summary>Adds the table of ds at index (its first table for 0) to dsTo under the name strT, as a copy.</summary>
    Public Function AddTable(ByVal dsTo As DataSet, ByVal ds As DataSet, ByVal strT As String, ByVal index As Integer) As DataTable
        Dim dt As DataTable = ds.Tables(index).Copy
        dt.TableName = strT
        If dsTo.Tables.Contains(strT) Then dsTo.Tables.Remove(strT)
        dsTo.Tables.Add(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Copies the fields of r into a new row of dt, those dt has by name, adds it at pos (-1 at the
    ''' end), sets the fields f1 and f2 (when named) to v1 and v2, and with accept takes it as
    ''' unchanged. Returns the new row.
    ''' </summary>
    Public Function CopyOneRow(ByVal r As DataRow, ByVal dt As DataTable, ByVal pos As Integer, ByVal accept As Boolean, ByVal f1 As String, ByVal v1 As Object, ByVal f2 As String, ByVal v2 As Object) As DataRow
        Dim nr As DataRow = dt.NewRow
        For Each c As DataColumn In r.Table.Columns
            If dt.Columns.Contains(c.ColumnName) AndAlso Not dt.Columns(c.ColumnName).ReadOnly Then nr(c.ColumnName) = r(c)
        Next
        If f1 <> "" Then nr(f1) = v1
        If f2 <> "" Then nr(f2) = v2
        If pos < 0 OrElse pos >= dt.Rows.Count Then dt.Rows.Add(nr) Else dt.Rows.InsertAt(nr, pos)
        If accept Then nr.AcceptChanges()
        Return nr
    End Function

    ''' <summary>
    ''' Copies into rTo the fields of rFrom that it has by name, but those listed in strSkip (comma
    ''' separated); with asChange the copy is a change of the row (a new row stays new, to be saved),
    ''' else the row is then taken as unchanged. strOnly, when given, limits the copy to the fields
    ''' it lists.
    ''' </summary>
    Public Sub MergeDataRow(ByVal rTo As DataRow, ByVal rFrom As DataRow, ByVal strSkip As String, ByVal asChange As Boolean, ByVal strOnly As String)
        For Each c As DataColumn In rFrom.Table.Columns
            If rTo.Table.Columns.Contains(c.ColumnName) AndAlso Not rTo.Table.Columns(c.ColumnName).ReadOnly _
                AndAlso Not IsInList(c.ColumnName, strSkip.Split(","c)) AndAlso (strOnly = "" OrElse IsInList(c.ColumnName, strOnly.Split(","c))) Then
                rTo(c.ColumnName) = rFrom(c)
            End If
        Next
        If Not asChange Then rTo.AcceptChanges()
    End Sub

    ''' <summary>Copies a saved row into the grid row showing it, which stays unchanged; no grid row, nothing to do.</summary>
    Public Sub MergeGridRow(ByVal gRow As UltraGridRow, ByVal r As DataRow)
        Dim rTo As DataRow = RowOf(gRow)
        If rTo IsNot Nothing Then MergeDataRow(rTo, r, "", False, "")
    End Sub

    ''' <summary>Marks the rows deleted.</summary>
    Public Sub DeleteRows(ByVal rows() As DataRow)
        For Each r As DataRow In rows
            r.Delete()
        Next
    End Sub
End Module
