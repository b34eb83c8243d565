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
        ' User cf8 in two environments: CF8 (in use) and CF8Prova, each with its own mnemonic for the
        ' database use VellelioOrologio.
        Execute("DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", "cf8")
        AddUserEnvironment("cf8", "CF8", "CF8Orologio", "VellelioOrologio", "OrologioFULL", True)
        AddUserEnvironment("cf8", "CF8Prova", "CF8Prova", "VellelioOrologio", "Prova", False)

        Dim folder = NewFolder("cf8")
        Try
            Dim file = Path.Combine(folder, "Vellelio310System.xml")
            SettingsClass.Save(NewSettings("cf8", True), file)
            Env.Reset()
            DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
            Env.User.LoadUserSettings(file)
            Env.User.Name = Env.User.Settings.AliasUser

            Assert.Equal({"CF8", "CF8Prova"}, Env.User.ActiveExecutionEnvironments.Select(Function(e) e.Name).OrderBy(Function(n) n))
            Assert.Equal("CF8", Env.User.CurrentExecutionEnvironment.Name)
            Assert.Equal("CF8Orologio", DatabaseClass.GetDBName("VellelioOrologio"))
            ' The string stored for the mnemonic, with the SQL login of the settings in place of
            ' integrated security.
            Assert.Equal("Provider=SQLOLEDB.1;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD") &
                         ";Persist Security Info=True;Initial Catalog=OrologioFULL;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), DatabaseClass.GetConnectionString("CF8Orologio"))
            ' A mnemonic of another of the user's environments is not served.
            Assert.Equal("", DatabaseClass.GetConnectionString("CF8Prova"))
            Assert.Equal("OrologioFULL", DatabaseClass.GetDBNameRealOnServer("CF8Orologio"))
        Finally
            Env.Reset()
            DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
