Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs window code as a user would and answers the message boxes it shows, recording their text.
''' </summary>
Public Class UI
    Public Shared ReadOnly Messages As New List(Of String)
    ''' <summary>The button the next message boxes are answered with.</summary>
    Public Shared Answer As DialogResult = DialogResult.OK
    Private Shared WithEvents watcher As Timer

    ''' <summary>Runs act while message boxes are answered; returns the messages it raised.</summary>
    Public Shared Function Run(ByVal act As Action, Optional ByVal answerWith As DialogResult = DialogResult.OK) As List(Of String)
        Messages.Clear()
        Answer = answerWith
        If watcher Is Nothing Then watcher = New Timer() With {.Interval = 50}
        watcher.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            watcher.Stop()
        End Try
        Return New List(Of String)(Messages)
    End Function

    Private Shared Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(fi.GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>A left click at a point of a control, as the mouse gives it (move, press, release).</summary>
    Public Shared Sub Click(ByVal c As Control, ByVal p As Point)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)
        For Each name In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        Next
    End Sub

    ''' <summary>Clicks the header of a grid's row, which selects the row.</summary>
    Public Shared Sub ClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        Dim r As Rectangle = grid.GetRowDisplayRectangle(row, True)
        Click(grid, New Point(grid.RowHeadersWidth \ 2, r.Y + r.Height \ 2))
    End Sub

    ''' <summary>Shows a form and lets it handle its start-up messages.</summary>
    Public Shared Sub Show(ByVal f As Form)
        f.Show()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub
End Class
