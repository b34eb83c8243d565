' Runs a time-clock kiosk: it reads punch keys from an iButton reader, checks the reader, shop,
' key and person against the database, and stores an entry or exit punch. A key being read
' (LettoButtonPresenze) validates it, chooses the direction and sets letto, tempo and
' entrataUscita. Removing the key (NessunButton) uses that shared state to write the punch and
' start a countdown in timbraturaAcquisita. The one-second timer (ProcessoreDelTimer) counts it
' down to reset the display and resume listening, and hides the window to the tray after a few
' idle ticks.
Imports System.IO
Imports System.Reflection
Imports System.Drawing.Color
Imports Vellelio
Imports OrologioFULL.DB
Imports Vellelio.Configuration

Public Class TimbratureForm

    Private WithEvents iconaNotifica As New NotifyIcon
    Private timerInterno As New System.Windows.Forms.Timer
    Private queryIndividui As Data.FdQuery
    ''' <summary>
    ''' Countdown in timer ticks. Each tick subtracts one, and the display resets only when it
    ''' reaches exactly 0, so only a positive start value (8 or 10) triggers a reset. A negative
    ''' value keeps running further down and never resets.
    ''' </summary>
    Private timbraturaAcquisita As Int32 = 0
    Private timerSenzaAzioni As Int32
    Private quantiTimerSenzaAzioni As Int32 = 14
    Private quantiTimerSenzaAzioniReset As Int32 = 30
    ''' <summary>
    ''' True from a valid read until the key is removed. It blocks further reads and arms
    ''' NessunButton to write the punch.
    ''' </summary>
    Private letto As Boolean = False
    Private entrataUscita As String
    ''' <summary>
    ''' Time of the valid read. It is stored as the punch's DataOra and Tick, not the time of the
    ''' later write.
    ''' </summary>
    Private tempo As Date
    ''' <summary>
    ''' Ticks without a read before the window auto-hides. At a 1000 ms interval, 6 is about six
    ''' seconds.
    ''' </summary>
    Private quantiTimerPerRiduzioneAdIcona As Int32 = 6
    Private contaTimerPerRiduzioneAdIcona As Int32
    Private intervalloTimerIButtonInMillisecondi As Int32 = 800
    Private intervalloTimerInternoInMillisecondi As Int32 = 1000
    Private tentativiMassimi As Int32 = 20
    ''' <summary>
    ''' True once the tray icon is clicked, which stops the timer from auto-hiding the window. The
    ''' hide button clears it again.
    ''' </summary>
    Private nascondiFinestraManualmente As Boolean = False
    ''' <summary>
    ''' Only keys of this type code raise the read event handled below.
    ''' </summary>
    Private tipiDiIButtonDaAscoltare As String = "01"
    Private sistemafunzionante As String = "Sistema funzionante"
    Private inserireIButton As String = "Inserire iButton"
    Private timbraturaInvalida As String = "Timbratura invalida"
    ''' <summary>
    ''' Cleared on the first timer tick. A key reported before then stops the startup in
    ''' LettoButtonPresenze.
    ''' </summary>
    Private programmaInPartenza As Boolean = True

    Sub New()
        MyBase.New()
        InitializeComponent()
        ' Under Mono a Label draws with its format's LineLimit, under which libgdiplus draws no line taller than its
        ' box, as the time, the direction and the outcome are in their fonts: the kiosk showed them blank. Without it
        ' they are drawn clipped, as on Windows (.NET has no such field).
        For Each etichetta As Label In {txtOra, txtEntrataUscita, txtAcquisita, txtErrore}
            ' The null-conditional makes a missing field yield Nothing instead of throwing, so the
            ' flag is only cleared where the field exists.
            Dim formato = TryCast(GetType(Label).GetField("string_format", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(etichetta), StringFormat)
            If formato IsNot Nothing Then formato.FormatFlags = formato.FormatFlags And Not StringFormatFlags.LineLimit
        Next
    End Sub

#Region " Metodi "

#Region " Inizializzazioni "

    ''' <summary>
    ''' Sets up the tray icon and database query, then checks the reader chain unless test is set.
    ''' The event handlers and the timer are attached in both cases.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Avviso che è montata un'icona nella taskbar di sistema.
        iconaNotifica.Text = "Acquisizione timbrature"
        iconaNotifica.Visible = True
        Dim fileIcona As String = "VellelioNet.ico"
        ' The icon is an embedded manifest resource of the running executable, looked up by its
        ' resource name.
        Dim assemblyCorrente As [Assembly] = [Assembly].LoadFrom(System.Windows.Forms.Application.ExecutablePath)
        Dim personalizzata As Stream = assemblyCorrente.GetManifestResourceStream(fileIcona)
        iconaNotifica.Icon = New Icon(personalizzata)

        ' Inizializza le variabili
        queryIndividui = New Data.FdQuery(Globale.db.Database, 30)

        ' Non riesce ad avviarsi se:
        ' - non esiste il dispositivo di lettura
        '   oppure non è connesso
        ' - non esiste il lettore, associato al device
        '   oppure non è valorizzato il negozio
        ' - non esiste il negozio, associato al lettore
        If test = False Then
            ' Se manca il dispositivo di lettura
            If iButton.Start(False) = False Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Me, "Il lettore degli 'iButtons' non è stato trovato" & Shortcut.CrLfDoppio & iButton.UltimoErrore, "Avvio servizio acquisizione timbrature", True)
            End If

            ' Se non esiste un lettore associato al device
            If db.Lettori.Read(iButton.CodiceLettore) = False Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Stop(Nothing, "Il lettore degli iButton non è stato riconosciuto" & Shortcut.CrLfDoppio & _
                "Il codice del lettore rilevato è: " & iButton.CodiceLettore, True)
            End If

            ' Se il lettore non è associato a nessun negozio
            If db.Lettori.Row.IsNegozioNull = True Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Stop(Nothing, "Il lettore degli iButton non è associato a nessun negozio" & Shortcut.CrLfDoppio & _
                "Il codice del lettore rilevato è: " & iButton.CodiceLettore, True)
            End If

            ' Se il negozio non è presente in archivio
            If db.Negozi.Read(db.Lettori.Row.Negozio) = False Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Stop(Nothing, "Il negozio a cui è associato il lettore degli iButton non è presente nell'archivio 'Negozi'" _
                    & Shortcut.CrLfDoppio & "Il codice del lettore rilevato è: " & iButton.CodiceLettore & _
                    Shortcut.CrLfDoppio & "Il codice del negozio associato è: " & db.Lettori.Row.Negozio.ToString, True)
            End If
            ' The shop code is copied into both globals; NessunButton stamps each stored punch
            ' with Globale.negozio.
            globale.negozio = globale.db.Negozi.Row.Negozio
            Vellelio.Orologio.Library.Globale.negozio = globale.db.Negozi.Row.Negozio
            txtNegozio.Text = db.Negozi.GetDescrizioneInString

            ' Listening polls every 800 ms for type "01" keys only.
            iButton.PoniInAscolto(intervalloTimerIButtonInMillisecondi, tipiDiIButtonDaAscoltare)
        End If
        ' A key present raises the read handler and an empty reader raises NessunButton. Together
        ' they form the insert, then remove, cycle of a punch.
        AddHandler iButton.FdLettoButtonTipo01, AddressOf LettoButtonPresenze
        AddHandler iButton.FdNessunButton, AddressOf NessunButton

        txtSoggetto.Text = sistemafunzionante
        txtEntrataUscita.Text = Me.inserireIButton
        txtAcquisita.Text = ""
        txtErrore.Text = ""
        ' Inizializza il timer
        AddHandler timerInterno.Tick, AddressOf ProcessoreDelTimer
        timerInterno.Interval = intervalloTimerInternoInMillisecondi
        timerInterno.Enabled = True

        contaTimerPerRiduzioneAdIcona = 0

        MyBase.OnLoad(e)

    End Sub

#End Region

#Region " Buttons "

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        MsgBox_Fatto.AutoSize = True

        ' The question defaults to No, so the program closes only on an explicit Yes.
        If _
        MsgBox_Fatto.Question(Me, _
                              "Con questa azione verrà chiuso il programma di rilevazione delle timbrature" & Shortcut.CrLfDoppio & _
                              "Confermi di voler chiudere questo programma?", MsgBox_Fatto.QuestionBoxDefaultButton.No) = _
        DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnNascondi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNascondi.Click
        ' Clearing the flag lets the timer resume auto-hiding after the window is shown again.
        nascondiFinestraManualmente = False
        NascondiFinestra()
    End Sub

    Private Sub IconaNotifica_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles iconaNotifica.MouseDown
        nascondiFinestraManualmente = True
        VisualizzaFinestra()
    End Sub

#End Region

#Region " Eventi "

    ''' <summary>
    ''' Handles one tick: updates the clock, advances the countdowns and resets or hides the
    ''' display. The time is formatted with "." and then replaced because ":" in a .NET custom
    ''' format is the culture's time separator, while "." is literal.
    ''' </summary>
    Private Sub ProcessoreDelTimer(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' TimerInterno si scatena ogni 1000 millisecondi

        contaTimerPerRiduzioneAdIcona += 1

        ' The timer stays off while the tick runs and is turned back on before the window may be
        ' hidden.
        timerInterno.Enabled = False

        programmaInPartenza = False

        txtData.Text = Today.ToString("dd-MMMM-yyyy")

        ' Rileva l'ora non tramite l'orologio del PC,
        ' ma tramite la DifferenzaSecondi tra l'ora del server
        ' e l'ora del PC.
        txtOra.Text = Now.AddSeconds(DifferenzaSecondi).ToString("HH.mm.ss").Replace(".", ":")

        ' Example: NessunButton sets 8, ticks bring it to 7, 6, and so on down to 0 on the eighth
        ' tick, and that tick clears the result.
        timbraturaAcquisita -= 1
        ' Conta dalla timbratura del badge.
        ' Se badge letto, conta a salire.
        timerSenzaAzioni += 1

        If timbraturaAcquisita = 0 Then
            txtSoggetto.Text = sistemafunzionante
            txtEntrataUscita.ForeColor = MediumBlue
            txtEntrataUscita.BackColor = System.Drawing.SystemColors.Control
            txtEntrataUscita.Text = Me.inserireIButton
            txtAcquisita.Text = ""
            ' Avvio lettura degli iButtons, se non è già avviata.
            If iButton.InAscolto = False Then
                iButton.PoniInAscolto(intervalloTimerIButtonInMillisecondi, tipiDiIButtonDaAscoltare)
            End If
            txtAcquisita.BackColor = System.Drawing.SystemColors.Control
            txtErrore.Text = ""
            ' Forcing the counter to the limit makes this same tick hide the window, unless the
            ' user opened it from the tray.
            contaTimerPerRiduzioneAdIcona = Me.quantiTimerPerRiduzioneAdIcona
        End If
        ' timerSenzaAzioni only cycles from 0 to 31 and back here; nothing in this class reads it
        ' for a decision.
        If timerSenzaAzioni > Me.quantiTimerSenzaAzioniReset Then timerSenzaAzioni = 0
        timerInterno.Enabled = True
        If nascondiFinestraManualmente = False And contaTimerPerRiduzioneAdIcona >= Me.quantiTimerPerRiduzioneAdIcona Then NascondiFinestra()
    End Sub

    ''' <summary>
    ''' Validates a read key in order: reader, shop, key, person. On the first failure it shows the
    ''' reason, re-enables the timer and returns with letto still False.
    ''' </summary>
    Private Sub LettoButtonPresenze(ByVal sender As Object, ByVal e As EventArgs)

        ' A key found before the first tick means it was already on the reader at startup.
        If programmaInPartenza Then
            MsgBox_Fatto.Stop(Me, "Alla partenza del programma è stato rilevato un iButton nel lettore" _
                & Shortcut.CrLfDoppio & "Il programma non può partire con l'iButton inserito", True)
        End If

        ' Interessa rilevare gli iButtons di tipo '01'
        ' cioè quelli per le timbrature.

        timerSenzaAzioni = 0

        ' While letto is True, repeated read events for the key still inserted are ignored.
        If Me.letto = False Then
            timerInterno.Enabled = False
            ' Visualizza finestra in primo piano
            VisualizzaFinestra()
            ' Se la timbratura non è ancora chiusa,
            ' il tentativo di una timbratura vien
            ' segnalato e ...
            If txtAcquisita.Text <> "" Then
                ' La finestra è in modalità modale, per fare in modo che
                ' l'utente non possa usare altre funzioni.
                MsgBox_Fatto.AutoSize = True
                ' A non-empty txtAcquisita means the previous result is still showing. Punching is
                ' refused until the countdown clears it.
                MsgBox_Fatto.FdBackColor = Yellow
                MsgBox_Fatto.DefaultMessageFont = New System.Drawing.Font("Verdana", 18, FontStyle.Bold)
                MsgBox_Fatto.AutoPushButtonShowMessage = True
                MsgBox_Fatto.Warning(Me, "Per timbrare attendere il riposizionamento del sistema" _
                                               & Shortcut.CrLfDoppio & "TIMBRATURA NON ACQUISITA", False)
                txtErrore.Text = ""
                tempo = Now

                ' Nothing is stored for this key: as after a stored punch, listening stops until the
                ' result clears, and a key still on the reader then is read as a new punch.
                iButton.InterrompiAscolto()
                ' Listening resumes when the running countdown reaches 0 and the tick restarts it.
                timerInterno.Enabled = True
                Exit Sub
            End If


            ' Restarting the hide counter keeps the window up for six ticks to show the validation
            ' result.
            Me.contaTimerPerRiduzioneAdIcona = 0

            If db.Lettori.Read(iButton.CodiceLettore) = False Then
                txtEntrataUscita.Text = Me.timbraturaInvalida
                txtErrore.Text = "Il lettore utilizzato non è stato riconosciuto" & Shortcut.TraApici(iButton.CodiceLettore, "'", "'", True)
                timerInterno.Enabled = True
                Exit Sub
            End If

            If db.Lettori.Row.IsNegozioNull = True Then
                txtEntrataUscita.Text = Me.timbraturaInvalida
                txtErrore.Text = "Questo lettore non è associato a nessun negozio"
                timerInterno.Enabled = True
                Exit Sub
            End If

            If db.Negozi.Read(db.Lettori.Row.Negozio) = False Then
                txtEntrataUscita.Text = Me.timbraturaInvalida
                txtErrore.Text = "Il negozio associato al lettore non è presente in archivio" & Shortcut.TraApici(db.Lettori.Row.Negozio.ToString, "'", "'", True)
                ' Il negozio non è presente in archivio
                timerInterno.Enabled = True
                Exit Sub
            End If

            If db.IButton.Read(iButton.UltimoButtonLetto) = False Then
                txtEntrataUscita.Text = Me.timbraturaInvalida
                txtErrore.Text = "L'iButton utilizzato non è stato riconosciuto" & Shortcut.TraApici(iButton.UltimoButtonLetto, "'", "'", True)
                timerInterno.Enabled = True
                Exit Sub
            End If

            If db.IButton.Row.IsIndividuoNull = True Then
                txtEntrataUscita.Text = Me.timbraturaInvalida
                txtErrore.Text = "Questo iButton non è associato a nessun individuo"
                timerInterno.Enabled = True
                Exit Sub
            End If

            If db.Individui.Read(db.IButton.Row.Individuo) = False Then
                txtEntrataUscita.Text = Me.timbraturaInvalida
                txtErrore.Text = "L'individuo associato all'iButton non è presente in archivio" & Shortcut.TraApici(db.IButton.Row.Individuo.ToString, "'", "'", True)
                timerInterno.Enabled = True
                Exit Sub
            End If

            txtSoggetto.Text = db.Individui.Row.Nome & " " & db.Individui.Row.Cognome


            ' Most recent punch of this person at this shop from today (server time) on; no row
            ' means the next punch is an entry.
            queryIndividui.CommandText = "SELECT TOP 1 * "
            queryIndividui.CommandText &= " FROM IndividuiTimbrature "
            queryIndividui.CommandText &= " WHERE Individuo = " & db.IButton.Row.Individuo.ToString
            queryIndividui.CommandText &= " AND Negozio = " & db.Negozi.Row.Negozio.ToString
            queryIndividui.CommandText &= " AND DataOra >= '" & _
             Now.AddSeconds(DifferenzaSecondi).ToString(Env.SQLDateFormat) & "' "
            queryIndividui.CommandText &= " ORDER BY DataOra DESC "
            ' Only the newest row is read. Its direction and time decide the new punch.
            queryIndividui.Execute()

            Dim timbraturaValida As Boolean = True
            If queryIndividui.Count = 0 Then
                txtEntrataUscita.Text = "Entrata ore  " & txtOra.Text
                entrataUscita = "E"
            Else
                queryIndividui.MoveAt(0)
                ' The one-minute guard compares with the local clock, the same clock tempo used
                ' when the last punch was stored. Example: last punch at 10:00:20, now 10:00:50;
                ' 10:01:20 is later than now, so the punch is refused unless the checkbox is
                ' ticked.
                If CDate(queryIndividui.Row(OrologioFULL.DB.FdIndividuiTimbratureSchema.GetDataOraColumnName)).AddMinutes(1) > Now And chkNonControllareIlMinuto.Checked = False Then
                    txtEntrataUscita.Text = Me.timbraturaInvalida
                    Dim erroreVal As String = "Dall'ultima timbratura è passato meno di un minuto"
                    ' Repeated events for the still-inserted key return here, so the 10-tick
                    ' countdown is not restarted each poll.
                    If txtErrore.Text = erroreVal Then
                        timerInterno.Enabled = True
                        Exit Sub
                    Else
                        txtErrore.Text = erroreVal
                    End If
                    timbraturaAcquisita = 10
                    timbraturaValida = False
                ElseIf queryIndividui.Row(OrologioFULL.DB.FdIndividuiTimbratureSchema.GetEntrataUscitaColumnName).ToString = "E" Then
                    txtEntrataUscita.Text = "Uscita ore  " & txtOra.Text
                    entrataUscita = "U"
                Else
                    txtEntrataUscita.Text = "Entrata ore  " & txtOra.Text
                    entrataUscita = "E"
                End If
            End If

            If timbraturaValida Then
                txtErrore.Text = ""
                tempo = Now
                ' Stays negative while the key is held, so the tick cannot reset the display
                ' before NessunButton runs.
                timbraturaAcquisita = -1
                letto = True

            End If


            timerInterno.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Writes the punch chosen at read time once the key is gone, then starts an 8-tick countdown
    ''' for the result.
    ''' </summary>
    Private Sub NessunButton(ByVal sender As Object, ByVal e As EventArgs)
        If letto Then
            ' A key that can't be read again, or now belongs to someone else, writes no punch.
            If Not globale.dbRO.IButton.Read(Vellelio.iButton.UltimoButtonLetto) OrElse _
               Not db.IButton.Row.Individuo = dbRO.IButton.Row.Individuo Then

                txtAcquisita.ForeColor = Color.Red
                txtAcquisita.BackColor = Color.Yellow
                txtAcquisita.Text = "TIMBRATURA NON ACQUISITA (Incoerenza)"
                txtErrore.Text = "Ripetere la timbratura. (forse la connessione ad Internet è assente)"
                timerSenzaAzioni = 0
                ' The incoherence path also clears letto and the last key, so the next insert is
                ' validated from scratch.
                timbraturaAcquisita = 8
                letto = False
                Vellelio.iButton.UltimoButtonLetto = ""
                Exit Sub

            End If

            db.IndividuiTimbrature.NewRow(False, True)
            db.IndividuiTimbrature.Row.Individuo = db.IButton.Row.Individuo
            ' Tick and DataOra both come from tempo, so they describe the same instant.
            db.IndividuiTimbrature.Row.Tick = tempo.Ticks
            db.IndividuiTimbrature.Row.DataOra = tempo
            db.IndividuiTimbrature.Row.CodiceLettore = iButton.CodiceLettore
            db.IndividuiTimbrature.Row.CodiceIButton = iButton.UltimoButtonLetto
            db.IndividuiTimbrature.Row.EntrataUscita = entrataUscita
            db.IndividuiTimbrature.Row.Estratta = New Date(630822816000000000)
            db.IndividuiTimbrature.Row.Negozio = Globale.negozio
            db.IndividuiTimbrature.Row.UtenteCreazione = ""
            ' The creation time is the moment of writing, which is after tempo.
            db.IndividuiTimbrature.Row.DataCreazione = Now

            db.IndividuiTimbrature.Add()


            ' Commit is retried immediately, without delay. Twenty failures in a row leave
            ' conservato False.
            Dim tentativi As Int32 = 0
            Dim conservato As Boolean = False
            Dim errore As Exception
            Do
                Try
                    db.IndividuiTimbrature.Commit()
                    conservato = True
                Catch ex As Exception
                    errore = ex
                    tentativi += 1
                    If tentativi >= tentativiMassimi Then Exit Do
                    Continue Do
                End Try
                Exit Do
            Loop
            ' The pending row is dropped in both outcomes, so a failed punch is only reported and
            ' must be repeated.
            db.IndividuiTimbrature.Table.Clear()

            If conservato Then
                txtAcquisita.ForeColor = Color.Yellow
                txtAcquisita.BackColor = Color.ForestGreen
                txtAcquisita.Text = "Timbratura acquisita"
                ' Listening stops so the green result stays up until the countdown clears it and
                ' the tick restarts listening; the failure branch keeps listening.
                If iButton.InAscolto Then iButton.InterrompiAscolto()
            Else
                txtAcquisita.ForeColor = Color.Red
                txtAcquisita.BackColor = Color.Yellow
                txtAcquisita.Text = "TIMBRATURA NON ACQUISITA"
                txtErrore.Text = "Ripetere la timbratura. (forse la connessione ad Internet è assente)"
            End If
            timerSenzaAzioni = 0
            ' Eight ticks, about eight seconds, until the tick resets the display.
            timbraturaAcquisita = 8
            letto = False
            Vellelio.iButton.UltimoButtonLetto = ""
        End If
    End Sub

#End Region

#Region " Environment "

    Private Sub VisualizzaFinestra()
        Me.Visible = True
        ' Setting TopMost and then clearing it brings the window to the front without keeping it
        ' above other windows.
        Me.TopMost = True
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Hides the window and puts the display back to its waiting state. It leaves the countdown
    ''' untouched and restarts listening if it had stopped.
    ''' </summary>
    Private Sub NascondiFinestra()

        Me.Visible = False
        txtErrore.Text = ""
        txtSoggetto.Text = Me.sistemafunzionante
        txtEntrataUscita.Text = Me.inserireIButton

        txtAcquisita.BackColor = System.Drawing.SystemColors.Control
        txtAcquisita.Text = ""
        ' Avvio lettura degli iButtons, se non è già avviata.
        If iButton.InAscolto = False Then
            iButton.PoniInAscolto(intervalloTimerIButtonInMillisecondi, tipiDiIButtonDaAscoltare)
        End If
    End Sub
#End Region

    Private Sub btnPresenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPresenti.Click

        ' Listening and the timer pause while the modal list is open, so no punch is read and no
        ' auto-hide happens behind it. Both restart unconditionally when it closes.
        iButton.InterrompiAscolto()
        timerInterno.Enabled = False
        Dim frm As New Vellelio.Orologio.Library.PresentiForm
        frm.Chiamante = Vellelio.Orologio.Library.PresentiForm.ChiamanteEnum.Negozio
        frm.ShowDialog(Me)
        frm.Dispose()
        iButton.PoniInAscolto(intervalloTimerIButtonInMillisecondi, tipiDiIButtonDaAscoltare)
        timerInterno.Enabled = True
    End Sub

#End Region

End Class
