Imports System.Data.Common
Imports Npgsql
''' <summary>
''' The base of the application object that the forms reach through IForm.oApp.
''' </summary>
Public Class clsApp
    ''' <summary>The program's database connection, opened from the connection string the program's settings hold.</summary>
    Public dbConn As DbConnection
    ''' <summary>The program's variables (appname, appcode, ...), looked up without regard to case.</summary>
    Public Vars As New clsCollecString(Of String)
    Public objAppExtender As New clsAppExtender
    Private mIDList As DataTable

    Public Sub New(ByVal connectionString As String)
        dbConn = New NpgsqlConnection(connectionString)
        dbConn.Open()
        Vars("appname") = "valrotix"
    End Sub

    ''' <summary>The entities of the program, one row each (systableid, idfield, allowgroups, selectviewkey, ...), read once.</summary>
    Public ReadOnly Property IDList() As DataTable
        Get
            If mIDList Is Nothing Then
                mIDList = New DataTable("systables")
                Using cmd As DbCommand = dbConn.CreateCommand()
                    cmd.CommandText = "select * from systables order by systableid"
                    mIDList.Load(cmd.ExecuteReader())
                End Using
            End If
            Return mIDList
        End Get
    End Property

    ''' <summary>The entity row of a systableid (a number) or of an id field (a name); Nothing when there is none.</summary>
    Public Function IDRow(ByVal key As Object) As DataRow
        For Each r As DataRow In IDList.Rows
            If IsNumeric(key) Then
                If CInt(r("systableid")) = CInt(key) Then Return r
            ElseIf String.Equals(CStr(r("idfield")), CStr(key), StringComparison.OrdinalIgnoreCase) Then
                Return r
            End If
        Next
        Return Nothing
    End Function
End Class
