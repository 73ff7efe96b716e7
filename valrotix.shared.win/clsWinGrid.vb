Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' The grid of a view (clsWinView.mainGrid): its data set (myDS), what it shows (DataSource), its
''' settings (myCMain), and how its rows are edited and saved.
''' </summary>
Public Class clsWinGrid
    Private WithEvents mGrid As UltraGrid
    Public myDS As DataSet
    Public myCMain As clsWinConf
    Private strHighlight As String = ""
    ''' <summary>Per band: the table its rows are saved to and its id field (PrepEdit); the columns not to be edited.</summary>
    Private bandTable As New Dictionary(Of Integer, String), bandID As New Dictionary(Of Integer, String), noEdit As New List(Of String)
    Private WithEvents btnDel As Control, btnAddEnt As Control
    Private strEntXML As String = ""
    ''' <summary>The column that ticks the rows to keep (ReverseTick), the one column of an eForm grid the user edits.</summary>
    Private Const TickField As String = "sysincl"
    Private blnFormEdit As Boolean

    Public Sub New()
        myCMain = New clsWinConf(Me)
    End Sub

    Public Sub SetGrid(ByVal grid As UltraGrid)
        mGrid = grid
    End Sub

    Public ReadOnly Property myGrid() As UltraGrid
        Get
            Return mGrid
        End Get
    End Property

    ''' <summary>What the grid shows: a table or view of myDS.</summary>
    Public Property DataSource() As Object
        Get
            Return mGrid.DataSource
        End Get
        Set(ByVal value As Object)
            mGrid.DataSource = value
            ApplyConf()
        End Set
    End Property

    Public Property ActiveRow() As UltraGridRow
        Get
            Return mGrid.ActiveRow
        End Get
        Set(ByVal value As UltraGridRow)
            mGrid.ActiveRow = value
        End Set
    End Property

    ''' <summary>Reads the rows of the view's select (the setting sqlGrid) into myDS, not yet shown.</summary>
    Public Sub Initialize(ByVal oParams As Object)
        myDS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, myUtils.cStrTN(myCMain("sqlGrid")))
    End Sub

    ''' <summary>Shows the first table of ds (of the view's select when Nothing) in the grid; with activeIndex 0 or more that row becomes the active one.</summary>
    Public Sub BindView(ByVal ds As DataSet, ByVal oParams As Object, ByVal activeIndex As Integer)
        If ds Is Nothing Then Initialize(oParams) Else myDS = ds
        DataSource = myDS.Tables(0)
        If activeIndex >= 0 AndAlso activeIndex < mGrid.Rows.Count Then ActiveRow = mGrid.Rows(activeIndex)
    End Sub

    ''' <summary>Gives the columns the width of their text; with blnAll also of their headers.</summary>
    Public Sub Genwidth(ByVal oBand As Object, ByVal blnAll As Boolean)
        mGrid.AutoResizeColumns(If(blnAll, DataGridViewAutoSizeColumnsMode.AllCells, DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader))
    End Sub

    ''' <summary>
    ''' Heads the columns by "field|caption" pairs (comma separated); with blnHideOthers the other
    ''' columns are hidden. Kept in the settings (MAPCOLS, MAPHIDE), they hold for columns to come.
    ''' </summary>
    Public Sub MapCols(ByVal band As Integer, ByVal blnHideOthers As Boolean, ByVal strMap As String)
        myCMain("MAPCOLS") = strMap
        myCMain("MAPHIDE") = blnHideOthers
        ApplyConf()
    End Sub

    ''' <summary>Colours the rows whose field is true.</summary>
    Public Sub HighlightRows(ByVal strField As String)
        strHighlight = strField
        mGrid.Invalidate()
    End Sub

    ''' <summary>
    ''' Prepares the grid for editing: each BAND of strXML names the TABLE its rows are saved to and
    ''' its IDFIELD; a COL with NOEDIT="1" lists columns (KEY, comma separated) not to be edited.
    ''' eGrid edits in the grid, eForm through a form (the grid is read-only but for its tick
    ''' column, sysincl); btnDelete deletes the selected rows.
    ''' </summary>
    Public Sub PrepEdit(ByVal strXML As String, ByVal btnAdd As Control, ByVal btnDelete As Control, ByVal btnEdit As Control, ByVal editType As EnumEditType)
        Dim doc As New Xml.XmlDocument
        doc.LoadXml("<X>" & strXML & "</X>")
        For Each b As Xml.XmlElement In doc.DocumentElement.SelectNodes("BAND")
            Dim i As Integer = CInt(myUtils.cValTN(b.GetAttribute("INDEX")))
            bandTable(i) = b.GetAttribute("TABLE")
            bandID(i) = b.GetAttribute("IDFIELD")
            For Each c As Xml.XmlElement In b.SelectNodes("COL[@NOEDIT='1']")
                noEdit.AddRange(c.GetAttribute("KEY").Split(","c))
            Next
        Next
        btnDel = btnDelete
        blnFormEdit = editType <> EnumEditType.eGrid
        ApplyConf()
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel.Click
        mGrid.DeleteSelectedRows(True)
    End Sub

    ''' <summary>
    ''' Saves the changed rows of the band to its table (PrepEdit), over the rows strWhere selects
    ''' (e.g. "itemvmsid=5"); new rows first take the field = value pairs of strWhere. With a tick
    ''' column, a ticked row without an id is added, and an unticked one with an id is deleted from
    ''' the table and stays listed without its id.
    ''' </summary>
    Public Sub SaveChanges(ByVal band As Integer, ByVal strWhere As String, ByVal oTrans As Common.DbTransaction)
        Dim dt As DataTable = myDS.Tables(band)
        If dt.Columns.Contains(TickField) Then
            For Each r As DataRow In dt.Select()
                Dim blnTick As Boolean = myUtils.cBoolTN(r(TickField)), id As Object = r(bandID(band))
                If blnTick AndAlso IsDBNull(id) Then
                    r.AcceptChanges()
                    r.SetAdded()
                ElseIf Not blnTick Then
                    If Not IsDBNull(id) Then SqlHelper.ExecuteNonQuery(myApp.dbConn, CommandType.Text, "delete from " & bandTable(band) & " where " & bandID(band) & " = @id", New Npgsql.NpgsqlParameter("id", id))
                    r(bandID(band)) = DBNull.Value
                    r.AcceptChanges()
                End If
            Next
        End If
        For Each cond As String In Split(LCase(strWhere), " and ")
            Dim kv() As String = cond.Split("="c)
            If kv.Length = 2 AndAlso dt.Columns.Contains(kv(0).Trim) Then
                For Each r As DataRow In dt.Select("", "", DataViewRowState.Added)
                    r(kv(0).Trim) = kv(1).Trim
                Next
            End If
        Next
        SQLHelper2.SaveResults(dt, "select * from " & bandTable(band) & " where " & strWhere, oTrans, False, bandID(band))
    End Sub

    ''' <summary>
    ''' Records an error on the grid's form for each row whose field is empty, or (when given) below
    ''' strMin or above strMax; strMsg, when given, is its message.
    ''' </summary>
    Public Sub CheckValid(ByVal strField As String, ByVal strMin As String, ByVal strMax As String, ByVal strMsg As String, ByVal oTab As Object)
        Dim f As frmMax = TryCast(mGrid.FindForm(), frmMax)
        If f Is Nothing OrElse myDS Is Nothing Then Return
        For Each r As DataRow In myDS.Tables(0).Select()
            Dim v As Object = r(strField)
            If myUtils.cStrTN(v).Trim = "" OrElse (strMin <> "" AndAlso myUtils.cValTN(v) < Val(strMin)) OrElse (strMax <> "" AndAlso myUtils.cValTN(v) > Val(strMax)) Then
                f.myWinForms.AddError(mGrid, If(strMsg <> "", strMsg, "Please enter a valid " & strField), oTab, strField, r)
            End If
        Next
    End Sub

    ''' <summary>The values of idField of the band's rows (those strFilter selects, when given) as a table of one column.</summary>
    Public Function IDTable(ByVal band As Integer, ByVal idField As String, ByVal strFilter As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add(idField, myDS.Tables(band).Columns(idField).DataType)
        For Each r As DataRow In myDS.Tables(band).Select(strFilter)
            dt.Rows.Add(r(idField))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Makes the grid a list of entities of one kind (strXML, e.g. &lt;SYS ID="custid"/&gt;):
    ''' btnAddNew adds those the user selects (the application's AdvancedSelect) that it lacks.
    ''' </summary>
    Public Sub PrepEntSelect(ByVal strXML As String, ByVal oParams As Object, ByVal btnEdit As Control, ByVal btnAddNew As Control, ByVal blnSingle As Boolean)
        strEntXML = strXML
        btnAddEnt = btnAddNew
    End Sub

    Private Sub btnAddEnt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddEnt.Click
        Dim id As String = myData.VarBag(strEntXML)("ID")
        Dim rows() As DataRow = myApp.AdvancedSelect(strEntXML, True, Nothing, Nothing, "")
        If rows Is Nothing Then Return
        Dim dt As DataTable = myDS.Tables(0)
        For Each r As DataRow In rows
            If dt.Select(id & " = " & CLng(r(id))).Length = 0 Then myUtils.CopyOneRow(r, dt, -1, False, "", 0, "", 0)
        Next
    End Sub

    ''' <summary>Shows the settings of myCMain on the grid: HIDECOLS hides the columns it lists, MAPCOLS heads them (MapCols), AutoRowHt fits the rows to their text.</summary>
    Friend Sub ApplyConf()
        Dim map As New clsCollecString(Of String)
        For Each pair As String In myUtils.cStrTN(myCMain("MAPCOLS")).Split(","c)
            If pair.Contains("|") Then map(pair.Split("|"c)(0).Trim) = pair.Split("|"c)(1)
        Next
        For Each c As DataGridViewColumn In mGrid.Columns
            c.Visible = Not myUtils.IsInList(c.DataPropertyName, myUtils.cStrTN(myCMain("HIDECOLS")).Split(","c)) AndAlso (map.ContainsKey(c.DataPropertyName) OrElse Not myUtils.cBoolTN(myCMain("MAPHIDE")))
            If map.ContainsKey(c.DataPropertyName) Then c.HeaderText = map(c.DataPropertyName)
            c.ReadOnly = noEdit.Contains(c.DataPropertyName, StringComparer.OrdinalIgnoreCase) OrElse (blnFormEdit AndAlso Not String.Equals(c.DataPropertyName, TickField, StringComparison.OrdinalIgnoreCase))
        Next
        mGrid.AutoSizeRowsMode = If(myUtils.cBoolTN(myCMain("AutoRowHt")), DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
    End Sub

    Private Sub mGrid_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles mGrid.DataBindingComplete
        ApplyConf()
    End Sub

    Private Sub mGrid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles mGrid.CellFormatting
        If strHighlight = "" OrElse e.RowIndex < 0 OrElse e.RowIndex >= mGrid.Rows.Count Then Return
        Dim r As DataRow = myUtils.RowOf(mGrid.Rows(e.RowIndex))
        If r IsNot Nothing AndAlso r.Table.Columns.Contains(strHighlight) AndAlso myUtils.cBoolTN(r(strHighlight)) Then e.CellStyle.BackColor = Color.LightGreen
    End Sub
End Class
