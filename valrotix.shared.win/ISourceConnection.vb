''' <summary>
''' A source of tables and views to browse (frmDataBrowser): an adapter that reads one of them.
''' </summary>
Public Interface ISourceConnection
    Function GetDbDataAdapterTV(ByVal strTV As String) As Common.DbDataAdapter
End Interface
