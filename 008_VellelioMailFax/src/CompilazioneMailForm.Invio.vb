' Sends the composed message to each recipient, either at once over SMTP or by queuing a record
' for a spool server. Each button handler runs ControlliComuni, opens the wait window held in
' _vellelioWait, and then branches on _statoAllegati. In File mode the To field is split on ";"
' and every address gets the attachments listed in lsvAllegati. In Excel mode each row of
' lsvAllegatiEDestinatariDaExcel supplies its own address and one attachment. InviaDirettamente
' and InviaInDifferita write progress into that same wait window, so it must be created before
' they run; the outcomes are gathered into success and failure lists shown at the end.
Imports Vellelio.MailFax.Costanti
Imports vellelio.utility
Imports vellelio.utility.Shortcut
Imports System.IO
Imports System
Imports Vellelio
Imports Vellelio.UI
Imports DB.SelveLia
Imports System.Linq
Imports vellelio.configuration

Partial Public Class CompilazioneMailForm
	Inherits Vellelio.UI.FdExtensionBaseForm

	Private Sub btnInviaDirettamente_Click(sender As Object, e As System.EventArgs) Handles btnInviaDirettamente.Click

		' Set as soon as any address fails; it decides both whether checked attachments are
		' deleted and whether the final box is an information or an error box.
		Dim destinatarioMailErrato As Boolean

		If ControlliComuni() = False Then
			Exit Sub
		End If

		' These lists are filled only when the MessaggioInvio setting is on, so with that setting
		' off the summary at the end is skipped.
		Dim listaIndirizziNonValidi As String = ""
		Dim listaIndirizziInviati As String = ""

		' Must exist before InviaDirettamente is called, because that function writes per-address
		' progress messages into it.
		_vellelioWait = New WaitStandaloneClass()
		_vellelioWait.Show(Me, "Invio mail", "Invio mail in corso...", 0, False, False, False, False)

		If _statoAllegati = OrigineAllegatiEnum.File Then

			'L'invio viene effetuato scorrendo tutti gli indirizzi elencati nel campo To
			If (txtTo.Text.Trim()).TrimEnd(";"c).IndexOf(";") = -1 Then
				'Viene inviata una sola mail
				If InviaDirettamente(txtTo.Text, txtCc.Text, txtBcc.Text) = False Then
					destinatarioMailErrato = True
				End If
				' The confirmation appears only when the MessaggioInvio setting is on.
				' InviaDirettamente shows that box for this address.
			Else
				'Vengono inviate tante mail quanti sono gli indirizzi da contattare
				Dim indirizzi() As String = (txtTo.Text.Trim().TrimEnd(";"c)).Split(";"c)
				' Each split piece is passed as it stands, without trimming; only the summary
				' lists use the trimmed form.
				For i As Integer = 0 To indirizzi.Length - 1
					If InviaDirettamente(indirizzi(i).ToString(), txtCc.Text, txtBcc.Text) = False Then 'errore
						If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
							listaIndirizziNonValidi = listaIndirizziNonValidi & indirizzi(i).Trim().ToString() & CrLf()
						End If
						destinatarioMailErrato = True
					Else 'niente errore
						If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
							listaIndirizziInviati = listaIndirizziInviati & indirizzi(i).Trim().ToString() & CrLf()
						End If
					End If
				Next
			End If

			' Deletion covers only ticked rows, taking the path from the second column; a failed
			' delete is swallowed so the remaining files are still tried.
			If destinatarioMailErrato = False Then
				'Cancella gli allegati solo nel caso tutti gli invii 
				'abbiano avuto successo
				_vellelioWait.SetMessage("Cancellazione allegati in corso...", False)
				For i As Integer = 0 To lsvAllegati.Items.Count - 1
					If lsvAllegati.Items(i).Checked = True Then
						Try
							File.Delete(lsvAllegati.Items(i).SubItems(1).Text.ToString())
						Catch ex As Exception

						End Try
					End If
				Next
			End If

		ElseIf _statoAllegati = OrigineAllegatiEnum.Excel Then
			' Each row's text is the recipient and its second column the attachment path; Cc and
			' Bcc are passed empty and no attachment is deleted afterwards in this mode.
			For i As Integer = 0 To lsvAllegatiEDestinatariDaExcel.Items.Count - 1
				If InviaDirettamente(lsvAllegatiEDestinatariDaExcel.Items(i).Text, "", "", lsvAllegatiEDestinatariDaExcel.Items(i).SubItems(1).Text) = False Then 'errore
					If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
						listaIndirizziNonValidi = listaIndirizziNonValidi & lsvAllegatiEDestinatariDaExcel.Items(i).Text.Trim().ToString() & CrLf()
					End If
					destinatarioMailErrato = True
				Else 'niente errore
					If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
						listaIndirizziInviati = listaIndirizziInviati & lsvAllegatiEDestinatariDaExcel.Items(i).Text.Trim().ToString() & CrLf()
					End If
				End If
			Next
		End If

		_vellelioWait.Close(True)

		' With a single File-mode address both lists stay empty, so this summary is skipped.
		If listaIndirizziInviati <> "" Or listaIndirizziNonValidi <> "" Then
			'Comunicazione all'utente
			MsgBox.AutoSize = True
			' The error box still lists the successful addresses first, then the failed ones.
			If destinatarioMailErrato = False Then
				MsgBox.Information(Nothing, "E-mail inviata correttamente agli indirizzi:" & CrLfDoppio() & listaIndirizziInviati)
			Else
				MsgBox.Error(Nothing, "E-mail inviata correttamente agli indirizzi:" & _
							CrLfDoppio() & _
							listaIndirizziInviati & _
							CrLfDoppio() & _
							"E-mail non inviata agli indirizzi:" & _
							CrLfDoppio() & _
							listaIndirizziNonValidi, False)
			End If

		End If

		' Closing the form follows AssociaChiudiAdInvio regardless of whether the sends succeeded.
		If Globale.dstInterfacciaMailFax.SuggerimentiMail.Rows.Count > 0 Then
			If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).AssociaChiudiAdInvio Then
				btnChiudi.PerformClick()
			End If
		End If

	End Sub

	''' <summary>
	''' Builds one MailMessage and one SmtpClient per call and sends synchronously. It returns False
	''' after a warning naming the address when an address is rejected while building the message or
	''' when Send throws, and True otherwise.
	''' </summary>
	Private Function InviaDirettamente(ByVal txtTo As String, ByVal txtCc As String, ByVal txtBcc As String, Optional ByVal pathENomeFileAllegato As String = "") As Boolean

		_vellelioWait.SetMessage("Invio mail all'indirizzo" & TraApici(txtTo, "'", "'", True) & "in corso...", False)

		Dim mailDestinatario As New System.Net.Mail.MailMessage()
		' A malformed sender or recipient makes MailAddress or Add throw; the message is then
		' disposed and False returned before any SMTP client exists.
		Try
			mailDestinatario.From = New System.Net.Mail.MailAddress(txtMailMittente.Text)
			mailDestinatario.[To].Add(txtTo)
			If txtCc <> "" Then
				mailDestinatario.CC.Add(txtCc)
			End If
			If txtBcc <> "" Then
				mailDestinatario.Bcc.Add(txtBcc)
			End If
		Catch ex As Exception
			MsgBox.Warning(Nothing, "Errore durante invio Mail all'indirizzo" & TraApici(txtTo, "'", "'", True) & CrLfDoppio() & ex.Message, False)
			mailDestinatario.Dispose()
			Return False
		End Try
		mailDestinatario.Subject = txtOggetto.Text
		mailDestinatario.Body = txtTesto.Text

		Dim oAttachedFile As System.Net.Mail.Attachment

		Dim smtp As New System.Net.Mail.SmtpClient()
		smtp.Host = txtMailServerNome.Text

		' "0" uses the logged-on Windows credentials and "1" the user name and password typed in
		' the form; any other value, "2" included, leaves the client's credentials as constructed.
		Select Case txtMailAutenticazioneTipo.Text
			Case "0"
				smtp.UseDefaultCredentials = True
			Case "1"
				'con autenticazione standard
				smtp.UseDefaultCredentials = False
				smtp.Credentials = New System.Net.NetworkCredential(txtMailUtente.Text, txtMailPassword.Text)
			Case "2"
		End Select

		' A missing file only raises a warning and the mail still goes out without it, whereas
		' InviaInDifferita refuses to queue in that case.
		If _statoAllegati = OrigineAllegatiEnum.File Then
			'Inserimento degli allegati
			For i As Integer = 0 To lsvAllegati.Items.Count - 1
				If File.Exists(lsvAllegati.Items(i).SubItems(1).Text.ToString) = True Then
					oAttachedFile = New System.Net.Mail.Attachment(lsvAllegati.Items(i).SubItems(1).Text.ToString)
					mailDestinatario.Attachments.Add(oAttachedFile)
				Else
					MsgBox.Warning(Me, "ATTENZIONE! Il file" & TraApici(lsvAllegati.Items(i).SubItems(1).Text.ToString, "'", "'", True) & _
							 "non esiste più.", False)
				End If
			Next
		ElseIf _statoAllegati = OrigineAllegatiEnum.Excel Then
			' An empty path means the row has no attachment, and the mail is sent with text only.
			If pathENomeFileAllegato <> "" Then
				If File.Exists(pathENomeFileAllegato) = True Then
					oAttachedFile = New System.Net.Mail.Attachment(pathENomeFileAllegato)
					mailDestinatario.Attachments.Add(oAttachedFile)
				Else
					MsgBox.Warning(Me, "ATTENZIONE! Il file" & TraApici(pathENomeFileAllegato, "'", "'", True) & _
					"non esiste più.", False)
				End If
			End If
		End If

		'Invio dell'email
		Try
			' The Finally block disposes the message and the client on both outcomes, which also
			' releases the attachment files before the caller may delete them.
			smtp.Send(mailDestinatario)
		Catch ex As Exception
			MsgBox.Warning(Nothing, "Errore durante invio Mail all'indirizzo" & TraApici(txtTo, "'", "'", True) & CrLfDoppio() & ex.Message, False)
			Return False
		Finally
			mailDestinatario.Dispose()
			smtp.Dispose()
		End Try

		' Per-address confirmation, shown only after a successful send.
		If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
			MsgBox.Information(Nothing, "Messaggio inviato all'indirizzo" & TraApici(txtTo, "'", "'", True))
		End If

		Return True

	End Function

	''' <summary>
	''' Deferred send: each recipient becomes a record queued through AccodamentoEmailClass.Accoda,
	''' and the spool tables are committed once at the end. Unlike the immediate path, addresses
	''' with inner spaces are rejected before anything is queued, and To, Cc and Bcc are trimmed of
	''' spaces and a trailing ";".
	''' </summary>
	Private Sub btnInviaInDifferita_Click(sender As Object, e As System.EventArgs) Handles btnInviaInDifferita.Click

		Dim destinatarioMailErrato As Boolean

		If ControlliComuni() = False Then
			Exit Sub
		End If

		_vellelioWait = New WaitStandaloneClass()
		_vellelioWait.Show(Me, "Invio mail", "Invio mail in corso...", 0, False, False, False, False)

		Dim listaIndirizziNonValidi As String = ""
		Dim listaIndirizziInviati As String = ""

		' Excel mode collects row indexes rather than text; SetAddressesAndAttachementsList turns
		' them into the summary text afterwards.
		Dim listaIndirizziNonValidiArray As Integer() = New Integer() {}
		Dim listaIndirizziInviatiArray As Integer() = New Integer() {}

		If _statoAllegati = OrigineAllegatiEnum.File Then

			'L'invio viene effettuato ponendo nella tabella SpoolMail 
			'un messaggio per l'invio di un documento ad un indirizzo
			'L'invio viene effetuato scorrendo tutti gli indirizzi elencati nel campo To

			Dim testoTo As String = (txtTo.Text.Trim().TrimEnd(";"c))
			Dim indirizziDaControllare As String() = testoTo.Split(";"c)
			For i As Integer = 0 To indirizziDaControllare.Length - 1
				If indirizziDaControllare(i).ToString.Trim(" "c).IndexOf(" ") <> -1 Then
					_vellelioWait.Close(True)
					MsgBox.Warning(Me, "Negli indirizzi non sono ammessi spazi" & CrLfDoppio() & indirizziDaControllare(i).ToString(), False)
					Exit Sub
				End If
			Next

			' For a single address the wait window is closed and the confirmation shown here,
			' since the summary lists stay empty.
			If (txtTo.Text.Trim()).TrimEnd(";"c).IndexOf(";") = -1 Then
				'Viene accodata una sola mail da inviare
				If InviaInDifferita(txtTo.Text.Trim().TrimEnd(";"c), txtCc.Text.Trim().TrimEnd(";"c), txtBcc.Text.Trim().TrimEnd(";"c)) = False Then
					destinatarioMailErrato = True
				End If
				If destinatarioMailErrato = False And Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
					_vellelioWait.Close(True)
					MsgBox.Information(Nothing, "Messaggio per l'indirizzo" & TraApici(txtTo.Text.Trim().TrimEnd(";"c), "'", "'", True) & "accodato correttamente")
				End If
			Else
				'Vengono accodate tante mail quanti sono gli indirizzi da contattare
				Dim indirizzi() As String = (txtTo.Text.Trim().TrimEnd(";"c)).Split(";"c)

				For i As Integer = 0 To indirizzi.Length - 1
					If InviaInDifferita(indirizzi(i).ToString.Trim(" "c), _
										txtCc.Text.Trim().TrimEnd(";"c), _
										txtBcc.Text.Trim().TrimEnd(";"c)) = False Then 'errore
						If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
							listaIndirizziNonValidi = listaIndirizziNonValidi & indirizzi(i).Trim().ToString() & CrLf()
						End If
						destinatarioMailErrato = True
					Else 'niente errore
						If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
							listaIndirizziInviati = listaIndirizziInviati & indirizzi(i).Trim().ToString() & CrLf()
						End If
					End If
				Next
			End If

			If destinatarioMailErrato = False Then
				'Cancella gli allegati solo nel caso tutti gli invii 
				'abbiano avuto successo
				_vellelioWait.SetMessage("Cancellazione allegati in corso...", False)
				For i As Integer = 0 To lsvAllegati.Items.Count - 1
					If lsvAllegati.Items(i).Checked = True Then
						Try
							File.Delete(lsvAllegati.Items(i).SubItems(1).Text.ToString())
						Catch ex As Exception

						End Try
					End If
				Next
			End If

		Else

			If _statoAllegati = OrigineAllegatiEnum.Excel Then
				' An empty Excel list warns and exits before the commit, so nothing is written.
				If lsvAllegatiEDestinatariDaExcel.Items.Count > 0 Then
					For i As Integer = 0 To lsvAllegatiEDestinatariDaExcel.Items.Count - 1
						If InviaInDifferita(lsvAllegatiEDestinatariDaExcel.Items(i).Text, "", "", lsvAllegatiEDestinatariDaExcel.Items(i).SubItems(1).Text) = False Then 'errore
							If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
								' Example: from an empty array, ReDim Preserve to upper bound 0
								' gives one slot and index i goes into position 0; the next result
								' grows it to two slots.
								ReDim Preserve listaIndirizziNonValidiArray(listaIndirizziNonValidiArray.Length)
								listaIndirizziNonValidiArray(listaIndirizziNonValidiArray.Length - 1) = i
							End If
							destinatarioMailErrato = True
						Else 'niente errore
							If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).MessaggioInvio Then
								ReDim Preserve listaIndirizziInviatiArray(listaIndirizziInviatiArray.Length)
								listaIndirizziInviatiArray(listaIndirizziInviatiArray.Length - 1) = i
							End If
						End If
					Next

					listaIndirizziNonValidi = SetAddressesAndAttachementsList(listaIndirizziNonValidiArray)
					listaIndirizziInviati = SetAddressesAndAttachementsList(listaIndirizziInviatiArray)

				Else
					_vellelioWait.Close(True)
					MsgBox.Warning(Me, "Non è stato inserito nessun indirizzo a cui inviare la mail.", False)
					Exit Sub
				End If
			End If
		End If

		' Commits the SpoolMail and SpoolMailDettaglio tables once for the whole batch, including
		' when some addresses failed, so every successfully queued record is kept.
		Globale.dbSpool.Database.Commit(Globale.dbSpool.SpoolMail.Table, Globale.dbSpool.SpoolMailDettaglio.Table)

		_vellelioWait.Close(True)

		If listaIndirizziInviati <> "" Or listaIndirizziNonValidi <> "" Then
			'Comunicazione all'utente
			MsgBox.AutoSize = True
			If destinatarioMailErrato = False Then
				MsgBox.Information(Nothing, "E-mail accodate correttamente per l'invio agli indirizzi:" & _
									 CrLfDoppio() & _
									 listaIndirizziInviati)
			Else
				MsgBox.Warning(Nothing, "E-mail accodate correttamente per l'invio agli indirizzi:" & _
							CrLfDoppio() & _
							listaIndirizziInviati & _
							CrLfDoppio() & _
							"E-mail non accodate per per l'invio agli indirizzi:" & _
							CrLfDoppio() & _
							listaIndirizziNonValidi, False)
			End If

		End If

		If Globale.dstInterfacciaMailFax.SuggerimentiMail.Rows.Count > 0 Then
			If Globale.dstInterfacciaMailFax.SuggerimentiMail.Item(0).AssociaChiudiAdInvio Then
				btnChiudi.PerformClick()
			End If
		End If

	End Sub

	''' <summary>
	''' Fills an AccodamentoEmailStruttura from the form fields and queues it. Returns False when a
	''' File-mode attachment is missing, when an Excel row has no path or no file, or when Accoda
	''' returns -1.
	''' </summary>
	Private Function InviaInDifferita(ByVal _to As String, _
									  ByVal cc As String, _
									  ByVal bcc As String, Optional ByVal pathENomeFileAllegato As String = "") As Boolean
		Dim accodamentoEmail As New AccodamentoClass.AccodamentoEmailStruttura
		Dim rispostaAccodamento As New AccodamentoClass.RispostaStruttura

		accodamentoEmail.ServerSpool = cmbServer.Text
		accodamentoEmail.Utente = Env.User.Name
		' When scheduling is on, date and time text are joined with a space and parsed by CDate,
		' so an unparsable value throws out of this function.
		If chkSchedulaInvioMail.Checked = False Then
			accodamentoEmail.DataOraEseguiIlAlle = Now()
		Else
			accodamentoEmail.DataOraEseguiIlAlle = CDate(txtData.Text & " " & txtOra.Text)
		End If

		' With the popup off every popup field is blanked, so no value typed earlier leaks into
		' the record.
		If chkVisualizzaPopup.Checked = False Then
			accodamentoEmail.Popup = False
			accodamentoEmail.PopupColore = ""
			accodamentoEmail.PopupTitolo = ""
			accodamentoEmail.PopupOggetto = ""
			accodamentoEmail.PopupTesto = ""
			accodamentoEmail.PopupChiusuraManuale = False
		Else
			accodamentoEmail.Popup = True
			accodamentoEmail.PopupColore = cmbPopupColore.Text
			accodamentoEmail.PopupTitolo = txtPopupTitolo.Text
			accodamentoEmail.PopupOggetto = txtPopupOggetto.Text
			accodamentoEmail.PopupTesto = txtPopupTesto.Text
			accodamentoEmail.PopupChiusuraManuale = chkChiusuraManuale.Checked
		End If

		accodamentoEmail.MailServerNome = txtMailServerNome.Text
		accodamentoEmail.MailAutenticazioneTipo = txtMailAutenticazioneTipo.Text
		accodamentoEmail.MailPassword = txtMailPassword.Text
		accodamentoEmail.MailUtente = txtMailUtente.Text
		accodamentoEmail.MailBox = txtMailBox.Text

		accodamentoEmail.MailMittente = txtMailMittente.Text
		accodamentoEmail.MailDestinatario = _to
		accodamentoEmail.MailCC = cc
		accodamentoEmail.MailBCC = bcc

		accodamentoEmail.MailOggetto = txtOggetto.Text
		' The body goes through ModificaTesto together with this recipient, while
		' InviaDirettamente sends txtTesto.Text unchanged.
		accodamentoEmail.MailTesto = ModificaTesto(txtTesto.Text, _to)

		If _statoAllegati = OrigineAllegatiEnum.File Then
			' One slot per attachment row, upper bound Count - 1; an empty list gives a
			' zero-length array.
			ReDim accodamentoEmail.Allegati(lsvAllegati.Items.Count - 1)

			'Inserimento degli allegati
			'Per facilitare la gestione dell'invio, ogni allegato è riferito ad 
			'un oggetto non singolo, ma collezione (array) semplice multidimensionale

			For i As Integer = 0 To lsvAllegati.Items.Count - 1

				' A single missing file stops the record for this address; the deletion flag
				' copies the row's tick.
				If File.Exists(lsvAllegati.Items(i).SubItems(1).Text) = True Then
					accodamentoEmail.Allegati(i).PathENomeOriginale = lsvAllegati.Items(i).SubItems(1).Text
					accodamentoEmail.Allegati(i).CancellaOriginale = lsvAllegati.Items(i).Checked
				Else
					MsgBox.Warning(Me, "ATTENZIONE! Il file" & TraApici(lsvAllegati.Items(i).SubItems(1).Text, "'", "'", True) & _
					   "non esiste più." & CrLfDoppio() & _
					   "La mail destinata a" & TraApici(_to, "'", "'", True) & "non verrà accodata.", False)
					Return False
				End If
			Next
		Else
			If _statoAllegati = OrigineAllegatiEnum.Excel Then
				If pathENomeFileAllegato <> "" Then
					If File.Exists(pathENomeFileAllegato) = True Then
						' Excel attachments are never marked for deletion of the original.
						ReDim accodamentoEmail.Allegati(0)
						accodamentoEmail.Allegati(0).PathENomeOriginale = pathENomeFileAllegato
						accodamentoEmail.Allegati(0).CancellaOriginale = False
					Else
						Return False
					End If
				Else
					' An Excel row without a path is not queued, whereas the immediate path sends
					' it without an attachment.
					Return False
				End If
			End If
		End If

		' Only a return of -1 from Accoda counts as failure here; any other value is treated as
		' queued.
		If AccodamentoEmailClass.Accoda(accodamentoEmail, rispostaAccodamento, False, "") = -1 Then
			Return False
		End If

		Return True

	End Function

End Class
