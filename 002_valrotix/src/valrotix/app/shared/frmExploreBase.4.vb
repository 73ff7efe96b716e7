Namespace valrotix.app.[shared]
Partial Public Class frmExploreBase
    Inherits valrotix.[shared].win.frmMax

    Private Property CurrentIndex() As Integer
        Get
            Return _selectedIndex
        End Get
        Set(ByVal value As Integer)
            _selectedIndex = value
            UpdateToolbarButtons()
        End Set
    End Property

    Public Property CurrentPath() As String
        Get
            ' An index outside the history, such as -1 on an empty list, reads as an empty path.
            If (CurrentIndex < 0) Or (CurrentIndex > _history.Count - 1) Then
                Return String.Empty
            End If
            Return CStr(_history(CurrentIndex))
        End Get
        Set(ByVal value As String)
            Dim cmb As Infragistics.Win.UltraWinToolbars.ComboBoxTool
            Dim found As Integer
            Dim done As Boolean

            If value = CurrentPath Then
                Exit Property
            End If

            done = False
            For found = 0 To _history.Count - 1
                ' The loop does not stop at a match, so if several entries match without regard to
                ' case, the last one becomes current.
                If String.Compare(value, _history(found).ToString, True) = 0 Then
                    CurrentIndex = found
                    done = True
                End If
            Next

            If Not done Then
                For found = CurrentIndex + 1 To _history.Count - 2
                    _history.RemoveAt(_history.Count - 1)
                Next
                ' Add returns the new entry's index, and setting CurrentIndex also refreshes the
                ' toolbar buttons.
                CurrentIndex = _history.Add(value)
            End If

            cmb = CType(ultraToolbarsManager1.Toolbars("").Tools(""), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
            If cmb IsNot Nothing Then
                cmb.Text = value
            End If
            Me.Text = value
            ShowPathContents(value, True, True)
        End Set
    End Property

End Class
End Namespace
