' Queues an outgoing email in the spool database so that a spool server can send it later. Accoda
' first runs Inizializza, which opens dbSpool through AccodamentoClass and, on the first call
' only, picks the first active mail server by Sequenza as the default. Accoda then checks the
' chosen server and the attachment files and commits a header row in SpoolMail under an ID taken
' from the clock. When there are attachments, it stores their bytes in SpoolMailDettaglio and
' commits header and detail together. The shared state is the dbSpool connection, whose
' SpoolServer and SpoolMail current rows these calls move, plus the cached default server name;
' the result is the new ID, or -1 with the reason in message.
Imports Vellelio.Data
Imports Vellelio.UI
Imports Microsoft.VisualBasic
Imports System

Public Class AccodamentoEmailClass

    ' Variabili private
    Private Shared comodoMailServerTipo As AccodamentoClass.MailServerTipoEnum
    ''' <summary>
    ''' Set after the first default-server lookup even if none was found; nothing in this class
    ''' resets it, so servers added or activated later are not taken as default while the process
    ''' keeps running.
    ''' </summary>
    Private Shared inizializzato As Boolean = False
    ''' <summary>
    ''' Stays empty when no active server with a mail type exists; in that case a call that names no
    ''' server is refused.
    ''' </summary>
    Private Shared defaultServer As String = ""

    ''' <summary>
    ''' Unpacks the structure into the full overload, so both share one result: the queued ID or -1,
    ''' with message holding errors, warnings and the success text.
    ''' </summary>
    Public Shared Function Accoda(ByVal struttura As AccodamentoClass.AccodamentoEmailStruttura, ByVal rispostaStruttura As AccodamentoClass.RispostaStruttura, Optional ByVal silentMode As Boolean = False, Optional ByRef message As String = "") As Decimal

        ' Ritorna
        '   Valorizzato con l'ID se tutto è andato bene
        '   Valorizzato con -1 se ci sono stati problemi
        '   In message trova il messaggio di errore o warning da restituire all'utente

        ' Ok
        Return Accoda(struttura.ServerSpool, _
                      struttura.Utente, _
                      struttura.DataOraEseguiIlAlle, _
                      struttura.Popup, _
                      struttura.PopupColore, _
                      struttura.PopupTitolo, _
                      struttura.PopupOggetto, _
                      struttura.PopupTesto, _
                      struttura.PopupChiusuraManuale, _
                      struttura.MailServerNome, _
                      struttura.MailAutenticazioneTipo, _
                      struttura.MailUtente, _
                      struttura.MailPassword, _
                      struttura.MailBox, _
                      struttura.MailMittente, _
                      struttura.MailDestinatario, _
                      struttura.MailCC, _
                      struttura.MailBCC, _
                      struttura.MailOggetto, _
                      struttura.MailTesto, _
                      struttura.Allegati, _
                      rispostaStruttura, _
                      silentMode, _
                      message)

    End Function

    ''' <summary>
    ''' Works in a fixed order: initialize, resolve and validate the server, verify the attachment
    ''' files, commit the header, then store the attachments, commit them with the header and delete
    ''' flagged originals. In silent mode every failed check returns -1 at once; with silentMode
    ''' off, the message is shown in a stop box instead. Any unexpected exception lands in the outer
    ''' Catch and also yields -1.
    ''' </summary>
    Public Shared Function Accoda(ByVal serverSpool As String, _
                                  ByVal utente As String, _
                                  ByVal dataOraEseguiIlAlle As Date, _
                                  ByVal popup As Boolean, _
                                  ByVal popupColore As String, _
                                  ByVal popupTitolo As String, _
                                  ByVal popupOggetto As String, _
                                  ByVal popupTesto As String, _
                                  ByVal popupChiusuraManuale As Boolean, _
                                  ByVal mailServer As String, _
                                  ByVal mailAutenticazioneTipo As String, _
                                  ByVal mailUtente As String, _
                                  ByVal mailPassword As String, _
                                  ByVal mailBox As String, _
                                  ByVal mailMittente As String, _
                                  ByVal mailDestinatario As String, _
                                  ByVal mailCC As String, _
                                  ByVal mailBCC As String, _
                                  ByVal mailOggetto As String, _
                                  ByVal mailTesto As String, _
                                  ByVal allegati As AccodamentoClass.AllegatiStruttura(), _
                                  ByVal rispostaStruttura As AccodamentoClass.RispostaStruttura, _
                                  Optional ByVal silentMode As Boolean = False, _
                                  Optional ByRef message As String = "") As Decimal

        ' Ritorna
        '   Valorizzato con l'ID se tutto è andato bene
        '   Valorizzato con -1 se ci sono stati problemi
        '   In message trova il messaggio di errore o warning da restituire all'utente

        ' Variabili
        Dim id As Decimal
        Dim i As Integer
        Dim serverDaUtilizzare As String
        Dim streamReaderFile As IO.FileStream
        Dim binaryReaderFile As IO.BinaryReader
        Dim buffer As Byte()
        Dim iAllegati As Integer
        Dim ex As Exception
        Dim eccezione As Exception
        Dim numeroTentativi As Integer
        Dim adesso As Date
        Dim ikAllegati As Integer

        ' Prova ad eseguire
        Try

            ' Si accerta che tutto sia inizializzato
            If Not Inizializza(silentMode, message) Then
                Return -1
            End If

            ' Inizializza
            serverDaUtilizzare = serverSpool

            ' Si accerta che non sia passato un server Spool vuoto
            If serverSpool = "" Then

                ' Si accerta che il server di default sia valorizzato
                If defaultServer = "" Then
                    ' A blank serverSpool means the default server chosen in Inizializza; if none
                    ' was found, there is no server to use.
                    message = "Non è stato specificato il server" & Shortcut.CrLf() & "Nessun server di default attivo"
                    If Not silentMode Then
                        MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Email", True)
                    Else
                        Return -1
                    End If
                End If

                ' Assume come server corrente quello di default
                serverDaUtilizzare = defaultServer
            End If

            ' Controlla che il server specificato esista
            If Not dbSpool.SpoolServer.Read(serverDaUtilizzare) Then
                message = "Non è stato trovato il server di Email specificato" & Shortcut.TraApici(serverDaUtilizzare, "'", "'", True)
                If Not silentMode Then
                    MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Email", True)
                Else
                    Return -1
                End If
            End If

            ' Controlla che il server specificato sia attivo
            If Not dbSpool.SpoolServer.Row.Attivo Then
                message = "Il server di Email specificato" & Shortcut.TraApici(serverDaUtilizzare, "'", "'", True) & "in questo momento non è attivo"
                If Not silentMode Then
                    MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Email", True)
                Else
                    Return -1
                End If
            End If

            ' Controlla che il tipo specificato sia fra quelli riconosciuti
            If Not Enums.CheckIfValueExist(comodoMailServerTipo.GetType, dbSpool.SpoolServer.Row.MailServerTipo) Then
                message = "Il server specificato" & Shortcut.TraApici(serverDaUtilizzare, "'", "'", True) & _
                          "del tipo server di Email" & Shortcut.TraApici(dbSpool.SpoolServer.Row.MailServerTipo, "'", "'", True) & _
                          "non è tra quelli riconosciuti da 'VellelioSpool'"
                If Not silentMode Then
                    MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Email", True)
                Else
                    Return -1
                End If
            End If

            ' Controlla che gli allegati esistano
            If allegati.Length > 0 Then
                For i = 0 To allegati.Length - 1
                    If allegati(i).PathENomeOriginale <> "" Then
                        If Not IO.File.Exists(allegati(i).PathENomeOriginale) Then
                            message = "Il file specificato" & Shortcut.TraApici(allegati(i).PathENomeOriginale, "'", "'", True) & Shortcut.CrLf() & _
                                      "Per l'accodamento invio Email sul server Mail" & Shortcut.TraApici(serverDaUtilizzare, "'", "'", True) & Shortcut.CrLf() & _
                                      "Non è stato trovato"
                            If Not silentMode Then
                                MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Email", True)
                            Else
                                Return -1
                            End If
                        End If
                    End If
                Next
            End If

            ''''''''''''''''''''''''''''''''''''''''
            ' Accodamento richiesta Memorizza mail '
            ''''''''''''''''''''''''''''''''''''''''
            numeroTentativi = 0
            ' Retries the header commit: each failure raises numeroTentativi and sleeps 100 ms,
            ' and the call gives up once the count passes 10, that is after the 11th failed commit
            ' and 10 sleeps, about one second of waiting.
            Do

                ' Genera un ID unico
                adesso = Now
                ' The ID is the tick count of Now, in 100 ns units; every pass takes a fresh
                ' value, so after the 100 ms pause a retry uses an ID at least 1,000,000 ticks
                ' above the failed one.
                id = adesso.Ticks

                ' Determina i dati generali
                dbSpool.SpoolMail.NewRow(False, True)
                dbSpool.SpoolMail.Row.ID = id
                dbSpool.SpoolMail.Row.ServerSpool = serverDaUtilizzare
                dbSpool.SpoolMail.Row.Utente = utente
                ' With attachments the header is committed first with a far-future execution time, so the
                ' spooler skips it; the real time is written only in the final commit, with the attachments.
                dbSpool.SpoolMail.Row.DataOraEseguiIlAlle = If(allegati.Length > 0, #12/31/2100#, dataOraEseguiIlAlle)
                dbSpool.SpoolMail.Row.DataOraAccodatoIlAlle = Now
                dbSpool.SpoolMail.Row.Popup = popup
                dbSpool.SpoolMail.Row.PopupColore = popupColore
                dbSpool.SpoolMail.Row.PopupTitolo = popupTitolo
                dbSpool.SpoolMail.Row.PopupOggetto = popupOggetto
                dbSpool.SpoolMail.Row.PopupTesto = popupTesto
                dbSpool.SpoolMail.Row.PopupChiusuraManuale = popupChiusuraManuale
                ' Without a pop-up, PopupNotificatoAlle is stamped at enqueue time; with one, it
                ' is not assigned here.
                If Not popup Then
                    dbSpool.SpoolMail.Row.PopupNotificatoAlle = Now
                End If

                ' Determina i dati Mail 
                dbSpool.SpoolMail.Row.MailServerNome = mailServer
                ' Authentication type, user and password are stored as given; no check against
                ' MailAutenticazioneTipoEnum is made here.
                dbSpool.SpoolMail.Row.MailAutenticazioneTipo = mailAutenticazioneTipo
                dbSpool.SpoolMail.Row.MailUtente = mailUtente
                dbSpool.SpoolMail.Row.MailPassword = mailPassword
                dbSpool.SpoolMail.Row.MailBox = mailBox
                dbSpool.SpoolMail.Row.MailMittente = mailMittente
                dbSpool.SpoolMail.Row.MailDestinatario = mailDestinatario
                dbSpool.SpoolMail.Row.MailCC = mailCC
                dbSpool.SpoolMail.Row.MailBCC = mailBCC
                dbSpool.SpoolMail.Row.MailOggetto = mailOggetto
                dbSpool.SpoolMail.Row.MailTesto = mailTesto

                ' Determina i dati comuni Utente - Data
                dbSpool.SpoolMail.Row.UtenteCreazione = utente
                dbSpool.SpoolMail.Row.DataCreazione = Now

                ' Determina i dati di risposta
                dbSpool.SpoolMail.Row.SetRispostaAggiornamentoEsitoNull()
                dbSpool.SpoolMail.Row.SetRispostaAvvenutaDataOraNull()
                dbSpool.SpoolMail.Row.SetRispostaElaborataDataOraNull()
                If Not rispostaStruttura.ambiente Is Nothing Then
                    dbSpool.SpoolMail.Row.RispostaAmbiente = rispostaStruttura.ambiente
                    dbSpool.SpoolMail.Row.RispostaUtilizzo = rispostaStruttura.utilizzo
                    dbSpool.SpoolMail.Row.RispostaNomeTabella = rispostaStruttura.nomeTabella
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave1 = rispostaStruttura.nomeCampoChiave1
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave2 = rispostaStruttura.nomeCampoChiave2
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave3 = rispostaStruttura.nomeCampoChiave3
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave4 = rispostaStruttura.nomeCampoChiave4
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave5 = rispostaStruttura.nomeCampoChiave5
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave6 = rispostaStruttura.nomeCampoChiave6
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave7 = rispostaStruttura.nomeCampoChiave7
                    dbSpool.SpoolMail.Row.RispostaNomeCampoChiave8 = rispostaStruttura.nomeCampoChiave8
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave1 = rispostaStruttura.valoreCampoChiave1
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave2 = rispostaStruttura.valoreCampoChiave2
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave3 = rispostaStruttura.valoreCampoChiave3
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave4 = rispostaStruttura.valoreCampoChiave4
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave5 = rispostaStruttura.valoreCampoChiave5
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave6 = rispostaStruttura.valoreCampoChiave6
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave7 = rispostaStruttura.valoreCampoChiave7
                    dbSpool.SpoolMail.Row.RispostaValoreCampoChiave8 = rispostaStruttura.valoreCampoChiave8
                    dbSpool.SpoolMail.Row.RispostaNomeCampoStringa = rispostaStruttura.nomeCampoStringa
                    dbSpool.SpoolMail.Row.RispostaNomeCampoIntero = rispostaStruttura.nomeCampoIntero
                    dbSpool.SpoolMail.Row.RispostaNomeCampoDecimale = rispostaStruttura.nomeCampoDecimale
                    dbSpool.SpoolMail.Row.RispostaNomeCampoBooleano = rispostaStruttura.nomeCampoBooleano
                    dbSpool.SpoolMail.Row.RispostaNomeCampoNote = rispostaStruttura.nomeCampoNote
                    dbSpool.SpoolMail.Row.RispostaNomeCampoData = rispostaStruttura.nomeCampoData
                    dbSpool.SpoolMail.Row.RispostaValoreCampoStringa = rispostaStruttura.valoreCampoStringa
                    dbSpool.SpoolMail.Row.RispostaValoreCampoIntero = rispostaStruttura.valoreCampoIntero
                    dbSpool.SpoolMail.Row.RispostaValoreCampoDecimale = rispostaStruttura.valoreCampoDecimale
                    dbSpool.SpoolMail.Row.RispostaValoreCampoBooleano = rispostaStruttura.valoreCampoBooleano
                    ' A Date left at its default has year 1, so the year test skips unset dates
                    ' and leaves the column unassigned; for example, valoreCampoData = Nothing is
                    ' not written.
                    If rispostaStruttura.valoreCampoData.Year > 1000 Then
                        dbSpool.SpoolMail.Row.RispostaValoreCampoData = rispostaStruttura.valoreCampoData
                    End If
                    dbSpool.SpoolMail.Row.RispostaValoreCampoNote = rispostaStruttura.valoreCampoNote
                    dbSpool.SpoolMail.Row.RispostaNomeCampoRispostaAvvenutaDataOra = rispostaStruttura.nomeCampoRispostaAvvenutaDataOra
                    dbSpool.SpoolMail.Row.RispostaNomeCampoRispostaElaborataDataOra = rispostaStruttura.nomeCampoRispostaElaborataDataOra
                    dbSpool.SpoolMail.Row.RispostaNomeCampoRispostaUtente = rispostaStruttura.nomeCampoRispostaUtente
                    If rispostaStruttura.valoreCampoRispostaAvvenutaDataOra.Year > 1000 Then
                        dbSpool.SpoolMail.Row.RispostaValoreCampoRispostaAvvenutaDataOra = rispostaStruttura.valoreCampoRispostaAvvenutaDataOra
                    End If
                    If rispostaStruttura.valoreCampoRispostaElaborataDataOra.Year > 1000 Then
                        dbSpool.SpoolMail.Row.RispostaValoreCampoRispostaElaborataDataOra = rispostaStruttura.valoreCampoRispostaElaborataDataOra
                    End If
                    dbSpool.SpoolMail.Row.RispostaValoreCampoRispostaUtente = rispostaStruttura.valoreCampoRispostaUtente
                End If

                ' Aggiunge la riga al database
                dbSpool.SpoolMail.Add()

                ' Tenta la scrittura e gestisce gli errori
                Try
                    ' Commits only the SpoolMail table, so with attachments the header is stored
                    ' alone here, still carrying the placeholder execution time.
                    dbSpool.SpoolMail.Commit()
                    Exit Do
                Catch eccezione
                    ' Clearing the table drops the pending row that failed, so the next pass adds
                    ' one fresh row instead of sending the old one again.
                    dbSpool.SpoolMail.Table.Clear()
                    numeroTentativi = numeroTentativi + 1
                    If numeroTentativi > 10 Then
                        ' Appends to whatever message already holds; in this branch -1 is returned
                        ' whether or not the warning box is shown.
                        message &= Shortcut.CrLf() & _
                                   "Errore:" & Shortcut.CrLfDoppio() & _
                                   eccezione.Message
                        If Not silentMode Then
                            MsgBox.Warning(Nothing, message, "VellelioSpool - Funzione di accodamento Email", False)
                        End If
                        Return -1
                    End If
                    System.Threading.Thread.Sleep(100)
                End Try

            Loop

            ' Scrive gli allegati
            If allegati.Length > 0 Then
                ' Detail rows reuse the header ID and are only added here; nothing in
                ' SpoolMailDettaglio is committed until the joint commit after this loop.
                For iAllegati = 0 To allegati.Length - 1
                    If allegati(iAllegati).PathENomeOriginale <> "" Then

                        ' Determina i dati di dettaglio
                        dbSpool.SpoolMailDettaglio.NewRow(False, True)
                        dbSpool.SpoolMailDettaglio.Row.ID = id
                        ' Progressivo follows the array index, so skipped empty entries leave
                        ' gaps: entries 0 and 2 with entry 1 blank get 1 and 3.
                        dbSpool.SpoolMailDettaglio.Row.Progressivo = iAllegati + 1
                        dbSpool.SpoolMailDettaglio.Row.PathENomeOriginale = allegati(iAllegati).PathENomeOriginale

                        ' Legge il file da allegare
                        streamReaderFile = New System.IO.FileStream(allegati(iAllegati).PathENomeOriginale, IO.FileMode.Open, IO.FileAccess.Read)
                        Try
                            binaryReaderFile = New System.IO.BinaryReader(streamReaderFile)
                            buffer = binaryReaderFile.ReadBytes(CInt(streamReaderFile.Length))
                            binaryReaderFile.Close()
                            binaryReaderFile = Nothing
                        Finally
                            ' Finally closes the stream even when reading throws; on the normal
                            ' path the BinaryReader is closed first.
                            streamReaderFile.Close()
                        End Try
                        dbSpool.SpoolMailDettaglio.Row.Dati = buffer

                        ' Determina i dati comuni Utente - Data
                        dbSpool.SpoolMailDettaglio.Row.UtenteCreazione = utente
                        dbSpool.SpoolMailDettaglio.Row.DataCreazione = Now

                        ' Aggiunge la riga al database
                        dbSpool.SpoolMailDettaglio.Add()

                    End If
                Next

                ' Si accerta che la mail appena scritta esista
                If Not dbSpool.SpoolMail.Read(id) Then
                    message = "La mail appena scritta non esiste più"
                    If Not silentMode Then
                        MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Email", True)
                    Else
                        Return -1
                    End If
                End If

                ' Conferma la data di esecuzione
                dbSpool.SpoolMail.Row.DataOraEseguiIlAlle = dataOraEseguiIlAlle

                ' Esegue la scrittura contemporanea di testa e dettaglio
                dbSpool.Database.Commit(dbSpool.SpoolMail.Table, dbSpool.SpoolMailDettaglio.Table)

                ' Cicla sugli allegati alla ricerca di allegati indicati per la cancellazione automatica
                For ikAllegati = 0 To allegati.Length - 1

                    ' Verifica se deve cancellare l'allegato
                    If allegati(ikAllegati).CancellaOriginale Then

                        ' Cancella l'originale
                        Try
                            ' Deletion runs only after the joint commit, so an original is removed
                            ' only once its bytes are in the database; a failed delete adds a
                            ' warning to message, but the ID is still returned.
                            IO.File.Delete(allegati(ikAllegati).PathENomeOriginale)
                        Catch ex
                            message &= Shortcut.CrLf() & _
                                        "Il file specificato" & Shortcut.TraApici(allegati(ikAllegati).PathENomeOriginale, "'", "'", True) & _
                                        "accodato sul server Mail" & Shortcut.TraApici(serverDaUtilizzare, "'", "'", True) & Shortcut.CrLf() & _
                                        "Non è stato cancellato"
                            If Not silentMode Then
                                MsgBox.Warning(Nothing, message, "VellelioSpool - Funzione di accodamento Email", False)
                            End If
                        End Try

                    End If

                Next

            End If

            ' Ok
            If message <> "" Then message &= Shortcut.CrLfDoppio()
            ' Earlier warnings stay in message, followed after a blank line by this success text.
            message &= "Accodamento della mail con ID " & id.ToString & " eseguito con successo"
            Return id

        Catch ex
            ' If the failure comes before the first ID is generated, id is still 0 and the text
            ' reads ID 0.
            message = "Errore nell'accodamento della mail con ID " & id.ToString & Shortcut.CrLfDoppio() & ex.Message
            If Not silentMode Then
                MsgBox.Error(Nothing, message, "VellelioSpool - Funzione di accodamento Email", False)
            End If
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Runs the shared connection setup, then looks up the default mail server only on the first
    ''' call; it returns False only when the connection setup reports failure.
    ''' </summary>
    Friend Shared Function Inizializza(Optional ByVal silentMode As Boolean = False, Optional ByRef message As String = "") As Boolean

        ' Inizializza base
        If Not AccodamentoClass.Inizializza(silentMode, message) Then
            Return False
        End If

        ' Prova a leggere il server di default per l'invio email
        If Not inizializzato Then
            ' Candidates are active servers with any mail type set, ordered by Sequenza, and the
            ' one at index 0 becomes the default. This also moves SpoolServer's current row, which
            ' Accoda later replaces by reading its chosen server.
            If dbSpool.SpoolServer.Load("MailServerTipo <> '' AND Attivo = 1", "Sequenza") > 0 Then
                dbSpool.SpoolServer.MoveAt(0)
                defaultServer = dbSpool.SpoolServer.Row.Server
            End If
            inizializzato = True
        End If

        ' Ok
        Return True

    End Function

End Class
