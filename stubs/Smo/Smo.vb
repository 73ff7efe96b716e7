' Stand-in for SQL Server Management Objects (Microsoft.SqlServer.SqlManagementObjects: Server and
' ServerConnection), which fails under Mono; there is no SQL Server here either. Only the members
' SmoConnector calls: a connection's settings are kept, nothing connects.
Imports System.Data.SqlClient

Namespace Common
    Public Class ServerConnection
        Public Property ServerInstance As String
        Public Property LoginSecure As Boolean = True
        Public Property Login As String = ""
        Public Property Password As String = ""
        Public Property DatabaseName As String = ""

        Public Sub New(ByVal serverInstance As String)
            Me.ServerInstance = serverInstance
        End Sub

        Public Sub New(ByVal serverInstance As String, ByVal userName As String, ByVal password As String)
            Me.New(serverInstance)
            LoginSecure = False
            Login = userName
            Me.Password = password
        End Sub

        Public Sub New(ByVal sqlConnection As SqlConnection)
            Me.New(New SqlConnectionStringBuilder(sqlConnection.ConnectionString).DataSource)
        End Sub
    End Class
End Namespace

Namespace Smo
    Public Class Server
        Public ReadOnly Property ConnectionContext As Common.ServerConnection

        Public Sub New(ByVal serverConnection As Common.ServerConnection)
            ConnectionContext = serverConnection
        End Sub
    End Class
End Namespace
