Imports SQLDMO
Imports Vellelio.FrameworkBase
Imports SQLDMO.SQLDMO_GROWTH_TYPE
Imports SQLDMO.SQLDMO_LOGIN_TYPE
Imports System.Threading

Partial Public Class FdSQLDMO

#Region "Constants"

    ''' <summary>
    ''' {0} is the user name and {1} is the database name.
    ''' </summary>
    Public Const AccessDeniedMessage As String = "Utente {0} non è presente sul DataBase {1}. Accesso negato"
    Public Const ConnectionVerifiedMessage As String = "Verifica Connessione completata"

#End Region

    Public Shared Function CreateDatabase(ByVal server As SQLDMO.SQLServer2, ByVal databaseName As String, ByVal physicalPath As String, ByRef errorMessage As String, Optional ByVal allowReplace As Boolean = False) As Boolean
        If ExistDatabase(server, databaseName) Then
            If allowReplace Then
                ' The removal sits outside the Try, so a failure while replacing surfaces as an
                ' exception rather than through errorMessage.
                server.Databases.Item(databaseName).Remove()
            Else
                errorMessage = "Database già esistente"
                Return False
            End If
        End If

        Try
            Dim newDatabase As New Database2Class()
            Dim datafile As New DBFileClass()
            Dim logfile As New LogFile2Class()

            newDatabase.Name = databaseName

            datafile.Name = databaseName
            ' physicalPath is concatenated as given and must end with a separator. For example,
            ' "C:\Data\" with "Sales" gives "C:\Data\Sales.mdf".
            datafile.PhysicalName = physicalPath & databaseName & ".mdf"
            datafile.PrimaryFile = True
            ' The data file grows by 10 percent of its size each time.
            datafile.FileGrowthType = SQLDMOGrowth_Percent
            datafile.FileGrowth = 10
            newDatabase.FileGroups.Item("PRIMARY").DBFiles.Add(datafile)

            logfile.Name = databaseName & "_log"
            logfile.PhysicalName = physicalPath & databaseName & "_log.ldf"
            newDatabase.TransactionLog.LogFiles.Add(logfile)

            server.Databases.Add(newDatabase)
            ' Processes on the database are ended after creation and also after a failure. Each
            ' call waits 2 seconds.
            ProcessKill(databaseName, server)

        Catch ex As Exception
            ProcessKill(databaseName, server)
            errorMessage = ex.Message
            Return False
        End Try

        ' errorMessage is written only on failure and keeps its previous value on success.
        Return True
    End Function


    Public Shared Function DeleteDatabase(ByVal server As SQLDMO.SQLServer2, ByVal databaseName As String, ByRef errorMessage As String) As Boolean
        If Not ExistDatabase(server, databaseName) Then
            errorMessage = "Il database non esiste"
            Return False
        End If

        Try
            ' Processes are ended before removal and also after a failure.
            ProcessKill(databaseName, server)
            server.Databases.Item(databaseName).Remove()
        Catch ex As Exception
            ProcessKill(databaseName, server)
            errorMessage = ex.Message
            Return False
        End Try

        Return True
    End Function


    Public Shared Function ExistDatabase(ByVal server As SQLDMO.SQLServer2, ByVal databaseName As String) As Boolean
        ' SQL-DMO collections are 1-based.
        For iDB As Integer = 1 To server.Databases.Count
            If server.Databases.Item(iDB).Name = databaseName Then Return True
        Next
        Return False
    End Function


    Public Shared Function ExistUserTables(ByVal server As SQLDMO.SQLServer2, ByVal databaseName As String) As Boolean
        Dim totalRows As Integer = 0

        For iDB As Integer = 1 To server.Databases.Count
            If server.Databases.Item(iDB).Name = databaseName Then
                For iTab As Integer = 1 To server.Databases.Item(iDB).Tables.Count
                    ' sysdiagrams is not counted as a user table even when it is not flagged as a
                    ' system object. It is compared case-insensitively.
                    If Not (server.Databases.Item(iDB).Tables.Item(iTab).SystemObject) And server.Databases.Item(iDB).Tables.Item(iTab).Name.ToUpper <> "sysdiagrams".ToUpper Then
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    '''  controlla che nel DB oggetto sia presente un suo oggetto 
    ''' </summary>
    ''' <param name="server">server</param>
    ''' <param name="databaseName">nome database</param>
    ''' <param name="tableName">nome tabella</param>
    ''' <param name="recordPresent">numero di record presenti nella tabella oggetto</param>
    Public Shared Function ExistUserTable(ByVal server As SQLDMO.SQLServer2, ByVal databaseName As String, ByVal tableName As String, Optional ByRef recordPresent As Integer = -1) As Boolean
        Dim totalRows As Integer = 0

        For iDB As Integer = 1 To server.Databases.Count
            If server.Databases.Item(iDB).Name = databaseName Then
                For iTab As Integer = 1 To server.Databases.Item(iDB).Tables.Count
                    If Not (server.Databases.Item(iDB).Tables.Item(iTab).SystemObject) And server.Databases.Item(iDB).Tables.Item(iTab).Name.ToUpper <> "sysdiagrams".ToUpper Then
                        If server.Databases.Item(iDB).Tables.Item(iTab).Name = tableName Then
                            ' recordPresent is written only when the table is found. Otherwise it
                            ' keeps the caller's value, -1 by default.
                            recordPresent = server.Databases.Item(iDB).Tables.Item(iTab).Rows
                            Return True
                        End If
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Applica connessione al server SQLSERVER tramite login e password (SQL Server authentication)
    ''' e torna la lista dei database presenti sul server
    ''' </summary>
    ''' <param name="serverName">Nome server</param>
    ''' <param name="login">Login utente SQL Server</param>
    ''' <param name="password">password utente SQL Server</param>
    ''' <param name="message">In caso di errore torna in questo argomento il messaggio d'errore</param>
    ''' <returns>Torna un array di nomi di database oppure Nothing in caso di errore</returns>
    ''' <remarks>Questa procedura NON crea log</remarks>
    Public Shared Function GetDBList(ByVal serverName As String, ByVal login As String, ByVal password As String, ByRef message As String, Optional ByVal AllowNullValue As Boolean = True) As Object()
        Dim server As SQLServer2 = New SQLServer2Class()
        ' SQL Server authentication. The Windows overload sets LoginSecure to True instead.
        server.LoginSecure = False
        server.Name = serverName
        server.Login = login
        server.Password = password

        Return GetDBList(server, message, AllowNullValue)
    End Function


    ''' <summary>
    ''' Applica connessione al server SQLSERVER tramite Windows account (Windows authentication)
    ''' e torna la lista dei database presenti sul server
    ''' </summary>
    ''' <param name="serverName">Nome server</param>
    ''' <param name="message">In caso di errore torna in questo argomento il messaggio d'errore</param>
    ''' <returns>Torna un array di nomi di database oppure Nothing in caso di errore</returns>
    ''' <remarks>Questa procedura NON crea log</remarks>
    Public Shared Function GetDBList(ByVal serverName As String, ByRef message As String, Optional ByVal AllowNullValue As Boolean = True) As Object()
        Dim server As SQLServer2 = New SQLServer2Class()
        server.LoginSecure = True
        server.Name = serverName
        Return GetDBList(server, message, AllowNullValue)
    End Function

    ''' <summary>
    ''' Torna un elenco di server SQL Server reperibili nella rete locale
    ''' </summary>
    ''' <returns>Array con i nomi dei server</returns>
    Public Shared Function GetServerList(Optional ByVal AllowNullValue As Boolean = True) As Object()
        Dim NumeroServer As Integer = 2

        Dim oApp As ApplicationClass = Nothing
        Try
            oApp = New ApplicationClass()
        Catch ex As Exception
            FdMsgBox.ErrorProgram("L'ambiente 'SQLDMO' necessario per l'esecuzione di questo programma non è stato trovato su questo computer", True)
        End Try

        Dim arrayServer() As Object = New Object() {}
        Dim indexArray As Integer
        Dim Appoggio As NameList

        ' The enumeration is repeated up to NumeroServer times, and each pass rebuilds the list
        ' from scratch. Setting Findex past the upper bound ends the loop after the current pass
        ' once the local machine has been seen. Only the list from the last pass is returned.
        For Findex As Integer = 0 To NumeroServer - 1
            arrayServer = Nothing
            arrayServer = New Object() {}
            indexArray = 0
            Appoggio = (oApp.ListAvailableSQLServers())

            ' With AllowNullValue an empty string is placed at index 0, ahead of the servers
            ' found.
            If AllowNullValue Then
                ReDim arrayServer(indexArray)
                arrayServer(indexArray) = String.Empty
                indexArray += 1
            End If

            For i As Integer = 1 To Appoggio.Count
                ReDim Preserve arrayServer(indexArray)
                arrayServer(indexArray) = Appoggio.Item(i)

                ' Named instances come back as "MACHINE\INSTANCE", so element 0 is the machine
                ' name, e.g. "PC01\SQLEXPRESS" gives "PC01".
                Dim serverNameParts() As String = arrayServer(indexArray).ToString.Split("\")
                If serverNameParts.Length > 0 Then
                    If serverNameParts(0) = System.Environment.MachineName Then
                        Findex = NumeroServer + 1
                    End If
                End If

                indexArray += 1
            Next

        Next
        Return arrayServer
    End Function

    ''' <summary>
    ''' Controlla se il login è un utente del database
    ''' </summary>
    ''' <param name="dmoServer">il server</param>
    ''' <param name="dataBaseName">nome database</param>
    ''' <returns>True se è utente nel database</returns>
    Public Shared Function IsDBUser(ByVal dmoServer As SQLServer2, ByVal dataBaseName As String) As Boolean
        Dim loginName As String
        ' Under SQL authentication the configured login is looked up. Under Windows authentication
        ' the login the server actually resolved is looked up.
        If Not dmoServer.LoginSecure Then loginName = dmoServer.Login Else loginName = dmoServer.TrueLogin
        ' Sysadmins count as users of every database, so no mapping lookup is made.
        If dmoServer.Issysadmin Then Return True

        Dim qr As SQLDMO.QueryResults = dmoServer.Logins.Item(loginName).EnumDatabaseMappings

        For intCounter As Integer = 1 To qr.Rows
            ' Field 2 of each mapping row holds the database name. It is compared
            ' case-insensitively.
            If String.Compare(Common.GetStringFromQueryResultField(qr, intCounter, 2), dataBaseName, True) = 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Set di alcune propietà dell'oggetto SQLDMO di connessione
    ''' </summary>
    ''' <param name="dmoServer">oggetto da settare</param>
    ''' <param name="loginSecure">Se TRUE viene utilizzata la modalità Integrate Security (user windows corrente) </param>
    ''' <param name="login">Utente da utilizzare (nel caso di loginSecure = FALSE)</param>
    ''' <param name="password">Password utente da utilizzare (nel caso di loginSecure = FALSE)</param>
    ''' <remarks>Dopo aver settato l'oggetto è possibile effettuare la connessione</remarks>
    Public Shared Sub SetConnectionParameters(ByVal dmoServer As SQLServer2, ByVal loginSecure As Boolean, ByVal login As String, ByVal password As String)
        dmoServer.LoginSecure = loginSecure
        ' Login and password are left untouched under Windows authentication.
        If loginSecure = False Then
            dmoServer.Login = login
            dmoServer.Password = password
        End If
    End Sub

    ''' <summary>
    ''' Verifica che la connessione ad un database specificato sia avvenuta correttamente
    ''' </summary>
    ''' <param name="dmoServer">l'oggetto dmoServer completo della connessione da verificare</param>
    ''' <param name="dataBaseName">Nome database da connettere</param>
    ''' <param name="message">Stringa che determina il tipo di risultato ottenuto</param>
    ''' <returns>True se la connessione è andata a buon fine</returns>
    Public Shared Function VerifyConnection(ByVal dmoServer As SQLServer2, ByVal dataBaseName As String, ByRef message As String, Optional ByVal closeConnection As Boolean = True) As Boolean
        Try
            ' Only COM errors from Connect are reported through message. Anything else propagates.
            dmoServer.Connect()
        Catch ccom As Runtime.InteropServices.COMException
            message = ccom.Message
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
            Dim userName As String = dmoServer.Login
            ' On denial the connection is always closed, whatever closeConnection says.
            dmoServer.DisConnect()
            message = String.Format(AccessDeniedMessage, {userName, dataBaseName})
            Return False
        End If

        ' With closeConnection False the caller receives an open connection and must close it.
        If closeConnection Then dmoServer.DisConnect()
        message = ConnectionVerifiedMessage
        Return True
    End Function

    ''' <summary>
    '''  torna un oggetto SQLServer2 connesso partendo dalla stringa di connessione
    ''' </summary>
    ''' <param name="connectionString">stringa di connessione ADO</param>
    ''' <returns>Oggetto SQLServer2 implementato della connessione</returns>
    Public Shared Function GetSQLDMOServerObject(connectionString As String) As SQLServer2
        Dim server As SQLServer2 = New SQLServer2Class()
        Dim db As New Database2Class()

        'split della stringa
        Dim nameValuePairs As String() = connectionString.Split(New Char() {";", "="})
        Dim intCounter As Integer
        Dim nameValuePairsUpperLimit As Integer = nameValuePairs.Length - 1

        For intCounter = 0 To nameValuePairsUpperLimit
            Select Case nameValuePairs(intCounter)
                Case "Data Source"
                    server.Name = nameValuePairs(intCounter + 1)

                Case "User ID"
                    server.Login = nameValuePairs(intCounter + 1)

                Case "Password"
                    server.Password = nameValuePairs(intCounter + 1)

                Case "Integrated Security"
                    ' "True", "Yes" or "SSPI" selects Windows authentication; otherwise SQL
                    ' authentication is used.
                    Dim secureValue As String = nameValuePairs(intCounter + 1).Trim()
                    server.LoginSecure = String.Compare(secureValue, "SSPI", True) = 0 OrElse String.Compare(secureValue, "True", True) = 0 OrElse String.Compare(secureValue, "Yes", True) = 0
            End Select
        Next

        ' The object is returned already connected.
        server.Connect(server.Name)
        Return server
    End Function

    ''' <summary>
    ''' Torna il nome del database
    ''' </summary>
    ''' <param name="connectionString">stringa di connessione</param>
    ''' <returns>nome database</returns>
    Public Shared Function GetDatabaseName(connectionString As String) As String
        Dim result As String = ""

        'split della stringa
        Dim nameValuePairs As String() = connectionString.Split(New Char() {";", "="})
        Dim intCounter As Integer
        Dim nameValuePairsUpperLimit As Integer = nameValuePairs.Length - 1

        For intCounter = 0 To nameValuePairsUpperLimit
            Select Case nameValuePairs(intCounter)
                Case "Initial Catalog"
                    result = nameValuePairs(intCounter + 1)
            End Select
        Next

        Return result
    End Function


