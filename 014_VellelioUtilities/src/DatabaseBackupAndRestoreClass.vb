' Manages SQL Server databases through the SQL-DMO COM library: it deletes, creates, backs up,
' restores and shrinks a database, copies backup files, and drives a 7-Zip command-line executable
' to compress and extract them. Each database operation first shows a wait window and calls
' ConnectServer to get a connected SQLServer2. It then does its work and stores its outcome text
' in its own shared Message field, showing that text in a message box only when the matching
' silent flag is False. Restore can first call CopyBackupFile, which may in turn call UnzipFile.
' KillSQlProcess ends the sessions on the target database around delete, create and restore. The
' zip helpers read the shared _zipProgramPathLocal field, and each of them calls
' SetZipProgramPathLocal before using it, so call order between them does not matter; the Message
' fields are shared, so overlapping calls overwrite each other's text.
Imports System.IO
Imports System.IO.Directory
Imports Vellelio.Configuration
Imports SQLDMO
Imports System.Threading
Imports System.Diagnostics
Imports System.Reflection.Assembly
Imports System.Security.Permissions
Imports System.Threading.Thread
Imports Microsoft.Win32
Imports Vellelio.UI
Imports System.Windows.Forms
Imports Vellelio.Framework
Imports Vellelio.DBComparer

Public Class DatabaseBackupAndRestoreClass
#Region "Const & Dim"
    ''' <summary>
    ''' Extension given to the archive names that CopyBackupFile derives from the source and
    ''' destination backup paths.
    ''' </summary>
    Public Const CompressionExt As String = ".zip"
    ''' <summary>
    ''' Full path of 7za.exe. It is written only by SetZipProgramPathLocal, and every method that
    ''' reads it calls that setter first.
    ''' </summary>
    Private Shared _zipProgramPathLocal As String
    ''' <summary>
    ''' The Message fields hold the result text of the last call to the method with the matching
    ''' name, so a caller reads them after a False (or True) return. Delete, Create, Backup, Restore
    ''' and Shrink copy MessageConnectServer into their own field when the connection fails.
    ''' </summary>
    Public Shared MessageConnectServer As String = ""
    Public Shared MessageBackup As String = ""
    Public Shared MessageDelete As String = ""
    Public Shared MessageCreate As String = ""
    Public Shared MessageRestore As String = ""
    Public Shared MessageShrink As String = ""
    Public Shared MessageCopyBackupFile As String = ""
    Public Shared MessageZip As String = ""
    Public Shared MessageUnzip As String = ""
    Public Shared MessageGetServerAndInstance As String = ""
    Public Shared MessageGetDatabase As String = ""

#End Region

#Region "ConnectServer"

    ''' <summary>
    ''' Returns a connected SQLServer2, or Nothing on every failure instead of throwing; the reason
    ''' is left in MessageConnectServer. With Windows authentication the user and password arguments
    ''' are ignored. With SQL authentication an empty user or password is rejected before any
    ''' connection attempt; because VB string comparison treats Nothing as equal to "", a Nothing
    ''' value is rejected as well.
    ''' </summary>
    Public Shared Function ConnectServer(ByVal serverAndInstanceName As String, ByVal authenticationType As Configuration.Enums.AuthenticationTypeEnum, ByVal SQLUser As String, ByVal SQLPassword As String) As SQLServer2

        Dim serverSQL As SQLServer2

        ' Creating the COM object fails when SQL-DMO is not registered on this machine, so this
        ' failure is caught on its own to give a distinct message.
        Try
            serverSQL = New SQLServer2
        Catch ex As Exception
            MessageConnectServer = "L'ambiente 'SQLDMO', necessario per l'esecuzione di questo programma, non è stato trovato su questo computer"
            Return Nothing
        End Try


        Try

            If authenticationType = Configuration.Enums.AuthenticationTypeEnum.WindowsAuthentication Then
                serverSQL.LoginSecure = True

            Else
                serverSQL.LoginSecure = False

                If SQLUser <> String.Empty Then
                    serverSQL.Login = SQLUser
                Else
                    MessageConnectServer = "Non è stato indicato l'utente di accesso al server"
                    Return Nothing
                End If

                If SQLPassword <> String.Empty Then
                    serverSQL.Password = SQLPassword
                Else
                    MessageConnectServer = "Non è stato indicata la password  di accesso al server per l'utente" & TraApici(SQLUser, "'", "'", True)
                    Return Nothing
                End If
            End If

            ' Connect throws on an unreachable server or bad credentials, and that exception ends
            ' in the catch below with Nothing returned.
            serverSQL.Connect(serverAndInstanceName)

            MessageConnectServer = "Connessione al server" & TraApici(serverAndInstanceName, "'", "'", True) & "eseguita con successo"

            Return serverSQL

        Catch ex As Exception
            MessageConnectServer = "Errore nella connessione al server" & TraApici(serverAndInstanceName, "'", "'", True) & "eseguita con successo" & CrLfDoppio() & ex.Message
            Return Nothing
        End Try

    End Function

#End Region

