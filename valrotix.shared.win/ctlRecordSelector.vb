''' <summary>
''' Navigates a zero-based row position over a DataTable, caching its row count when the table is
''' assigned and clamping the position to it. The four buttons move the position within that range,
''' and every actual move or table change goes through MoveRecord, which updates the "Record n of
''' total" label and raises OnRecordMove.
''' </summary>
Public Class ctlRecordSelector
    Public RowIndex As Integer = 0
    Public Event OnRecordMove(ByVal NewRowIndex As Integer)
    Private mdt As DataTable
    Private mTotalRows As Integer
    Public Property RecordDataTable() As DataTable
        Get
            RecordDataTable = mdt
        End Get
        Set(ByVal value As DataTable)
            If value Is Nothing Then
                mTotalRows = 0
            Else
                mTotalRows = value.Rows.Count
            End If
            Dim blchanged As Boolean = False
            If Not mdt Is value Then
                blchanged = True
            End If
            mdt = value
            ' With an empty or Nothing table mTotalRows is 0, so RowIndex becomes -1 and the label
            ' reads "Record 0 of 0"; with 5 rows an index of 7 becomes 4.
            If RowIndex > mTotalRows - 1 Then
                RowIndex = mTotalRows - 1
                blchanged = True
            ElseIf RowIndex < 0 And mTotalRows > 0 Then
                RowIndex = 0
                blchanged = True
            End If
            If blchanged Then
                MoveRecord()
            End If
        End Set
    End Property

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If RowIndex < mTotalRows - 1 Then
            RowIndex = mTotalRows - 1
            MoveRecord()
        End If
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' At the last row nothing moves and no event is raised.
        If RowIndex < mTotalRows - 1 Then
            RowIndex += 1
            MoveRecord()
        End If
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        If RowIndex > 0 Then
            RowIndex -= 1
            MoveRecord()
        End If
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If RowIndex > 0 Then
            RowIndex = 0
            MoveRecord()
        End If
    End Sub
    Private Sub MoveRecord()
        ' The label is one-based while the event passes the zero-based index.
        UltraTextEditor2.Text = "Record " & (RowIndex + 1) & " of " & mTotalRows
        RaiseEvent OnRecordMove(RowIndex)
    End Sub
End Class
