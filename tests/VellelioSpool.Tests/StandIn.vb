Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The hosts .ci/test starts for a run: SelveLia and VellelioCommerce on the SQL Server stand-in
''' (VELLELIO_SQL_*), CUPS with its PDF printers; the user of these tests and its environment, as
''' Env.Initialize leaves them.
''' </summary>
Friend Module SpoolStandIn

    Public Const Utente As String = "spool013"

    ''' <summary>A user of environment Spool013 (personality Utente).</summary>
    Sub AddUser(ByVal user As String)
        Execute("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", user)
        Execute("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @1, 1, 1, 0, 1, 0, @2, 0, @3, @4)",
                user, "Spool013", New Date(2024, 1, 1), "IT", "Utente")
    End Sub

    Private _initialized As Boolean

    ''' <summary>
    ''' The user of these tests logged in as Env.Initialize leaves it: its settings file (the SQL login of
    ''' the stand-in), its environment Spool013 with the mnemonics of SelveLia and VellelioCommerce.
    ''' </summary>
    Sub Login()
        If _initialized Then Return
        Execute("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", "Spool013")
        Execute("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = @0", "Spool013")
        Execute("SelveLia", "DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase IN (@0, @1)", "Spool013SelveLia", "Spool013Commerce")
        Execute("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = @0", "Spool013")
        Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", "Spool013")
        For Each m In {({"Spool013SelveLia", "SelveLia", "SelveLia"}), ({"Spool013Commerce", "VellelioCommerce", "VellelioCommerce"})}
            Execute("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, @3)",
                    m(0), "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & m(2) & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), m(1), "Vellelio")
            Execute("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @1)", "Spool013", m(0))
        Next
        AddUser(Utente)
        ' The programs with report forms are the commerce ones.
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        LoadUser(Utente)
        _initialized = True
    End Sub

    ''' <summary>SelveLia through the program's typed data layer, with the user's SQL login.</summary>
    Function SelveLiaDB() As SelveLia.DB.AdDBSelveLia
        Dim db As New SelveLia.DB.AdDBSelveLia
        db.InitializeWithConnectionString(ConnectionString("SelveLia"))
        Return db
    End Function

    ''' <summary>
    ''' A spool server of SpoolServer (active, mail server of type Windows, pop-ups managed by
    ''' popUpGestore every pulse of one second).
    ''' </summary>
    Sub AddSpoolServer(ByVal server As String, ByVal popUpGestore As String)
        Execute("SelveLia", "DELETE FROM SpoolServer WHERE Server = @0", server)
        Dim columns As New Dictionary(Of String, Object) From {
            {"Server", server}, {"Sequenza", 0}, {"OperativitaTipo", "PopUp"}, {"PulsazioniIntervalloMillisecondi", 1000},
            {"AdobeReaderPath", ""}, {"PopUpPulsazioni", 1}, {"PopUpGestoreNome", popUpGestore}, {"PopUpMovimentoMillisecondi", 15}, {"PopUpPausaMillisecondi", 3000},
            {"MailInvioPulsazioni", 1}, {"MailInviatiCheckPulsazioni", 1}, {"MailRisposteCheckPulsazioni", 1}, {"MailServerTipo", "Windows"},
            {"MailServerNomePop3", "localhost"}, {"MailServerPortaPop3", 110}, {"MailServerNomeSmtp", "localhost"}, {"MailServerPortaSmtp", 25},
            {"MailAutenticazioneTipo", "2"}, {"MailServerIndirizzo", ""}, {"MailServerDatabase", ""}, {"MailBox", "spool@vellelio.example"},
            {"MailUtente", "spool"}, {"MailPassword", "spool"}, {"MailMittente", "spool@vellelio.example"}, {"MailOggetto", ""}, {"MailTesto", ""},
            {"FaxServerTipo", ""}, {"FaxServerNome", ""}, {"FaxCopertina", ""}, {"FaxMittenteNome", ""}, {"FaxMittenteNumeroFax", ""},
            {"FaxMittenteSocieta", ""}, {"FaxMittenteIndirizzo", ""}, {"FaxMittenteTitolo", ""}, {"FaxMittenteReparto", ""}, {"FaxMittenteUfficio", ""},
            {"FaxMittenteTelefonoAbitazione", ""}, {"FaxMittenteTelefonoUfficio", ""}, {"FaxMittenteEMail", ""}, {"FaxMessaggioNota", ""},
            {"FaxMessaggioOggetto", ""}, {"FaxInvioPulsazioni", 1}, {"FaxInviatiCheckPulsazioni", 1}, {"FaxProcessiDaChiudere", ""},
            {"FaxInattivitaProcessKillPulsazioni", 1}, {"StampaServerTipo", ""}, {"StampaServerNome", ""}, {"StampaInvioPulsazioni", 1}, {"Attivo", True}}
        Dim names = columns.Keys.ToArray()
        Execute("SelveLia", "INSERT INTO SpoolServer (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n, i) "@" & i)) & ")",
                names.Select(Function(n) columns(n)).ToArray())
    End Sub

    ''' <summary>
    ''' Answers, as a user would, the forms that open on this thread while a job runs: each form once, by
    ''' its type name; message boxes with the button captioned RispostaMessaggi (else the first), their
    ''' texts kept. A fresh timer takes over before each answer, so forms opened by an answer are
    ''' answered too.
    ''' </summary>
    Friend Class Operatore
        Implements IDisposable

        Private ReadOnly _risposte As Dictionary(Of String, Action(Of Form))
        Private ReadOnly _risposti As New HashSet(Of Form)
        Private ReadOnly _visti As New HashSet(Of Form)
        Private ReadOnly _timers As New List(Of Timer)
        Public ReadOnly Messaggi As New List(Of String)
        Public Property RispostaMessaggi As String = "OK"

        Public Sub New(Optional ByVal risposte As Dictionary(Of String, Action(Of Form)) = Nothing)
            _risposte = If(risposte, New Dictionary(Of String, Action(Of Form)))
            Arma()
        End Sub

        Private Sub Arma()
            Dim timer As New Timer With {.Interval = 150}
            _timers.Add(timer)
            AddHandler timer.Tick,
                Sub()
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Not form.Visible OrElse _risposti.Contains(form) Then Continue For
                        ' Answered from the tick after the one that first saw it: by then its own
                        ' (modal) loop runs, not a pump inside its Load.
                        If _visti.Add(form) Then Continue For
                        Dim risposta As Action(Of Form) = Nothing
                        If form.GetType.Name.StartsWith("FdMessageBoxForm") Then
                            risposta = AddressOf RispondiMessaggio
                        ElseIf Not _risposte.TryGetValue(form.GetType.Name, risposta) Then
                            Continue For
                        End If
                        _risposti.Add(form)
                        timer.Stop()
                        Arma()
                        risposta(form)
                        Exit For
                    Next
                End Sub
            timer.Start()
        End Sub

        Private Sub RispondiMessaggio(ByVal form As Form)
            Messaggi.Add(String.Join(" ", Testi(form)))
            Dim buttons = form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button)()
            Dim button = buttons.FirstOrDefault(Function(b) b.Text = RispostaMessaggi)
            If button Is Nothing Then button = buttons.First()
            button.PerformClick()
        End Sub

        Private Shared Function Testi(ByVal c As Control) As IEnumerable(Of String)
            Return {c.Text}.Concat(c.Controls.Cast(Of Control)().SelectMany(Function(x) Testi(x)))
        End Function

        Shared Function Trova(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            Return CType(form.Controls.Find(name, True)(0), T)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each timer In _timers
                timer.Dispose()
            Next
        End Sub
    End Class

End Module
