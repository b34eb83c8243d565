Imports System.IO
Imports Vellelio.Configuration

''' <summary>
''' Users of SelveLia on the SQL Server stand-in (tests/Shared/StandIn.vb), loaded into Env as
''' Env.Initialize loads one: their environments and mnemonics, their settings files with the SQL login.
''' Linked by the test projects of the parts that start from Env.
''' </summary>
Friend Module Logins

    ''' <summary>A settings file that reaches SelveLia on the stand-in with its SQL login.</summary>
    Function NewSettings(ByVal aliasUser As String, Optional ByVal withPassword As Boolean = True) As SettingsClass
        Return New SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"),
            .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Vellelio.Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"),
            .SQLPassword = If(withPassword, Setting("VELLELIO_SQL_PASSWORD"), ""),
            .AliasUser = aliasUser,
            .MenuSelectionOnly = False}
    End Function

    ''' <summary>
    ''' Gives user the environment (in use) with one mnemonic for databaseUse, reaching catalog on the
    ''' stand-in with integrated security in the string, as 016's rows are written.
    ''' </summary>
    Sub AddUserEnvironment(ByVal user As String, ByVal environment As String, ByVal mnemonic As String, ByVal databaseUse As String, ByVal catalog As String, ByVal inUse As Boolean, Optional ByVal language As String = "IT")
        Execute("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0 AND AmbienteDiEsecuzione = @1", user, environment)
        Execute("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = @0", environment)
        Execute("SelveLia", "DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase = @0", mnemonic)
        Execute("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", environment)
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", environment)
        Execute("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, @3)",
                mnemonic, "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & catalog & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), databaseUse, "Vellelio")
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @1)", environment, mnemonic)
        Execute("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @1, @2, 1, 0, 1, 0, @3, 0, @4, @5)",
                user, environment, inUse, New Date(2024, 1, 1), language, "Utente")
    End Sub

    ''' <summary>Loads user into Env as Env.Initialize loads it: its settings file (NewSettings), then the user.</summary>
    Sub LoadUser(ByVal user As String)
        Dim file = Path.Combine(NewFolder("settings"), "Vellelio310System.xml")
        SettingsClass.Save(NewSettings(user), file)
        Env.Reset()
        DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
        Env.User.LoadUserSettings(file)
        Env.User.Name = user
    End Sub

    ''' <summary>
    ''' A new user in an environment of its own (the name of both) whose mnemonic, of that name too,
    ''' reaches SelveLia on the stand-in for the database use SelveLia, loaded into Env as
    ''' Env.Initialize loads it (settings with the SQL login, then the user's environment).
    ''' </summary>
    Function UseNewUser(Optional ByVal prefix As String = "u") As String
        Dim user = NewName(prefix)
        AddUserEnvironment(user, user, user, "SelveLia", "SelveLia", True)
        LoadUser(user)
        ' As Env.Initialize: the user's environment, with its work date, is read before the program runs.
        Dim environment = Env.User.CurrentExecutionEnvironment
        Return user
    End Function

    ''' <summary>Removes the rows of UseNewUser and what the user saved.</summary>
    Sub ForgetUser(ByVal user As String)
        For Each table In {"SearchXML WHERE Utente", "CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente", "CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione",
                           "CfgMnemoniciDatabases WHERE MnemonicoDatabase", "CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione"}
            Execute("SelveLia", "DELETE FROM " & table & " = @0", user)
        Next
        Env.Reset()
        DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
    End Sub

End Module
