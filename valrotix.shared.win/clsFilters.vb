''' <summary>
''' The filters of a view (clsWinView.ListFilts): the filter definitions the program has and the
''' values chosen for them (myFiltData).
''' </summary>
Public Class clsFilters
    Public myFiltData As New clsFiltData
End Class

''' <summary>
''' The filter definitions (filts: the rows of clientfilters, e.g. dispname, lookupsql, strenum,
''' displaymember) and the values chosen for them (vals: value1, value2, dispValue, opertype,
''' boundary, descrip), each value the child of its filter through clientfilterid (rFilterID).
''' </summary>
Public Class clsFiltData
    Private ds As New DataSet("filters"), filts As DataTable
    Public vals As DataTable, rFilterID As DataRelation

    Public Sub New()
        filts = myUtils.AddTable(ds, SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select * from clientfilters"), "filts", 0)
        filts.PrimaryKey = {filts.Columns("clientfilterid")}
        vals = ds.Tables.Add("vals")
        vals.Columns.Add("valueid", GetType(Integer)).AutoIncrement = True
        vals.PrimaryKey = {vals.Columns("valueid")}
        vals.Columns.Add("clientfilterid", filts.Columns("clientfilterid").DataType)
        vals.Columns.Add("value1", GetType(Object))
        vals.Columns.Add("value2", GetType(Object))
        vals.Columns.Add("boundary", GetType(Integer))
        For Each c As String In {"dispValue", "opertype", "descrip"}
            vals.Columns.Add(c, GetType(String))
        Next
        rFilterID = ds.Relations.Add("rFilterID", filts.Columns("clientfilterid"), vals.Columns("clientfilterid"))
    End Sub

    ''' <summary>The definition of the filter clientfilterid.</summary>
    Public Function GetFilterRow(ByVal id As Integer) As DataRow
        Return filts.Rows.Find(id)
    End Function

    ''' <summary>The value row valueid.</summary>
    Public Function GetValueRow(ByVal id As Integer) As DataRow
        Return vals.Rows.Find(id)
    End Function

    ''' <summary>Adds a new row of vals (made by vals.NewRow) to the values.</summary>
    Public Sub AddVal(ByVal r As DataRow)
        vals.Rows.Add(r)
    End Sub
End Class