#Region "Delete"

    ''' <summary>
    ''' Drops a database after checking that it exists. Each silentModeOn flag controls one kind of
    ''' message box: not-exist, success or error. When the database is missing, nothing is dropped
    ''' and returnValueWhenNotExist is returned, so the caller decides whether absence counts as
    ''' success. In every other path the result is False on failure and True after a successful
    ''' drop.
    ''' </summary>
    Public Shared Function Delete(ByVal serverAndInstanceName As String, ByVal databaseName As String, ByVal authenticationType As Configuration.Enums.AuthenticationTypeEnum, ByVal SQLUser As String, ByVal SQLPassword As String, ByVal returnValueWhenNotExist As Boolean, ByVal silentModeOnNotExist As Boolean, ByVal silentModeOnInformation As Boolean, ByVal silentModeOnError As Boolean, Optional ByVal parentForm As Form = Nothing) As Boolean
        MessageDelete = ""
        Dim wait As New WaitStandaloneClass
        ' The wait window opens before connecting, so the time spent connecting is also covered by
        ' it.
        wait.Show(parentForm, Traduci("Cancellazione database"), Traduci("Cancellazione del database") & CrLf() & TraApici(databaseName, "'", "'", True) & CrLf() & Traduci("in corso..."), 500, False, False, False, False)

        Dim serverSQL As SQLServer2 = ConnectServer(serverAndInstanceName, authenticationType, SQLUser, SQLPassword)
        If serverSQL Is Nothing Then
            wait.Close(True)
            MessageDelete = MessageConnectServer
            If Not silentModeOnError Then MsgBox_Fatto.Error(parentForm, MessageDelete, False)
            Return False
        End If

        ' The existence check runs on the connection just opened; only if it passes does any drop
        ' or session kill happen.
        If FdSQLDMO.ExistDatabase(serverSQL, databaseName) Then
            Try
                wait.Refresh(True, True)


                ' MessageDelete is handed to DeleteDatabase, and whatever it holds afterwards is
                ' appended below the error prefix built a few lines down.
                If Not FdSQLDMO.DeleteDatabase(serverSQL, databaseName, MessageDelete) Then
                    wait.Refresh(True, True)
                    ' After a failed drop, sessions still attached to the database are killed.
                    ' KillSQlProcess sleeps 1.5 seconds, so the error box appears only after that
                    ' pause.
                    KillSQlProcess(databaseName, serverSQL)
                    wait.Close(True)
                    MessageDelete = Traduci("Errore nella cancellazione del database") & TraApici(databaseName, "'", "'", True) & CrLfDoppio() & MessageDelete
                    If Not silentModeOnError Then MsgBox_Fatto.Error(parentForm, MessageDelete, False)
                    serverSQL.DisConnect()
                    Return False
                End If

                wait.Refresh(True, True)

                ' Kills any process whose dbname still matches the name, then waits the 1.5
                ' seconds inside KillSQlProcess before the success message.
                KillSQlProcess(databaseName, serverSQL)

                wait.Close(True)
                MessageDelete = Traduci("Cancellazione del database") & TraApici(databaseName, "'", "'", True) & Traduci("eseguita con successo")
                If Not silentModeOnInformation Then MsgBox_Fatto.Information(parentForm, MessageDelete)
                serverSQL.DisConnect()
                Return True
            Catch ex As Exception
                KillSQlProcess(databaseName, serverSQL)
                wait.Close(True)
                MessageDelete = Traduci("Errore nella cancellazione del database") & TraApici(databaseName, "'", "'", True) & CrLfDoppio() & ex.Message
                If Not silentModeOnError Then MsgBox_Fatto.Error(parentForm, MessageDelete, False)
                serverSQL.DisConnect()
                Return False
            End Try
        Else
            wait.Close(True)
            MessageDelete = Traduci("Il database") & TraApici(databaseName, "'", "'", True) & Traduci("non esiste")
            If Not silentModeOnNotExist Then MsgBox_Fatto.Warning(parentForm, MessageDelete, False)
            ' This branch returns without DisConnect, so the server connection opened above is not
            ' closed here.
            Return returnValueWhenNotExist
        End If

    End Function

#End Region

#Region "Create"

    ''' <summary>
    ''' Creates a database in the server's default data folder and then applies a fixed set of ALTER
    ''' DATABASE options. The flow mirrors Delete: the wait window opens, the server connects,
    ''' existence is checked, and the database is created and tuned. If the database already exists,
    ''' returnValueWhenAlreadyExist is returned and no change is made.
    ''' </summary>
    Public Shared Function Create(ByVal serverAndInstanceName As String, ByVal databaseName As String, ByVal authenticationType As Configuration.Enums.AuthenticationTypeEnum, ByVal SQLUser As String, ByVal SQLPassword As String, ByVal returnValueWhenAlreadyExist As Boolean, ByVal silentModeOnAlreadyExist As Boolean, ByVal silentModeOnInformation As Boolean, ByVal silentModeOnError As Boolean, Optional ByVal parentForm As Form = Nothing) As Boolean
        MessageCreate = ""
        Dim wait As New WaitStandaloneClass
        wait.Show(parentForm, "Creazione database", "Creazione del database" & CrLf() & TraApici(databaseName, "'", "'", True) & CrLf() & "in corso...", 500, False, False, False, False)

        Dim serverSQL As SQLServer2 = ConnectServer(serverAndInstanceName, authenticationType, SQLUser, SQLPassword)
        If serverSQL Is Nothing Then
            wait.Close(True)
            MessageCreate = MessageConnectServer
            If Not silentModeOnError Then MsgBox.Error(parentForm, MessageCreate, False)
            Return False
        End If

        If Not FdSQLDMO.ExistDatabase(serverSQL, databaseName) Then

            Dim sql As String = ""
            Dim database As New Database2
            ' The Database2 created on the previous line is replaced at once by the master
            ' database object, which is then used to run the registry query and the ALTER batch.
            database = serverSQL.Databases.Item("master")

            ' xp_instance_regread returns one row whose second column holds the DefaultData value.
            ' For example, "D:\SQLData" becomes the folder "D:\SQLData\". When there is no row,
            ' sql stays "" and that empty folder is passed to CreateDatabase after the Stop box.
            Dim ris As QueryResults = database.ExecuteWithResults("exec master.dbo.xp_instance_regread N'HKEY_LOCAL_MACHINE', N'SOFTWARE\Microsoft\MSSQLServer\MSSQLServer', N'DefaultData'")
            If ris.Rows <> 0 Then
                sql = ris.GetColumnString(1, 2) & "\"
            Else
                MsgBox.Stop(parentForm, "Errore nella lettura della cartella di creazione dei database.", True)
            End If

            Try
                wait.Refresh(True, True)

                ' The fifth argument, False, and the folder in sql are passed as they stand; any
                ' error text comes back through MessageCreate, which is prefixed below.
                If Not Vellelio.DBComparer.FdSQLDMO.CreateDatabase(serverSQL, databaseName, sql, MessageCreate, False) Then
                    wait.Refresh(True, True)
                    KillSQlProcess(databaseName, serverSQL)
                    wait.Close(True)
                    MessageCreate = "Errore nella creazione del database" & TraApici(databaseName, "'", "'", True) & CrLfDoppio() & MessageCreate
                    If Not silentModeOnError Then MsgBox.Error(parentForm, MessageCreate, False)
                    serverSQL.DisConnect()
                    Return False
                End If

                wait.Refresh(True, True)

                ' Errors while setting the options are swallowed, so a database whose options
                ' could not be applied is still reported as created.
                Try
                    Dim datab As Database2 = serverSQL.Databases.Item(databaseName)
                    ' Doubling each closing bracket keeps the name valid inside [ ]: a name like
                    ' My]Db becomes [My]]Db].
                    Dim quotedName As String = databaseName.Replace("]", "]]")
                    sql = " ALTER DATABASE [" & quotedName & "] SET AUTO_CLOSE OFF WITH NO_WAIT " & CrLf()
                    sql += " ALTER DATABASE [" & quotedName & "] SET AUTO_CREATE_STATISTICS ON WITH NO_WAIT " & CrLf()
                    sql += " ALTER DATABASE [" & quotedName & "] SET AUTO_UPDATE_STATISTICS ON WITH NO_WAIT " & CrLf()
                    sql += " ALTER DATABASE [" & quotedName & "] SET AUTO_SHRINK OFF WITH NO_WAIT " & CrLf()
                    sql += " ALTER DATABASE [" & quotedName & "] SET AUTO_UPDATE_STATISTICS_ASYNC OFF WITH NO_WAIT " & CrLf()

                    ' The batch runs in the master context, which is fine because every statement
                    ' names the target database explicitly.
                    ris = database.ExecuteWithResults(sql)

                Catch ex As Exception

                End Try

                KillSQlProcess(databaseName, serverSQL)
                wait.Close(True)
                MessageCreate = "Creazione del database" & TraApici(databaseName, "'", "'", True) & "eseguita con successo"
                If Not silentModeOnInformation Then MsgBox.Information(parentForm, MessageCreate)
                serverSQL.DisConnect()
                Return True
            Catch ex As Exception
                wait.Close(True)
                MessageCreate = "Il database" & TraApici(databaseName, "'", "'", True) & "non è stato creato." & CrLfDoppio() & ex.Message
                If Not silentModeOnError Then MsgBox.Error(parentForm, MessageCreate, False)
                serverSQL.DisConnect()
                Return False
            End Try
        Else
            wait.Close(True)
            MessageCreate = "Il database" & TraApici(databaseName, "'", "'", True) & "esiste già"
            If Not silentModeOnAlreadyExist Then MsgBox.Warning(parentForm, MessageCreate, False)
            Return returnValueWhenAlreadyExist
        End If


    End Function

#End Region

#Region "Backup"

    ''' <summary>
    ''' Backs up a database to a single file, optionally shrinking it first. The path must be
    ''' reachable both from this process, which checks for and deletes an existing file, and from
    ''' the SQL Server service, which writes the backup. Returns True on success. Any exception
    ''' closes the connection and the window, and the error is shown as a warning, not an error box.
    ''' </summary>
    Public Shared Function Backup(ByVal serverAndInstanceName As String, ByVal databaseName As String, ByVal authenticationType As Configuration.Enums.AuthenticationTypeEnum, ByVal SQLUser As String, ByVal SQLpassword As String, ByVal silentModeOnInformation As Boolean, ByVal shrink As Boolean, ByVal backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer As String, ByVal silentModeOnError As Boolean, Optional ByVal parentForm As Form = Nothing) As Boolean
        MessageBackup = ""

        Dim wait As New WaitStandaloneClass
        wait.Show(parentForm, "Backup database", "Backup del database" & CrLf() & TraApici(databaseName, "'", "'", True) & CrLf() & "in corso...", 500, False, False, False, False)

        SetZipProgramPathLocal()

        Dim serverSQL As SQLServer2 = ConnectServer(serverAndInstanceName, authenticationType, SQLUser, SQLpassword)
        If serverSQL Is Nothing Then
            wait.Close(True)
            MessageBackup = MessageConnectServer
            If Not silentModeOnError Then MsgBox.Error(parentForm, MessageBackup, False)
            Return False
        End If

        Try
            ' Removing an earlier file first means the new backup is written to a fresh file, so
            ' the file holds only this backup.
            If File.Exists(backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer) Then
                File.Delete(backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer)
            End If
            If shrink Then
                ' The SQL-DMO Shrink argument is the free-space percentage to leave in the
                ' database files after shrinking.
                serverSQL.Databases().Item(databaseName).Shrink(10)
            End If

            Dim backupSQLDMO As New Backup2

            Dim db As Database2 = serverSQL.Databases.Item(databaseName)

            ' The name is taken from the server's Database2 object, so a database name that does
            ' not exist makes the Item lookup throw into the catch before any backup starts.
            backupSQLDMO.Database = db.Name
            backupSQLDMO.Files = backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer

            wait.Refresh(True, True)

            ' SQLBackup runs synchronously; the wait window is refreshed only before and after it,
            ' not during it.
            backupSQLDMO.SQLBackup(serverSQL)

            wait.Refresh(True, True)

            serverSQL.DisConnect()
            wait.Close(True)
            MessageBackup = "Backup del database" & TraApici(databaseName, "'", "'", True) & "eseguito con successo"
            If Not silentModeOnInformation Then MsgBox.Information(parentForm, MessageBackup)
            Return True
        Catch ex As Exception
            serverSQL.DisConnect()
            wait.Close(True)
            MessageBackup = "Errore nell'esecuzione del backup del database" & TraApici(databaseName, "'", "'", True) & vbNewLine & vbNewLine & ex.Message
            If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageBackup, False)
            Return False
        End Try
    End Function

#End Region

#Region "Restore"

    ''' <summary>
    ''' Restores a backup over a database, replacing its contents, and moves the data and log files
    ''' to that database's primary file path. When backupPathAndFileNameRemote is empty, the local
    ''' file must already exist. Otherwise CopyBackupFile first brings the remote file, or its zip,
    ''' to the local path. Sessions are killed before and after the restore. With deleteAllTriggers
    ''' set, the triggers are removed through a separate connection once the restore succeeds.
    ''' </summary>
    Public Shared Function Restore(ByVal serverAndInstanceName As String, ByVal databaseName As String, ByVal authenticationType As Configuration.Enums.AuthenticationTypeEnum, ByVal SQLUser As String, ByVal SQLpassword As String, ByVal silentModeOnInformation As Boolean, ByVal backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer As String, ByVal silentModeOnError As Boolean, Optional ByVal backupPathAndFileNameRemote As String = "", Optional ByVal deleteAllTriggers As Boolean = False, Optional ByVal parentForm As Form = Nothing) As Boolean
        MessageRestore = ""
        SetZipProgramPathLocal()

        If backupPathAndFileNameRemote = String.Empty Then
            If Not File.Exists(backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer) Then
                MessageRestore = "Non esiste il file di backup copiato in locale" & CrLfDoppio() & _
                    "Eseguire la copia del file"
                If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageRestore, False)
                Return False

            End If
        Else
            ' CopyBackupFile gets no parentForm here, so any box it shows has no owner; its text
            ' is copied into MessageRestore before returning.
            If Not CopyBackupFile(backupPathAndFileNameRemote, backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer, silentModeOnInformation, silentModeOnError) Then
                MessageRestore = MessageCopyBackupFile
                Return False


            End If
        End If

        Dim wait As New WaitStandaloneClass
        wait.Show(parentForm, "Ripristino database", "Ripristino del database" & CrLf() & TraApici(databaseName, "'", "'", True) & CrLf() & "in corso...", 500, False, False, False, False)

        Dim serverSQL As SQLServer2 = ConnectServer(serverAndInstanceName, authenticationType, SQLUser, SQLpassword)
        If serverSQL Is Nothing Then
            wait.Close(True)
            MessageRestore = MessageConnectServer
            If Not silentModeOnError Then MsgBox.Error(parentForm, MessageRestore, False)
            Return False
        End If

        Try
            ' A restore needs exclusive use of the database, so existing sessions on it are ended
            ' first.
            KillSQlProcess(databaseName, serverSQL)

            Dim restoreSQLDMO As New Restore2
            restoreSQLDMO.Database = databaseName
            restoreSQLDMO.Action = SQLDMO_RESTORE_TYPE.SQLDMORestore_Database
            ' ReplaceDatabase lets the restore overwrite the existing database even when the
            ' backup came from a database with another name.
            restoreSQLDMO.ReplaceDatabase = True

            restoreSQLDMO.Files = backupPathAndFileName_AccessibleFromLocalMachineAndFromSQLServer

            ' ReadFileList returns one row per logical file in the backup. Zero rows means the
            ' file names needed for RelocateFiles cannot be built.
            Dim restorelogical As QueryResults = restoreSQLDMO.ReadFileList(serverSQL)
            If restorelogical.Rows = 0 Then
                wait.Close(True)
                MessageRestore = "Il nome del file logico non è reperibile"
                If Not silentModeOnError Then MsgBox.Error(parentForm, MessageRestore, False)
                Return False
            Else
                ' The first row of the backup's file list is the data file, the second the log.
                ' With logical names "Sales" and "Sales_Log2", database "Test" and
                ' PrimaryFilePath "D:\Data\", RelocateFiles becomes "Sales ,
                ' [D:\Data\Test.mdf] , Sales_Log2 , [D:\Data\Test_log.ldf]".
                Dim nomeLogico As String = restorelogical.GetColumnString(1, 1)
                ' A logical data file name ending in "_Data" stops the restore with a warning and
                ' no restore attempt.
                If nomeLogico.EndsWith("_Data") Then
                    wait.Close(True)
                    MessageRestore = "Il nome del file logico finisce con '_Data' questo non è ammesso con SQLServer 2005" & _
                    CrLf() & "(Cambiare il nome del file logico sul database originale)"
                    If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageRestore, False)
                    Return False
                End If


                Dim sql As String = nomeLogico

                ' PrimaryFilePath is read from the database already on the server, so the target
                ' database must exist for this lookup to succeed; otherwise the exception goes to
                ' the catch.
                sql &= " , [" & serverSQL.Databases.Item(databaseName).PrimaryFilePath & databaseName & ".mdf]"

                sql &= " , " & restorelogical.GetColumnString(2, 1)
                sql &= " , [" & serverSQL.Databases.Item(databaseName).PrimaryFilePath & databaseName & "_log.ldf]"

                restoreSQLDMO.RelocateFiles = sql

                wait.Refresh(True, True)

                restoreSQLDMO.SQLRestore(serverSQL)

                wait.Refresh(True, True)

                ' Sessions opened during the restore are killed again before the optional trigger
                ' cleanup and the final message.
                KillSQlProcess(databaseName, serverSQL)

                If deleteAllTriggers Then
                    ' The trigger cleanup opens its own connection through DatabaseFunctions and
                    ' passes its Database object to both trigger-deletion helpers, using the same
                    ' information-silence flag as this method.
                    Dim databaseSystem As SelveLia.DB.AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(serverAndInstanceName, databaseName, authenticationType, SQLUser, SQLpassword)
                    DatabaseControlloCaratteristicheClass.FdTriggerCancella(databaseSystem.Database, silentModeOnInformation, False, "")
                    FdHistoryCommonClass.CancellaTriggersInTutteLeTabelle(databaseSystem.Database, silentModeOnInformation, False, "")
                End If

                serverSQL.DisConnect()
                wait.Close(True)


                MessageRestore = "Ripristino del database" & TraApici(databaseName, "'", "'", True) & "eseguito correttamente."
                If Not silentModeOnInformation Then MsgBox.Information(parentForm, MessageRestore)
                Return True


            End If

        Catch ex As Exception
            serverSQL.DisConnect()
            wait.Close(True)
            MessageRestore = "Errore nel ripristino del database" & TraApici(databaseName, "'", "'", True) & vbNewLine & vbNewLine & ex.Message
            If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageRestore, False)
            Return False
        End Try
    End Function

