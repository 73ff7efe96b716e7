Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Helpers that work on the rows of the program's tables (Globals.myData).
''' </summary>
Public Class clsData
    ''' <summary>The attributes of a PARAMS tag as a bag, e.g. &lt;PARAMS itemid="12"/&gt; gives itemid = "12".</summary>
    Public Function VarBag(ByVal strXML As String) As clsConf
        Dim bag As New clsConf
        bag.ReadXML(strXML)
        Return bag
    End Function

    ''' <summary>The named fields of a row (a grid row, a DataRowView or a DataRow) as a bag; fields the row lacks are left out.</summary>
    Public Function VarBag(ByVal oRow As Object, ByVal arrFields() As String) As clsConf
        Dim bag As New clsConf
        Dim r As DataRow = myUtils.RowOf(oRow)
        If r Is Nothing Then Return bag
        For Each f As String In arrFields
            If r.Table.Columns.Contains(f) Then bag(f) = r(f)
        Next
        Return bag
    End Function

    ''' <summary>
    ''' Adds to dt, unticked, the rows of sql that it lacks (by idField), and ticks in tickField the
    ''' rows it had, so a grid shows all rows with those already taken ticked.
    ''' </summary>
    Public Sub ReverseTick(ByVal dt As DataTable, ByVal sql As String, ByVal idField As String, ByVal tickField As String)
        If Not dt.Columns.Contains(tickField) Then dt.Columns.Add(tickField, GetType(Boolean))
        Dim have As New HashSet(Of String)
        For Each r As DataRow In dt.Rows
            If r.RowState <> DataRowState.Deleted Then
                r(tickField) = True
                have.Add(r(idField).ToString)
            End If
        Next
        For Each r As DataRow In SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, sql).Tables(0).Rows
            If Not have.Contains(r(idField).ToString) Then myUtils.CopyOneRow(r, dt, -1, False, tickField, False, "", 0)
        Next
        dt.AcceptChanges()
    End Sub

    ''' <summary>Deletes the rows of dt whose idField is not among the idField values of dtIDs.</summary>
    Public Sub DeleteNotIncluded(ByVal dt As DataTable, ByVal dtIDs As DataTable, ByVal idField As String)
        Dim keep As New HashSet(Of String)
        For Each r As DataRow In dtIDs.Rows
            keep.Add(r(idField).ToString)
        Next
        myUtils.DeleteRows(dt.Select().Where(Function(r) Not keep.Contains(r(idField).ToString)).ToArray())
    End Sub
End Class
