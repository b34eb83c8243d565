Imports System.IO
Imports Vellelio.IOFile
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' Backup and restore as far as it runs here: the SQL Server stand-in has no BACKUP/RESTORE DATABASE, so SQL-DMO's
''' Backup2/Restore2 are code-only, and so is the zipped backup (7za.exe is looked for under Mono's empty
''' ProgramFiles, a relative path with backslashes that Mono does not map). What runs: the restore's
''' first step (the backup copied from the server's folder into the agent's) and the adaptation of the
''' restored database (ConfiguraDatabase: connection strings moved to the agent, relations dropped,
''' tables emptied). The form's Aggiorna as the example opens it: its connections to the server and the agent.
''' </summary>
Public Class BackupRestoreTests

    <Fact>
    Public Sub AggiornaConnectsToTheServerAndTheAgentWithTheIniSqlLogin()
        ' home holds the clear copy of each INI and, through the procedure file's DIRECTORYSOURCE
        ' and DIRECTORYDESTINATION, the backup folder, while installazione under it receives the
        ' written INI files and is where directoryFileINI is pointed.
        Dim home = StandIn.NewFolder("backup"), installazione = Path.Combine(home, "Vellelio", "Installazione")
        ' Both the agent's and the server's sections take the same instance and SQL login, so
        ' Aggiorna's two connections reach one reachable server.
        Dim server = StandIn.Setting("VELLELIO_SQL_DATASOURCE"), user = StandIn.Setting("VELLELIO_SQL_USER"), password = StandIn.Setting("VELLELIO_SQL_PASSWORD")
        ' The agent's settings and a restore procedure, signed as the installation signs them; a SQL login on both sides.
        Dim files = {
            {AllineamentoConfigurazioniClass.NomeFileINI, "[DATIAGENTE]|AGENTE_CODICE=A01|AGENTE_FORNITORECODICE=F01|AGENTE_ORDININUMERAZIONE=1|AGENTE_PATHDESINENZA=A01|" &
                "AGENTE_SQLISTANZA=" & server & "|AGENTE_SQLCOMMERCEDATABASENAME=SelveLia|AGENTE_SQLSYSTEMDATABASENAME=SelveLia|AGENTE_SQLCONNECTIONTYPE=SQLServerAuthentication|" &
                "AGENTE_SQLUSER=" & user & "|AGENTE_SQLPASSWORD=" & password & "|AGENTE_VPNNOME=NOT USED|[DATISERVER]|SERVER_IP=127.0.0.1|SERVER_ACCESSENCRYPTED=N|SERVER_USER=|SERVER_PASSWORD=|" &
                "SERVER_SQLCONNECTIONTYPE=SQLServerAuthentication|SERVER_SQLUSER=" & user & "|SERVER_SQLPASSWORD=" & password & "|SERVER_SQLISTANZA=" & server & "|" &
                "SERVER_SQLCOMMERCEDATABASENAME=VellelioCommerce|SERVER_SQLSYSTEMDATABASENAME=SelveLia|[ORDINITRASFERITI]|STATUS_SERVER=S|STATUS_AGENTE=A|[SCORTAMINIMA]|IMPORTAZIONE_SERIEMAGAZZINO=MAG|" &
                "[PATH]|SERVERMASTER=m|SERVERORDINI=o|SERVERAGGIORNAMENTO=a|SERVERCOMUNICAZIONI=c|LOCALEMASTER=m|LOCALEORDINI=o|LOCALECOMUNICAZIONI=c"},
            {"VellelioRestoreDatabaseCommerce_Sede.ini", "[DATABASE]|SOURCE=@SERVER_SQLCOMMERCEDATABASENAME|DESTINATION=@AGENTE_SQLCOMMERCEDATABASENAME|[BACKUP]|EXECUTION=N|" &
                "DIRECTORYSOURCE=" & home & "|DIRECTORYDESTINATION=" & home & "|DATABASENAME=Commerce.bak|DATABASESHRINK=N|REMOVELOCAL=N|[DATABASE_CHANGES]|KEYTABLENAME=ChiaviAgente"}}
        ' The folder must exist before ScriviFile writes the two files into it.
        Directory.CreateDirectory(installazione)
        ' Each row of files is one INI: column 0 the name it is written under, column 1 its
        ' content with "|" standing for a line break.
        For i = 0 To 1
            ' chiaro.ini is overwritten on each pass; the trailing CRLF ends the last key's line
            ' as well.
            File.WriteAllText(Path.Combine(home, "chiaro.ini"), files(i, 1).Replace("|", vbCrLf) & vbCrLf)
            ' ScriviFile reads the clear file and writes it under installazione with the column-0
            ' name in the Triplo type with the two keys; the clear copy stays in home and goes
            ' with it in the Finally.
            Call New IOFileClass().ScriviFile(Path.Combine(home, "chiaro.ini"), Path.Combine(installazione, files(i, 0)), IOFileClass.TipoFileEnum.Triplo, "chiave pubblica di prova 0123456789", "chiave privata di prova 9876543210")
        Next
        ' Both variables are set only for the dialog's life; setting them to Nothing in the
        ' Finally removes them from the process environment again.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Environment.SetEnvironmentVariable("SQLDMO_SERVERS", server)
        ' directoryFileINI is shared state of AllineamentoConfigurazioniClass; pointing it at
        ' installazione makes NomeFileINI, written there above, the settings file the form works
        ' with.
        AllineamentoConfigurazioniClass.directoryFileINI = installazione

        ' pathBackup stays Nothing unless the Shown handler ran to its end, in which case the
        ' first assertion fails rather than passing by accident.
        Dim texts As New List(Of String), pathBackup As String = Nothing
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside ShowDialog's
        ' loop and inside the loop of any modal box Aggiorna opens.
        Using timer As New Timer With {.Interval = 100}, dialog As New DatabaseBackupERestoreDBForm
            ' The message boxes answered with their first button, their texts kept.
            AddHandler timer.Tick,
                Sub()
                    ' ToList takes a snapshot, since clicking or closing a box changes
                    ' Application.OpenForms while it is being walked.
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType.Name.Contains("MessageBox")).ToList
                        ' With searchAll True the label is found however deeply the box nests it;
                        ' boxes without it are handled by the Else below.
                        Dim label = box.Controls.Find("lblMessage", True)
                        ' A box with no lblMessage is recorded by its title instead.
                        texts.Add(If(label.Length > 0, label(0).Text, box.Text))
                        ' The first button of pnlButtons is the one clicked; a box without the
                        ' label is simply closed.
                        If label.Length > 0 Then box.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First.PerformClick() Else box.Close()
                    Next
                End Sub
            ' Once the form is shown, the procedure chosen and Aggiorna pressed.
            AddHandler dialog.Shown,
                Sub() dialog.BeginInvoke(New MethodInvoker(
                    Sub()
                        ' Running through BeginInvoke defers this until Shown has returned and the
                        ' form is displayed; index 0 picks the first entry of lsbFilesIni.
                        CType(dialog.Controls.Find("lsbFilesIni", True)(0), ListBox).SelectedIndex = 0
                        ' PerformClick runs Aggiorna synchronously: any box it opens is modal and
                        ' answered by the timer, so this returns only after that box is gone.
                        CType(dialog.Controls.Find("btnAggiorna", True)(0), Button).PerformClick()
                        ' DIRECTORYSOURCE and DIRECTORYDESTINATION are both home, so the later
                        ' assertion shows a folder was filled in but not which of the two keys it
                        ' came from.
                        pathBackup = dialog.Controls.Find("txtPathBackup", True)(0).Text
                        ' Closing the form ends ShowDialog, letting the Finally run.
                        dialog.Close()
                    End Sub))
            ' Started before ShowDialog, because ShowDialog blocks until the form closes.
            timer.Start()
            Try
                dialog.ShowDialog()
            Finally
                Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Nothing)
                Environment.SetEnvironmentVariable("SQLDMO_SERVERS", Nothing)
                ' Deleting home recursively removes the clear file and both written INI files.
                Directory.Delete(home, True)
            End Try
        End Using

        ' Both connections verified, the backup's folder is shown; Aggiorna stops at the backup not made yet.
        Assert.Equal(home, pathBackup)
        ' Exactly one box: the connections raised no message of their own, and the one box is the
        ' backup prompt checked next.
        Assert.Single(texts)
        Assert.Contains("eseguire il backup del database", texts(0))
    End Sub

    ''' <summary>
    ''' The copy of the backup and the adaptation of a restored database are exercised directly on
    ''' the classes, without the form.
    ''' </summary>
    <Fact>
    Public Sub TheBackupIsCopiedForTheAgentAndTheRestoredDatabaseIsAdapted()
        ' One unique name serves both the temporary folder and the database, so runs do not
        ' collide.
        Dim name = StandIn.NewName("backup")
        Dim folder = Path.Combine(Path.GetTempPath, name)
        Dim server = Path.Combine(folder, "server")
        Directory.CreateDirectory(server)
        Try
            ' The content carries the unique name, so reading it back proves this very file was
            ' copied.
            File.WriteAllText(Path.Combine(server, "Commerce.bak"), "backup " & name)
            ' The agente folder is never created here, so the successful copy below shows
            ' CopyBackupFile makes the destination folder itself.
            Dim agent = Path.Combine(folder, "agente", "Commerce.bak")
            ' MessageCopyBackupFile is given as the assertion's message, so a failed copy reports
            ' the reason the class recorded.
            Assert.True(DatabaseBackupAndRestoreClass.CopyBackupFile(Path.Combine(server, "Commerce.bak"), agent, True, True), DatabaseBackupAndRestoreClass.MessageCopyBackupFile)
            Assert.Equal("backup " & name, File.ReadAllText(agent))
            ' No backup on the server: nothing to restore.
            Assert.False(DatabaseBackupAndRestoreClass.CopyBackupFile(Path.Combine(server, "Manca.bak"), Path.Combine(folder, "agente", "Manca.bak"), True, True))
        Finally
            ' The Finally removes the folder even when an assertion above fails.
            Directory.Delete(folder, True)
        End Try

        ' The restored database, as the server's copy came: mnemonics naming the server, a key table,
        ' orders with their rows.
        StandIn.Execute("master", "CREATE DATABASE " & name)
        ' The mnemonics table is created with the full column set the adaptation reads and writes.
        StandIn.Execute(name, "CREATE TABLE CfgMnemoniciDatabases (rowguid uniqueidentifier NULL, MnemonicoDatabase nvarchar(60) NOT NULL PRIMARY KEY, Descrizione nvarchar(60) NULL, TipoConnessione int NULL, StringaDiConnessione nvarchar(1000) NULL, UtilizzoDatabase nvarchar(60) NULL, Attivo bit NULL, Aggiornabile bit NULL, Owner nvarchar(30) NULL, FormatoData nvarchar(30) NULL, UtenteCreazione nvarchar(30) NULL, DataCreazione datetime NULL, UtenteModifica nvarchar(30) NULL, DataModifica datetime NULL, __AutoNodo int NULL)")
        ' Commerce names the server and database being moved, Altro names others and must come out
        ' unchanged.
        StandIn.Execute(name, "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, StringaDiConnessione) VALUES ('Commerce', 'Provider=SQLOLEDB.1;Initial Catalog=CommerceSede;Data Source=SRVSEDE'), ('Altro', 'Provider=SQLOLEDB.1;Initial Catalog=Altro;Data Source=SRVALTRO')")
        ' ChiaviAgente is the key-table name passed to SvuotaTabelle; the final assertion checks
        ' its one row survives.
        StandIn.Execute(name, "CREATE TABLE ChiaviAgente (Chiave nvarchar(30) NOT NULL PRIMARY KEY)")
        StandIn.Execute(name, "INSERT INTO ChiaviAgente (Chiave) VALUES ('A')")
        ' Order 1 belongs to A01 and order 2 to A02; order 2 has a single row, (2,1).
        StandIn.Execute(name, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY, Agente nvarchar(10) NULL)")
        StandIn.Execute(name, "CREATE TABLE OrdiniRighe (Ordine int NOT NULL, Riga int NOT NULL, PRIMARY KEY (Ordine, Riga), CONSTRAINT FK_OrdiniRighe_Ordini FOREIGN KEY (Ordine) REFERENCES Ordini (Ordine))")
        StandIn.Execute(name, "INSERT INTO Ordini (Ordine, Agente) VALUES (1, 'A01'), (2, 'A02')")
        StandIn.Execute(name, "INSERT INTO OrdiniRighe (Ordine, Riga) VALUES (1, 1), (1, 2), (2, 1)")

        ' [DATABASE_CHANGES] DATABASE=CommerceSede;CommerceAgente, the server instance to the agent's;
        ' [RELATIONS_TO_DELETE] OrdiniRighe;FK_OrdiniRighe_Ordini; [TABLES_TO_DELETE] the other agents'
        ' rows, then all orders (truncated).
        Dim db As New SelveLia.DB.AdDBSelveLia
        ' The same database is reached through AdDBSelveLia, the object both adaptation methods
        ' take.
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))
        ' One server change and one database change: 'Initial Catalog=CommerceSede;Data
        ' Source=SRVSEDE' becomes 'Initial Catalog=CommerceAgente;Data Source=(local)', while
        ' Altro's string matches neither name.
        DatabaseDataElaborationClass.CambiaStringheDiConnessione(db,
            {New DatabaseDataElaborationClass.ServerChangesStructure With {.oldServer = "SRVSEDE", .newServer = "(local)"}},
            {New DatabaseDataElaborationClass.DatabaseChangesStructure With {.oldDatabase = "CommerceSede", .newDatabase = "CommerceAgente"}})
        ' Tables are emptied in list order after the relation is dropped: OrdiniRighe WHERE Ordine
        ' <> 1 removes (2,1) and leaves (1,1) and (1,2), then Ordini with an empty condition loses
        ' both orders; SQL Server refuses TRUNCATE on a table a foreign key references, so the
        ' drop must come first.
        Dim result = DatabaseDataElaborationClass.SvuotaTabelle(db, {"OrdiniRighe;FK_OrdiniRighe_Ordini"},
            {New DatabaseDataElaborationClass.RelationToDeleteStructure With {.table = "OrdiniRighe", .relation = "FK_OrdiniRighe_Ordini"}},
            {New DatabaseDataElaborationClass.TablesToDeleteStructure With {.tableName = "OrdiniRighe", .tableWhere = "Ordine <> 1"},
             New DatabaseDataElaborationClass.TablesToDeleteStructure With {.tableName = "Ordini", .tableWhere = ""}},
            "ChiaviAgente", False, True)

        ' An empty result means every step succeeded.
        Assert.Equal("", result)
        ' Ordered by mnemonic, Altro is row 0 and Commerce row 1.
        Dim strings = StandIn.Query(name, "SELECT MnemonicoDatabase, StringaDiConnessione FROM CfgMnemoniciDatabases ORDER BY MnemonicoDatabase")
        Assert.Equal("Provider=SQLOLEDB.1;Initial Catalog=Altro;Data Source=SRVALTRO", strings.Rows(0)(1))
        Assert.Equal("Provider=SQLOLEDB.1;Initial Catalog=CommerceAgente;Data Source=(local)", strings.Rows(1)(1))
        Assert.Equal(0, StandIn.Query(name, "SELECT name FROM sys.foreign_keys WHERE name = 'FK_OrdiniRighe_Ordini'").Rows.Count)
        ' Order 1's rows stay although their order is gone, which only the dropped relation
        ' allows.
        Assert.Equal({1, 2}, StandIn.Query(name, "SELECT Riga FROM OrdiniRighe ORDER BY Riga").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Assert.Equal(0, StandIn.Query(name, "SELECT Ordine FROM Ordini").Rows.Count)
        ' The key table is back under its own name.
        Assert.Equal("A", StandIn.Query(name, "SELECT Chiave FROM ChiaviAgente").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Replacement must match whole names, not any text that begins with them.
    ''' </summary>
    <Fact>
    Public Sub OnlyTheWholeOldServerAndDatabaseNamesAreReplaced()
        Dim name = StandIn.NewName("stringhe")
        StandIn.Execute("master", "CREATE DATABASE " & name)
        StandIn.Execute(name, "CREATE TABLE CfgMnemoniciDatabases (rowguid uniqueidentifier NULL, MnemonicoDatabase nvarchar(60) NOT NULL PRIMARY KEY, Descrizione nvarchar(60) NULL, TipoConnessione int NULL, StringaDiConnessione nvarchar(1000) NULL, UtilizzoDatabase nvarchar(60) NULL, Attivo bit NULL, Aggiornabile bit NULL, Owner nvarchar(30) NULL, FormatoData nvarchar(30) NULL, UtenteCreazione nvarchar(30) NULL, DataCreazione datetime NULL, UtenteModifica nvarchar(30) NULL, DataModifica datetime NULL, __AutoNodo int NULL)")
        ' A second mnemonic whose server and database names start with the ones being moved.
        StandIn.Execute(name, "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, StringaDiConnessione) VALUES ('Commerce', 'Provider=SQLOLEDB.1;Initial Catalog=CommerceSede;Data Source=SRVSEDE'), ('Storico', 'Provider=SQLOLEDB.1;Data Source=SRVSEDE2;Initial Catalog=CommerceSedeStorico')")
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))
        ' Storico's string starts with both old names; a plain substring replacement would give
        ' '(local)2' and 'CommerceAgenteStorico', and its keys come in the opposite order to
        ' Commerce's.
        DatabaseDataElaborationClass.CambiaStringheDiConnessione(db,
            {New DatabaseDataElaborationClass.ServerChangesStructure With {.oldServer = "SRVSEDE", .newServer = "(local)"}},
            {New DatabaseDataElaborationClass.DatabaseChangesStructure With {.oldDatabase = "CommerceSede", .newDatabase = "CommerceAgente"}})

        Dim strings = StandIn.Query(name, "SELECT MnemonicoDatabase, StringaDiConnessione FROM CfgMnemoniciDatabases ORDER BY MnemonicoDatabase")
        Assert.Equal("Provider=SQLOLEDB.1;Initial Catalog=CommerceAgente;Data Source=(local)", strings.Rows(0)(1))
        ' The Storico string is asserted unchanged character for character.
        Assert.Equal("Provider=SQLOLEDB.1;Data Source=SRVSEDE2;Initial Catalog=CommerceSedeStorico", strings.Rows(1)(1))
    End Sub

    ''' <summary>
    ''' A relation is dropped even when it is given only as a structure.
    ''' </summary>
    <Fact>
    Public Sub TheRelationsToDropAreTakenFromTheirStructures()
        Dim name = StandIn.NewName("relazioni")
        StandIn.Execute("master", "CREATE DATABASE " & name)
        StandIn.Execute(name, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY)")
        StandIn.Execute(name, "CREATE TABLE OrdiniRighe (Ordine int NOT NULL, Riga int NOT NULL, PRIMARY KEY (Ordine, Riga), CONSTRAINT FK_OrdiniRighe_Ordini FOREIGN KEY (Ordine) REFERENCES Ordini (Ordine))")
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))

        ' The relation given as a structure only, with no text list beside it.
        Assert.Equal("", DatabaseDataElaborationClass.SvuotaTabelle(db, {},
            {New DatabaseDataElaborationClass.RelationToDeleteStructure With {.table = "OrdiniRighe", .relation = "FK_OrdiniRighe_Ordini"}},
            {}, "", False, False))
        ' No foreign key of that name remains, so the structure alone drove the drop.
        Assert.Equal(0, StandIn.Query(name, "SELECT name FROM sys.foreign_keys WHERE name = 'FK_OrdiniRighe_Ordini'").Rows.Count)
    End Sub

    ' A restored database as the adaptation finds it: the key table, orders, their rows (with their relation and
    ' delete trigger) and a join table of transferred rows.
    Private Shared Function NewRestoredDatabase(ByVal prefix As String) As String
        ' Each caller gets its own database from a prefix, so tests do not share state.
        Dim name = StandIn.NewName(prefix)
        StandIn.Execute("master", "CREATE DATABASE " & name)
        StandIn.Execute(name, "CREATE TABLE ChiaviAgente (Chiave nvarchar(30) NOT NULL PRIMARY KEY)")
        StandIn.Execute(name, "INSERT INTO ChiaviAgente (Chiave) VALUES ('A')")
        StandIn.Execute(name, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY)")
        StandIn.Execute(name, "CREATE TABLE OrdiniRighe (Ordine int NOT NULL, Riga int NOT NULL, PRIMARY KEY (Ordine, Riga), CONSTRAINT FK_OrdiniRighe_Ordini FOREIGN KEY (Ordine) REFERENCES Ordini (Ordine))")
        ' The delete trigger is checked afterwards to be enabled, whatever path SvuotaTabelle
        ' took.
        StandIn.Execute(name, "CREATE TRIGGER OrdiniRighe_Delete__AutoNodo ON OrdiniRighe FOR DELETE AS SELECT 1")
        ' OrdiniTrasferiti has no rows here; callers add any they need.
        StandIn.Execute(name, "CREATE TABLE OrdiniTrasferiti (Ordine int NOT NULL, Riga int NOT NULL)")
        StandIn.Execute(name, "INSERT INTO Ordini (Ordine) VALUES (1)")
        ' Two rows of order 1: AssertRestoredAndKept expects both to remain.
        StandIn.Execute(name, "INSERT INTO OrdiniRighe (Ordine, Riga) VALUES (1, 1), (1, 2)")
        Return name
    End Function

    ' The key table back under its own name, the relation checked and the rows' trigger on again, no row deleted.
    Private Shared Sub AssertRestoredAndKept(ByVal name As String)
        Assert.Equal("A", StandIn.Query(name, "SELECT Chiave FROM ChiaviAgente").Rows(0)(0))
        ' is_disabled false: the relation is present and enforced again.
        Assert.False(CBool(StandIn.Query(name, "SELECT is_disabled FROM sys.foreign_keys WHERE name = 'FK_OrdiniRighe_Ordini'").Rows(0)(0)))
        Assert.False(CBool(StandIn.Query(name, "SELECT is_disabled FROM sys.triggers WHERE name = 'OrdiniRighe_Delete__AutoNodo'").Rows(0)(0)))
        ' Two rows means nothing was deleted from OrdiniRighe.
        Assert.Equal(2, StandIn.Query(name, "SELECT Riga FROM OrdiniRighe").Rows.Count)
    End Sub

    <Fact>
    Public Sub AFailingJoinDeleteStillRestoresTheKeyTableTheConstraintsAndTheTriggers()
        Dim name = NewRestoredDatabase("joinerrore")
        ' The transferred row (1,1) would match a real row if the join fields were spelled right.
        StandIn.Execute(name, "INSERT INTO OrdiniTrasferiti (Ordine, Riga) VALUES (1, 1)")
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))

        ' The rows' second field misspelled: the DELETE fails.
        Assert.ThrowsAny(Of Exception)(Function() DatabaseDataElaborationClass.SvuotaTabelle(db, {}, {},
            {New DatabaseDataElaborationClass.TablesToDeleteStructure With {.tableName = "OrdiniRighe", .join1TableName = "OrdiniTrasferiti", .join1FieldsName0 = "Ordine;Rig", .join1FieldsName1 = "Ordine;Riga"}},
            "ChiaviAgente", False, True))
        ' Even after the exception, the key table, the relation and the trigger are back, and both
        ' rows remain.
        AssertRestoredAndKept(name)
    End Sub

    <Fact>
    Public Sub AnEmptyJoinTableDeletesNothing()
        Dim name = NewRestoredDatabase("joinvuoto")
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))

        ' No transferred row: no order row matches.
        Assert.Equal("", DatabaseDataElaborationClass.SvuotaTabelle(db, {}, {},
            {New DatabaseDataElaborationClass.TablesToDeleteStructure With {.tableName = "OrdiniRighe", .join1TableName = "OrdiniTrasferiti", .join1FieldsName0 = "Ordine;Riga", .join1FieldsName1 = "Ordine;Riga"}},
            "ChiaviAgente", False, True))
        ' With no transferred row the join matches nothing, so both rows stay and the result is
        ' empty.
        AssertRestoredAndKept(name)
    End Sub

    <Fact>
    Public Sub InSilentModeAFailedTruncateReturnsItsMessageAndRestoresTheDatabase()
        Dim name = NewRestoredDatabase("silenzioso")
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))

        ' The orders truncated with their rows' relation not listed for dropping: the TRUNCATE is refused.
        Dim result = DatabaseDataElaborationClass.SvuotaTabelle(db, {}, {},
            {New DatabaseDataElaborationClass.TablesToDeleteStructure With {.tableName = "Ordini", .tableWhere = ""}}, "ChiaviAgente", True, True)
        ' A non-empty result carries the TRUNCATE's failure.
        Assert.NotEqual("", result)
        AssertRestoredAndKept(name)
        ' Order 1 is still there: the refused TRUNCATE removed nothing.
        Assert.Equal(1, StandIn.Query(name, "SELECT Ordine FROM Ordini").Rows.Count)
    End Sub

    <Fact>
    Public Sub InSilentModeARelationNotDroppedReturnsItsMessageAndRestoresTheDatabase()
        Dim name = NewRestoredDatabase("vincolo")
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))

        ' The relation listed under the orders, not under its rows' table: it is not dropped.
        Dim result = DatabaseDataElaborationClass.SvuotaTabelle(db, {}, {New DatabaseDataElaborationClass.RelationToDeleteStructure With {.table = "Ordini", .relation = "FK_OrdiniRighe_Ordini"}},
            {New DatabaseDataElaborationClass.TablesToDeleteStructure With {.tableName = "OrdiniRighe", .tableWhere = ""}}, "ChiaviAgente", True, True)
        ' SQL Server allows TRUNCATE on a table that only references another, so the two rows kept
        ' afterwards show SvuotaTabelle stopped on the undropped relation before emptying
        ' OrdiniRighe.
        Assert.Contains("non è stato cancellato", result)
        AssertRestoredAndKept(name)
    End Sub

End Class
