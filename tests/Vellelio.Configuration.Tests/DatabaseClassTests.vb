Imports System.IO
Imports Xunit

''' <summary>
''' The databases of the current user and execution environment, its working date and the databases' availability, from the
''' configuration rows of SelveLia on the SQL Server stand-in, read as Env.Initialize reads them (user
''' settings, then the user's environments).
''' </summary>
Public Class DatabaseClassTests

    ''' <summary>Loads the settings file of user (on SelveLia of the stand-in) as Env.Initialize does.</summary>
    Private Shared Function LoadUser(ByVal user As String) As String
        Dim folder = NewFolder(user)
        Dim file = Path.Combine(folder, "Vellelio310System.xml")
        SettingsClass.Save(NewSettings(user, True), file)
        Env.Reset()
        DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
        Env.User.LoadUserSettings(file)
        Env.User.Name = Env.User.Settings.AliasUser
        Return folder
    End Function

    <Fact>
    Public Sub MnemonicGivesTheConnectionStringStoredForTheUsersEnvironment()
        ' User mnemonici in two environments: Mnemonici (in use) and MnemoniciProva, each with its own mnemonic for the
        ' database use VellelioOrologio.
        Execute("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", "mnemonici")
        AddUserEnvironment("mnemonici", "Mnemonici", "MnemoniciOrologio", "VellelioOrologio", "OrologioFULL", True)
        AddUserEnvironment("mnemonici", "MnemoniciProva", "MnemoniciProva", "VellelioOrologio", "Prova", False)

        Dim folder = LoadUser("mnemonici")
        Try

            Assert.Equal({"Mnemonici", "MnemoniciProva"}, Env.User.ActiveExecutionEnvironments.Select(Function(e) e.Name).OrderBy(Function(n) n))
            Assert.Equal("Mnemonici", Env.User.CurrentExecutionEnvironment.Name)
            Assert.Equal("MnemoniciOrologio", DatabaseClass.GetDBName("VellelioOrologio"))
            ' The string stored for the mnemonic, with the SQL login of the settings in place of
            ' integrated security.
            Assert.Equal("Provider=SQLOLEDB.1;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD") &
                         ";Persist Security Info=True;Initial Catalog=OrologioFULL;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), DatabaseClass.GetConnectionString("MnemoniciOrologio"))
            ' A mnemonic of another of the user's environments is not served.
            Assert.Equal("", DatabaseClass.GetConnectionString("MnemoniciProva"))
            Assert.Equal("OrologioFULL", DatabaseClass.GetDBNameRealOnServer("MnemoniciOrologio"))
        Finally
            Env.Reset()
            DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub MnemonicIsConfiguredBeforeAnyOtherLookup()
        AddUserEnvironment("configurato", "Configurato", "ConfiguratoOrologio", "VellelioOrologio", "OrologioFULL", True)
        Dim folder = LoadUser("configurato")
        Try
            ' The first lookup of the program asks whether the mnemonic is configured.
            Assert.True(DatabaseClass.IsConfigured("ConfiguratoOrologio"))
            Assert.False(DatabaseClass.IsConfigured("ConfiguratoAltro"))
        Finally
            Env.Reset()
            DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub WorkdateChangeIsKeptForTheUsersEnvironment()
        AddUserEnvironment("datalavoro", "DataLavoro", "DataLavoroOrologio", "VellelioOrologio", "OrologioFULL", True)
        Dim folder = LoadUser("datalavoro")
        Dim raised As Boolean = False
        Dim handler As Configuration.Env.WorkdateChangedEventHandler = Sub(sender, e) raised = True
        AddHandler Env.WorkdateChanged, handler
        Try
            Env.WorkdateChange(New Date(2024, 3, 15), False, Me)

            Assert.True(raised)
            Assert.Equal(New Date(2024, 3, 15), Env.Workdate)
            Assert.True(Env.WorkdateManual)
            Dim row As New SelveLia.DB.FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, New SelveLia.DB.FdDataset().CfgNomiUtenti_AmbientiDiEsecuzione)
            Assert.True(row.Read("datalavoro", "DataLavoro"))
            Assert.Equal(New Date(2024, 3, 15), row.Row.WorkDate)
            Assert.True(row.Row.WorkDateManual)
            ' The SQL literal of a date in the default format.
            Assert.Equal("'15/03/2024 00:00:00'", Env.SQLDateTimeToStringTraApici(Env.Workdate))

            Env.WorkdateChange(New Date(2024, 3, 15), True, Me)
            Assert.Equal(Today, Env.Workdate)
        Finally
            RemoveHandler Env.WorkdateChanged, handler
            Env.Reset()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseWithSuffixIsCheckedForAvailability()
        Dim login = "Provider=SQLOLEDB.1;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD") & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE")

        Assert.True(Database.FdDatabaseIsAvailableClass.Check(login & ";Initial Catalog=SelveLia", True))
        Assert.False(Database.FdDatabaseIsAvailableClass.Check(login & ";Initial Catalog=Inesistente", True))
        ' The suffix goes after the catalog named in the string.
        Assert.Equal(login & ";Initial Catalog=SelveLia;", Database.FdDatabaseExtraClass.GetConnectionString(login & ";Initial Catalog=Selve", "Lia"))
    End Sub

End Class
