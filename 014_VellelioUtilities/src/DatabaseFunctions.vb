' Commits in-memory DataTables to the database in three steps. First it stamps the audit columns
' on added and modified rows and takes a GetChanges snapshot of each changed table. Then it
' commits, and then it reloads each non-deleted snapshot row by its primary key into the live
' table of the same name. The snapshot array travels ByRef from the saving helper to the matching
' reload helper; it stays Nothing when nothing changed, which makes the reload a no-op. The
' remaining functions build OLE DB connection strings for SQL Server with Windows or SQL login and
' open connections with them, toggle three fixed triggers per table, and set database options or
' constraint checking on one database or every user database of an instance, reporting by message
' box unless told to stay silent.
Imports Vellelio.ComponentModel
Imports Vellelio.Configuration
Imports Vellelio.Data
Imports Vellelio.IO
Imports Vellelio.Windows.Forms
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports SelveLia.DB

''' <summary>
''' Raccolta generica di «shortcut» (funzioni ricorrenti brevi)
''' </summary>
Public Class DatabaseFunctions

    ''' <summary>
    ''' Passes a command to sp_MSForEachTable, which runs it once per user table with ? replaced by
    ''' the table name. CHECK turns foreign key and check constraints back on, and without WITH
    ''' CHECK the rows already stored are not re-validated.
    ''' </summary>
    Public Const ConstraintsEnable = "EXEC sp_MSForEachTable 'ALTER TABLE ? CHECK CONSTRAINT ALL'"
    ''' <summary>
    ''' NOCHECK stops foreign key and check constraints from being enforced on later inserts and
    ''' updates until CHECK is run; primary key and unique constraints are not affected.
    ''' </summary>
    Public Const ConstraintsDisable = "EXEC sp_MSForEachTable 'ALTER TABLE ? NOCHECK CONSTRAINT ALL'"

    ''' <summary>
    ''' db is late bound, so at run time it must expose DataSet, Commit and Database.Read. The order
    ''' save, commit, reload is needed because the snapshot must hold the stamped rows and their row
    ''' states from before the commit.
    ''' </summary>
    Public Shared Sub CommitDatabase(db As Object)
        Dim tabelleCambiate() As DataTable = Nothing
        SalvaModifiche(db, tabelleCambiate)
        db.Commit()
        RileggiModificati(db, tabelleCambiate)
    End Sub
    ''' <summary>
    ''' Works on an explicit DataSet instead of db.DataSet: every table of dst is stamped and
    ''' snapshotted, the whole set is committed, and reloads go into dst's tables by name.
    ''' </summary>
    Public Shared Sub CommitDatabase(db As FdDatabase, dst As DataSet)
        Dim tabelleCambiate() As DataTable = Nothing
        SalvaModifiche(dst, tabelleCambiate)
        db.Commit(dst)
        RileggiModificati(db, dst, tabelleCambiate)
    End Sub
    ''' <summary>
    ''' Only the table whose TableName matches tabella.Table.TableName is stamped and snapshotted,
    ''' and only that table's own Commit runs, so the reload touches that table alone.
    ''' </summary>
    Public Shared Sub CommitTable(db As Object, tabella As Object)
        Dim tabelleCambiate() As DataTable = Nothing
        SalvaModifiche(db, tabelleCambiate, tabella)
        tabella.Commit()
        RileggiModificati(db, tabelleCambiate)
    End Sub
    ''' <summary>
    ''' Same single-table path with typed arguments; the commit goes through db.Commit on the
    ''' underlying DataTable rather than on the wrapper.
    ''' </summary>
    Public Shared Sub CommitTable(db As FdDatabase, dst As DataSet, tabella As FdTable)
        Dim tabelleCambiate() As DataTable = Nothing
        SalvaModifiche(dst, tabelleCambiate, tabella)
        db.Commit(tabella.Table)
        RileggiModificati(db, dst, tabelleCambiate)
    End Sub
    ''' <summary>
    ''' The array is used in the order given, without the parent-child sorting the other overloads
    ''' apply, and the reload finds each target table by name inside this same array.
    ''' </summary>
    Public Shared Sub CommitTables(db As FdDatabase, tabelle() As DataTable)
        Dim tabelleCambiate() As DataTable = Nothing
        VeraSalvaModifiche(tabelle, tabelleCambiate)
        db.Commit(tabelle)
        RileggiModificati(db, tabelle, tabelleCambiate)
    End Sub
    Private Shared Sub SalvaModifiche(mioDB As Object, ByRef tabelleCambiate() As DataTable, Optional soloLaTabella As Object = Nothing)
        ' Tables are taken in the order GetDataTablesParentChildSorted returns, and the snapshot
        ' array, and so the reload, follows that same order.
        Dim tutteLeTabelle() As DataTable = Vellelio.Data.FdDataSet.GetDataTablesParentChildSorted(mioDB.DataSet)
        VeraSalvaModifiche(tutteLeTabelle, tabelleCambiate, soloLaTabella)
    End Sub
    Private Shared Sub SalvaModifiche(dst As DataSet, ByRef tabelleCambiate() As DataTable, Optional soloLaTabella As FdTable = Nothing)
        Dim tutteLeTabelle() As DataTable = Vellelio.Data.FdDataSet.GetDataTablesParentChildSorted(dst)
        VeraSalvaModifiche(tutteLeTabelle, tabelleCambiate, soloLaTabella)
    End Sub
    ''' <summary>
    ''' For each selected table it checks which of the four audit columns exist, stamps added rows
    ''' with every one present and modified rows with only the modification pair, then stores the
    ''' table's GetChanges. Example: with three tables where only the first and third have changes,
    ''' tabelleCambiate ends with two elements, the snapshots of tables one and three, and nrSaved
    ''' is 2.
    ''' </summary>
    Private Shared Sub VeraSalvaModifiche(tutteLeTabelle() As DataTable, ByRef tabelleCambiate() As DataTable, Optional soloLaTabella As Object = Nothing)
        Dim nrSaved As Integer = 0
        Dim i As Integer
        Dim salva As Boolean
        Dim saveUtenteCreazione, saveDataCreazione, saveUtenteModifica, saveDataModifica As Boolean
        Dim tColl As DataTable
        For i = 0 To tutteLeTabelle.Length - 1
            salva = True
            ' soloLaTabella is late bound here and must expose Table; a table is kept only when
            ' its TableName equals that table's name, so with Nothing every table is processed.
            If Not soloLaTabella Is Nothing Then
                If tutteLeTabelle(i).TableName <> soloLaTabella.Table.TableName Then
                    salva = False
                End If
            End If
            ' The flags are reset per table because the columns present differ from table to
            ' table, and assigning to a missing column would throw.
            If salva Then        'eventualmente verifica che esistano i campi UtenteCreazione, UtenteModifica, DataCreazione, DataModifica
                saveUtenteCreazione = False
                saveDataCreazione = False
                saveUtenteModifica = False
                saveDataModifica = False
                If tutteLeTabelle(i).Columns.Contains("UtenteCreazione") Then
                    saveUtenteCreazione = True
                End If
                If tutteLeTabelle(i).Columns.Contains("DataCreazione") Then
                    saveDataCreazione = True
                End If
                If tutteLeTabelle(i).Columns.Contains("UtenteModifica") Then
                    saveUtenteModifica = True
                End If
                If tutteLeTabelle(i).Columns.Contains("DataModifica") Then
                    saveDataModifica = True
                End If
                Dim r As DataRow
                With tutteLeTabelle(i)
                    ' An empty filter and empty sort with DataViewRowState.Added return exactly
                    ' the rows inserted since the last AcceptChanges.
                    Dim rNew() As DataRow = .Select("", "", DataViewRowState.Added)
                    Dim j As Integer
                    For j = 0 To rNew.Length - 1
                        r = rNew(j)
                        If saveUtenteCreazione Then r("UtenteCreazione") = Env.User.Name
                        ' Now() is called once per column, so DataCreazione and DataModifica of
                        ' the same row can differ by a few ticks.
                        If saveDataCreazione Then r("DataCreazione") = Now()
                        If saveUtenteModifica Then r("UtenteModifica") = Env.User.Name
                        If saveDataModifica Then r("DataModifica") = Now()
                    Next j
                    ' ModifiedCurrent returns modified rows in their current version; deleted rows
                    ' are in neither state, so they are never stamped.
                    Dim rCurrent() As DataRow = .Select("", "", DataViewRowState.ModifiedCurrent)
                    For j = 0 To rCurrent.Length - 1
                        r = rCurrent(j)
                        If saveUtenteModifica Then r("UtenteModifica") = Env.User.Name
                        If saveDataModifica Then r("DataModifica") = Now()
                    Next j
                    ' GetChanges runs after stamping so the snapshot carries the audit values; it
                    ' returns Nothing when the table has no added, modified or deleted rows, and
                    ' then nothing is stored.
                    tColl = .GetChanges()
                    If Not tColl Is Nothing Then
                        ' The ByRef array grows by one with Preserve, keeping earlier snapshots;
                        ' starting from Nothing, ReDim Preserve to index 0 makes a one-element
                        ' array.
                        ReDim Preserve tabelleCambiate(nrSaved)
                        tabelleCambiate(nrSaved) = tColl
                        nrSaved += 1
                    End If
                End With
            End If
        Next i
    End Sub
    ''' <summary>
    ''' For each snapshot table it builds a key array as long as the primary key, fills it from each
    ''' non-deleted snapshot row in PrimaryKey column order, and calls Database.Read with it on the
    ''' live table of the same name in mioDB.DataSet. The array is reused across rows, but every
    ''' slot is overwritten each time, so no value carries over; for a table with no primary key the
    ''' array is empty.
    ''' </summary>
    Private Shared Sub RileggiModificati(mioDB As Object, ByRef tabelleCambiate() As DataTable)
        Dim i As Integer
        ' Nothing means VeraSalvaModifiche found no changes, so there is nothing to reload.
        If Not tabelleCambiate Is Nothing Then
            For i = 0 To tabelleCambiate.Length - 1

                Dim id() As Object
                ReDim id(tabelleCambiate(i).PrimaryKey.Length - 1)
                Dim j, k As Integer
                For j = 0 To tabelleCambiate(i).Rows.Count - 1
                    ' Deleted rows are skipped: ADO.NET throws when reading a deleted row's
                    ' default version, and there is no row left to reload.
                    If tabelleCambiate(i).Rows(j).RowState <> DataRowState.Deleted Then
                        For k = 0 To tabelleCambiate(i).PrimaryKey.Length - 1
                            Dim colName As String = tabelleCambiate(i).PrimaryKey(k).ColumnName
                            id.SetValue(tabelleCambiate(i).Rows(j)(colName), k)
                        Next k
                        ' Reads into the live table rather than the snapshot, so the dataset's own
                        ' rows are refreshed while the snapshot serves only as a source of keys.
                        mioDB.Database.Read(mioDB.DataSet.Tables(tabelleCambiate(i).TableName), id)
                    End If
                Next j

            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same reload as above, with the FdDatabase read and the target table looked up by name in
    ''' dst.
    ''' </summary>
    Private Shared Sub RileggiModificati(db As FdDatabase, dst As DataSet, ByRef tabelleCambiate() As DataTable)
        Dim i, j As Integer
        If Not tabelleCambiate Is Nothing Then
            For i = 0 To tabelleCambiate.Length - 1

                Dim id() As Object
                ReDim id(tabelleCambiate(i).PrimaryKey.Length - 1)
                Dim k, l As Integer
                For k = 0 To tabelleCambiate(i).Rows.Count - 1
                    If tabelleCambiate(i).Rows(k).RowState <> DataRowState.Deleted Then
                        For l = 0 To tabelleCambiate(i).PrimaryKey.Length - 1
                            Dim colName As String = tabelleCambiate(i).PrimaryKey(l).ColumnName
                            id.SetValue(tabelleCambiate(i).Rows(k)(colName), l)
                        Next l
                        db.Read(dst.Tables(tabelleCambiate(i).TableName), id)
                    End If
                Next k

            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same reload, but the target table is found by name in the given array; each snapshot came
    ''' from GetChanges on a table of this array and keeps its TableName, so the lookup finds it.
    ''' </summary>
    Private Shared Sub RileggiModificati(db As FdDatabase, tabelle() As DataTable, ByRef tabelleCambiate() As DataTable)
        Dim i, j As Integer
        If Not tabelleCambiate Is Nothing Then
            For i = 0 To tabelleCambiate.Length - 1

                Dim id() As Object
                ReDim id(tabelleCambiate(i).PrimaryKey.Length - 1)
                Dim k, l As Integer
                Dim t As DataTable = Nothing
                ' Looked up once per snapshot table, before the row loop.
                t = GetTabellaInArray(tabelle, tabelleCambiate(i).TableName)
                For k = 0 To tabelleCambiate(i).Rows.Count - 1
                    If tabelleCambiate(i).Rows(k).RowState <> DataRowState.Deleted Then
                        For l = 0 To tabelleCambiate(i).PrimaryKey.Length - 1
                            Dim colName As String = tabelleCambiate(i).PrimaryKey(l).ColumnName
                            id.SetValue(tabelleCambiate(i).Rows(k)(colName), l)
                        Next l
                        db.Read(t, id)
                    End If
                Next k

            Next i
        End If
    End Sub
    ''' <summary>
    ''' Linear search with exact string comparison; returns the first table whose name matches, or
    ''' Nothing when none does.
    ''' </summary>
    Private Shared Function GetTabellaInArray(tabelle() As DataTable, nomeTabella As String) As DataTable
        Dim i As Integer
        For i = 0 To tabelle.Length - 1
            If tabelle(i).TableName = nomeTabella Then
                Return tabelle(i)
            End If
        Next i
        Return Nothing
    End Function

    ''' <summary>
    ''' Effettua la connessione al database (se il parametro windowsAuthentication = true 
    ''' la connessione viene eseguita utilizzando l’account di ‘Windows’ Integrated Security=SSPI; 
    ''' altrimenti si utilizza l’account di SQL specificando il Login e la Password 
    ''' passati nei parametri SQLUtente e SQLPassword).
    ''' A failed connection, its error already shown, gives Nothing, as ConnectSQLDBSystem does.
    ''' </summary>
    Public Shared Function ConnectDatabase(istanza As String, database As String, windowsAuthentication As Boolean, Optional SQLUtente As String = "", Optional SQLPassword As String = "") As FdDatabase
        ' The ?. operator reads Database only when a connection object came back.
        Return ConnectSQLDBSystem(istanza, database, windowsAuthentication, SQLUtente, SQLPassword)?.Database
    End Function
    ''' <summary>
    ''' Same as the Boolean overload, with the authentication chosen by enum.
    ''' </summary>
    Public Shared Function ConnectDatabase(istanza As String, database As String, authenticationType As Enums.AuthenticationTypeEnum, Optional ByVal SQLUtente As String = "", Optional ByVal SQLPassword As String = "") As FdDatabase
        Return ConnectSQLDBSystem(istanza, database, authenticationType, SQLUtente, SQLPassword)?.Database
    End Function

    ''' <summary>
    ''' Effettua la connessione al SQL DBSystem (se il parametro windowsAuthentication = true 
    ''' la connessione viene eseguita utilizzando l’account di ‘Windows’ Integrated Security=SSPI; 
    ''' altrimenti si utilizza l’account di SQL specificando il Login e la Password 
    ''' passati nei parametri SQLUtente e SQLPassword)
    ''' </summary>
    Public Shared Function ConnectSQLDBSystem(istanza As String, database As String, windowsAuthentication As Boolean, Optional SQLUtente As String = "", Optional SQLPassword As String = "") As AdDBSelveLia
        Dim mioDBSystem As New AdDBSelveLia
        ' The Boolean only picks the enum value; all the work is in the enum overload, and its
        ' result, Nothing on failure included, is returned unchanged.
        If windowsAuthentication Then
            mioDBSystem = ConnectSQLDBSystem(istanza, database, Enums.AuthenticationTypeEnum.WindowsAuthentication, SQLUtente, SQLPassword)
        Else
            mioDBSystem = ConnectSQLDBSystem(istanza, database, Enums.AuthenticationTypeEnum.SQLServerAuthentication, SQLUtente, SQLPassword)
        End If
        Return mioDBSystem
    End Function
    Public Shared Function ConnectSQLDBSystem(istanza As String, database As String, authenticationType As Enums.AuthenticationTypeEnum, Optional ByVal SQLUtente As String = "", Optional ByVal SQLPassword As String = "") As AdDBSelveLia
        Dim mioDBSystem As New AdDBSelveLia
        Dim strParams As String
        Try
            ' The template holds the words Server and DataBase as placeholders, swapped by
            ' case-sensitive Replace. Example: istanza "SRV01\SQL" and database "Magazzino" give
            ' "...Initial Catalog=Magazzino;Data Source=SRV01\SQL".
            strParams = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
            strParams = strParams.Replace("Server", istanza)
            strParams = strParams.Replace("DataBase", database)

            If authenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
                ' For SQL login, Integrated Security=SSPI is swapped for the password and user ID,
                ' and Persist Security Info becomes True so the password stays in the connection
                ' string after opening. Example: user "u1" and password "p" give
                ' "Provider=SQLOLEDB.1;Password=p;User ID=u1;Persist Security Info=True;...".
                strParams = strParams.Replace("Integrated Security=SSPI;", "Password=" + SQLPassword + ";User ID=" + SQLUtente + ";")
                strParams = strParams.Replace("Persist Security Info=False;", "Persist Security Info=True;")
            End If

            ' Any exception from the connection is caught below, shown in an error box with the
            ' database and instance names, and turned into Nothing.
            mioDBSystem.InitializeWithConnectionString(strParams)
            Return mioDBSystem
        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella connessione al database" + database.TraApici("'", "'", True) + "dell'istanza" + istanza.TraApici("'", "'", True) + CrLfDoppio() + ex.Message, False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Restituisce la stringa di connessione al database (se il parametro windowsAuthentication = true 
    ''' la connessione viene configurata utilizzando l’account di ‘Windows’ Integrated Security=SSPI; 
    ''' altrimenti si utilizza l’account di SQL specificando il Login e la Password 
    ''' passati nei parametri SQLUtente e SQLPassword)
    ''' </summary>
    Public Shared Function GetConnectionString(istanza As String, database As String, windowsAuthentication As Boolean, Optional SQLUtente As String = "", Optional SQLPassword As String = "") As String
        ' Maps the Boolean to the enum and returns the enum overload's string unchanged.
        If windowsAuthentication Then
            Return GetConnectionString(istanza, database, Enums.AuthenticationTypeEnum.WindowsAuthentication, SQLUtente, SQLPassword)
        Else
            Return GetConnectionString(istanza, database, Enums.AuthenticationTypeEnum.SQLServerAuthentication, SQLUtente, SQLPassword)
        End If
    End Function
    ''' <summary>
    ''' Builds the same string that ConnectSQLDBSystem uses, without connecting; on an exception it
    ''' shows an error box and returns an empty string.
    ''' </summary>
    Public Shared Function GetConnectionString(istanza As String, database As String, authenticationType As Enums.AuthenticationTypeEnum, Optional ByVal SQLUtente As String = "", Optional ByVal SQLPassword As String = "") As String
        Dim strParams As String
        Try
            strParams = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
            strParams = strParams.Replace("Server", istanza)
            strParams = strParams.Replace("DataBase", database)

            If authenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
                strParams = strParams.Replace("Integrated Security=SSPI;", "Password=" + SQLPassword + ";User ID=" + SQLUtente + ";")
                strParams = strParams.Replace("Persist Security Info=False;", "Persist Security Info=True;")
            End If

            Return strParams
        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella configurazione della stringa di connessione al database" + database.TraApici("'", "'", True) + "dell'istanza" + istanza.TraApici("'", "'", True) + CrLfDoppio() + ex.Message, False)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Enables the delete, insert and update triggers named after the table with the _AutoNodo
    ''' suffixes, one statement each; IF EXISTS on sysobjects with type 'TR' skips any of the three
    ''' that isn't there. The name is escaped twice: single quotes are doubled for the string
    ''' literal and ] is doubled for the bracketed identifier, and Nothing becomes an empty name.
    ''' Example: table A'B]C gives 'A''B]C_Delete__AutoNodo' and [A'B]]C_Delete__AutoNodo].
    ''' </summary>
    Public Shared Sub TriggersEnable(database As FdDatabase, tableName As String, Optional ByVal silentMode As Boolean = False)
        Try
            Dim nomeTabellaTesto As String = If(tableName, "").Replace("'", "''")
            Dim nomeTabellaSql As String = If(tableName, "").Replace("]", "]]")
            Dim enableTriggerCommand As New FdNonQuery(database, 30)
            enableTriggerCommand.CommandText = "IF EXISTS "
            enableTriggerCommand.CommandText += "(SELECT name FROM sysobjects WHERE name = '" + nomeTabellaTesto + "_Delete__AutoNodo' AND type = 'TR')" + vbCrLf
            enableTriggerCommand.CommandText += "ENABLE TRIGGER [" + nomeTabellaSql + "_Delete__AutoNodo] ON [" + nomeTabellaSql + "]"
            ' The statements run one after another on the same command object; if one throws, the
            ' later ones are not run.
            enableTriggerCommand.Execute()
            enableTriggerCommand.CommandText = "IF EXISTS "
            enableTriggerCommand.CommandText += "(SELECT name FROM sysobjects WHERE name = '" + nomeTabellaTesto + "_Insert__AutoNodo' AND type = 'TR')" + vbCrLf
            enableTriggerCommand.CommandText += "ENABLE TRIGGER [" + nomeTabellaSql + "_Insert__AutoNodo] ON [" + nomeTabellaSql + "]"
            enableTriggerCommand.Execute()
            enableTriggerCommand.CommandText = "IF EXISTS "
            enableTriggerCommand.CommandText += "(SELECT name FROM sysobjects WHERE name = '" + nomeTabellaTesto + "_Update__AutoNodo' AND type = 'TR')" + vbCrLf
            enableTriggerCommand.CommandText += "ENABLE TRIGGER [" + nomeTabellaSql + "_Update__AutoNodo] ON [" + nomeTabellaSql + "]"
            enableTriggerCommand.Execute()
        Catch ex As Exception
            ' Outside silent mode the failure is shown together with the connection string; in
            ' silent mode the process ends at once with exit code 99 instead of returning.
            If Not silentMode Then
                MsgBox.Stop(Nothing, "Impossibile abilitare i trigger per la tabella" + tableName.TraApici("'", "'", True) + CrLfDoppio() + "Stringa di connessione " + CrLf() + database.ConnectionString + CrLfDoppio() + ex.Message, True)
            Else
                Environment.Exit(99)
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of TriggersEnable using DISABLE TRIGGER, with the same escaping, existence checks and
    ''' failure handling.
    ''' </summary>
    Public Shared Sub TriggersDisable(database As FdDatabase, tableName As String, Optional ByVal silentMode As Boolean = False)
        Try
            Dim nomeTabellaTesto As String = If(tableName, "").Replace("'", "''")
            Dim nomeTabellaSql As String = If(tableName, "").Replace("]", "]]")
            Dim disableTriggerCommand As New FdNonQuery(database, 30)
            disableTriggerCommand.CommandText = "IF EXISTS "
            disableTriggerCommand.CommandText += "(SELECT name FROM sysobjects WHERE name = '" + nomeTabellaTesto + "_Delete__AutoNodo' AND type = 'TR')" + vbCrLf
            disableTriggerCommand.CommandText += "DISABLE TRIGGER   [" + nomeTabellaSql + "_Delete__AutoNodo] ON [" + nomeTabellaSql + "]"
            disableTriggerCommand.Execute()
            disableTriggerCommand.CommandText = "IF EXISTS "
            disableTriggerCommand.CommandText += "(SELECT name FROM sysobjects WHERE name = '" + nomeTabellaTesto + "_Insert__AutoNodo' AND type = 'TR')" + vbCrLf
            disableTriggerCommand.CommandText += "DISABLE TRIGGER  [" + nomeTabellaSql + "_Insert__AutoNodo] ON [" + nomeTabellaSql + "]"
            disableTriggerCommand.Execute()
            disableTriggerCommand.CommandText = "IF EXISTS "
            disableTriggerCommand.CommandText += "(SELECT name FROM sysobjects WHERE name = '" + nomeTabellaTesto + "_Update__AutoNodo' AND type = 'TR')" + vbCrLf
            disableTriggerCommand.CommandText += "DISABLE TRIGGER [" + nomeTabellaSql + "_Update__AutoNodo] ON [" + nomeTabellaSql + "]"
            disableTriggerCommand.Execute()
        Catch ex As Exception
            If Not silentMode Then
                MsgBox.Stop(Nothing, "Impossibile disabilitare i trigger per la tabella" + tableName.TraApici("'", "'", True) + CrLfDoppio() + "Stringa di connessione " + CrLf() + database.ConnectionString + CrLfDoppio() + ex.Message, True)
            Else
                Environment.Exit(99)
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Sets five options, AUTO_CLOSE OFF, AUTO_CREATE_STATISTICS ON, AUTO_UPDATE_STATISTICS ON,
    ''' AUTO_SHRINK OFF and AUTO_UPDATE_STATISTICS_ASYNC OFF, either on the connected database or on
    ''' every non-system database of the instance. The outcome goes to the ByRef message and the
    ''' return value, and is shown in a message box unless silentMode is set.
    ''' </summary>
    Public Shared Function SetVellelioOptions(database As FdDatabase, forAllDatabasesOfTheInstance As Boolean, Optional ByRef message As String = "", Optional ByVal silentMode As Boolean = False) As Boolean

        Dim result As Boolean = True

        Try
            Dim setOptionsCommand As New FdNonQuery(database, 30)

            ' sp_MSforeachdb runs its argument once per database with ? replaced by the database
            ' name. The quotes inside are doubled because the whole batch is one string literal,
            ' and the four system databases are excluded by name.
            If forAllDatabasesOfTheInstance Then
                setOptionsCommand.CommandText = "EXECUTE sp_MSforeachdb " + CrLf()
                setOptionsCommand.CommandText += " ' "
                setOptionsCommand.CommandText += " IF ''?'' <> ''master'' AND ''?'' <> ''model'' AND ''?'' <> ''msdb'' AND ''?'' <> ''tempdb'' " + CrLf()
                setOptionsCommand.CommandText += " BEGIN " + CrLf()
                ' WITH NO_WAIT makes each ALTER DATABASE fail at once, instead of waiting, when it
                ' can't complete immediately.
                setOptionsCommand.CommandText += " EXECUTE (''ALTER DATABASE [?] SET AUTO_CLOSE OFF WITH NO_WAIT'') " + CrLf()
                setOptionsCommand.CommandText += " EXECUTE (''ALTER DATABASE [?] SET AUTO_CREATE_STATISTICS ON WITH NO_WAIT'') " + CrLf()
                setOptionsCommand.CommandText += " EXECUTE (''ALTER DATABASE [?] SET AUTO_UPDATE_STATISTICS ON WITH NO_WAIT'') " + CrLf()
                setOptionsCommand.CommandText += " EXECUTE (''ALTER DATABASE [?] SET AUTO_SHRINK OFF WITH NO_WAIT'') " + CrLf()
                setOptionsCommand.CommandText += " EXECUTE (''ALTER DATABASE [?] SET AUTO_UPDATE_STATISTICS_ASYNC OFF WITH NO_WAIT'') " + CrLf()
                setOptionsCommand.CommandText += " End " + CrLf()
                setOptionsCommand.CommandText += " ' " + CrLf()
                ' The 600-second timeout replaces the 30 given to the constructor, since the
                ' statement touches every database of the instance.
                setOptionsCommand.CommandTimeout = 600
                setOptionsCommand.Execute()

                ' The server and instance name, taken from the connection string, appears only in
                ' the success message.
                Dim serverAndInstance As String = DatabaseBackupAndRestoreClass.GetServerAndInstance(database.ConnectionString, silentMode)
                message = "Impostazione delle opzioni standard Vellelio su tutti i database dell'istanza " + serverAndInstance + " eseguita con successo"
                result = True

            Else
                ' GetDatabaseName reports failure through the shared MessageGetDatabase text
                ' rather than an exception, so that text must be checked right after the call; an
                ' empty text means the name is usable.
                Dim database2 As String = DatabaseBackupAndRestoreClass.GetDatabaseName(database.ConnectionString, silentMode)
                If DatabaseBackupAndRestoreClass.MessageGetDatabase = "" Then
                    ' ] is doubled so the name stays a single bracketed identifier.
                    Dim nomeDatabaseSql As String = If(database2, "").Replace("]", "]]")
                    setOptionsCommand.CommandText = " ALTER DATABASE [" + nomeDatabaseSql + "] SET AUTO_CLOSE OFF WITH NO_WAIT " + CrLf()
                    setOptionsCommand.CommandText += " ALTER DATABASE [" + nomeDatabaseSql + "] SET AUTO_CREATE_STATISTICS ON WITH NO_WAIT " + CrLf()
                    setOptionsCommand.CommandText += " ALTER DATABASE [" + nomeDatabaseSql + "] SET AUTO_UPDATE_STATISTICS ON WITH NO_WAIT " + CrLf()
                    setOptionsCommand.CommandText += " ALTER DATABASE [" + nomeDatabaseSql + "] SET AUTO_SHRINK OFF WITH NO_WAIT " + CrLf()
                    setOptionsCommand.CommandText += " ALTER DATABASE [" + nomeDatabaseSql + "] SET AUTO_UPDATE_STATISTICS_ASYNC OFF WITH NO_WAIT " + CrLf()
                    setOptionsCommand.CommandTimeout = 600
                    setOptionsCommand.Execute()
                    message = "Impostazione delle opzioni standard Vellelio sul database" + database2.TraApici("'", "'", True) + "eseguita con successo"
                    result = True
                Else
                    message = "Errore nell'impostazione delle opzioni standard Vellelio sul database" + database2.TraApici("'", "'", True) + CrLfDoppio()
                    message += DatabaseBackupAndRestoreClass.MessageGetDatabase
                    result = False
                End If
            End If
        Catch ex As Exception
            ' Any exception from either path lands here, so result is False and message holds the
            ' error text.
            message = "Errore nell'impostazione delle opzioni standard Vellelio" + CrLfDoppio()
            message += ex.Message
            result = False
        End Try

        ' Reporting comes after the Try so success and failure are shown the same way; silent mode
        ' skips only the box, never the ByRef message.
        If Not silentMode Then
            If result Then
                MsgBox.Information(Nothing, message)
            Else
                MsgBox.Error(Nothing, message, False)
            End If
        End If

        Return result

    End Function
    ''' <summary>
    ''' Enables or disables all constraints on every table, either of the connected database or
    ''' of every user database of the instance. Returns and reports the same way as
    ''' SetVellelioOptions.
    ''' </summary>
    Public Shared Function SetConstraints(database As FdDatabase, enableConstraint As Boolean, forAllDatabasesOfTheInstance As Boolean, Optional ByRef message As String = "", Optional ByVal silentMode As Boolean = False) As Boolean

        Dim result As Boolean = True

        Try
            Dim setConstraintsCommand As New FdNonQuery(database, 30)

            ' In the instance-wide path the inner sp_MSforeachtable uses & as its placeholder
            ' through @replacechar, because ? inside this batch is already replaced by
            ' sp_MSforeachdb with the database name. Example: for database Sales the inner command
            ' becomes ALTER TABLE & NOCHECK CONSTRAINT ALL, run in [Sales] with & set to each
            ' table.
            If forAllDatabasesOfTheInstance Then
                setConstraintsCommand.CommandText = "EXECUTE sp_MSforeachdb " + CrLf()
                setConstraintsCommand.CommandText += " @command1 = ' " + CrLf()
                setConstraintsCommand.CommandText += " IF ''?'' <> ''master'' AND ''?'' <> ''model'' AND ''?'' <> ''msdb'' AND ''?'' <> ''tempdb'' " + CrLf()
                setConstraintsCommand.CommandText += " BEGIN " + CrLf()
                ' Calling sp_MSforeachtable through [?].dbo makes it run in the database being
                ' visited rather than in the one the connection opened.
                setConstraintsCommand.CommandText += " EXEC [?].dbo.sp_MSforeachtable " + CrLf()
                setConstraintsCommand.CommandText += " @command1 = ''ALTER TABLE & " + CrLf()
                ' CHECK or NOCHECK is chosen once and spliced into the batch, so one statement
                ' text serves both directions.
                If enableConstraint Then
                    setConstraintsCommand.CommandText += " CHECK "
                Else
                    setConstraintsCommand.CommandText += " NOCHECK "
                End If
                setConstraintsCommand.CommandText += " CONSTRAINT ALL'', " + CrLf()
                setConstraintsCommand.CommandText += " @replacechar = ''&'' " + CrLf()
                setConstraintsCommand.CommandText += " End " + CrLf()
                setConstraintsCommand.CommandText += " ' " + CrLf()
                setConstraintsCommand.CommandTimeout = 600
                setConstraintsCommand.Execute()

                Dim serverAndInstance As String = DatabaseBackupAndRestoreClass.GetServerAndInstance(database.ConnectionString, silentMode)
                If enableConstraint Then
                    message = "Abilitazione dei constaint su tutti i database dell'istanza " + serverAndInstance + " eseguita con successo"
                Else
                    message = "Disabilitazione dei constaint su tutti i database dell'istanza " + serverAndInstance + " eseguita con successo"
                End If
                result = True

            Else
                ' Same name check as in SetVellelioOptions; on failure no statement runs, and the
                ' message ends with the MessageGetDatabase text.
                Dim database2 As String = DatabaseBackupAndRestoreClass.GetDatabaseName(database.ConnectionString, silentMode)
                If DatabaseBackupAndRestoreClass.MessageGetDatabase = "" Then
                    Dim nomeDatabaseSql As String = If(database2, "").Replace("]", "]]")
                    setConstraintsCommand.CommandText = " EXEC [" + nomeDatabaseSql + "].dbo.sp_MSforeachtable " + CrLf()
                    ' In the single-database path ? is free, so it marks each table directly.
                    setConstraintsCommand.CommandText += " @command1 = 'ALTER TABLE ? "
                    If enableConstraint Then
                        setConstraintsCommand.CommandText += " CHECK "
                    Else
                        setConstraintsCommand.CommandText += " NOCHECK "
                    End If
                    setConstraintsCommand.CommandText += " CONSTRAINT ALL' "
                    setConstraintsCommand.CommandTimeout = 600
                    setConstraintsCommand.Execute()
                    If enableConstraint Then
                        message = "Abilitazione dei constaint sul database" + database2.TraApici("'", "'", True) + "eseguita con successo"
                    Else
                        message = "Disabilitazione dei constaint sul database" + database2.TraApici("'", "'", True) + "eseguita con successo"
                    End If
                    result = True
                Else
                    If enableConstraint Then
                        message = "Errore nell'abilitazione dei constaint sul database" + database2.TraApici("'", "'", True) + CrLfDoppio()
                    Else
                        message = "Errore nella disabilitazione dei constaint sul database" + database2.TraApici("'", "'", True) + CrLfDoppio()
                    End If
                    message += DatabaseBackupAndRestoreClass.MessageGetDatabase
                    result = False
                End If
            End If
        Catch ex As Exception
            ' The catch message still names enabling or disabling, so the caller can tell which
            ' direction failed.
            If enableConstraint Then
                message = "Errore nell'abilitazione dei constaint" + CrLfDoppio()
            Else
                message = "Errore nella disabilitazione dei constaint" + CrLfDoppio()
            End If
            message += ex.Message
            result = False
        End Try

        ' Same reporting as SetVellelioOptions: the box is skipped in silent mode, while message
        ' and the return value are always set.
        If Not silentMode Then
            If result Then
                MsgBox.Information(Nothing, message)
            Else
                MsgBox.Error(Nothing, message, False)
            End If
        End If

        Return result

    End Function


End Class
