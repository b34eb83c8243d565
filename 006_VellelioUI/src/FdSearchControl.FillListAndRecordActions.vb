Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic

Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Web.UI.Design
Imports System.Drawing.Drawing2D

Partial Public Class FdSearchControl
	Inherits System.Windows.Forms.UserControl

#Region "Controls"
#End Region
#Region "Events"
#End Region

#Region "Properties"
	' property appresent nella designer 
		' nome della tabella da visualizzare nella form
		' Di norma coincide con la search table, ma può essere diversa:
		' - ad esempio nelle tabelle chiamate che permettono di restituire
		'   al chiamante chiave e descrizione di un valore esterno alla tabella dell'oggetto
		' - ad esempio nelle tabelle di collegamento, dove va visualizzata l'altra tabella legata a questa
		'   Es. in possesso di una tabella che collega impiegati e clienti, FdTableName_Visualization deve
		'       essere impostata o a Impiegato o a Cliente, di volta in volta
	' funzionamento del controllo FdSearchControl
#End Region
#Region "Fields"
	' collegamento al database

	' ###########################################################################
	'  | padre non usa paint base/paint regole | padre non usa paint base/paint regole | padre non usa paint base/paint regole |
	' ###########################################################################
	' ###########################################################################
	'  | padre usa paint base/paint regole | padre usa paint base/paint regole | padre usa paint base/paint regole | padre usa paint base/paint regole | padre usa paint base/paint regole | 
	' ###########################################################################
	' proprietà che specificano lo stile di visualizzazione a raccia, alternativa tra due colori

	' se questa variabile è a True, il sistema non ricalcola ma legge dalla tabella di lavoro
	' utilizzato per mantenere la riga attiva dopo la fine della search

	' utilizzato Sul TableName della tabella di lavoro, per fare un automatismo in caso di modifica
	' su righe dichiarate da controlli che si comportano come DbControl (es. PostView)

