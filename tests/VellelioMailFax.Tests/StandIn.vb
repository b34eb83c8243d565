Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The hosts .ci/test starts for a run: SelveLia on the SQL Server stand-in (VELLELIO_SQL_*), the mail
''' servers of .ci/mail.sh (VELLELIO_SMTP_HOST, VELLELIO_MAILDIR, VELLELIO_POP3_*) and the SharePoint
''' stand-in (VELLELIO_SHAREPOINT_*); the user of these tests and its environment, as Env.Initialize leaves them.
''' </summary>
Friend Module MailFaxStandIn

    Public Const Utente As String = "mailfax008"

    Private _initialized As Boolean

    ''' <summary>
    ''' The user of these tests logged in as Env.Initialize leaves it: its settings file (the SQL login of the
    ''' stand-in), its environment MailFax008 with the mnemonic of SelveLia for the database use SelveLia.
    ''' </summary>
    Sub Login()
        If _initialized Then Return
        AddUserEnvironment(Utente, "MailFax008", "MailFax008SelveLia", "SelveLia", "SelveLia", True)
        LoadUser(Utente)
        _initialized = True
    End Sub

    ''' <summary>
    ''' A mail and fax server of SpoolServer named server (active, of type Windows), its SMTP host the one of
    ''' this run, without authentication (type 2), and cover as its fax cover page.
    ''' </summary>
    Sub AddSpoolServer(ByVal server As String, ByVal cover As String)
        Execute("SelveLia", "DELETE FROM SpoolServer WHERE Server = @0", server)
        Dim columns As New Dictionary(Of String, Object) From {
            {"Server", server}, {"Sequenza", 0}, {"OperativitaTipo", "InvioAutomaticoDocumenti"}, {"PulsazioniIntervalloMillisecondi", 1000},
            {"AdobeReaderPath", ""}, {"PopUpPulsazioni", 1}, {"PopUpGestoreNome", ""}, {"PopUpMovimentoMillisecondi", 0}, {"PopUpPausaMillisecondi", 0},
            {"MailInvioPulsazioni", 1}, {"MailInviatiCheckPulsazioni", 1}, {"MailRisposteCheckPulsazioni", 1}, {"MailServerTipo", "Windows"},
            {"MailServerNomePop3", Setting("VELLELIO_POP3_HOST")}, {"MailServerPortaPop3", CInt(Setting("VELLELIO_POP3_PORT"))},
            {"MailServerNomeSmtp", Setting("VELLELIO_SMTP_HOST")}, {"MailServerPortaSmtp", 25}, {"MailAutenticazioneTipo", "2"},
            {"MailServerIndirizzo", ""}, {"MailServerDatabase", ""}, {"MailBox", "spool@vellelio.example"}, {"MailUtente", "spool"},
            {"MailPassword", "spool"}, {"MailMittente", "spool@vellelio.example"}, {"MailOggetto", "Oggetto del server"}, {"MailTesto", "Testo del server"},
            {"FaxServerTipo", "Windows"}, {"FaxServerNome", "FAX1"}, {"FaxCopertina", cover}, {"FaxMittenteNome", "Ufficio acquisti"},
            {"FaxMittenteNumeroFax", "0211111"}, {"FaxMittenteSocieta", "Vellelio"}, {"FaxMittenteIndirizzo", "Via Roma 1"}, {"FaxMittenteTitolo", ""},
            {"FaxMittenteReparto", "Acquisti"}, {"FaxMittenteUfficio", ""}, {"FaxMittenteTelefonoAbitazione", ""}, {"FaxMittenteTelefonoUfficio", "0222222"},
            {"FaxMittenteEMail", "acquisti@vellelio.example"}, {"FaxMessaggioNota", "Nota del server"}, {"FaxMessaggioOggetto", "Oggetto fax del server"},
            {"FaxInvioPulsazioni", 1}, {"FaxInviatiCheckPulsazioni", 1}, {"FaxProcessiDaChiudere", ""}, {"FaxInattivitaProcessKillPulsazioni", 1},
            {"StampaServerTipo", ""}, {"StampaServerNome", ""}, {"StampaInvioPulsazioni", 1}, {"Attivo", True}}
        Dim names = columns.Keys.ToArray()
        Execute("SelveLia", "INSERT INTO SpoolServer (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n, i) "@" & i)) & ")",
                names.Select(Function(n) columns(n)).ToArray())
    End Sub

    ''' <summary>
    ''' While a form of the program is shown modally, clicks once on the button named when its form is open
    ''' and closes the message boxes that appear (keeping their text), as a user would.
    ''' </summary>
    Friend Class Operatore
        Implements IDisposable

        Private WithEvents _timer As New Timer With {.Interval = 200}
        Private ReadOnly _formName As String
        Private ReadOnly _buttonName As String
        Private _clicked As Boolean
        Public ReadOnly Messaggi As New List(Of String)

        Public Sub New(ByVal formName As String, ByVal buttonName As String)
            _formName = formName
            _buttonName = buttonName
            _timer.Start()
        End Sub

        Private _ticks As Integer

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            ' A form still open after a minute is one the test did not expect: it is closed, so the test fails instead of waiting.
            _ticks += 1
            If _ticks > 300 Then
                For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    Messaggi.Add("chiusa: " & form.Name)
                    form.Close()
                Next
                Return
            End If
            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If form.GetType.Name.Contains("MessageBox") AndAlso form.Visible Then
                    Messaggi.Add(String.Join(" ", form.Controls.Cast(Of Control)().SelectMany(Function(c) Testi(c))))
                    form.Close()
                ElseIf Not _clicked AndAlso form.Name = _formName AndAlso form.Visible Then
                    Dim button = form.Controls.Find(_buttonName, True).FirstOrDefault()
                    If button IsNot Nothing Then
                        _clicked = True
                        ' Clicked after this tick, so that the timer goes on while the click's own dialogs are open.
                        form.BeginInvoke(New MethodInvoker(AddressOf CType(button, Button).PerformClick))
                    End If
                End If
            Next
        End Sub

        Private Shared Function Testi(ByVal c As Control) As IEnumerable(Of String)
            Return {c.Text}.Concat(c.Controls.Cast(Of Control)().SelectMany(Function(x) Testi(x)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Stop()
            _timer.Dispose()
        End Sub
    End Class

End Module