#End Region

#Region "Shrink"

    ''' <summary>
    ''' Shrinks an existing database with the same free-space percentage used by Backup, following
    ''' the usual sequence of wait window, connect, act, disconnect and report. A missing database
    ''' or a failed shrink is reported as a warning and returns False.
    ''' </summary>
    Public Shared Function Shrink(ByVal serverAndInstanceName As String, ByVal databaseName As String, ByVal authenticationType As Configuration.Enums.AuthenticationTypeEnum, ByVal SQLUser As String, ByVal SQLpassword As String, ByVal silentModeOnInformation As Boolean, ByVal silentModeOnError As Boolean, Optional ByVal parentForm As Form = Nothing) As Boolean
        MessageShrink = ""
        Dim wait As New WaitStandaloneClass
        wait.Show(parentForm, "Compattazione database", "Compattazione del database" & CrLf() & TraApici(databaseName, "'", "'", True) & CrLf() & "in corso...", 500, False, False, False, False)

        SetZipProgramPathLocal()

        Dim serverSQL As SQLServer2 = ConnectServer(serverAndInstanceName, authenticationType, SQLUser, SQLpassword)
        If serverSQL Is Nothing Then
            wait.Close(True)
            MessageShrink = MessageConnectServer
            If Not silentModeOnError Then MsgBox.Error(parentForm, MessageShrink, False)
            Return False
        End If

        Try

            Dim datab As Database2 = serverSQL.Databases.Item(databaseName)

            wait.Refresh(True, True)

            datab.Shrink(10)

            wait.Refresh(True, True)

            serverSQL.DisConnect()
            wait.Close(True)
            MessageShrink = "Compattazione del database" & TraApici(databaseName, "'", "'", True) & "eseguita correttamente"
            If Not silentModeOnInformation Then MsgBox.Information(parentForm, MessageShrink)

            Return True
        Catch ex As Exception
            serverSQL.DisConnect()
            wait.Close(True)
            MessageShrink = "Errore nella Compattazione del database" & TraApici(databaseName, "'", "'", True) & vbNewLine & vbNewLine & ex.Message
            If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageShrink, False)
            Return False
        End Try
    End Function

#End Region

#Region "CopyBackupFile"

    ''' <summary>
    ''' Copies a backup file to a local path. If a zip with the source file's base name sits next to
    ''' the source, that zip is preferred. With sourcePath "\\srv\bk\Sales.bak" and destinationPath
    ''' "C:\Local\Sales.bak", destinationZipPathAndFile holds "\\srv\bk\Sales.zip" (next to the
    ''' source) and sourceZipPathAndFile holds "C:\Local\Sales.zip". The zip is copied there and
    ''' extracted into C:\Local; otherwise Sales.bak is copied directly.
    ''' </summary>
    Public Shared Function CopyBackupFile(ByVal sourcePath As String, ByVal destinationPath As String, ByVal silentModeOnInformation As Boolean, ByVal silentModeOnError As Boolean, Optional ByVal parentForm As Form = Nothing) As Boolean
        MessageCopyBackupFile = ""


        SetZipProgramPathLocal()

        Dim destinationDirectory As String = Path.GetDirectoryName(destinationPath)
        Dim sourceDirectory As String = Path.GetDirectoryName(sourcePath)
        Dim destinationPathzipPath As String = Path.GetFileNameWithoutExtension(destinationPath)
        Dim sourcePathzipPath As String = Path.GetFileNameWithoutExtension(sourcePath)
        Dim destinationZipPathAndFile As String = Path.Combine(sourceDirectory, sourcePathzipPath & CompressionExt)
        Dim sourceZipPathAndFile As String = Path.Combine(destinationDirectory, destinationPathzipPath & CompressionExt)
        Dim sourceFile As String

        Dim wait As New WaitStandaloneClass
        wait.Show(parentForm, "Copia file di backup", "Copia del file di backup" & TraApici(sourcePathzipPath, "'", "'", True) & "in corso...", 500, False, False, False, False)

        Try
            ' When both paths are equal, nothing is copied and True is returned with
            ' MessageCopyBackupFile left empty and no message shown.
            If sourcePath <> destinationPath Then
                If Not Directory.Exists(destinationDirectory) Then
                    Directory.CreateDirectory(destinationDirectory)
                End If

                ' The remote zip takes precedence over the uncompressed file, even if both exist.
                If File.Exists(destinationZipPathAndFile) Then
                    ' se esiste file zip lo copio in locale e lo decomprimo nella cartella locale

                    File.Copy(destinationZipPathAndFile, sourceZipPathAndFile, True)
                    sourceFile = Path.GetFileName(destinationZipPathAndFile)

                    ' UnzipFile extracts with full paths and overwrites existing files, so the
                    ' local backup is replaced only if the archive contains an entry with that
                    ' name.
                    If Not UnzipFile(sourceZipPathAndFile, destinationDirectory) Then
                        wait.Close(True)
                        MessageCopyBackupFile = MessageUnzip
                        If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageCopyBackupFile, False)
                        Return False
                    End If

                Else
                    'altrimenti copio direttamente in locale il file di backup
                    If Not File.Exists(sourcePath) Then
                        wait.Close(True)
                        Return False
                    End If
                    ' Overwrite is allowed, so an older local copy is replaced.
                    File.Copy(sourcePath, destinationPath, True)
                    sourceFile = Path.GetFileName(sourcePath)
                End If

                wait.Close(True)
                MessageCopyBackupFile = "Copia del file " & TraApici(sourceFile, "'", "'", True) & "eseguita correttamente"
                If Not silentModeOnInformation Then MsgBox.Information(parentForm, MessageCopyBackupFile)
            Else
                wait.Close(True)
            End If

            Return True

        Catch ex As Exception
            wait.Close(True)
            MessageCopyBackupFile = "Errore nella copia in locale del file " & TraApici(sourcePath, "'", "'", True) & vbNewLine & vbNewLine & ex.Message
            If Not silentModeOnError Then MsgBox.Warning(parentForm, MessageCopyBackupFile, False)
            Return False
        End Try


    End Function