#End Region
#Region "Methods"
	''' <summary>
	''' Riempie nelle colonne il risultato della ricerca
	''' </summary>
	Public Function FdFillListView(ByVal quanti As Integer, Optional ByVal useTempOrder As Boolean = False) As Boolean
		Dim abbiamoAppenaFattoIlColoreChiaro As Boolean = False

		If _showWaitOnSearch Then
			_waitdialog.FdMessage = "Inserimento delle righe in tabella"
			_waitdialog.FdShow()
		End If

		' disabilita refresh controllo
		lsvSearchResults.Visible = False
		lsvSearchResults.BeginUpdate()
		' svuota listview
		lsvSearchResults.Items.Clear()

		' valori da inserire nella listview
		Dim values(lsvSearchResults.Columns.Count - 1) As String
		' formato campo inserito nella listview
		Dim formats(lsvSearchResults.Columns.Count - 1) As String
		Dim x As Integer
		For x = 0 To lsvSearchResults.Columns.Count - 1
			values(x) = CType(lsvSearchResults.Columns(x), FdColumnHeaderEx).FdColumnName
			formats(x) = CType(lsvSearchResults.Columns(x), FdColumnHeaderEx).FdColumnFormat
		Next
		Dim y As Integer

		Dim formattedValues(lsvSearchResults.Columns.Count - 1) As String

		abbiamoAppenaFattoIlColoreChiaro = False
		' When a sort exists, the rows are sorted on a copy, capped to quanti, and reloaded into
		' _searchResults. The working table then holds only the kept rows, in sorted order.
		Dim sqlSort As String = FdGetSQLSort(useTempOrder, False, False)

		Dim warowFiltered As DataRow()
		warowFiltered = New DataRow() {}

		If sqlSort <> String.Empty Then
			Dim warowUnFiltered As DataRow()
			Dim TabellaTemp As DataTable
			' The copy is needed because _searchResults is cleared before the selected rows are
			' imported back into it.
			TabellaTemp = _searchResults.Copy
			' esegue il sort da tabella di lavoro
			If (_nonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse) Then
				' senza sort nella tabella in memoria
				warowUnFiltered = TabellaTemp.Select("", "")
			Else
				' sort nella tabella in memoria
				warowUnFiltered = TabellaTemp.Select("", sqlSort)
			End If
			' Keeps the first quanti sorted rows. For example, 250 found rows with quanti = 100
			' keep 100.
			If quanti < warowUnFiltered.Length Then
				ReDim Preserve warowUnFiltered(quanti - 1)
			End If
			' riempie\svuota la prima tabella
			_searchResults.Rows.Clear()
			_searchResults.BeginLoadData()
			Dim idx As Integer
			For idx = 0 To warowUnFiltered.Length - 1
				' come se fosse un doppioclick, riempie la tabella di lavoro
				_searchResults.ImportRow(warowUnFiltered(idx))
			Next
			' Marks the reimported rows Unchanged, so they are not treated as new insertions.
			_searchResults.AcceptChanges()
			_searchResults.EndLoadData()
			TabellaTemp.Clear()
			ReDim warowUnFiltered(-1)
			' il sort per la visualizzazione
			If (_nonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse) Then
				' nessun sort in tabella in memoria
				warowFiltered = _searchResults.Select("", "")
			Else
				' sort in tabella in memoria
				warowFiltered = _searchResults.Select("", sqlSort)
			End If
		Else
			' Without a sort, the first quanti rows that are not Deleted or Detached are kept in
			' their current order. _searchResults is replaced by a different DataTable object.
			If quanti < _searchResults.Rows.Count Then
				' a me le rimuove tutte, ad eccezione dalle prime quanti
				Dim temp As DataTable = _searchResults.Clone
				Dim quantiInserite As Integer = 0
				For y = 0 To _searchResults.Rows.Count - 1

					If _searchResults.Rows(y).RowState <> DataRowState.Deleted AndAlso _searchResults.Rows(y).RowState <> DataRowState.Detached Then
						temp.ImportRow(_searchResults.Rows(y))
						quantiInserite = quantiInserite + 1
					End If

					' The check comes after the import, so the loop stops as soon as quanti rows
					' are in temp.
					If quantiInserite >= quanti Then
						Exit For
					End If
				Next
				_searchResults.Rows.Clear()
				_searchResults = temp.Copy
				temp.Clear()
				warowFiltered = _searchResults.Select()

			Else
				warowFiltered = _searchResults.Select()
			End If
		End If


		For Each rowtemp As DataRow In warowFiltered

			RaiseEvent FdItemAddedBefore(Me, New FdRowEventArgs(rowtemp, -1))

			' per ogni colonna cerca il corrispondente valore in row e lo inserisce in formatted values
			For x = 0 To values.Length - 1
				formattedValues(x) = FdFormatStringForListViewField(rowtemp(values(x)), values(x), rowtemp(values(x)).GetType, formats(x))
			Next

			' crea nuovo item
			Dim itemx As New System.Windows.Forms.ListViewItem(formattedValues)
			If Not FdUseItemStyleForSubItems Then
				' in questo caso NON ho usato lo stile FdItemStyle perchè voleva una pagina separata di codice per ogni colore
				' controlla la separazione a fasce\colori
				itemx.UseItemStyleForSubItems = False
				' The flag flips on every row, so the first row gets colour 1, the second colour
				' 2, and so on.
				If Not abbiamoAppenaFattoIlColoreChiaro Then
					For y = 0 To itemx.SubItems.Count - 1
						itemx.SubItems(y).BackColor = _color1Background
						itemx.SubItems(y).ForeColor = _color1Foreground
					Next
					abbiamoAppenaFattoIlColoreChiaro = True
				Else
					For y = 0 To itemx.SubItems.Count - 1
						itemx.SubItems(y).BackColor = _color2Background
						itemx.SubItems(y).ForeColor = _color2Foreground
					Next
					abbiamoAppenaFattoIlColoreChiaro = False
				End If
			Else
				' in questo caso ho usato lo stile FdItemStyle
				' controlla la separazione a fasce\colori
				If Not abbiamoAppenaFattoIlColoreChiaro Then
					itemx.BackColor = _color1Background
					itemx.ForeColor = _color1Foreground
					abbiamoAppenaFattoIlColoreChiaro = True
				Else
					itemx.BackColor = _color2Background
					itemx.ForeColor = _color2Foreground
					abbiamoAppenaFattoIlColoreChiaro = False
				End If
			End If
			' inserisce le informazioni 
			lsvSearchResults.Items.Add(itemx)
			' The DataRow is kept in Tag. FdModify reads it back from SelectedItems(0).Tag.
			itemx.Tag = rowtemp

			RaiseEvent FdItemAdded(Me, New FdListViewItemEventArgs(itemx))
			' se è stata richiesta interruzione della ricerca
			' esce in maniera asincrona, cancellando le righe, ricostruendo la form a quadro
			' e visualizzando la label che comunica l'esclusione di colonne
			If _showWaitOnSearch Then
				' The abort is checked after every row. On abort the list is emptied and False is
				' returned before the column widths are applied.
				If _waitdialog.FdIsAborted Then
					lsvSearchResults.Visible = True
					lsvSearchResults.EndUpdate()
					lsvSearchResults.Items.Clear()
					FdVisualizzaLabelInterruzioneSearch("Azione 'Cerca' interrotta")
					Return False
				End If
			End If
		Next

		lsvSearchResults.BackColor = _colorBackground
		Me.BackColor = _colorBackgroundControl
		lsvSearchResults.EndUpdate()

		Dim columnConfigs As FdSearchConfiguration.ColumnConfigCollection
		If _showAllColumnsAlways Then
			columnConfigs = FdConfiguration.ColumnConfigs
		Else
			columnConfigs = FdConfiguration.VisibleColumnConfigs
		End If
		' Counts the auto-size columns: -1 sizes to the content, -2 to the header. For example, 5
		' such columns × 25,000 rows = 125,000 exceeds 100,000 and triggers the question.
		Dim conto As Integer = 0
		Dim i As Integer
		For i = 0 To columnConfigs.Count - 1
			If columnConfigs.Item(i).Width = -1 Or columnConfigs.Item(i).Width = -2 Then
				conto = conto + 1
			End If
		Next i
		If (conto * warowFiltered.Length) > 100000 Then
			MsgBox_Fatto.AutoSize = True
			If MsgBox_Fatto.Question(Me.ParentForm, "Il numero di campi da ridimensionare in automatico (-1 e -2) supera 100.000." & Shortcut.CrLfDoppio & _
				"Per visualizzare più velocemente, vuoi che la larghezza delle colonne (-1 e -2) venga impostata a 100?", MsgBox_Fatto.QuestionBoxDefaultButton.Yes) = DialogResult.Yes Then
				For i = 0 To columnConfigs.Count - 1
					If columnConfigs.Item(i).Width = -1 Or columnConfigs.Item(i).Width = -2 Then
						lsvSearchResults.Columns.Item(i).Width = 100
					End If
				Next i
				' This jump also skips the loop below, so PreviousWidth is not updated on this
				' path.
				GoTo EsciCiSiamo
			End If
		End If
		' Column configs are matched to ListView columns by index, so both must be in the same
		' order.
		For i = 0 To columnConfigs.Count - 1
			If columnConfigs.Item(i).Width = -1 Then
				lsvSearchResults.Columns.Item(i).Width = -1
			Else
				If columnConfigs.Item(i).Width = -2 Then
					lsvSearchResults.Columns.Item(i).Width = -2
				End If
			End If

			If lsvSearchResults.Columns.Count > i Then
				' Stores the width the ListView reports after the auto-sizing above.
				columnConfigs.Item(i).PreviousWidth = lsvSearchResults.Columns.Item(i).Width
			End If
		Next i
EsciCiSiamo:

		lsvSearchResults.Visible = True
		Return True
	End Function

	Sub FdVisualizzaLabelInterruzioneSearch(Optional ByVal frase As String = "Azione 'Cerca' interrotta")
		lblInterruzioneCerca.Text = Traduci(frase)
		If Me.Width < 500 Then
			' la label diventa solo larga come il search control
			lblInterruzioneCerca.Width = Me.Width
		Else
			' la label si adatta alla grandezza della stringa
			Dim g As Graphics = lblInterruzioneCerca.CreateGraphics
			lblInterruzioneCerca.Width = g.MeasureString(lblInterruzioneCerca.Text, lblInterruzioneCerca.Font).Width
			g.Dispose()
		End If
		' Centres the label horizontally. For example, a control 800 wide with a label 200 wide
		' gives Left = 300.
		lblInterruzioneCerca.Left = (Me.Width - lblInterruzioneCerca.Width) / 2
		lblInterruzioneCerca.Top = (Me.Height - lblInterruzioneCerca.Height) / 2

		lblInterruzioneCerca.Visible = True
		lblInterruzioneCerca.BringToFront()
		RaiseEvent FdSearchInterrupted(Me, New EventArgs)
	End Sub

	''' <summary>
	''' Formats a Decimal with "," as separator, no leading zeros, and at most 10 decimals with
	''' trailing zeros removed. Zero returns "". Examples: 12.5 gives "12,5", 3 gives "3", -0.25
	''' gives "-0,25".
	''' </summary>
	Private Shared Function VirgolaMobile(ByVal ilcampoIn As Decimal) As String
		Dim ilcampo As Decimal = ilcampoIn
		If ilcampo = 0 Then Return ""
		Dim interi As Decimal
		' interi holds the fractional part, because Mod 1 keeps the sign. For -0.25 it is -0.25
		' and ilcampo becomes 0, so the sign has to be added separately below.
		interi = ilcampo Mod 1
		ilcampo = ilcampo - interi
		Dim sIlcampo As String
		sIlcampo = ilcampo.ToString("000000000000")
		' sono positivi per ora
		Dim negativo As Boolean = False
		If ilcampo < 0 Or interi < 0 Then
			negativo = True
			If Not sIlcampo.StartsWith("-") Then
				sIlcampo = "-" & sIlcampo
			End If
		End If
		If interi <> 0 Then
			If interi > 0 Then
				sIlcampo = sIlcampo & "," & interi.ToString("0.0000000000").Substring(2)
			Else
				' A negative fraction formats as "-0.xxx", so one more character is skipped than
				' for a positive one.
				sIlcampo = sIlcampo & "," & interi.ToString("0.0000000000").Substring(3)
			End If
		Else
			sIlcampo = sIlcampo & ",0000000000"
		End If
		If sIlcampo.StartsWith("-") Then
			Dim y As Integer
			For y = 0 To 13
				sIlcampo = sIlcampo.TrimStart(New Char() {"-"c})
				sIlcampo = sIlcampo.TrimStart(New Char() {"0"c})
				sIlcampo = sIlcampo.TrimStart(New Char() {"."c})
			Next
			If sIlcampo.StartsWith(",") Then
				sIlcampo = "-0" & sIlcampo
			Else
				sIlcampo = "-" & sIlcampo
			End If
		Else
			Dim y As Integer
			For y = 0 To 13
				sIlcampo = sIlcampo.TrimStart(New Char() {"0"c})
				sIlcampo = sIlcampo.TrimStart(New Char() {"."c})
			Next
		End If
		sIlcampo = sIlcampo.Substring(0, sIlcampo.Length - 0)
		Dim cnt As Integer
		' At most 10 zeros are removed, exactly the fractional digits. This way integer zeros
		' survive: "100,0000000000" becomes "100," and then "100".
		For cnt = 0 To 9
			If sIlcampo.Length > 1 Then
				If sIlcampo.EndsWith("0") Then
					sIlcampo = sIlcampo.Substring(0, sIlcampo.Length - 1)
				Else
					Exit For
				End If
			Else
				Exit For
			End If
		Next
		If sIlcampo.Length > 1 Then
			If sIlcampo.EndsWith(",") Then
				sIlcampo = sIlcampo.Substring(0, sIlcampo.Length - 1)
			End If
		End If
		If sIlcampo.StartsWith(",") Then
			sIlcampo = "0" & sIlcampo
		End If
		Return sIlcampo
	End Function

	''' <summary>
	''' Usato soprattutto dal menu contestuale, considera una rowVisualization e ritorna una WorkingRow,
	''' che coincide con la rowVisualization solo se la search table e la tabella rappresentata:
	''' - sono la stessa cosa, FdTableName=FdTableName_Visualization
	''' - la riga fa parte dei dati che si stanno editando. Normalmente è già vero in tutti gli editor di loading dati, per visualizzare
	'''   i dati in un search control non occorre che siano inseriti, questo per trovare la riga di lavoro va fatto un find
	''' Se nel find non trova nulla, nel caso la FdTableName_Visualization sia FdTableName, vuol dire
	''' che la search table va inserita nella workingTable con la logica:
	'''		se i dati sono trovati con il loading, non va bene, allora solo se la search table
	'''			non coincide con la tabella di visualizzazione, ossia se sono una tabella di controllo
	'''			che si trova temporaneamente caricata, il sistema ammette che possa non essere stata inserita
	'''			nel VellelioDataset e quindi esegue anche un find sul VellelioDatabase per trovare una riga che non
	'''			è stata trovata sul datset ma è presente nel database
	''' </summary>
	Private Function FdSearchWorkingRow(ByVal rowVisualization As DataRow, ByVal pk() As Object, ByVal columnName() As String) As DataRow
		' The visualization row is returned unchanged only when it is a row of the working table
		' (a search on the internal dataset). Otherwise, also for a database search listed in its
		' own copy of the working table, the row is looked up in _dataset by primary key.
		Dim rowWorking As DataRow
		If rowVisualization.Table Is _dataset.Tables(_tableName) Then
			Return rowVisualization
		End If
		' _dataset è sicuramente popolato, perchè senno non potrebbero esserci righe mostrate nelle search
		Dim idx As Integer
		For idx = 0 To _dataset.Tables(_tableName).PrimaryKey.Length - 1
			' Fills the caller's pk array in place. columnName must list the visualization columns
			' in the same order as the primary key columns of _tableName.
			pk(idx) = rowVisualization(columnName(idx))
		Next

		' cerca nel dataset riga da modificare
		rowWorking = _dataset.Tables(_tableName).Rows.Find(pk)
		If rowWorking Is Nothing AndAlso Not _database Is Nothing AndAlso _tableName_Visualization <> _tableName Then
			' A visualization table of its own need not hold every column of the working table
			' (FdTableName_Visualization_ColumnsUnchecked): the row is read from the database.
			rowWorking = _database.Read(_dataset.Tables(_tableName), pk)
		ElseIf rowWorking Is Nothing Then
			' inserisce la riga nel dataset
			rowWorking = _dataset.Tables(_tableName).NewRow
			Dim col As DataColumn
			For Each col In _dataset.Tables(_tableName).Columns
				rowWorking.Item(col) = rowVisualization(col.ColumnName)
			Next
			_dataset.Tables(_tableName).Rows.Add(rowWorking)
			' AcceptChanges leaves the added row Unchanged, so it is not saved later as a new
			' record.
			rowWorking.AcceptChanges()
		End If
		' se la riga non esiste nel dataset, è un errore!
		If rowWorking Is Nothing Then
			MsgBox_Fatto.Error(Me.ParentForm, Traduci("Riga non trovata nella tabella di lavoro") & TraApici(FdTableName, "'", "'", True), True)
		End If
		Return rowWorking
	End Function

	''' <summary>
	''' Da lanciare solo per creare un nuovo record
	''' Altrimenti si utilizzino le funzioni OpenForm
	''' </summary>
	Public Sub FdNew()
		' After the editor closes, the loop runs again while _recursion is True. FdAllowNew and
		' FdCreateBefore are checked again on every round.
		Do While True
			If Not FdAllowNew Then
				Exit Sub
			End If
			Dim abort = New System.ComponentModel.CancelEventArgs
			RaiseEvent FdCreateBefore(Me, abort)
			If abort.Cancel Then
				Exit Sub
			End If
			FdPrivateOpenEditorForm(FdEditorBaseForm.Mode.CreateNewRecord)
			If Not _recursion Then Exit Do
		Loop
	End Sub

	Public Sub FdModify()
		If Not FdAllowModify Then
			Exit Sub
		End If
		If lsvSearchResults.SelectedItems.Count = 0 Then
			Exit Sub
		End If
		' Blocks editing while the displayed results no longer match the criteria or the row
		' limit.
		If _disableModifyIfCriteriaHasBeenModifiedAfterSearch Then
			If FdCriteriaHasBeenModifiedAfterSearch Then
				Dim msg As String = Traduci("Le informazioni a video non riflettono i criteri dei campi di ricerca o del 'massimo numero di righe per ricerca'")
				msg = msg & Shortcut.CrLfDoppio & Traduci("Sono stati modificati i valori dei campi di ricerca o il 'massimo numero di righe per ricerca' senza eseguire nuovamente 'Cerca'")
				msg = msg & Shortcut.CrLfDoppio & Traduci("Questa modifica non è ammessa se non si esegue nuovamente 'Cerca'")
				MsgBox_Fatto.AutoSize = True
				MsgBox_Fatto.Information(Me.ParentForm, msg)
				Exit Sub
			End If
		End If

		If Not _database Is Nothing Then
			Try
				' Before editing, the selected record is reread from the database by primary key.
				' The editor opens only if the record still exists and matches the displayed row.
				If Not (_tableCheckOnModifyBefore Is Nothing) Then
					Dim rowNuova As DataRow = Nothing
					Dim rowVecchia As DataRow = Nothing
					Dim pk(_dataset.Tables(_tableName).PrimaryKey.Length - 1) As Object
					rowVecchia = CType(lsvSearchResults.SelectedItems(0).Tag, DataRow)
					Dim idx As Integer
					For idx = 0 To _dataset.Tables(_tableName).PrimaryKey.Length - 1
						' The key values are taken from the displayed row using the primary key
						' column names of _tableName.
						pk(idx) = rowVecchia(_dataset.Tables(_tableName).PrimaryKey(idx).ColumnName)
					Next
					_tableCheckOnModifyBefore.Clear()
					rowNuova = _database.Read(_tableCheckOnModifyBefore, pk)
					If rowNuova Is Nothing Then
						If MsgBox_Fatto.Question(Me.ParentForm, Traduci("Attenzione! La riga selezionata è stata cancellata da un programma esterno. Impossibile effettuare la modifica.") & Shortcut.CrLfDoppio & Traduci("Effettuare l'aggiornamento dei dati in elenco in modo automatico?"), MsgBox_Fatto.QuestionBoxDefaultButton.Yes) = DialogResult.Yes Then
							' After a refresh the sub still exits, so the user must select the row
							' again.
							FdPerformSearch(False, False)
						End If
						Exit Sub
					End If
					' esiste, confronto valore per valore
					Dim tutteUguali As Boolean = True
					Dim col As DataColumn
					' The columns of _tableCheckOnModifyBefore that the displayed row holds are
					' compared (a visualization table of its own may lack some, see
					' FdTableName_Visualization_ColumnsUnchecked). Null against non-null counts as a
					' change. Other values are compared as text.
					For Each col In _tableCheckOnModifyBefore.Columns
						If Not rowVecchia.Table.Columns.Contains(col.ColumnName) Then Continue For
						If rowNuova.IsNull(col.ColumnName) AndAlso Not rowVecchia.IsNull(col.ColumnName) Then
							tutteUguali = False
							Exit For
						End If

						If Not rowNuova.IsNull(col.ColumnName) AndAlso rowVecchia.IsNull(col.ColumnName) Then
							tutteUguali = False
							Exit For
						End If

						If Not rowNuova.IsNull(col.ColumnName) Then
							If rowNuova.Item(col.ColumnName).ToString <> rowVecchia.Item(col.ColumnName).ToString Then
								tutteUguali = False
								Exit For
							End If
						End If
					Next
					If Not tutteUguali Then
						If MsgBox_Fatto.Question(Me.ParentForm, Traduci("Attenzione! La riga selezionata è stata modificata da un programma esterno. Impossibile effettuare la modifica, se non dopo aver aggiornato i dati in elenco.") & Shortcut.CrLfDoppio & Traduci("Effettuare l'aggiornamento dei dati in elenco in modo automatico?"), MsgBox_Fatto.QuestionBoxDefaultButton.Yes) = DialogResult.Yes Then
							FdPerformSearch(False, False)
						End If
						Exit Sub
					End If
				End If
			Catch ex As SystemException
				' After a SystemException is reported, the sub exits without opening the editor.
				FdErroreDiProgrammazione(ex)
				Exit Sub
			End Try
		End If

		Dim abort = New System.ComponentModel.CancelEventArgs
		RaiseEvent FdModifyBefore(Me, abort)
		If abort.Cancel Then
			Exit Sub
		End If
		FdPrivateOpenEditorForm(FdEditorBaseForm.Mode.ModifyExistingRecord)
	End Sub

	Public Sub FdVisualize()
		' Either flag is enough. FdAllowVisualizeWithoutToolButton allows viewing even when
		' FdAllowVisualize is False.
		If Not (FdAllowVisualize OrElse FdAllowVisualizeWithoutToolButton) Then
			Exit Sub
		End If
		If lsvSearchResults.SelectedItems.Count = 0 Then
			Exit Sub
		End If
		Dim abort = New System.ComponentModel.CancelEventArgs
		RaiseEvent FdVisualizeBefore(Me, abort)
		If abort.Cancel Then
			Exit Sub
		End If
		FdPrivateOpenEditorForm(FdEditorBaseForm.Mode.VisualizeRecord)
	End Sub

	Public Sub FdDuplicate()
		If Not FdAllowDuplicate Then
			Exit Sub
		End If
		If lsvSearchResults.SelectedItems.Count = 0 Then
			Exit Sub
		End If
		Dim abort = New System.ComponentModel.CancelEventArgs
		RaiseEvent FdDuplicateBefore(Me, abort)
		If abort.Cancel Then
			Exit Sub
		End If
		FdPrivateOpenEditorForm(FdEditorBaseForm.Mode.DuplicateRecord)
	End Sub

#End Region


End Class
