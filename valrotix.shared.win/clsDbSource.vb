Imports System.Data.Common
''' <summary>
''' A database connection as a source to browse: its tables and views, each read whole.
''' </summary>
Public Class clsDbSource
    Implements ISourceConnection
    Private ReadOnly conn As DbConnection

    Public Sub New(ByVal c As DbConnection)
        conn = c
    End Sub

    ''' <summary>The names of the database's tables and views (not the system's), in order.</summary>
    Public Function TableList() As List(Of String)
        Dim list As New List(Of String)
        For Each r As DataRow In SqlHelper.ExecuteDataset(conn, CommandType.Text, "select table_name from information_schema.tables where table_schema not in ('pg_catalog', 'information_schema') order by table_name").Tables(0).Rows
            list.Add(r(0))
        Next
        Return list
    End Function

    Public Function GetDbDataAdapterTV(ByVal strTV As String) As DbDataAdapter Implements ISourceConnection.GetDbDataAdapterTV
        Dim da As DbDataAdapter = DbProviderFactories.GetFactory(conn).CreateDataAdapter()
        da.SelectCommand = conn.CreateCommand()
        da.SelectCommand.CommandText = "select * from " & strTV
        Return da
    End Function
End Class
