Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The configuration database SelveLia on the SQL Server stand-in that .ci/test starts
''' (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD), with the rows of 016's script.
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    ''' <summary>A settings file that reaches SelveLia on the stand-in with its SQL login.</summary>
    Function NewSettings(ByVal aliasUser As String, ByVal withPassword As Boolean) As SettingsClass
        Return New SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"),
            .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"),
            .SQLPassword = If(withPassword, Setting("VELLELIO_SQL_PASSWORD"), ""),
            .AliasUser = aliasUser,
            .MenuSelectionOnly = False}
    End Function

    ''' <summary>Runs one statement on SelveLia, its values as parameters @0, @1...</summary>
    Sub Execute(ByVal statement As String, ParamArray values() As Object)
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            connection.Open()
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Gives user the environment (in use) with one mnemonic for databaseUse, reaching catalog on the
    ''' stand-in with integrated security in the string, as 016's rows are written.
    ''' </summary>
    Sub AddUserEnvironment(ByVal user As String, ByVal environment As String, ByVal mnemonic As String, ByVal databaseUse As String, ByVal catalog As String, ByVal inUse As Boolean, Optional ByVal language As String = "IT")
        Execute("DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0 AND AmbienteDiEsecuzione = @1", user, environment)
        Execute("DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = @0", environment)
        Execute("DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase = @0", mnemonic)
        Execute("DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", environment)
        Execute("INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", environment)
        Execute("INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, @3)",
                mnemonic, "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & catalog & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), databaseUse, "Vellelio")
        Execute("INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @1)", environment, mnemonic)
        Execute("INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @1, @2, 1, 0, 1, 0, @3, 0, @4, @5)",
                user, environment, inUse, New Date(2024, 1, 1), language, "Utente")
    End Sub

    Function NewFolder(ByVal prefix As String) As String
        Dim folder = Path.Combine(Path.GetTempPath, prefix & "-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module
