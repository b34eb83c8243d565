Imports System.Data.SqlClient
Imports System.IO
Imports Vellelio.Configuration

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The databases of the SQL Server stand-in that .ci/test starts (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER,
''' VELLELIO_SQL_PASSWORD), a user of its SelveLia loaded into Env as Env.Initialize loads one, and
''' dialogs answered by a timer as a user would answer them.
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    ''' <summary>An OLE DB string of the programs for catalog (FdDatabase opens it through SqlClient).</summary>
    Function ConnectionString(ByVal catalog As String) As String
        Return "Provider=SQLOLEDB.1;Persist Security Info=True;Initial Catalog=" & catalog & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") &
            ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
    End Function

    Function Scalar(ByVal catalog As String, ByVal statement As String, ParamArray values() As Object) As Object
        Using connection As New SqlConnection(ConnectionString(catalog).Replace("Provider=SQLOLEDB.1;", "")), command As New SqlCommand(statement, connection)
            connection.Open()
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' A new user in an environment of its own whose SelveLia mnemonic reaches the stand-in (016's rows
    ''' name port 1433), loaded into Env as Env.Initialize loads it; the name is returned.
    ''' </summary>
    Function UseNewUser() As String
        Dim user = "ui" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Scalar("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", user)
        Scalar("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, 'SelveLia', 1, 1, 'Vellelio')",
               user, "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=SelveLia;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"))
        Scalar("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @0)", user)
        Scalar("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @0, 1, 1, 0, 1, 0, @1, 0, 'IT', 'Utente')",
               user, New Date(2024, 1, 1))
        Dim file = Path.Combine(Path.GetTempPath, user & ".xml")
        SettingsClass.Save(New SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"), .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Vellelio.Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"), .SQLPassword = Setting("VELLELIO_SQL_PASSWORD"),
            .AliasUser = user, .MenuSelectionOnly = False}, file)
        Env.Reset()
        DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
        Env.User.LoadUserSettings(file)
        Env.User.Name = user
        IO.File.Delete(file)
        ' As Env.Initialize: the user's environment, with its work date, is read before the program runs.
        Dim environment = Env.User.CurrentExecutionEnvironment
        Return user
    End Function

    ''' <summary>Removes the rows of UseNewUser and what the user saved.</summary>
    Sub ForgetUser(ByVal user As String)
        For Each table In {"SearchXML WHERE Utente", "CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente", "CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione",
                           "CfgMnemoniciDatabases WHERE MnemonicoDatabase", "CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione"}
            Scalar("SelveLia", "DELETE FROM " & table & " = @0", user)
        Next
        Env.Reset()
        DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
    End Sub

    ''' <summary>
    ''' Runs answer on the first visible form of type T that opens (every 100 ms), once; dispose to stop.
    ''' </summary>
    Function Answer(Of T As Form)(ByVal action As Action(Of T)) As IDisposable
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
                If form Is Nothing Then Return
                timer.Stop()
                action(form)
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a click or key of the user does.</summary>
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        Dim info = control.GetType.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType}, Nothing)
        info.Invoke(control, {e})
    End Sub

End Module