#End Region

#Region "KillSQlProcess"

    ''' <summary>
    ''' Ends every SQL Server process whose dbname column equals databaseName, then sleeps 1.5
    ''' seconds to give the sessions time to end. The first loop finds the 1-based indexes of the
    ''' "dbname" and "spid" columns in the EnumProcesses result. The second loop reuses the Columns
    ''' variable as the row index.
    ''' </summary>
    Public Shared Sub KillSQlProcess(ByVal databaseName As String, ByVal serverSQL As SQLServer2)
        ' close all user session
        Dim Columns As Integer
        Dim ColumnDbname As Integer
        Dim ColumnIdProc As Integer
        For Columns = 1 To serverSQL.EnumProcesses.Columns
            If serverSQL.EnumProcesses.ColumnName(Columns) = "dbname" Then
                ColumnDbname = Columns
            End If
            If serverSQL.EnumProcesses.ColumnName(Columns) = "spid" Then
                ColumnIdProc = Columns
            End If
        Next
        For Columns = 1 To serverSQL.EnumProcesses.Rows
            Try
                ' Each row is handled in its own Try, so a process that cannot be killed is
                ' skipped and the loop goes on to the next row.
                If serverSQL.EnumProcesses.GetColumnString(Columns, ColumnDbname) = databaseName Then
                    serverSQL.KillProcess(serverSQL.EnumProcesses.GetColumnLong(Columns, ColumnIdProc))
                End If
            Catch
            End Try
        Next
        Thread.Sleep(1500)
    End Sub

