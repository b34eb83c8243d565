Imports System.IO
Imports Xunit

''' <summary>
''' CF8, CF9: the databases of the current user and execution environment, from the configuration rows
''' of SelveLia on the SQL Server stand-in, read as Env.Initialize reads them (user settings, then the
''' user's environments).
''' </summary>
Public Class DatabaseClassTests

    <Fact>
    Public Sub MnemonicGivesTheConnectionStringStoredForTheUsersEnvironment()
        ' User cf8 in two environments: Orologio (in use, with 016's mnemonics) and CF8Prova (not in
        ' use), whose own mnemonic CF8Prova is for the same database use.
        Execute("DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", "cf8")
        Execute("DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = @0", "CF8Prova")
        Execute("DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase = @0", "CF8Prova")
        Execute("DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", "CF8Prova")
        Execute("INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @1, 1)", "CF8Prova", "Prova")
        Execute("INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @1, 0, @2, @3, 1, 1, @4)",
                "CF8Prova", "Prova", "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=Prova;Data Source=localhost", "VellelioOrologio", "Vellelio")
        Execute("INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @0)", "CF8Prova")
        For Each environment In {"Orologio", "CF8Prova"}
            Execute("INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @1, @2, 1, 0, 1, 0, @3, 0, @4, @5)",
                    "cf8", environment, environment = "Orologio", New Date(2024, 1, 1), "IT", "Utente")
        Next

        Dim folder = NewFolder("cf8")
        Try
            Dim file = Path.Combine(folder, "Vellelio310System.xml")
            SettingsClass.Save(NewSettings("cf8", True), file)
            Env.Reset()
            DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
            Env.User.LoadUserSettings(file)
            Env.User.Name = Env.User.Settings.AliasUser

            Assert.Equal({"CF8Prova", "Orologio"}, Env.User.ActiveExecutionEnvironments.Select(Function(e) e.Name).OrderBy(Function(n) n))
            Assert.Equal("Orologio", Env.User.CurrentExecutionEnvironment.Name)
            Assert.Equal("OrologioFULL", DatabaseClass.GetDBName("VellelioOrologio"))
            ' The string stored for the mnemonic, with the SQL login of the settings in place of
            ' integrated security.
            Assert.Equal("Provider=SQLOLEDB.1;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD") &
                         ";Persist Security Info=True;Initial Catalog=OrologioFULL;Data Source=localhost", DatabaseClass.GetConnectionString("OrologioFULL"))
            ' A mnemonic of another of the user's environments is not served.
            Assert.Equal("", DatabaseClass.GetConnectionString("CF8Prova"))
            Assert.Equal("OrologioFULL", DatabaseClass.GetDBNameRealOnServer("OrologioFULL"))
        Finally
            Env.Reset()
            DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
