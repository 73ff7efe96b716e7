''' <summary>
''' IWO exposes a DataRow, a DataSet and two tables; IViewer opens, closes and tracks a file and
''' zooms to extents.
''' </summary>
Public Interface IWO
    Property rPIDU() As DataRow
    Function dtCompRef() As DataTable
    Function ds() As DataSet
    Function dtParams() As DataTable


End Interface
Public Interface IViewer
    Function OpenFile(ByVal filename As String) As Object
    ReadOnly Property CurrFile() As String
    Function CloseFile() As Boolean
    Function DetachRequiredOnClose() As Boolean
    Sub zoom_extents()

End Interface
