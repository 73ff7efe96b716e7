' Shows the tables of a DataSet in a read-only grid, with a tree of table names for picking which
' one to view. LoadDataSet takes a ready DataSet, while LoadTableList takes a connection and a
' list of names and fetches each table only when its node is first selected. Both loaders rebuild
' the tree and select its first node, which raises AfterSelect. That handler finds or fetches the
' table into mds and binds a DataView of it to the grid. Whether mTV is set decides which of the
' two ways it uses.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Public Class frmDataBrowser
    Inherits frmMax

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        InitForm()
        'Add any initialization after the InitializeComponent() call.

    End Sub
    Sub InitForm()
        myView.SetGrid(UltraGrid1)
        UltraTree1.ExpandAll()
    End Sub

    Private Sub FormatGrid(ByVal oUltrabase As Infragistics.Win.UltraWinGrid.UltraGrid)
        oUltrabase.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        oUltrabase.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        oUltrabase.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        oUltrabase.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        oUltrabase.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        oUltrabase.DisplayLayout.Override.RowSizing = RowSizing.AutoFree
    End Sub

    Public Function LoadDataSet(ByVal ds As DataSet) As Boolean
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return False
        mds = ds
        ' The tree pane is hidden when there is a single table, since there is nothing to choose.
        SplitContainer1.Panel1Collapsed = (ds.Tables.Count < 2)

        UltraTree1.Nodes.Clear()
        Dim dt As DataTable
        For Each dt In ds.Tables
            UltraTree1.Nodes.Add(dt.TableName)
        Next

        ' Selecting the first node raises AfterSelect to bind the grid, and the check above
        ' ensures that node exists.
        UltraTree1.Nodes(0).Selected = True
        Return True
    End Function

    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect
        Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = e.NewSelections.Item(0)

        Dim dt As DataTable = Nothing
        ' With no name list the DataSet was given in full, so the node key is looked up directly.
        If mTV Is Nothing Then
            dt = mds.Tables(node.Key)
        Else
            If Not mds.Tables.Contains(node.Key) Then
                Dim da As Data.Common.DbDataAdapter = mConn.GetDbDataAdapterTV(node.Key)
                Using dstmp As New DataSet
                    da.Fill(dstmp)
                    If dstmp.Tables.Count > 0 Then
                        dstmp.Tables(0).TableName = node.Key
                        ' A DataTable can belong to only one DataSet, so a copy is added rather
                        ' than the table still owned by dstmp.
                        mds.Tables.Add(dstmp.Tables(0).Copy)
                    End If
                End Using
            End If
            If mds.Tables.Contains(node.Key) Then
                dt = mds.Tables(node.Key)
            End If
        End If

        Dim dv As DataView = Nothing
        ' If the fetch returned no table, the grid is bound to Nothing and shows empty.
        If Not dt Is Nothing Then dv = New DataView(dt)
        UltraGrid1.DataSource = dv
        FormatGrid(UltraGrid1)

        UltraGrid1.Text = node.Key
    End Sub

    Private mTV As List(Of String)
    Private mConn As ISourceConnection
    Function LoadTableList(ByVal conn As ISourceConnection, ByVal TVList As List(Of String)) As Boolean
        If conn Is Nothing OrElse TVList Is Nothing OrElse TVList.Count = 0 Then Return False

        mds = New DataSet
        ' Setting the list switches AfterSelect to fetching each table once on demand and caching
        ' it in mds.
        mTV = TVList
        mConn = conn

        SplitContainer1.Panel1Collapsed = (mTV.Count < 2)

        UltraTree1.Nodes.Clear()
        For Each strTV As String In mTV
            UltraTree1.Nodes.Add(strTV)
        Next

        UltraTree1.Nodes(0).Selected = True
        Return True
    End Function

End Class
