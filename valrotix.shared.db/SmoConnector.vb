' Builds SQL Server management connection settings and never opens a connection itself.
' ConnectServer picks Windows or SQL login from separate arguments and reports failure through
' errormsg instead of throwing. BuildServerConnection reads the same choices from a connection
' string.
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Data.SqlClient
Imports valrotix.shared
Public Class SmoConnector
    Public Shared Function ConnectServer(ByVal serverName As String, ByVal dbname As String, ByVal username As String, ByVal password As String, ByRef errormsg As String) As Server
        Dim srv As Server = Nothing
        Try
            Dim sc As New Microsoft.SqlServer.Management.Common.ServerConnection(serverName.ToString())
            ' A blank or whitespace-only password selects integrated security, and the username is
            ' then ignored.
            If password.Trim().Length = 0 Then
                sc.LoginSecure = True
            Else
                sc.LoginSecure = False
                sc.Login = username
                sc.Password = password
            End If
            If dbname.Trim().Length > 0 Then
                sc.DatabaseName = dbname
            End If
            srv = New Server(sc)
            ' On failure srv stays Nothing and errormsg gets the exception message, so callers can
            ' check either one.
            errormsg = ""
        Catch ex As Exception
            errormsg = ex.Message
        End Try
        Return srv

    End Function
    Friend Shared Function BuildServerConnection(ByVal constr) As ServerConnection
        Dim sb As SqlConnectionStringBuilder
        Dim cn As SqlConnection
        Dim sc As ServerConnection
        sb = New SqlConnectionStringBuilder(constr)
        ' For example, "Data Source=db1;User ID=app;Password=x" has no integrated security, so it
        ' gives a SQL login as app on db1.
        If sb.IntegratedSecurity() Then
            cn = New SqlConnection(constr)
            sc = New Microsoft.SqlServer.Management.Common.ServerConnection(cn)
        Else
            sc = New Microsoft.SqlServer.Management.Common.ServerConnection(sb.DataSource(), sb.UserID(), sb.Password())
        End If
        ' InitialCatalog is empty when the string names no database.
        sc.DatabaseName = sb.InitialCatalog()
        Return sc
    End Function

End Class
