''' <summary>
''' The settings of a view's grid (clsWinGrid.myCMain), e.g. HIDECOLS, AutoRowHt, sqlGrid, currview.
''' </summary>
Public Class clsWinConf
    Inherits clsConf
    Private ReadOnly oGrid As clsWinGrid

    Public Sub New(ByVal grid As clsWinGrid)
        oGrid = grid
    End Sub

    ''' <summary>
    ''' Fills the grid: with sql, myDS becomes its result and the grid shows its first table (with
    ''' blnBind; else the grid keeps what it shows); with "" the grid keeps its data. Then the
    ''' settings are shown, the caption (when given) heads the grid, and with blnFitWidth the
    ''' columns take the width of their text. strLayout and blnBands are kept as the settings
    ''' layout and bands.
    ''' </summary>
    Public Sub QuickConf(ByVal sql As String, ByVal blnBind As Boolean, ByVal strLayout As String, ByVal blnBands As Boolean, ByVal strCaption As String, ByVal blnFitWidth As Boolean)
        Item("layout") = strLayout
        Item("bands") = blnBands
        If sql <> "" Then
            Item("sqlGrid") = sql
            oGrid.myDS = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, sql)
            If blnBind Then oGrid.DataSource = oGrid.myDS.Tables(0)
        ElseIf blnBind AndAlso oGrid.DataSource Is Nothing AndAlso oGrid.myDS IsNot Nothing Then
            oGrid.DataSource = oGrid.myDS.Tables(0)
        End If
        If strCaption <> "" Then oGrid.myGrid.Text = strCaption
        oGrid.ApplyConf()
        If blnFitWidth Then oGrid.myGrid.AutoResizeColumns()
    End Sub

    ''' <summary>Takes the settings of an override (the attributes of its tag) over those the grid has.</summary>
    Public Sub ProcessOverRide(ByVal strXML As String)
        ReadXML(strXML)
    End Sub
End Class
