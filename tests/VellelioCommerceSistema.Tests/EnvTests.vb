Imports System.IO
Imports Vellelio.Configuration
Imports Xunit

''' <summary>
''' A commerce program's start (002_VellelioCommerceSistema/example) in a process of its own, with a
''' user settings file under its application-data folder: 004's start on SelveLia, then 002's on the
''' commerce database of the stand-in (workstation, depot, company). The program asks no licence file.
''' </summary>
Public Class EnvTests

    <Fact>
    Public Sub InitializeReadsTheWorkstationItsDepotAndTheCompanyAndTheLogoIsTheWorkstations()
        ' The user commercio in the environment COMMERCIO, whose commerce database is VellelioCommerce on the stand-in,
        ' and its workstation there (Postazione = user name).
        Dim commerce = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=VellelioCommerce;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE")
        Execute("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", "commercio")
        Execute("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = @0", "COMMERCIO")
        Execute("SelveLia", "DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase = @0", "CommercioCommerce")
        Execute("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", "COMMERCIO")
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", "COMMERCIO")
        Execute("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, @3)",
                "CommercioCommerce", commerce, "VellelioCommerce", "Vellelio")
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @1)", "COMMERCIO", "CommercioCommerce")
        Execute("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @1, 1, 1, 0, 1, 0, @2, 0, @3, @4)",
                "commercio", "COMMERCIO", New Date(2024, 1, 1), "IT", "Utente")
        Execute("VellelioCommerce", "DELETE FROM Postazioni WHERE Postazione = @0", "commercio")
        Execute("VellelioCommerce", "INSERT INTO Postazioni (Postazione, Deposito, Reparto, Sequenza) VALUES (@0, 1, 3, 9)", "commercio")
        ' Its A4 logo: named by a parameter of the workstation, the image kept for its depot.
        Const Logo As String = "Nome del file di logo su carta A4 (proporzione 1:9.10)"
        Execute("VellelioCommerce", "DELETE FROM Parametri WHERE Parametro = @0 AND Postazione = @1", Logo, "commercio")
        Execute("VellelioCommerce", "INSERT INTO Parametri (Categoria, Parametro, Deposito, Postazione, ValoreStringa) VALUES (@0, @1, 1, @2, @3)", "Ditta", Logo, "commercio", "LogoCommercio")
        Execute("VellelioCommerce", "DELETE FROM VellelioFilesBinary WHERE Nome = @0", "LogoCommercio")
        Execute("VellelioCommerce", "INSERT INTO VellelioFilesBinary (Categoria, Nome, Deposito, Postazione, Dati) VALUES (@0, @1, 1, @2, @3)", "Loghi", "LogoCommercio", "Sistema", New Byte() {1, 2, 3})

        Dim home = Path.Combine(Path.GetTempPath, "commercio-" & Guid.NewGuid.ToString("N"))
        Try
            SettingsClass.Save(New SettingsClass With {
                .ServerName = Setting("VELLELIO_SQL_DATASOURCE"), .ConfigurationDatabaseName = "SelveLia",
                .AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication,
                .SQLUser = Setting("VELLELIO_SQL_USER"), .SQLPassword = Setting("VELLELIO_SQL_PASSWORD"),
                .AliasUser = "commercio", .MenuSelectionOnly = False}, Path.Combine(home, ".config", "Vellelio", "Vellelio310System.xml"))
            Dim example = Path.Combine(Path.GetDirectoryName(GetType(EnvTests).Assembly.Location), "Vellelio.Commerce.Sistema.Example.exe")
            Dim info As New ProcessStartInfo("mono", """" & example & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = home}
            info.EnvironmentVariables("HOME") = home
            info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(home, ".config")
            Using child = Process.Start(info)
                Dim output = child.StandardOutput.ReadToEndAsync
                If Not child.WaitForExit(120000) Then child.Kill()
                Dim lines = output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)

                Assert.Equal(0, child.ExitCode)
                Assert.Equal("Postazione commercio, deposito 1, reparto 3, paese IT, nodo 0", lines(0))
                ' The company code of the parameters (1002) with the enterprise of the database's owner.
                Assert.Equal("Ditta 1002 Vellelio", lines(1))
                Assert.Equal("Logo 3 byte", lines(2))
            End Using
        Finally
            If Directory.Exists(home) Then Directory.Delete(home, True)
        End Try
    End Sub

End Class
