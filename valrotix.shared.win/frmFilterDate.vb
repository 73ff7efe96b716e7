' A dialog for building or editing one date value of a filter: an operator picked from a tree, one
' or two dates, and a boundary choice for ranges. PrepForm loads either the filter row (when
' adding) or an existing value row and its parent filter row, then fills the controls. The buttons
' either preset a range, cancel, or call DoDone, which writes the controls back into the value
' row. BuildDispValue turns the controls into readable text for the row's dispValue and descrip
' columns. The fields fr, vr and frmMode are set by PrepForm and read by the buttons and DoDone,
' so PrepForm must run first.
Imports Infragistics.Win.UltraWinTree

Friend Class frmFilterDate

    Friend Sub New()
        InitializeComponent()
    End Sub

    Friend Function PrepForm(ByRef pFilt As clsFilters, ByVal PrepMode As EnumfrmMode, ByVal prepIDX As Integer) As Boolean
        frmMode = PrepMode
        myView.ListFilts = pFilt


        ' Defaults to the "gt" node and today's dates; values from an existing row then overwrite
        ' these.
        UltraTree1.Nodes("gt").Selected = True
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        UltraComboEditor1.Clear()
        UltraComboEditor1.Items.Add(0, "Both Inclusive")
        UltraComboEditor1.Items.Add(1, "Exclude First")
        UltraComboEditor1.Items.Add(2, "Exclude Second")
        UltraComboEditor1.Items.Add(3, "Exclude Both")
        UltraComboEditor1.SelectedIndex = 0

        ' In add mode prepIDX identifies a filter row; otherwise it identifies a value row, whose
        ' filter row is reached through the rFilterID parent relation.
        If PrepMode = EnumfrmMode.acAddM Then
            fr = myView.ListFilts.myFiltData.GetFilterRow(prepIDX)
        Else
            vr = myView.ListFilts.myFiltData.GetValueRow(prepIDX)
            fr = vr.GetParentRow(myView.ListFilts.myFiltData.rFilterID)
        End If
        Me.Text = "Select " & fr.Item("dispname")

        If PrepMode <> EnumfrmMode.acAddM Then
            DateTimePicker1.Value = vr.Item("value1")
            DateTimePicker2.Value = vr.Item("Value2")
            ' The stored boundary is an index into the four combo items, in the order they were
            ' added.
            If vr.Item("boundary") IsNot DBNull.Value Then UltraComboEditor1.SelectedIndex = vr.Item("boundary")
            If vr.Item("opertype") IsNot DBNull.Value Then UltraTree1.GetNodeByKey(vr.Item("opertype")).Selected = True

            ' Also selects a top-level node whose key matches the stored operator while ignoring
            ' case.
            Dim NodeEnm As NodeEnumerator = UltraTree1.Nodes.GetEnumerator
            Dim atn As UltraTreeNode
            While NodeEnm.MoveNext
                atn = NodeEnm.Current
                If LCase(atn.Key) = LCase(vr.Item("opertype")) Then
                    atn.Selected = True
                    Exit While
                End If

            End While
        End If

        ' In remove mode the display text and description are rebuilt from the loaded values
        ' without waiting for the user.
        If PrepMode = EnumfrmMode.modeRemove Then
            vr.Item("dispValue") = BuildDispValue()
            vr.Item("Descrip") = fr.Item("Dispname") & " Is " & vr.Item("dispValue")
        End If

        PrepForm = True
    End Function

    Private Function BuildDispValue() As String
        BuildDispValue = ""
        If UltraTree1.SelectedNodes.Count <> 0 Then
            Dim selNode As String = UltraTree1.SelectedNodes(0).Key
            ' Only an inclusive "between" range gets friendly wording. A start date plus 7 days
            ' gives "Within a week of", plus 14 gives "Within two weeks". The 15th of one month
            ' through the 14th of the next gives "Within a month of", which is the range that
            ' button 6 sets.
            If LCase(selNode) = "btw" AndAlso UltraComboEditor1.SelectedIndex = 0 Then
                If (DateDiff(DateInterval.Day, CDate(DateTimePicker1.Value), CDate(DateTimePicker2.Value))) = 7 Then
                    BuildDispValue = "Within a week of " & DateTimePicker1.Value.ToShortDateString
                ElseIf (DateDiff(DateInterval.Day, CDate(DateTimePicker1.Value), CDate(DateTimePicker2.Value))) = 14 Then
                    BuildDispValue = "Within two weeks of " & DateTimePicker1.Value.ToShortDateString
                ElseIf DateAdd(DateInterval.Day, -1, (DateAdd(DateInterval.Month, 1, (CDate(DateTimePicker1.Value))))) = DateTimePicker2.Value Then
                    BuildDispValue = "Within a month of " & DateTimePicker1.Value.ToShortDateString
                End If
            End If

            ' Otherwise the text is the node caption without "..", then the first date, and for
            ' "btw" also " AND " and the second date.
            If BuildDispValue = "" Then
                BuildDispValue = Replace(UltraTree1.SelectedNodes(0).Text, "..", "")
                If Not DateTimePicker1.Value Is Nothing Then
                    BuildDispValue = BuildDispValue & " " & DateTimePicker1.Value.ToShortDateString
                End If
                If LCase(selNode) = "btw" Then
                    If Not DateTimePicker2.Value Is Nothing Then
                        BuildDispValue = BuildDispValue & " AND " & DateTimePicker2.Value.ToShortDateString
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Buttons 4 to 6 preset the week, two-week and month ranges that BuildDispValue recognises.
    ''' Button 1 cancels and button 2 saves and closes. Button 3 saves, then resets the form to add
    ''' another value to the same filter.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click, UltraButton2.Click, UltraButton3.Click, UltraButton4.Click, UltraButton5.Click, UltraButton6.Click
        Dim bt As Infragistics.Win.Misc.UltraButton = sender
        Select Case LCase(bt.Name)
            Case "ultrabutton4"
                UltraComboEditor1.SelectedIndex = 0
                UltraTree1.Nodes("btw").Selected = True
                DateTimePicker2.Value = DateAdd(DateInterval.Day, 7, CDate(DateTimePicker1.Value))
            Case "ultrabutton5"
                UltraComboEditor1.SelectedIndex = 0
                UltraTree1.Nodes("btw").Selected = True
                DateTimePicker2.Value = DateAdd(DateInterval.Day, 14, CDate(DateTimePicker1.Value))
            Case "ultrabutton6"
                UltraComboEditor1.SelectedIndex = 0
                UltraTree1.Nodes("btw").Selected = True
                DateTimePicker2.Value = DateAdd(DateInterval.Day, -1, (DateAdd(DateInterval.Month, 1, (CDate(DateTimePicker1.Value)))))
            Case "ultrabutton1"
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case "ultrabutton2"
                If DoDone() Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Case "ultrabutton3"
                If DoDone() Then
                    PrepForm(myView.ListFilts, EnumfrmMode.acAddM, fr.Item("clientfilterid"))
                End If
        End Select
    End Sub

    Private Function DoDone() As Boolean
        DoDone = False
        ' A new row is created only in add mode. When editing, the loaded row is changed in place.
        If frmMode = EnumfrmMode.acAddM Then
            vr = myView.ListFilts.myFiltData.vals.NewRow
        End If
        vr.Item("clientfilterid") = fr.Item("clientfilterid")
        If DateTimePicker1.Value Is Nothing Then
            vr.Item("value1") = DBNull.Value
        Else
            ' Dates are stored as text with an abbreviated month name, so the month name follows
            ' the current culture.
            vr.Item("value1") = Format(DateTimePicker1.Value, "yyyy-MMM-dd")
        End If
        If DateTimePicker2.Value Is Nothing Then
            vr.Item("value2") = DBNull.Value
        Else
            vr.Item("value2") = Format(DateTimePicker2.Value, "yyyy-MMM-dd")

        End If
        ' Falls back to "eq" when no tree node is selected.
        vr.Item("opertype") = "eq"
        If UltraTree1.SelectedNodes.Count > 0 Then vr.Item("opertype") = UltraTree1.SelectedNodes(0).Key
        vr.Item("boundary") = UltraComboEditor1.SelectedIndex
        vr.Item("dispValue") = BuildDispValue()
        vr.Item("descrip") = fr.Item("dispname") & " Is " & vr.Item("dispValue")
        ' Only new rows are added, because an edited row is already in the table.
        If frmMode = EnumfrmMode.acAddM Then myView.ListFilts.myFiltData.AddVal(vr)
        DoDone = True
    End Function


End Class
