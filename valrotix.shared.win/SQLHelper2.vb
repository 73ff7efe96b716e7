Imports System.Data.Common
Imports System.Text.RegularExpressions
''' <summary>
''' Writes the changes of a table back to the database table its select reads.
''' </summary>
Public Class SQLHelper2
    ''' <summary>
    ''' Inserts, updates and deletes the changed rows of dt in the table that sqlSelect reads from,
    ''' keyed by idField (the table's primary key when ""); a new row gets its id back. Every row
    ''' saved is then unchanged. With refill the rows are read anew by sqlSelect. Returns the number
    ''' of rows saved.
    ''' </summary>
    Public Shared Function SaveResults(ByVal dt As DataTable, ByVal sqlSelect As String, Optional ByVal oTrans As DbTransaction = Nothing, Optional ByVal refill As Boolean = False, Optional ByVal idField As String = "") As Integer
        ' The shared application connection is used; NewCommand opens it when it isn't open and
        ' nothing here closes it.
        Dim conn As DbConnection = myApp.dbConn
        ' The table is the first word after "from", e.g. "select * from Orders o" gives "Orders";
        ' with no match it is "".
        Dim strTable As String = Regex.Match(sqlSelect, "\bfrom\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        ' Without an idField, the key column is read from the PostgreSQL catalogs; ExecuteScalar
        ' keeps only the first column returned.
        If idField = "" Then idField = myUtils.cStrTN(Scalar(conn, oTrans, "select a.attname from pg_index i join pg_attribute a on a.attrelid = i.indrelid and a.attnum = any(i.indkey) where i.indisprimary and i.indrelid = cast(@p0 as regclass)", strTable))
        Dim cols As New List(Of String)
        ' The name is lowercased to match how information_schema stores unquoted names; only
        ' columns also in dt, other than the key, are kept.
        Using cmd As DbCommand = NewCommand(conn, oTrans, "select column_name from information_schema.columns where table_name = @p0", strTable.ToLower)
            Using rd As DbDataReader = cmd.ExecuteReader()
                While rd.Read()
                    If dt.Columns.Contains(rd.GetString(0)) AndAlso Not String.Equals(rd.GetString(0), idField, StringComparison.OrdinalIgnoreCase) Then cols.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Dim n As Integer = 0
        ' Select returns an array of only the added, modified and deleted rows, so AcceptChanges
        ' inside the loop can't disturb the enumeration.
        For Each r As DataRow In dt.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
            Dim vals As New List(Of Object), sql As String
            Select Case r.RowState
                Case DataRowState.Added
                    ' Null columns are left out so the database fills its defaults. With cols
                    ' {name, qty}, a null qty and a null id, this builds "insert into t (name)
                    ' values (@p0)".
                    Dim ins As List(Of String) = cols.Where(Function(c) Not IsDBNull(r(c))).ToList
                    If Not IsDBNull(r(idField)) Then ins.Insert(0, idField)
                    vals.AddRange(ins.Select(Function(c) r(c)))
                    sql = "insert into " & strTable & " (" & String.Join(", ", ins) & ") values (" & String.Join(", ", ins.Select(Function(c, i) "@p" & i)) & ")"
                    ' When no value is set, "default values" keeps the insert valid.
                    If ins.Count = 0 Then sql = "insert into " & strTable & " default values"
                    ' The returning clause hands back the key the database assigned, which is
                    ' written into the row.
                    r(idField) = Scalar(conn, oTrans, sql & " returning " & idField, vals.ToArray)
                Case DataRowState.Modified
                    vals.AddRange(cols.Select(Function(c) r(c)))
                    vals.Add(r(idField))
                    ' Every column is written, changed or not. Two columns a and b give "set a =
                    ' @p0, b = @p1 where id = @p2".
                    sql = "update " & strTable & " set " & String.Join(", ", cols.Select(Function(c, i) c & " = @p" & i)) & " where " & idField & " = @p" & cols.Count
                    Scalar(conn, oTrans, sql, vals.ToArray)
                Case DataRowState.Deleted
                    ' A deleted row's current values can't be read, so its key comes from the
                    ' Original version.
                    Scalar(conn, oTrans, "delete from " & strTable & " where " & idField & " = @p0", r(idField, DataRowVersion.Original))
            End Select
            ' A deleted row leaves dt here, and the others become Unchanged; n counts statements
            ' run, not rows the database changed.
            r.AcceptChanges()
            n += 1
        Next
        If refill Then
            dt.Clear()
            ' The refill is read by SqlHelper.ExecuteDataset on the same connection, without
            ' oTrans.
            dt.Merge(SqlHelper.ExecuteDataset(conn, CommandType.Text, sqlSelect).Tables(0))
            dt.AcceptChanges()
        End If
        Return n
    End Function

    Private Shared Function NewCommand(ByVal conn As DbConnection, ByVal oTrans As DbTransaction, ByVal sql As String, ByVal ParamArray vals() As Object) As DbCommand
        If conn.State <> ConnectionState.Open Then conn.Open()
        Dim cmd As DbCommand = conn.CreateCommand()
        cmd.Transaction = oTrans
        cmd.CommandText = sql
        For i As Integer = 0 To vals.Length - 1
            Dim p As DbParameter = cmd.CreateParameter()
            p.ParameterName = "p" & i
            p.Value = vals(i)
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Updates and deletes also go through here; their scalar result is ignored.
    ''' </summary>
    Private Shared Function Scalar(ByVal conn As DbConnection, ByVal oTrans As DbTransaction, ByVal sql As String, ByVal ParamArray vals() As Object) As Object
        Using cmd As DbCommand = NewCommand(conn, oTrans, sql, vals)
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Class
