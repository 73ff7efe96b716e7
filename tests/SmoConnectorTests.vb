Imports valrotix.shared.db

''' <summary>
''' ConnectServer leaves err as "" on success, and a password of " " gives LoginSecure True. A
''' Nothing server yields Nothing with a non-empty err, while BuildServerConnection takes server,
''' database and login from a connection string, with Integrated Security turning LoginSecure on.
''' </summary>
Public Class SmoConnectorTests

    <Fact>
    Public Sub ConnectServerSetsUpSqlOrIntegratedLoginAndReportsFailure()
        Dim err As String = Nothing
        Dim sc = SmoConnector.ConnectServer("srv", "db", "ann", "pw", err).ConnectionContext
        Assert.Equal("", err)
        Assert.Equal({"srv", "db", "ann", "pw"}, {sc.ServerInstance, sc.DatabaseName, sc.Login, sc.Password})
        Assert.False(sc.LoginSecure)
        Assert.True(SmoConnector.ConnectServer("srv", "db", "ann", " ", err).ConnectionContext.LoginSecure)
        Assert.Null(SmoConnector.ConnectServer(Nothing, "db", "ann", "pw", err))
        Assert.NotEmpty(err)
    End Sub

    <Fact>
    Public Sub BuildServerConnectionKeepsServerLoginAndDatabase()
        Dim sql = SmoConnector.BuildServerConnection("Data Source=srv;Initial Catalog=db;User ID=ann;Password=pw")
        Assert.Equal({"srv", "db", "ann", "pw"}, {sql.ServerInstance, sql.DatabaseName, sql.Login, sql.Password})
        Assert.False(sql.LoginSecure)
        Dim win = SmoConnector.BuildServerConnection("Data Source=srv;Initial Catalog=db;Integrated Security=True")
        Assert.Equal({"srv", "db"}, {win.ServerInstance, win.DatabaseName})
        Assert.True(win.LoginSecure)
    End Sub
End Class