#End Region

#Region "GetServerAndInstance/GetDatabase/F"

    ''' <summary>
    ''' Returns the text between "Initial Catalog=" and the next ";", or to the end of the string
    ''' when no ";" follows. For "Data Source=SRV\SQL;Initial Catalog=Sales;User ID=u" the result is
    ''' "Sales". The match is case-sensitive and exact, so "initial catalog=", "Database=" or spaces
    ''' around "=" give "".
    ''' </summary>
    Public Shared Function GetDatabaseName(ByVal connectionString As String, ByVal silentModeOnError As Boolean) As String
        Dim stringToSearch As String = "Initial Catalog="
        Dim database As String = ""
        Dim startIndex As Integer = connectionString.IndexOf(stringToSearch)
        If startIndex <> -1 Then
            startIndex += stringToSearch.Length
            database = connectionString.Substring(startIndex)
            Dim endIndex As Integer = database.IndexOf(";")
            If endIndex <> -1 Then
                database = database.Substring(0, endIndex)
            End If
        End If
        ' An empty result is still returned to the caller; it also sets MessageGetDatabase and,
        ' unless silent, shows an error with no owner form.
        If database = "" Then
            MessageGetDatabase = "Non è stato possibile individuare un database nella stringa di connessione" & CrLf() & connectionString
            If Not silentModeOnError Then MsgBox.Error(Nothing, MessageGetDatabase, False)
        End If
        Return database
    End Function
    ''' <summary>
    ''' #Data Source=Server Address,Port;userid=x;password=y;Enter
    ''' </summary>
    Public Shared Function GetServerAndInstance(ByVal connectionString As String, ByVal silentModeOnError As Boolean) As String

        ' Same extraction as GetDatabaseName, keyed on "Data Source=". For "Data
        ' Source=SRV\SQLEXPRESS;..." the result is "SRV\SQLEXPRESS", and a port suffix such as
        ' ",1433" is kept as part of the result.
        Dim stringToSearch As String = "Data Source="
        Dim database As String = ""
        Dim startIndex As Integer = connectionString.IndexOf(stringToSearch)
        If startIndex <> -1 Then
            startIndex += stringToSearch.Length
            database = connectionString.Substring(startIndex)
            Dim endIndex As Integer = database.IndexOf(";")
            If endIndex <> -1 Then
                database = database.Substring(0, endIndex)
            End If
        End If

        If database = "" Then
            MessageGetServerAndInstance = "Non è stato possibile individuare un Server nella stringa di connessione" & CrLf() & connectionString
            If Not silentModeOnError Then MsgBox.Error(Nothing, MessageGetServerAndInstance, False)
        End If

        Return database
    End Function

    ''' <summary>
    ''' Extracts the Data Source value and then strips any instance part; an unmatched connection
    ''' string yields "" after the error handling in GetServerAndInstance.
    ''' </summary>
    Public Shared Function GetServerName(ByVal connectionString As String, ByVal silentModeOnError As Boolean) As String
        Dim serverInstance As String = GetServerAndInstance(connectionString, silentModeOnError)
        Return GetServerName(serverInstance)
    End Function

    Public Shared Function GetServerName(ByVal serverAndInstance As String) As String

        ' Keeps the text before the first backslash: "SRV\SQLEXPRESS" gives "SRV", and a value
        ' without a backslash, including "", is returned whole.
        Return serverAndInstance.Split("\"c)(0)
    End Function

#End Region

#Region "ZipFile/UnzipFile/Version/Display/UpdateType"

    ''' <summary>
    ''' Runs 7za with the "a" command to add fileInput to archiveOutput. Shell is called with Wait
    ''' set to True, so this call blocks until 7za ends. True is returned once the process has
    ''' ended, whatever its exit code; False is returned only if the executable is missing or Shell
    ''' throws.
    ''' </summary>
    Public Shared Function ZipFile(ByVal fileInput As String, ByVal archiveOutput As String, Optional ByVal showWindows As Boolean = False, Optional ByVal overwrite As Boolean = True, Optional ByVal excludeFiles As String = "") As Boolean
        MessageZip = ""
        Try

            ' With overwrite set to False, an existing archive is kept, and 7-Zip's "a" command
            ' adds to it.
            If overwrite Then
                If File.Exists(archiveOutput) Then File.Delete(archiveOutput)
            End If


            SetZipProgramPathLocal()
            If File.Exists(_zipProgramPathLocal) Then

                ' For example: "C:\Program Files\Vellelio\7Zip\7za.exe" a "C:\out.zip"
                ' "C:\Data\Proj". Each path is quoted so that spaces survive.
                Dim commando As String = """" & _zipProgramPathLocal & """ a """ & archiveOutput & """ """ & fileInput & """"
                If excludeFiles <> "" Then
                    ' The exclusion is relative to the folder name inside the archive: fileInput
                    ' "C:\Data\Proj" with excludeFiles "*.bak" adds -x!"Proj\*.bak".
                    commando = commando & " -x!""" & System.IO.Path.GetFileName(fileInput) & System.IO.Path.DirectorySeparatorChar & excludeFiles & """"
                End If
                If showWindows Then
                    Shell(commando, AppWinStyle.NormalFocus, True)
                Else
                    Shell(commando, AppWinStyle.Hide, True)
                End If

                MessageZip = "Compressione del file" & TraApici(fileInput, "'", "'", True) & "eseguita consuccesso"
                Return True
            Else
                MessageZip = "Il programma di compressione" & TraApici(_zipProgramPathLocal, "'", "'", True) & "non esiste."
                Return False
            End If
        Catch ex As Exception
            MessageZip = "Errore nella compressione del file" & TraApici(fileInput, "'", "'", True) & CrLfDoppio() & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Extracts a whole archive with 7za "x", keeping folder paths, into directoryOutput. The
    ''' switches used are -o for the output folder (no space before it), -y to answer yes to all
    ''' prompts and -aoa to overwrite all existing files. The method polls every 100 ms until 7za
    ''' exits. Exit code 0 is success, and any other code is written into MessageUnzip.
    ''' </summary>
    Public Shared Function UnzipFile(ByVal archiveInput As String, ByVal directoryOutput As String, Optional ByVal showWindows As Boolean = False) As Boolean
        MessageUnzip = ""
        Try
            SetZipProgramPathLocal()
            Dim compress As New Process
            If File.Exists(_zipProgramPathLocal) Then
                compress.StartInfo.FileName = """" & _zipProgramPathLocal & """"
                compress.StartInfo.Arguments = " x """ & archiveInput & """ -o""" & directoryOutput & """ -y -aoa "
                If showWindows Then
                    compress.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                Else

                    compress.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                End If
                compress.Start()
                Do While Not compress.HasExited
                    System.Threading.Thread.Sleep(100)
                Loop
                If compress.ExitCode = 0 Then
                    MessageUnzip = "Decompressione del file" & TraApici(archiveInput, "'", "'", True) & "eseguita con successo"
                    Return True
                Else
                    MessageUnzip = "Errore nella decompressione del file" & TraApici(archiveInput, "'", "'", True) & CrLfDoppio() & _
                        "Codice di errore = " & compress.ExitCode
                    Return False
                End If
            Else
                MessageUnzip = "Il programma di decompressione" & TraApici(_zipProgramPathLocal, "'", "'", True) & "non esiste."
                Return False
            End If
        Catch ex As Exception
            MessageUnzip = "Errore nella decompressione del file" & TraApici(archiveInput, "'", "'", True) & CrLfDoppio() & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses 7za "e", which drops folder paths, to extract only entries named fileOutput. Because of
    ''' -r, a matching file in any subfolder of the archive lands directly in directoryOutput.
    ''' Waiting and exit-code handling are the same as in UnzipFile.
    ''' </summary>
    Public Shared Function UnzipSingleFile(ByVal archiveInput As String, ByVal directoryOutput As String, ByVal fileOutput As String, Optional ByVal showWindows As Boolean = False) As Boolean
        MessageUnzip = ""
        Try
            SetZipProgramPathLocal()
            Dim compress As New Process

            If File.Exists(_zipProgramPathLocal) Then
                compress.StartInfo.FileName = """" & _zipProgramPathLocal & """"
                compress.StartInfo.Arguments = " e """ & archiveInput & """ -o""" & directoryOutput & """ """ & fileOutput & """ -y -aoa -r"
                If showWindows Then
                    compress.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                Else
                    compress.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                End If
                ' With ErrorDialog set, a failure to start 7za shows the system error dialog as
                ' well as raising the exception caught below.
                compress.StartInfo.ErrorDialog = True
                compress.Start()
                Do While Not compress.HasExited
                    System.Threading.Thread.Sleep(100)
                Loop
                If compress.ExitCode = 0 Then
                    MessageUnzip = "Decompressione del file" & TraApici(archiveInput, "'", "'", True) & "eseguita con successo"
                    Return True
                Else
                    MessageUnzip = "Errore nella decompressione del file" & TraApici(archiveInput, "'", "'", True) & CrLfDoppio() & _
                        "Codice di errore = " & compress.ExitCode
                    Return False
                End If
            Else
                MessageUnzip = "Il programma di decompressione" & TraApici(_zipProgramPathLocal, "'", "'", True) & "non esiste."
                Return False
            End If
        Catch ex As Exception
            MessageUnzip = "Errore nella decompressione del file" & TraApici(archiveInput, "'", "'", True) & CrLfDoppio() & ex.Message
            Return False
        End Try
    End Function
#End Region

#Region "Zip"
    ''' <summary>
    ''' Recomputes the path on every call, so it always reflects the current Env.ProductRelease. "
    ''' (x86)" is appended to whatever the ProgramFiles special folder returns for this process.
    ''' </summary>
    Public Shared Sub SetZipProgramPathLocal()
        Dim ProgramFiles As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        ' Example: "C:\Program Files" becomes "C:\Program Files (x86)\Vellelio\7Zip\7za.exe".
        If Env.ProductRelease = Env.ProductReleaseEnum.VS2015 Then
            ProgramFiles &= " (x86)"
        End If
        _zipProgramPathLocal = Path.Combine(ProgramFiles, "Vellelio\7Zip\7za.exe")

    End Sub
    ''' <summary>
    ''' Returns whether 7za.exe exists at the computed path. When it is missing, the explanation
    ''' goes into MessageUnzip, since there is no dedicated message field for this check.
    ''' </summary>
    Public Shared Function CheckZipProgramPathLocal() As Boolean
        SetZipProgramPathLocal()

        If System.IO.File.Exists(_zipProgramPathLocal) Then
            Return True
        Else
            MessageUnzip = "Nella cartella" & TraApici(Path.GetDirectoryName(_zipProgramPathLocal), "'", "'", True) & CrLf() & _
                "non è presente il programma di compressione/decompressione" & TraApici(Path.GetFileName(_zipProgramPathLocal), "'", "'", True)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Installs 7za.exe from sourceDirectory into the local program folder. The file is copied when
    ''' it is missing locally or when its FileVersion differs from the source in either direction.
    ''' sourceFileInfo holds the local file's version and destinationFileInfo the source file's.
    ''' There is no Try here, so a failing copy throws to the caller; otherwise the result is True.
    ''' </summary>
    Public Shared Function CopyZipProgram(ByVal sourceDirectory As String) As Boolean
        SetZipProgramPathLocal()

        Dim sourceFileInfo As System.Diagnostics.FileVersionInfo
        Dim destinationFileInfo As System.Diagnostics.FileVersionInfo

        Dim destinationDirectory As String = Path.GetDirectoryName(_zipProgramPathLocal)
        Dim sourcePathAndFile As String = Path.Combine(sourceDirectory, Path.GetFileName(_zipProgramPathLocal))

        If Not Directory.Exists(sourceDirectory) Then
            MsgBox.Stop(Nothing, "La directory" & TraApici(sourceDirectory, "'", "'", True) & "per la copia del programma di compressione non esiste.", True)
        End If
        If Not File.Exists(sourcePathAndFile) Then
            MsgBox.Stop(Nothing, "Il file remoto per la compressione non esiste.", True)
        End If

        If Not Directory.Exists(destinationDirectory) Then
            Directory.CreateDirectory(destinationDirectory)
        End If

        ' The version strings are compared as text, so any difference, older or newer, causes the
        ' local copy to be overwritten.
        If File.Exists(_zipProgramPathLocal) Then
            sourceFileInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(_zipProgramPathLocal)
            destinationFileInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(sourcePathAndFile)
            If sourceFileInfo.FileVersion <> destinationFileInfo.FileVersion Then
                File.Copy(sourcePathAndFile, _zipProgramPathLocal, True)
            End If
        Else
            File.Copy(sourcePathAndFile, _zipProgramPathLocal, True)
        End If

        Return True
    End Function
#End Region

#Region "Version"

    Private Function Version() As String
        Dim sourceFileInfo As System.Diagnostics.FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)

        Return sourceFileInfo.FileMajorPart & "." & sourceFileInfo.FileMinorPart & "." & sourceFileInfo.FileBuildPart & "." & sourceFileInfo.FilePrivatePart

    End Function

    ''' <summary>
    ''' Returns the Comments field from the executing assembly's version resource, which is empty
    ''' when that field is not set.
    ''' </summary>
    Private Function Display() As String
        Dim sourceFileInfo As System.Diagnostics.FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)

        Return sourceFileInfo.Comments

    End Function

#End Region

#Region "UpdateType"

    ''' <summary>
    ''' The members are numbered explicitly from 0, so each converts to and from Integer with the
    ''' listed value.
    ''' </summary>
    Enum UpdateType
        TestSuServerDaServer = 0
        TestSuServerDaClient = 1
        AgenteDaClient = 2

    End Enum

#End Region


End Class
