Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' The grid of a view (clsWinView.mainGrid): its data set (myDS), what it shows (DataSource) and
''' its settings (myCMain).
''' </summary>
Public Class clsWinGrid
    Private WithEvents mGrid As UltraGrid
    Public myDS As DataSet
    Public myCMain As clsWinConf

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

    ''' <summary>Shows the settings of myCMain on the grid's columns and rows: HIDECOLS hides the columns it lists, AutoRowHt fits the rows to their text.</summary>
    Friend Sub ApplyConf()
        For Each c As DataGridViewColumn In mGrid.Columns
            c.Visible = Not myUtils.IsInList(c.DataPropertyName, myUtils.cStrTN(myCMain("HIDECOLS")).Split(","c))
        Next
        mGrid.AutoSizeRowsMode = If(myUtils.cBoolTN(myCMain("AutoRowHt")), DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
    End Sub

    Private Sub mGrid_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles mGrid.DataBindingComplete
        ApplyConf()
    End Sub
End Class
