' Lists SQL Server instances and databases through SQL-DMO, and checks whether a login can reach a
' given database. The GetDBList overloads set up a SQL-DMO server for SQL or Windows
' authentication and hand it to the overload that takes a server object. VerifyConnection
' connects, calls IsDBUser and disconnects on each failure path. On success it stays connected
' only when closeConnection is False. Outcomes come back through the ByRef message text, and only
' COM errors from Connect become a False result.
Namespace DAC

    Partial Public Class FdSqlServer

        ''' <summary>
        ''' {0} is filled with the login and {1} with the database name in VerifyConnection.
        ''' </summary>
        Public Const AccessDeniedMessage As String = "Utente {0} non è presente sul DataBase {1}. Accesso negato"
        Public Const ConnectionVerifiedMessage As String = "Verifica Connessione completata"

        Public Shared Function GetDBList(ByVal serverName As String, ByVal login As String,
                                         ByVal password As String, ByRef message As String,
                                         Optional ByVal AllowNullValue As Boolean = True) As Object()

            Dim dmoServer As New SQLDMO.SQLServer2Class()

            ' False selects SQL Server authentication with the given login and password.
            dmoServer.LoginSecure = False
            dmoServer.Name = serverName
            dmoServer.Login = login
            dmoServer.Password = password

            Return GetDBList(dmoServer, message, AllowNullValue)

        End Function

        Public Shared Function GetDBList(ByVal serverName As String, ByRef message As String, Optional ByVal AllowNullValue As Boolean = True) As Object()

            Dim dmoServer As New SQLDMO.SQLServer2Class()

            ' True selects Windows authentication, so no login or password is set.
            dmoServer.LoginSecure = True
            dmoServer.Name = serverName

            Return GetDBList(dmoServer, message, AllowNullValue)

        End Function

        Public Shared Function GetServerList(Optional ByVal AllowNullValue As Boolean = True) As Object()

            Dim Application As New SQLDMO.ApplicationClass()

            Dim I As Integer, Index As Integer
            Dim servers() As Object = New Object() {}
            Dim serverList As SQLDMO.NameList = Application.ListAvailableSQLServers()

            ' With AllowNullValue True and two servers found, A and B, the result is {"", A, B}.
            ' With False it is {A, B}, and with no servers it is an empty array.
            If AllowNullValue Then
                ReDim servers(Index)
                servers(Index) = String.Empty
                Index += 1
            End If

            ' NameList items are indexed from 1 to Count.
            For I = 1 To serverList.Count

                ReDim Preserve servers(Index)
                servers(Index) = serverList.Item(I)
                Index += 1

            Next I

            Return servers

        End Function

        Public Shared Function IsDBUser(ByVal dmoServer As SQLDMO.SQLServer2, ByVal dataBaseName As String) As Boolean

            Dim I As Integer
            Dim login As String = dmoServer.Login

            Dim queryRes As SQLDMO.QueryResults = dmoServer.Logins.Item(login).EnumDatabaseMappings

            ' Rows are 1-based, and column 2 is compared with dataBaseName without regard to case.
            For I = 1 To queryRes.Rows
                If String.Compare(queryRes.GetColumnString(I, 2), dataBaseName, True) = 0 Then Return True
            Next

            ' A login with no mapping to the database still passes if it is a sysadmin.
            Return dmoServer.Issysadmin

        End Function

        Public Shared Sub SetConnectionParameters(ByVal dmoServer As SQLDMO.SQLServer2, ByVal loginSecure As Boolean,
                                                  ByVal login As String, ByVal password As String)
            dmoServer.LoginSecure = loginSecure

            ' With Windows authentication, any Login and Password already on the server object
            ' stay unchanged.
            If Not loginSecure Then
                dmoServer.Login = login
                dmoServer.Password = password
            End If

        End Sub

        Public Shared Function VerifyConnection(ByVal dmoServer As SQLDMO.SQLServer2, ByVal dataBaseName As String,
                                                ByRef message As String, Optional ByVal closeConnection As Boolean = True) As Boolean

            Try
                dmoServer.Connect()
            Catch oEx As System.Runtime.InteropServices.COMException
                message = oEx.Message
                Return False
            End Try

            Dim isUser As Boolean
            Try
                isUser = IsDBUser(dmoServer, dataBaseName)
            Catch
                dmoServer.DisConnect()
                Throw
            End Try

            If Not isUser Then
                Dim login As String = dmoServer.Login
                dmoServer.DisConnect()
                message = String.Format(AccessDeniedMessage, login, dataBaseName)
                Return False
            End If

            If closeConnection Then dmoServer.DisConnect()

            message = ConnectionVerifiedMessage
            Return True

        End Function

    End Class

End Namespace
