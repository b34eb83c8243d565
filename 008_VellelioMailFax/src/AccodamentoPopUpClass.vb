Imports Vellelio
Imports SelveLia
Imports Vellelio.UI
Imports Vellelio.UI.PopupManagementClass

''' <summary>
''' Queues a popup notification as one row in SpoolPopUp.
''' </summary>
Public Class AccodamentoPopUpClass

	''' <summary>
	''' Takes all parameters packed in one separated string, turns them into an array, then into
	''' a structure.
	''' </summary>
	Public Overloads Shared Function Accoda(ByVal parametri As String) As Decimal

		'Converto il parametro in vettore
		Dim vettore(-1) As String
		vettore = Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(parametri)

		'Converto il vettore in struttura
		Dim fdPopUpStruttura As FdPopUpStruttura
		fdPopUpStruttura = FdVettoreInStruttura(vettore)

		'Lancio la funzione per accodare un PopUp
		Return Accoda(fdPopUpStruttura)

	End Function

	Public Overloads Shared Function Accoda(ByVal struttura As FdPopUpStruttura) As Decimal
		Return Accoda(struttura.destinatario, struttura.mittente, struttura.titolo, struttura.oggetto, struttura.testo, struttura.colore, struttura.inviato, struttura.rispostaAbilitata, struttura.chiusuraManuale, struttura.movimentoMillisecondi, struttura.pausaMillisecondi, struttura.ID, struttura.stringaDiConnessione, struttura.processPrecedenteKill)
	End Function

	Public Overloads Shared Function Accoda(ByVal destinatario As String,
	ByVal mittente As String,
	ByVal titolo As String,
	ByVal oggetto As String,
	ByVal testo As String,
	ByVal colore As FdColoriPopUpEnum,
	ByVal inviato As Date,
	ByVal rispostaAbilitata As Boolean,
	ByVal chiusuraManuale As Boolean,
	ByVal movimentoMillisecondi As Integer,
	ByVal pausaMillisecondi As Integer,
	ByVal ID As Decimal,
	ByVal stringaDiconnessioneSystem As String,
	ByVal processoPrecedenteKill As Boolean
	) As Decimal

		Dim i As Integer
		Dim chiave As Long

		' The connection is kept from the first call that initializes it. Later calls ignore
		' stringaDiconnessioneSystem.
		If dbSpool Is Nothing Then
			Dim nuovoSpool As New DB.AdDBSelveLia()
			nuovoSpool.InitializeWithConnectionString(stringaDiconnessioneSystem)
			dbSpool = nuovoSpool
		End If

		i = 0
		Do

			dbSpool.SpoolPopUp.NewRow(False, True)
			' Now.Ticks is taken again on each attempt, so a retry gets a new key.
			chiave = Now.Ticks
			dbSpool.SpoolPopUp.Row.ID = chiave
			dbSpool.SpoolPopUp.Row.Destinatario = destinatario
			dbSpool.SpoolPopUp.Row.Mittente = mittente
			dbSpool.SpoolPopUp.Row.Titolo = titolo
			dbSpool.SpoolPopUp.Row.Oggetto = oggetto
			dbSpool.SpoolPopUp.Row.Testo = testo
			' The colour is stored as the enum member name, not its number.
			dbSpool.SpoolPopUp.Row.Colore = colore.ToString
			dbSpool.SpoolPopUp.Row.Inviato = inviato
			dbSpool.SpoolPopUp.Row.RispostaAbilitata = rispostaAbilitata
			dbSpool.SpoolPopUp.Row.ChiusuraManuale = chiusuraManuale
			dbSpool.SpoolPopUp.Row.MovimentoMillisecondi = movimentoMillisecondi
			dbSpool.SpoolPopUp.Row.PausaMillisecondi = pausaMillisecondi
			dbSpool.SpoolPopUp.Row.ProcessoPrecedenteKill = processoPrecedenteKill
			dbSpool.SpoolPopUp.Row.UtenteCreazione = Env.User.Name
			dbSpool.SpoolPopUp.Row.DataCreazione = Now
			dbSpool.SpoolPopUp.Add()

			Try
				dbSpool.SpoolPopUp.Commit()
				Exit Do
			Catch ex As Exception
				' Clearing drops the failed row, so each attempt adds exactly one row. On
				' the 11th failure a warning is shown and the error is raised.
				dbSpool.SpoolPopUp.Table.Clear()
				i += 1

				If i > 10 Then
					MsgBox.Warning(Nothing, "Errore:" & CrLfDoppio() & ex.Message, "VellelioSpool - Funzione di accodamento PopUp", False)
					Throw
				End If
				Threading.Thread.Sleep(100)
			End Try
		Loop

		' Returns the Ticks value written as the row key.
		Return chiave

	End Function

End Class
