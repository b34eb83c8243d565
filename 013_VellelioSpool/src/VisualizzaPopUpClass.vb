' Shows this station's spooled pop-up messages by polling the database, and opens the dialogs for
' sending messages and viewing conversations. Inizializza checks that the SpoolServer row for the
' server name exists, names the caller as pop-up handler, and sets a nonzero pulse count; then it
' stores the database and a query, and starts a timer that calls Pulsazione. Pulsazione counts
' ticks and starts a background thread running CheckELancio. CheckELancio reads one message, shows
' it, and marks it received. When more messages are waiting, CheckELancio sets
' PiuDiUnMessaggioInCoda, and the next pulse then runs a check without waiting for the full count.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.DataBase
Imports Vellelio.UI.Form
Imports Vellelio.UI.PopupManagementClass

Public Class VisualizzaPopUpClass

#Region " Variabili "
    Public Shared _db As SelveLia.DB.AdDBSelveLia
    Public Shared _query As FdQuery
    ''' <summary>
    ''' One worker instance is created for each check, and its thread is kept so the next pulse can
    ''' see whether that check is still running.
    ''' </summary>
    Private Shared _eseguireInThreadSeparato As VisualizzaPopUpClassDaEseguireInThreadSeparatoClass
    Private Shared _threadSeparato As System.Threading.Thread
    Public Shared _piuDiUnMessaggioInCoda As Boolean = False
    Public Shared _visualizzaSoloUltimoInviato As Boolean = False
    Private Shared _dbInizializzato As Boolean = False
    Private Shared _spoolServerInesistente As Boolean = False
    Private Shared _mutex As New System.Threading.Mutex
    Private Shared _pulsazioni As System.Threading.Timer
#End Region

#Region " Proprieta "

    Public Shared Property PiuDiUnMessaggioInCoda() As Boolean

        Get
            Return _piuDiUnMessaggioInCoda
        End Get
        Set(ByVal value As Boolean)
            _piuDiUnMessaggioInCoda = value
        End Set

    End Property

    Public Shared Property DB() As SelveLia.DB.AdDBSelveLia

        Get
            Return _db
        End Get
        Set(ByVal value As SelveLia.DB.AdDBSelveLia)
            _db = value
        End Set

    End Property

    Public Shared Property Query() As FdQuery

        Get
            Return _query
        End Get
        Set(ByVal value As FdQuery)
            _query = value
        End Set

    End Property

    Public Shared Property VisualizzaSoloUltimoInviato() As Boolean
        Get
            Return _visualizzaSoloUltimoInviato
        End Get
        Set(ByVal value As Boolean)
            _visualizzaSoloUltimoInviato = value
        End Set
    End Property

#End Region

