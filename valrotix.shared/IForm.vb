''' <summary>
''' Contract for a form bound to a clsView. PrepForm sets the form up either from a view, a mode, an
''' index and optional XML, or from another IForm, and PrepFormRow sets it up from a DataRow. VSave
''' reports success as a Boolean. Properties expose the row, mode, caption and whether preparation
''' finished.
''' </summary>
Public Interface IForm
    ReadOnly Property myViewBase() As clsView
    Sub RefreshForm()
    Function PrepForm(ByRef oView As clsView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
    Function PrepFormRow(ByVal r As DataRow) As Boolean
    Function PrepForm(ByVal fp As IForm) As Boolean
    Function VSave() As Boolean
    Property frmIDX() As String
    Property myRow() As DataRowView
    Property fRow() As DataRow
    Property frmMode() As EnumfrmMode
    Property Caption() As String
    Property FormPrepared() As Boolean
    Function oApp() As clsApp
    Sub SendCommand(ByVal str1 As String)
    Sub DoEvents()
    Sub Dispose()
    Sub OnBeginQuit(ByVal sender As Object, ByVal e As System.EventArgs)
End Interface
