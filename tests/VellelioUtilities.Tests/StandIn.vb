Imports System.Data.SqlClient

''' <summary>
''' The SQL Server stand-in that .ci/test starts (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER,
''' VELLELIO_SQL_PASSWORD), with the databases of the parts' schema scripts.
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    ''' <summary>An OLE DB string for catalog, as the programs' settings hold them (FdDatabase opens it through SqlClient).</summary>
    Function ConnectionString(ByVal catalog As String) As String
        Return "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=" & catalog & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") &
            ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
    End Function

    ''' <summary>Runs one batch on catalog, its values as parameters @0, @1...</summary>
    Sub Execute(ByVal catalog As String, ByVal statement As String, ParamArray values() As Object)
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=" & catalog & ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            connection.Open()
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a query on catalog, its values as parameters @0, @1...</summary>
    Function Query(ByVal catalog As String, ByVal statement As String, ParamArray values() As Object) As DataTable
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=" & catalog & ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                Dim table As New DataTable
                Using adapter As New SqlDataAdapter(command)
                    adapter.Fill(table)
                End Using
                Return table
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A new user in an environment of its own (the name of both) whose mnemonic, of that name too,
    ''' reaches SelveLia on the stand-in for the database use SelveLia, loaded into Env as
    ''' Env.Initialize loads it (settings with the SQL login, then the user's environment).
    ''' </summary>
    Function UseNewUser(ByVal prefix As String) As String
        Dim user = NewName(prefix)
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", user)
        Execute("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, 'SelveLia', 1, 1, 'Vellelio')",
                user, "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=SelveLia;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"))
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @0)", user)
        Execute("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @0, 1, 1, 0, 1, 0, @1, 0, 'IT', 'Utente')",
                user, New Date(2024, 1, 1))
        Dim file = IO.Path.Combine(IO.Path.GetTempPath, user & ".xml")
        Vellelio.Configuration.SettingsClass.Save(New Vellelio.Configuration.SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"), .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Vellelio.Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"), .SQLPassword = Setting("VELLELIO_SQL_PASSWORD"),
            .AliasUser = user, .MenuSelectionOnly = False}, file)
        Vellelio.Configuration.Env.Reset()
        Vellelio.Configuration.DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
        Vellelio.Configuration.Env.User.LoadUserSettings(file)
        Vellelio.Configuration.Env.User.Name = user
        IO.File.Delete(file)
        Return user
    End Function

    ''' <summary>Removes the rows of UseNewUser and what the user saved.</summary>
    Sub ForgetUser(ByVal user As String)
        For Each table In {"SearchXML WHERE Utente", "CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente", "CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione",
                           "CfgMnemoniciDatabases WHERE MnemonicoDatabase", "CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione"}
            Execute("SelveLia", "DELETE FROM " & table & " = @0", user)
        Next
        Vellelio.Configuration.Env.Reset()
        Vellelio.Configuration.DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
    End Sub

    ''' <summary>A name no other test run has used: the tests share the server.</summary>
    Function NewName(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

End Module