#Region " Funzioni "

    Public Shared Function Inizializza(ByVal chiamante As String, ByVal db As SelveLia.DB.AdDBSelveLia, ByVal nomeServer As String) As Boolean

        ' A new start replaces the pulses of the previous one.
        If _pulsazioni IsNot Nothing Then _pulsazioni.Dispose()
        _pulsazioni = Nothing

        ' The server name is stored before the Try, so it stays set even when the read fails or
        ' returns False.
        Globale.NomeServer = nomeServer

        Try

            ' Returns False when no SpoolServer row exists for the name or this caller is not its
            ' pop-up handler; in both cases no timer is started.
            If db.SpoolServer.Read(Globale.NomeServer) Then

                If db.SpoolServer.GetPopUpGestoreNomeInString = chiamante Then

                    ' A pulse count of zero turns polling off: the interval is set to -1 and the
                    ' method returns before the timer is created.
                    If db.SpoolServer.Row.PopUpPulsazioni = 0 Then
                        PulsazioniIntervalloMillisecondi = -1
                        Return False
                    Else
                        PulsazioniIntervalloMillisecondi = db.SpoolServer.Row.PulsazioniIntervalloMillisecondi
                        PopUpPulsazioni = db.SpoolServer.Row.PopUpPulsazioni
                    End If


                    ' Only 1000 to 600000 ms is accepted, both ends included; for example, 500 ms
                    ' is reported and replaced with 60000.
                    If PulsazioniIntervalloMillisecondi < 1000 Or PulsazioniIntervalloMillisecondi > 600000 Then

                        MsgBox_Fatto.Error(Nothing, Traduci("Il timer per gli avvisi tramite popup non è impostato nel range 1-600 secondi (verrà impostato a 60 secondi)"), False)

                        PulsazioniIntervalloMillisecondi = 60000

                    End If

                    ' The counter starts at 1. With 5 pulses of 60000 ms, pulses at 60, 120, 180
                    ' and 240 s raise it to 2, 3, 4 and 5, and the pulse at 300 s runs the first
                    ' check.
                    popUpPulsazioniConta = 1

                    ' The checks read the station's pop-ups through this database, whose
                    ' SpoolServer row holds the server's default timing.
                    _db = db
                    ' This one query is shared by every check, and each check overwrites its
                    ' CommandText.
                    _query = New FdQuery(db.Database, 30)
                    ' The first tick comes after one full interval, and later ticks follow at the
                    ' same period.
                    _pulsazioni = New System.Threading.Timer(AddressOf Pulsazione, Nothing, PulsazioniIntervalloMillisecondi, PulsazioniIntervalloMillisecondi)

                    Return True


                Else

                    Return False

                End If

            Else

                Return False

            End If


        Catch ex As Exception

            ' Any exception returns False, and the earlier timer has already been disposed, so no
            ' polling runs.
            Return False

        End Try

    End Function

    ''' <summary>
    ''' One pulse every PulsazioniIntervalloMillisecondi. Every PopUpPulsazioni pulses, or at the
    ''' next pulse while more messages wait, CheckELancio runs in its own thread; a pulse that finds
    ''' the previous check still running does nothing.
    ''' </summary>
    Private Shared Sub Pulsazione(ByVal stato As Object)
        ' Timer callbacks run on pool threads and can overlap, so the mutex lets only one of them
        ' test and start the worker.
        _mutex.WaitOne()
        Try
            ' A pulse that finds the check still running is skipped without advancing the counter.
            If _threadSeparato IsNot Nothing AndAlso _threadSeparato.IsAlive Then Exit Sub
            If popUpPulsazioniConta < PopUpPulsazioni AndAlso Not PiuDiUnMessaggioInCoda Then
                popUpPulsazioniConta += 1
                Exit Sub
            End If
            popUpPulsazioniConta = 1
            _eseguireInThreadSeparato = New VisualizzaPopUpClassDaEseguireInThreadSeparatoClass
            _threadSeparato = New System.Threading.Thread(AddressOf _eseguireInThreadSeparato.CheckELancio)
            ' A background thread does not keep the process alive when the application exits.
            _threadSeparato.IsBackground = True
            _threadSeparato.Start()
        Finally
            ' The Finally block releases the mutex on the early Exit Sub paths too.
            _mutex.ReleaseMutex()
        End Try
    End Sub

    Public Shared Function Invia(ByVal db As SelveLia.DB.AdDBSelveLia, ByVal mittente As String, Optional ByVal destinatario As String = "", Optional ByVal titolo As String = "", Optional ByVal oggetto As String = "", Optional ByVal testo As String = "", Optional ByVal colore As FdColoriPopUpEnum = Nothing) As Boolean

        ' Empty optional arguments leave the form's own defaults in place, while Colore is always
        ' assigned; Nothing for an enum is its zero value.
        Dim f As New InviaPopupForm

        f.DB = db
        f.Mittente = mittente

        If destinatario <> "" Then f.Destinatario = destinatario
        If titolo <> "" Then f.Titolo = titolo
        If oggetto <> "" Then f.Oggetto = oggetto
        If testo <> "" Then f.Testo = testo
        f.Colore = colore

        f.ShowDialog()
        f.Dispose()
        f = Nothing


    End Function

    Public Shared Function VisualizzaConversazioni(ByVal db As SelveLia.DB.AdDBSelveLia, ByVal mittente As String) As Boolean

        ' The dialog is modal and is disposed once it closes.
        Dim f As New VisualizzaConversazioniPopUpForm

        f.DB = db
        f.Mittente = mittente

        f.ShowDialog()
        f.Dispose()
        f = Nothing


    End Function

#End Region

End Class

#Region " Eseguire in Thread Separato "
Public Class VisualizzaPopUpClassDaEseguireInThreadSeparatoClass

    ''' <summary>
    ''' Guards the writes to the shared queued-messages flag from this worker.
    ''' </summary>
    Private Shared mutex As New System.Threading.Mutex

    Public Sub CheckELancio()

        Dim param As FdPopUpStruttura

        ' Normally this selects every message for this station that has not been received, oldest
        ' first. In the last-sent mode it selects only the newest message, received or not.
        If Not VisualizzaPopUpClass.VisualizzaSoloUltimoInviato Then
            VisualizzaPopUpClass.Query.CommandText = "SELECT * FROM SpoolPopUp "
            VisualizzaPopUpClass.Query.CommandText &= " WHERE Destinatario = " & TraApici(NomeServer, "'", "'", True)
            VisualizzaPopUpClass.Query.CommandText &= " AND Ricevuto IS NULL "
            VisualizzaPopUpClass.Query.CommandText &= " ORDER BY Inviato "
        Else
            VisualizzaPopUpClass.Query.CommandText = "SELECT TOP(1) * FROM SpoolPopUp "
            VisualizzaPopUpClass.Query.CommandText &= " WHERE Destinatario = " & TraApici(NomeServer, "'", "'", True)
            VisualizzaPopUpClass.Query.CommandText &= " ORDER BY Inviato DESC "
        End If

        VisualizzaPopUpClass.Query.Execute()

        ' With nothing to show, the flag is cleared so pulses go back to counting up to
        ' PopUpPulsazioni.
        If VisualizzaPopUpClass.Query.Count = 0 Then

            mutex.WaitOne()
            VisualizzaPopUpClass.PiuDiUnMessaggioInCoda = False
            mutex.ReleaseMutex()

        Else

            ' The first row is the oldest pending message, or the newest message in last-sent
            ' mode.
            VisualizzaPopUpClass.Query.MoveAt(0)

            ' The cached SpoolPopUp table is cleared before the row is read again by its ID.
            VisualizzaPopUpClass.DB.SpoolPopUp.Table.Clear()

            If VisualizzaPopUpClass.DB.SpoolPopUp.Read(VisualizzaPopUpClass.Query.Row("ID")) Then

                ' A stored value of "0" means not set, so the SpoolServer defaults for movement
                ' and pause apply.
                If VisualizzaPopUpClass.DB.SpoolPopUp.GetMovimentoMillisecondiInString = "0" Then VisualizzaPopUpClass.DB.SpoolPopUp.Row.MovimentoMillisecondi = VisualizzaPopUpClass.DB.SpoolServer.Row.PopUpMovimentoMillisecondi
                If VisualizzaPopUpClass.DB.SpoolPopUp.GetPausaMillisecondiInString = "0" Then VisualizzaPopUpClass.DB.SpoolPopUp.Row.PausaMillisecondi = VisualizzaPopUpClass.DB.SpoolServer.Row.PopUpPausaMillisecondi

                param.destinatario = VisualizzaPopUpClass.DB.SpoolPopUp.GetDestinatarioInString()
                param.mittente = VisualizzaPopUpClass.DB.SpoolPopUp.GetMittenteInString()
                param.titolo = VisualizzaPopUpClass.DB.SpoolPopUp.GetTitoloInString()
                param.oggetto = VisualizzaPopUpClass.DB.SpoolPopUp.GetOggettoInString()
                param.testo = VisualizzaPopUpClass.DB.SpoolPopUp.GetTestoInString()
                ' The stored colour text must parse as a name or value of FdColoriPopUpEnum.
                param.colore = [Enum].Parse(GetType(FdColoriPopUpEnum), VisualizzaPopUpClass.DB.SpoolPopUp.GetColoreInString())
                param.inviato = VisualizzaPopUpClass.DB.SpoolPopUp.Row.Inviato
                param.rispostaAbilitata = VisualizzaPopUpClass.DB.SpoolPopUp.Row.RispostaAbilitata
                param.chiusuraManuale = VisualizzaPopUpClass.DB.SpoolPopUp.Row.ChiusuraManuale
                param.movimentoMillisecondi = VisualizzaPopUpClass.DB.SpoolPopUp.Row.MovimentoMillisecondi
                param.pausaMillisecondi = VisualizzaPopUpClass.DB.SpoolPopUp.Row.PausaMillisecondi
                param.ID = VisualizzaPopUpClass.DB.SpoolPopUp.Row.ID
                param.stringaDiConnessione = VisualizzaPopUpClass.DB.Database.ConnectionString
                param.processPrecedenteKill = VisualizzaPopUpClass.DB.SpoolPopUp.Row.ProcessoPrecedenteKill

                ' Ricevuto is stamped only when the display reports success, so a message that
                ' fails to show stays pending and is picked again at the next check.
                If FdVisualizzaPopup(Nothing, param, True) Then

                    VisualizzaPopUpClass.DB.SpoolPopUp.Row.Ricevuto = Now
                    VisualizzaPopUpClass.DB.SpoolPopUp.Commit()

                End If

                ' TOP(1) returns at most one row, so only the pending-messages mode can set the
                ' flag that makes the next pulse check at once.
                If VisualizzaPopUpClass.Query.Count > 1 Then

                    mutex.WaitOne()
                    VisualizzaPopUpClass.PiuDiUnMessaggioInCoda = True
                    mutex.ReleaseMutex()

                End If

            Else

                ' If the row is not found by ID, the method leaves without changing the flag.
                Exit Sub

            End If

        End If

    End Sub

End Class
#End Region
