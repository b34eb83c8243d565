Imports SQLDMO

''' <summary>
''' Connects the SQL-DMO server object of a DataAccessInfo with the arguments it is given, and keeps
''' those arguments in DataAccessInfo.Info, where the comparer and the forms read server and database.
''' </summary>
Public Class Connection

    ''' <summary>
    ''' Connects with the arguments and checks that the login may use the database. On success message
    ''' holds the text to show (FdSQLDMO.ConnectionVerifiedMessage), otherwise the reason. With
    ''' closeConnection False the server stays connected for the caller.
    ''' </summary>
    Public Shared Function ConnectionVerify(ByVal daInfo As DataAccessInfo, ByVal args As ConnectionArgs, ByRef message As String, ByVal closeConnection As Boolean) As Boolean
        daInfo.Info = args
        daInfo.Server.Name = args.ServerName
        FdSQLDMO.SetConnectionParameters(daInfo.Server, args.IsConnectionTrust, args.User, args.Password)
        Return FdSQLDMO.VerifyConnection(daInfo.Server, args.DatabaseName, message, closeConnection)
    End Function

    ''' <summary>
    ''' Connects the server with the arguments, unless it is connected already. False when the server
    ''' refuses.
    ''' </summary>
    Public Shared Function Connect(ByVal daInfo As DataAccessInfo, ByVal args As ConnectionArgs) As Boolean
        daInfo.Info = args
        ' ApplicationName is Nothing until the object is connected (as in FdSQLDMO.ProcessKill).
        If daInfo.Server.ApplicationName IsNot Nothing Then Return True
        FdSQLDMO.SetConnectionParameters(daInfo.Server, args.IsConnectionTrust, args.User, args.Password)
        Try
            daInfo.Server.Connect(args.ServerName)
        Catch ex As Runtime.InteropServices.COMException
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Connects both sides with the arguments each keeps in Info.
    ''' </summary>
    Public Shared Function ConnectServers(ByVal source As DataAccessInfo, ByVal destination As DataAccessInfo) As Boolean
        Return Connect(source, source.Info) AndAlso Connect(destination, destination.Info)
    End Function

    Public Shared Function GetDatabaseByName(ByVal server As SQLServer2, ByVal databaseName As String) As Database2
        Return CType(server.Databases.Item(databaseName), Database2)
    End Function

End Class
