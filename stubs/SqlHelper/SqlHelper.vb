' Stand-in for the SqlHelper data-access block (not served). It runs the given SQL on PostgreSQL
' through Npgsql, which takes SQL Server's place here, and rewrites only the SQL-Server-only syntax
' that the program's SQL uses: convert(varchar, x) and + between strings.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Npgsql

Public NotInheritable Class SqlHelper
    Private Sub New()
    End Sub

    ''' <summary>Runs the command; a command of several statements gives one table per statement.</summary>
    Public Shared Function ExecuteDataset(ByVal connection As DbConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As DbParameter()) As DataSet
        Dim ds As New DataSet()
        Using cmd As DbCommand = PrepareCommand(connection, commandType, commandText, commandParameters)
            Using da As New NpgsqlDataAdapter(CType(cmd, NpgsqlCommand))
                da.Fill(ds)
            End Using
        End Using
        Return ds
    End Function

    Public Shared Function ExecuteNonQuery(ByVal connection As DbConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As DbParameter()) As Integer
        Using cmd As DbCommand = PrepareCommand(connection, commandType, commandText, commandParameters)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function PrepareCommand(ByVal connection As DbConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As DbParameter()) As DbCommand
        If connection.State <> ConnectionState.Open Then connection.Open()
        Dim cmd As DbCommand = connection.CreateCommand()
        cmd.CommandType = commandType
        cmd.CommandText = If(commandType = CommandType.Text, Rewrite(commandText), commandText)
        If commandParameters IsNot Nothing Then cmd.Parameters.AddRange(commandParameters)
        Return cmd
    End Function

    ''' <summary>
    ''' convert(varchar, x) becomes cast(x as varchar), and a + with a string literal or such a cast
    ''' on either side becomes ||; for example 'Rev ' + convert(varchar,revnum) gives
    ''' 'Rev ' || cast(revnum as varchar).
    ''' </summary>
    Friend Shared Function Rewrite(ByVal sql As String) As String
        sql = Regex.Replace(sql, "\bconvert\s*\(\s*varchar\s*,\s*([^()]*?)\s*\)", "cast($1 as varchar)", RegexOptions.IgnoreCase)
        Dim str As String = "('[^']*'|cast\([^()]*? as varchar\))"
        sql = Regex.Replace(sql, str & "\s*\+", "$1 ||", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\+(\s*)" & str, "||$1$2", RegexOptions.IgnoreCase)
        Return sql
    End Function
End Class
