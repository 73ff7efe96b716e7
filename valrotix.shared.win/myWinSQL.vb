''' <summary>
''' Binds a form's controls to the columns of its table.
''' </summary>
Public Module myWinSQL
    ''' <summary>
    ''' Binds each control named txt_, chk_ or cmb_ and a column name (any case) to that column of
    ''' the table strT of ds: a text box by its text, a check box by its tick (a number column
    ''' holds 1 or 0), a combo by its value. Changes reach the row as they are made.
    ''' </summary>
    Public Sub BindControls(ByVal frm As Control, ByVal ds As DataSet, ByVal strT As String)
        Dim dt As DataTable = ds.Tables(strT)
        For Each c As Control In frm.Controls
            Dim i As Integer = c.Name.IndexOf("_")
            Dim strPre As String = LCase(Left(c.Name, Math.Max(i, 0)))
            If myUtils.IsInList(strPre, "txt", "chk", "cmb") AndAlso dt.Columns.Contains(c.Name.Substring(i + 1)) Then
                Dim col As DataColumn = dt.Columns(c.Name.Substring(i + 1))
                Dim b As Binding
                c.DataBindings.Clear()
                If TypeOf c Is CheckBox Then
                    b = New Binding("Checked", ds, strT & "." & col.ColumnName, True, DataSourceUpdateMode.OnPropertyChanged)
                    AddHandler b.Format, Sub(s As Object, e As ConvertEventArgs) e.Value = myUtils.cBoolTN(e.Value)
                    If col.DataType IsNot GetType(Boolean) Then AddHandler b.Parse, Sub(s As Object, e As ConvertEventArgs) e.Value = IIf(e.Value, 1, 0)
                ElseIf strPre = "cmb" AndAlso c.GetType.GetProperty("Value") IsNot Nothing Then
                    b = New Binding("Value", ds, strT & "." & col.ColumnName, True, DataSourceUpdateMode.OnPropertyChanged)
                Else
                    b = New Binding("Text", ds, strT & "." & col.ColumnName, True, DataSourceUpdateMode.OnPropertyChanged)
                End If
                c.DataBindings.Add(b)
            End If
            If c.HasChildren Then BindControls(c, ds, strT)
        Next
    End Sub
End Module
