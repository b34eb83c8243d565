Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The hosts .ci/test starts for a run: SelveLia on the SQL Server stand-in (VELLELIO_SQL_*) and the
''' SharePoint stand-in (VELLELIO_SHAREPOINT_*); the user of these tests and its environment, as
''' Env.Initialize leaves them.
''' </summary>
Friend Module StandIn

    Public Const Utente As String = "etichette012"
    Public Const Ambiente As String = "Etichette012"

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the hosts.")
        Return value
    End Function

    ''' <summary>SelveLia as the programs name it (an OLE DB string of SQL Server, opened through SqlClient).</summary>
    Function SelveLia() As String
        Return "Provider=SQLOLEDB.1;" & SqlSelveLia()
    End Function

    Private Function SqlSelveLia() As String
        Return "Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
    End Function

    ''' <summary>Runs one statement on SelveLia, its values as parameters @0, @1...</summary>
    Sub Execute(ByVal statement As String, ParamArray values() As Object)
        Query(statement, values)
    End Sub

    Function Query(ByVal statement As String, ParamArray values() As Object) As DataTable
        Using connection As New SqlConnection(SqlSelveLia())
            connection.Open()
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                Dim table As New DataTable
                table.Load(command.ExecuteReader())
                Return table
            End Using
        End Using
    End Function

    Private _initialized As Boolean

    ''' <summary>
    ''' The user of these tests logged in as Env.Initialize leaves it: its settings file (the SQL login of the
    ''' stand-in), its environment with the mnemonic of SelveLia for the database use SelveLia.
    ''' </summary>
    Sub Login()
        If _initialized Then Return
        Execute("DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", Utente)
        ' A user new to the program: no list layouts saved yet.
        Execute("DELETE FROM SearchXML WHERE Utente = @0", Utente)
        Execute("DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = @0", Ambiente)
        Execute("DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase = @0", Ambiente & "SelveLia")
        Execute("DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", Ambiente)
        Execute("INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", Ambiente)
        Execute("INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, @3)",
                Ambiente & "SelveLia", "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=SelveLia;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), "SelveLia", "Vellelio")
        Execute("INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @1)", Ambiente, Ambiente & "SelveLia")
        Execute("INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @1, 1, 1, 0, 1, 0, @2, 0, @3, @4)",
                Utente, Ambiente, New Date(2024, 1, 1), "IT", "Utente")

        Dim file = Path.Combine(NewFolder("settings"), "Vellelio310System.xml")
        Vellelio.Configuration.SettingsClass.Save(New Vellelio.Configuration.SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"),
            .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Vellelio.Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"),
            .SQLPassword = Setting("VELLELIO_SQL_PASSWORD"),
            .AliasUser = Utente,
            .MenuSelectionOnly = False}, file)
        Vellelio.Configuration.Env.Reset()
        Vellelio.Configuration.DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
        Vellelio.Configuration.Env.User.LoadUserSettings(file)
        Vellelio.Configuration.Env.User.Name = Vellelio.Configuration.Env.User.Settings.AliasUser
        _initialized = True
    End Sub

    Function NewFolder(ByVal prefix As String) As String
        Dim folder = Path.Combine(Path.GetTempPath, prefix & "-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' While the program shows a form modally, runs azione once on the form named when it is open and
    ''' visible in its modal loop, then closes it, as a user would after looking at it; the dialogs of the
    ''' types named in declinati are closed when they come up (the user declines them). The operator
    ''' watches from a thread of its own and acts on the forms' thread. A form still open after a minute is
    ''' closed, so that the test fails instead of waiting.
    ''' </summary>
    Sub MentreAperta(ByVal formName As String, ByVal azione As Action(Of Form), ByVal mostra As Action, ParamArray declinati() As String)
        Dim fatto = False
        Dim errore As Exception = Nothing
        Dim fine = Date.Now.AddMinutes(1)
        Dim inCima As Form = Nothing
        Dim chiudi = Sub(f As Form)
                         If Not f.IsDisposed Then f.Close()
                     End Sub
        Using finito As New Threading.ManualResetEvent(False)
            Dim operatore As New Threading.Thread(
                Sub()
                    Do Until finito.WaitOne(200)
                        Dim forms As List(Of Form)
                        Try
                            forms = Application.OpenForms.Cast(Of Form)().ToList()
                        Catch ex As InvalidOperationException
                            Continue Do
                        End Try
                        Dim aperte = forms.Where(Function(x) Not x.IsDisposed AndAlso x.IsHandleCreated AndAlso x.Visible AndAlso x.Modal).ToList()
                        For Each f In aperte
                            If declinati.Contains(f.GetType.Name) OrElse Date.Now > fine Then
                                f.BeginInvoke(chiudi, f)
                            ElseIf f.Name = formName AndAlso Not fatto AndAlso f Is aperte.Last() Then
                                ' Looked at once it has stayed on top for two rounds (its Load and the dialogs that
                                ' opens are over).
                                If f IsNot inCima Then
                                    inCima = f
                                    Continue For
                                End If
                                fatto = True
                                f.BeginInvoke(New MethodInvoker(
                                    Sub()
                                        Try
                                            azione(f)
                                        Catch ex As Exception
                                            errore = ex
                                        End Try
                                        chiudi(f)
                                    End Sub))
                            End If
                        Next
                        If aperte.Count = 0 OrElse aperte.Last() IsNot inCima Then inCima = Nothing
                    Loop
                End Sub) With {.IsBackground = True}
            operatore.Start()
            Try
                mostra()
            Finally
                finito.Set()
                operatore.Join()
            End Try
        End Using
        If errore IsNot Nothing Then Throw New Exception("On " & formName & ": " & errore.Message, errore)
        If Not fatto Then Throw New InvalidOperationException(formName & " was not shown.")
    End Sub

End Module
