' Queues one fax job into the spool tables and returns its numeric ID, or -1 on failure. The
' structure overload unpacks its fields into the long overload. That overload runs Inizializza,
' validates the target server and attachment, commits a header row with retries, then adds detail
' rows holding the document bytes and the optional cover. It then sets the real execution time and
' commits header and details together. The shared fields are filled once per process by
' Inizializza and are reused by every later call.
Imports Vellelio
Imports Vellelio.UI
Imports SelveLia

Public Class AccodamentoFaxClass

	''' <summary>
	''' Never assigned; it is used only through GetType, which gives the enum type checked against
	''' the server's FaxServerTipo.
	''' </summary>
	Private Shared comodoFaxServerTipo As AccodamentoClass.FaxServerTipoEnum

	''' <summary>
	''' Set once by Inizializza and never reset, so the default server is looked up only on the
	''' first call.
	''' </summary>
	Private Shared inizializzato As Boolean = False
	''' <summary>
	''' Stays empty when no active server with a fax type exists, and an empty ServerSpool argument
	''' then fails validation.
	''' </summary>
	Private Shared defaultServer As String = ""


	''' <summary>
	''' Passes every structure field in parameter order, with the reply data, silentMode and message
	''' unchanged, so both overloads behave the same.
	''' </summary>
	Public Overloads Shared Function Accoda(ByVal struttura As Vellelio.MailFax.AccodamentoClass.AccodamentoFaxStruttura,
	ByVal rispostaStruttura As Vellelio.MailFax.AccodamentoClass.RispostaStruttura,
	Optional ByVal silentMode As Boolean = False,
	Optional ByRef message As String = "") As Decimal
		Return Accoda(struttura.ServerSpool,
		struttura.Utente,
		struttura.DataOraEseguiIlAlle,
		struttura.Popup,
		struttura.PopupColore,
		struttura.PopupTitolo,
		struttura.PopupOggetto,
		struttura.PopupTesto,
		struttura.PopupChiusuraManuale,
		struttura.FaxServerNome,
		struttura.FaxCopertina,
		struttura.FaxNomeDocumento,
		struttura.FaxDestinatarioNome,
		struttura.FaxDestinatarioNumeroFax,
		struttura.FaxMessaggioOggetto,
		struttura.FaxMessaggioNota,
		struttura.FaxMittenteNome,
		struttura.FaxMittenteNumeroFax,
		struttura.FaxMittenteSocieta,
		struttura.FaxMittenteIndirizzo,
		struttura.FaxMittenteTitolo,
		struttura.FaxMittenteReparto,
		struttura.FaxMittenteUfficio,
		struttura.FaxMittenteTelefonoAbitazione,
		struttura.FaxMittenteTelefonoUfficio,
		struttura.FaxMittenteEMail,
		struttura.Allegato,
		rispostaStruttura,
		silentMode,
		message)
	End Function


	''' <summary>
	''' The result is the Ticks value used as the header key, or -1. On success, message also ends
	''' with a summary line.
	''' </summary>
	Public Overloads Shared Function Accoda(ByVal ServerSpool As String,
	ByVal Utente As String,
	ByVal DataOraEseguiIlAlle As Date,
	ByVal Popup As Boolean,
	ByVal PopupColore As String,
	ByVal PopupTitolo As String,
	ByVal PopupOggetto As String,
	ByVal PopupTesto As String,
	ByVal PopupChiusuraManuale As Boolean,
	ByVal FaxServerNome As String,
	ByVal FaxCopertina As String,
	ByVal FaxNomeDocumento As String,
	ByVal FaxDestinatarioNome As String,
	ByVal FaxDestinatarioNumeroFax As String,
	ByVal FaxMessaggioOggetto As String,
	ByVal FaxMessaggioNota As String,
	ByVal FaxMittenteNome As String,
	ByVal FaxMittenteNumeroFax As String,
	ByVal FaxMittenteSocieta As String,
	ByVal FaxMittenteIndirizzo As String,
	ByVal FaxMittenteTitolo As String,
	ByVal FaxMittenteReparto As String,
	ByVal FaxMittenteUfficio As String,
	ByVal FaxMittenteTelefonoAbitazione As String,
	ByVal FaxMittenteTelefonoUfficio As String,
	ByVal FaxMittenteEMail As String,
	ByVal allegati As Vellelio.MailFax.AccodamentoClass.AllegatiStruttura,
	ByVal rispostaStruttura As Vellelio.MailFax.AccodamentoClass.RispostaStruttura,
	Optional ByVal silentMode As Boolean = False,
	Optional ByRef message As String = "") As Decimal

		' Declared outside the Try so the outer Catch can put it in its message; it is still 0 if
		' the failure comes before the header loop.
		Dim ID As Decimal

		Try

			Dim fileStream As IO.FileStream
			Dim binaryReader As IO.BinaryReader
			Dim dati As Byte()
			Dim server As String

			' A failed initialization returns -1 whether or not silentMode is set.
			If Inizializza(silentMode, message) = False Then Return -1

			server = ServerSpool
			' An empty ServerSpool falls back to the default server found by Inizializza.
			If ServerSpool = "" Then

				If defaultServer = "" Then
					message = "Non è stato specificato il server" & CrLf() &
					"Nessun server di default attivo"
					If silentMode = False Then
						MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", True)
					Else
						Return -1
					End If
				End If

				server = defaultServer

			End If

			' A successful Read leaves the server's row in SpoolServer.Row, which the Attivo and
			' FaxServerTipo checks below rely on.
			If dbSpool.SpoolServer.Read(server) = False Then
				message = "Non è stato trovato il server di Fax specificato" & TraApici(server, "'", "'", True)
				If silentMode = False Then
					MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", True)
				Else
					Return -1
				End If
			End If

			If dbSpool.SpoolServer.Row.Attivo = False Then
				message = "Il server di Fax specificato" & TraApici(server, "'", "'", True) &
				"in questo momento non è attivo"
				If silentMode = False Then
					MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", True)
				Else
					Return -1
				End If
			End If

			' The stored type must be one of the values defined in FaxServerTipoEnum; any other
			' value sets the message.
			If Enums.CheckIfValueExist(comodoFaxServerTipo.GetType, dbSpool.SpoolServer.Row.FaxServerTipo) = False Then
				message = "Il server specificato" & TraApici(server, "'", "'", True) & "è di tipo non riconosciuto come valido" &
				TraApici(dbSpool.SpoolServer.Row.FaxServerTipo, "(", ")", True)
				If silentMode = False Then
					MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", True)
				Else
					Return -1
				End If
			End If

			' An empty path skips the existence check here.
			If allegati.PathENomeOriginale <> "" Then
				If IO.File.Exists(allegati.PathENomeOriginale) = False Then
					message = "Il file specificato" & TraApici(allegati.PathENomeOriginale, "'", "'", True) & CrLf() &
					"Per l'accodamento invio Fax sul server Fax" & TraApici(ServerSpool, "'", "'", True) & CrLf() &
					"Non è stato trovato"
					If silentMode = False Then
						MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", True)
					Else
						Return -1
					End If
				End If
			End If

			' Counts failed header commits, and each retry builds a new row with a new Ticks key.
			' With 10 retries and a 100 ms pause, at most 11 commits are tried over roughly one
			' second.
			Dim i As Integer = 0
			Do
				Dim dataOra As Date = Now
				ID = dataOra.Ticks

				'FAX
				dbSpool.SpoolFax.NewRow(False, True)

				dbSpool.SpoolFax.Row.ID = ID
				dbSpool.SpoolFax.Row.ServerSpool = server
				dbSpool.SpoolFax.Row.Utente = Utente
				' A far-future time is stored first and replaced with the caller's time only after
				' the detail rows exist, so until then the job is not due by any time comparison.
				dbSpool.SpoolFax.Row.DataOraEseguiIlAlle = #12/31/2100#
				dbSpool.SpoolFax.Row.DataOraAccodatoIlAlle = Now

				dbSpool.SpoolFax.Row.Popup = Popup
				dbSpool.SpoolFax.Row.PopupColore = PopupColore
				dbSpool.SpoolFax.Row.PopupTitolo = PopupTitolo
				dbSpool.SpoolFax.Row.PopupOggetto = PopupOggetto
				dbSpool.SpoolFax.Row.PopupTesto = PopupTesto
				dbSpool.SpoolFax.Row.PopupChiusuraManuale = PopupChiusuraManuale
				' Without a popup, the notification time is stamped now, so the job already counts
				' as notified.
				If Popup = False Then
					dbSpool.SpoolFax.Row.PopupNotificatoAlle = Now
				End If

				dbSpool.SpoolFax.Row.FaxServerNome = FaxServerNome
				dbSpool.SpoolFax.Row.FaxCopertina = FaxCopertina
				dbSpool.SpoolFax.Row.FaxNomeDocumento = FaxNomeDocumento
				dbSpool.SpoolFax.Row.FaxDestinatarioNome = FaxDestinatarioNome
				dbSpool.SpoolFax.Row.FaxDestinatarioNumeroFax = FaxDestinatarioNumeroFax
				dbSpool.SpoolFax.Row.FaxMessaggioOggetto = FaxMessaggioOggetto
				dbSpool.SpoolFax.Row.FaxMessaggioNota = FaxMessaggioNota
				dbSpool.SpoolFax.Row.FaxMittenteNome = FaxMittenteNome
				dbSpool.SpoolFax.Row.FaxMittenteNumeroFax = FaxMittenteNumeroFax
				dbSpool.SpoolFax.Row.FaxMittenteSocieta = FaxMittenteSocieta
				dbSpool.SpoolFax.Row.FaxMittenteIndirizzo = FaxMittenteIndirizzo
				dbSpool.SpoolFax.Row.FaxMittenteTitolo = FaxMittenteTitolo
				dbSpool.SpoolFax.Row.FaxMittenteReparto = FaxMittenteReparto
				dbSpool.SpoolFax.Row.FaxMittenteUfficio = FaxMittenteUfficio
				dbSpool.SpoolFax.Row.FaxMittenteTelefonoAbitazione = FaxMittenteTelefonoAbitazione
				dbSpool.SpoolFax.Row.FaxMittenteTelefonoUfficio = FaxMittenteTelefonoUfficio
				dbSpool.SpoolFax.Row.FaxMittenteEMail = FaxMittenteEMail

				dbSpool.SpoolFax.Row.UtenteCreazione = Utente
				dbSpool.SpoolFax.Row.DataCreazione = Now
				' Reply routing is copied only when an environment is given; otherwise these
				' columns keep the values NewRow set.
				If rispostaStruttura.ambiente IsNot Nothing Then

					dbSpool.SpoolFax.Row.RispostaAmbiente = rispostaStruttura.ambiente
					dbSpool.SpoolFax.Row.RispostaUtilizzo = rispostaStruttura.utilizzo

					dbSpool.SpoolFax.Row.RispostaNomeTabella = rispostaStruttura.nomeTabella

					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave1 = rispostaStruttura.nomeCampoChiave1
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave2 = rispostaStruttura.nomeCampoChiave2
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave3 = rispostaStruttura.nomeCampoChiave3
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave4 = rispostaStruttura.nomeCampoChiave4
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave5 = rispostaStruttura.nomeCampoChiave5
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave6 = rispostaStruttura.nomeCampoChiave6
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave7 = rispostaStruttura.nomeCampoChiave7
					dbSpool.SpoolFax.Row.RispostaNomeCampoChiave8 = rispostaStruttura.nomeCampoChiave8

					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave1 = rispostaStruttura.valoreCampoChiave1
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave2 = rispostaStruttura.valoreCampoChiave2
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave3 = rispostaStruttura.valoreCampoChiave3
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave4 = rispostaStruttura.valoreCampoChiave4
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave5 = rispostaStruttura.valoreCampoChiave5
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave6 = rispostaStruttura.valoreCampoChiave6
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave7 = rispostaStruttura.valoreCampoChiave7
					dbSpool.SpoolFax.Row.RispostaValoreCampoChiave8 = rispostaStruttura.valoreCampoChiave8

					dbSpool.SpoolFax.Row.RispostaNomeCampoStringa = rispostaStruttura.nomeCampoStringa
					dbSpool.SpoolFax.Row.RispostaNomeCampoIntero = rispostaStruttura.nomeCampoIntero
					dbSpool.SpoolFax.Row.RispostaNomeCampoDecimale = rispostaStruttura.nomeCampoDecimale
					dbSpool.SpoolFax.Row.RispostaNomeCampoBooleano = rispostaStruttura.nomeCampoBooleano
					dbSpool.SpoolFax.Row.RispostaNomeCampoNote = rispostaStruttura.nomeCampoNote
					dbSpool.SpoolFax.Row.RispostaNomeCampoData = rispostaStruttura.nomeCampoData

					dbSpool.SpoolFax.Row.RispostaValoreCampoStringa = rispostaStruttura.valoreCampoStringa
					dbSpool.SpoolFax.Row.RispostaValoreCampoIntero = rispostaStruttura.valoreCampoIntero
					dbSpool.SpoolFax.Row.RispostaValoreCampoDecimale = rispostaStruttura.valoreCampoDecimale
					dbSpool.SpoolFax.Row.RispostaValoreCampoBooleano = rispostaStruttura.valoreCampoBooleano
					dbSpool.SpoolFax.Row.RispostaValoreCampoData = rispostaStruttura.valoreCampoData
					dbSpool.SpoolFax.Row.RispostaValoreCampoNote = rispostaStruttura.valoreCampoNote

				End If

				' The header is committed alone inside the loop; the detail rows are committed
				' later with the header update.
				dbSpool.SpoolFax.Add()

				Try
					dbSpool.SpoolFax.Commit()
					Exit Do
				Catch ex As Exception
					' Clearing drops the failed row, so the next attempt adds a single fresh
					' one. On the 11th failure the error is appended to message and, outside
					' silent mode, shown as a warning, and -1 is returned.
					dbSpool.SpoolFax.Table.Clear()
					i += 1
					If i > 10 Then
						message = message & CrLf() & "Errore:" & CrLfDoppio() & ex.Message
						If silentMode = False Then MsgBox.Warning(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", False)
						Return -1
					End If
					Threading.Thread.Sleep(100)
				End Try
			Loop

			'FAXDETTAGLIO DOCUMENTO
			dbSpool.SpoolFaxDettaglio.NewRow(False, True)
			' Detail rows share the header's ID; Progressivo 1 is the document and 2 is the cover.
			dbSpool.SpoolFaxDettaglio.Row.ID = ID
			dbSpool.SpoolFaxDettaglio.Row.Progressivo = 1
			dbSpool.SpoolFaxDettaglio.Row.Copertina = False
			dbSpool.SpoolFaxDettaglio.Row.PathENomeOriginale = allegati.PathENomeOriginale
			' An empty or missing path makes the FileStream constructor throw, which ends in the
			' outer Catch after the header has already been committed.
			fileStream = New IO.FileStream(allegati.PathENomeOriginale, IO.FileMode.Open, IO.FileAccess.Read)
			binaryReader = New IO.BinaryReader(fileStream)
			' The whole file is read into memory. CInt overflows for files of 2 GB or more,
			' which also ends in the outer Catch, the file closed first.
			Try
				dati = binaryReader.ReadBytes(CInt(fileStream.Length))
			Finally
				binaryReader.Close()
			End Try
			' Closing the BinaryReader also closed the FileStream under it.
			binaryReader = Nothing
			dbSpool.SpoolFaxDettaglio.Row.Dati = dati
			dbSpool.SpoolFaxDettaglio.Row.UtenteCreazione = Utente
			dbSpool.SpoolFaxDettaglio.Row.DataCreazione = Now
			dbSpool.SpoolFaxDettaglio.Add()

			'FAXDETTAGLIO COPERTINA
			If FaxCopertina <> "" Then
				' The cover file's existence is not checked beforehand, so a missing cover also
				' ends in the outer Catch.
				dbSpool.SpoolFaxDettaglio.NewRow(False, True)
				dbSpool.SpoolFaxDettaglio.Row.ID = ID
				dbSpool.SpoolFaxDettaglio.Row.Progressivo = 2
				dbSpool.SpoolFaxDettaglio.Row.Copertina = True
				dbSpool.SpoolFaxDettaglio.Row.PathENomeOriginale = FaxCopertina
				fileStream = New IO.FileStream(FaxCopertina, IO.FileMode.Open, IO.FileAccess.Read)
				binaryReader = New IO.BinaryReader(fileStream)
				Try
					dati = binaryReader.ReadBytes(CInt(fileStream.Length))
				Finally
					binaryReader.Close()
				End Try
				binaryReader = Nothing
				dbSpool.SpoolFaxDettaglio.Row.Dati = dati
				' Unlike the document row, the cover is stamped with the current environment user
				' and with the header's creation time.
				dbSpool.SpoolFaxDettaglio.Row.UtenteCreazione = Env.User.Name
				dbSpool.SpoolFaxDettaglio.Row.DataCreazione = dbSpool.SpoolFax.Row.DataCreazione
				dbSpool.SpoolFaxDettaglio.Add()
			End If

			' Reloads the committed header into SpoolFax.Row so that its execution time can be
			' changed.
			If dbSpool.SpoolFax.Read(ID) = False Then
				message = "Il fax appena scritto non esiste più"
				If silentMode = False Then
					MsgBox.Stop(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", True)
				Else
					Return -1
				End If
			End If
			' The caller's time replaces the far-future placeholder, so the job becomes due only
			' with this commit.
			dbSpool.SpoolFax.Row.DataOraEseguiIlAlle = DataOraEseguiIlAlle
			' One call commits the header change and all detail rows together.
			dbSpool.Database.Commit(dbSpool.SpoolFax.Table, dbSpool.SpoolFaxDettaglio.Table)

			' The original is deleted only after the commit has succeeded. A failed delete only
			' adds a warning, and the ID is still returned.
			If allegati.CancellaOriginale = True Then
				Try
					IO.File.Delete(allegati.PathENomeOriginale)
				Catch ex As Exception
					message = message & CrLf() &
					"Il file specificato" & TraApici(allegati.PathENomeOriginale, "'", "'", True) &
					"accodato sul server Fax" & TraApici(ServerSpool, "'", "'", True) & CrLf() &
					"Non è stato cancellato"
					If silentMode = False Then MsgBox.Warning(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", False)
				End Try
			End If

			' A blank-line separator keeps any earlier warning ahead of the success text.
			If message <> "" Then
				message = message & CrLfDoppio()
			End If
			message = message & "Accodamento del fax con " & ID & " per il documento " & allegati.PathENomeOriginale & " eseguito con successo"

			Return ID

		Catch ex As Exception

			' Replaces any earlier message text with the error, using the ID reached so far.
			message = "Errore nell'accodamento del fax con " & ID & " per il documento " & allegati.PathENomeOriginale & CrLfDoppio() & ex.Message
			If silentMode = False Then MsgBox.Error(Nothing, message, "VellelioSpool - Funzione di accodamento Fax", False)
			Return -1

		End Try


	End Function

	''' <summary>
	''' Runs the shared AccodamentoClass initialization on every call, then, the first time only,
	''' selects the default fax server.
	''' </summary>
	Friend Shared Function Inizializza(Optional ByVal silentMode As Boolean = False, Optional ByRef message As String = "") As Boolean

		If AccodamentoClass.Inizializza(silentMode, message) = False Then Return False

		If inizializzato = False Then

			' Only active servers with a non-empty fax type count, ordered by Sequenza; the first
			' one becomes the default. For example, rows with Sequenza 3 and 1 give the Sequenza 1
			' server.
			If dbSpool.SpoolServer.Load("FaxServerTipo <> ''" & " AND Attivo = 1", "Sequenza") > 0 Then
				dbSpool.SpoolServer.MoveAt(0)
				defaultServer = dbSpool.SpoolServer.Row.Server
			End If

			' The flag is set even when no server matched, so later calls do not search again.
			inizializzato = True

		End If

		Return True

	End Function

End Class