#Region "Process Kill"

    ''' <summary>
    '''  termina tutti i processi che utilizzano un database
    ''' </summary>
    ''' <param name="connectionstring">stringa di connessione del database</param>
    Public Shared Sub ProcessKill(connectionstring As String)
        Dim databaseName As String = GetDatabaseName(connectionstring)
        Dim server As SQLServer2 = GetSQLDMOServerObject(connectionstring)
        Try
            ProcessKill(databaseName, server)
        Finally
            server.DisConnect()
        End Try
    End Sub

    ''' <summary>
    '''  termina tutti i processi che utilizzano un database
    ''' </summary>
    ''' <param name="databaseName">database da sconnettere</param>
    ''' <param name="serverSQL">server sql connesso</param>
    Public Shared Sub ProcessKill(databaseName As String, serverSQL As SQLServer2)
        ' A Nothing ApplicationName is taken to mean the object is not connected yet, so it
        ' connects here.
        If serverSQL.ApplicationName Is Nothing Then serverSQL.Connect(serverSQL.Name)

        Dim dbid As Integer, spid As Integer
        ' Column positions are looked up by name in the 1-based results. dbid holds the position
        ' of the "dbname" column.
        For intCounterC As Integer = 1 To serverSQL.EnumProcesses().Columns
            If serverSQL.EnumProcesses.ColumnName(intCounterC) = "dbname" Then
                dbid = intCounterC
            End If
            If serverSQL.EnumProcesses.ColumnName(intCounterC) = "spid" Then
                spid = intCounterC
            End If
        Next

        Dim processes As SQLDMO.QueryResults = serverSQL.EnumProcesses()
        For intCounterR As Integer = 1 To processes.Rows
            ' A failure on one row is swallowed so the remaining processes are still handled.
            Try
                If processes.GetColumnString(intCounterR, dbid) = databaseName Then
                    serverSQL.KillProcess(processes.GetColumnLong(intCounterR, spid))
                End If
            Catch ex As Exception
                'Quando non riesce ad uccidere un processo
            End Try
        Next
        ' Fixed 2-second pause, paid by every caller even when nothing was killed.
        Threading.Thread.Sleep(2000)
    End Sub

    Public Shared Sub ProcessKill(serverName As String, databaseName As String, authenticationType As String, SQLUser As String, SQLpassword As String)
        Dim srv As SQLServer2 = Nothing
        Try
            Try
                srv = New SQLServer2Class()
            Catch ex As Exception
                FdMsgBox.ErrorProgram("L'ambiente 'SQLDMO', necessario per l'esecuzione di questo programma, non è stato trovato su questo computer", True)
            End Try

            ' Only the exact string "WindowsAuthentication" selects Windows authentication. Any
            ' other value uses SQL login and password.
            If authenticationType = "WindowsAuthentication" Then
                srv.LoginSecure = True
            Else
                srv.LoginSecure = False
                If SQLUser <> String.Empty Then
                    srv.Login = SQLUser
                Else
                    FdMsgBox.ErrorProgram("Non è stato indicato l'utente di accesso al server", True)
                End If

                If SQLpassword <> String.Empty Then
                    srv.Password = SQLpassword
                Else
                    FdMsgBox.ErrorProgram("Non è stato indicata la password  di accesso al server per l'utente '" & SQLUser & "'", True)
                End If
            End If

            ' From here on this mirrors ProcessKill(databaseName, serverSQL), but on a connection
            ' it opens and closes itself.
            srv.Connect(serverName)

            Dim dbid As Integer, spid As Integer
            For intCounterC As Integer = 1 To srv.EnumProcesses.Columns
                If srv.EnumProcesses.ColumnName(intCounterC) = "dbname" Then
                    dbid = intCounterC
                End If
                If srv.EnumProcesses.ColumnName(intCounterC) = "spid" Then
                    spid = intCounterC
                End If
            Next

            Dim processes As SQLDMO.QueryResults = srv.EnumProcesses()
            For intCounterR As Integer = 1 To processes.Rows
                Try
                    If processes.GetColumnString(intCounterR, dbid) = databaseName Then
                        srv.KillProcess(processes.GetColumnLong(intCounterR, spid))
                    End If
                Catch ex As Exception
                    'Quando non riesce a trovare un processo
                End Try
            Next
            Thread.Sleep(2000)

            srv.DisConnect()
        Catch exx As Exception
            srv.DisConnect()
            FdMsgBox.ErrorWarning("Errore nella chiusura dei processi che utilizzano il database '" & databaseName & "'" & vbCrLf & vbCrLf & exx.Message, False)
        End Try
    End Sub
#End Region
End Class
