' Exports the rows of the result list to a file and handles the toolbar, the record context menu
' and clicks on the list. FdExport either shows the export dialog or, when given an already
' configured form, runs without any interface. It then builds a DataTable whose columns follow the
' form's options and fills it from all, the selected or the unselected rows. Finally it hands the
' table to one of the Excel, CSV or XML writers. The unselect helpers turn relative or absolute
' row indexes into list positions through FdGetRealRowPosition.
#Region "Imports"

Imports System.Text
Imports System.Data.OleDb
Imports Vellelio.DB
Imports DB.SelveLia
Imports Vellelio.UI.Common.Componenti
Imports Vellelio.Configurazione
Imports System.Drawing.Drawing2D
Imports System.Drawing.Design
Imports Vellelio.UI.Common.Finestre
Imports Vellelio.PopupMessage
Imports Vellelio.Tools
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Vellelio.UI.Common
Imports System.IO
Imports System.Net.Mail
Imports Vellelio.Threading
#End Region

Partial Public Class FdSearchControl


	''' <summary>
	''' Esporta il contenuto della griglia quando questa visualizza un datatable
	''' </summary>
	''' <param name="frm">si passa vuoto se era stato già creato il form di esportazione </param>
	''' <remarks></remarks>
	Public Function FdExport(ByVal frm As FdExportForm) As String
		' True when the caller passes a form that is already set up: no dialog is shown, and no
		' message box is shown on any path of this method.
		Dim botOnlyConvert As Boolean = False

		If frm Is Nothing Then
			frm = New FdExportForm()
		Else
			botOnlyConvert = True
		End If

		If Me.FdAllowExport = False Then
			Return "'FdAllowExport' a FALSO - Esportazione non ammessa"
		End If

		' With no rows, a translated message is returned; it is shown to the user only in
		' interactive mode.
		If FdRowsCount = 0 Then
			Dim risultato As String = Traduci("In questo momento non c'è nulla da esportare.")
			If botOnlyConvert = False Then
				MsgBox_Fatto.Information(ParentForm, risultato)
			End If
			Return risultato
		End If

		Dim result As DialogResult

		' Counts are formatted with thousands grouping: 1234 rows with 10 selected show 1,234, 10
		' and 1,224 (the separator follows the current culture). The handler added here is removed
		' when the form is disposed at the end.
		If botOnlyConvert = False Then
			frm.lblRighe.Text = FdRowsCount.ToString("#,##0")
			frm.lblRigheSelezionate.Text = FdSelectedRowsCount.ToString("#,##0")
			frm.lblRigheNonSelezionate.Text = (FdRowsCount - FdSelectedRowsCount).ToString("#,##0")
			frm.FdSearchControl = Me
			AddHandler frm.FdReportActivated, AddressOf FdReportActivatedPropagazione
			result = frm.ShowDialog(Me)
		Else
			'lancio dalla classe FdSearchControlPackage, quindi non c'è bisogno della window di impostazione perchè non c'è interfaccia grafica
			'e finisce qui:
			Dim pathCompletoFile As String = System.IO.Path.Combine(frm.txtPath.Text, frm.txtFileName.Text)
			' The target file is deleted before writing. A locked file, a failed lock test or a
			' failed delete ends the export and returns the reason to the caller.
			If System.IO.File.Exists(pathCompletoFile) Then
				'casomai il file è in uso da parte di un'altra applicazione si scarta l'operazione in essere dicendolo al richiedente
				Try
					If Common.Base.FdFileIsLocked(pathCompletoFile) = True Then
						Dim res As String = Traduci("Il file") & TraApici(pathCompletoFile, "'", "'", True) & Traduci("è utilizzato da un altro processo")
						If botOnlyConvert = False Then
							MsgBox_Fatto.Warning(Nothing, res, False)
						End If
						Return res
					End If
				Catch ex As Exception
					'casomai non si riesce a fare il test di controllo si scarta l'operazione dicendolo al richiedente
					Dim res As String = Traduci("Il file") & TraApici(pathCompletoFile, "'", "'", True) & Traduci("non è accessibile") & CrLfDoppio() & ex.Message
					If botOnlyConvert = False Then
						MsgBox_Fatto.Warning(Nothing, res, False)
					End If
					Return res
				End Try

				Try
					File.Delete(pathCompletoFile)
				Catch ex As Exception
					'casomai fosse cambiata la disponibilità del file fra il test precedente o altro...
					Dim res As String = Traduci("Errore durante la cancellazione del file") & TraApici(pathCompletoFile, "'", "'", True) & CrLfDoppio() & ex.Message
					If botOnlyConvert = False Then
						MsgBox_Fatto.Warning(Nothing, res, False)
					End If
					Return res
				End Try
			End If
			' Without a dialog, the export always proceeds as if the user confirmed.
			result = DialogResult.OK
		End If

		' Raised before the dialog result is checked, so a cancelled dialog still raises
		' FdExportBegin and, below, FdExportEnd; the earlier returns raise neither.
		RaiseEvent FdExportBegin()

		If result = DialogResult.OK Then

			Dim percorsoCompletoFilleDestinazione As String = ""

			'Se si intende andare su Xls con modo veloce
			'è possibile estrarre solo le colonne visibili
			'è possibile estrare solo le selezionate righe o tutte

			Dim estraiBene As Boolean

			' arColNascosti holds one source column name per list column, in list order.
			' arColVisibili has one slot per data column that the list does not show; for example,
			' 12 data columns and 8 list columns give 4 slots.
			Dim dt As New System.Data.DataTable()
			dt.TableName = _searchResults.TableName
			Dim arColNascosti(lsvSearchResults.Columns.Count - 1) As String
			Dim arColVisibili(_searchResults.Columns.Count - arColNascosti.Length - 1) As String
			Dim nomeColonna As String
			Dim lo, lf As Integer

			' In last-column mode only the column where the mouse last went down is kept, and the
			' other slots of arColNascosti stay Nothing. The header uses the caption, the source
			' name, or both joined: column COD captioned Codice becomes COD__Codice.
			For lo = 0 To lsvSearchResults.Columns.Count - 1
				estraiBene = True
				If frm.rdbCampiUltimaColonna.Checked Then
					If CType(lsvSearchResults.Columns(lo), FdColumnHeaderEx).FdColumnName <> _ultimoNomeColonnaMouseDown Then estraiBene = False
				End If
				If estraiBene Then
					arColNascosti(lo) = CType(lsvSearchResults.Columns(lo), FdColumnHeaderEx).FdColumnName
					If frm.rdbNomiMnemonici.Checked Then
						nomeColonna = CType(lsvSearchResults.Columns(lo), FdColumnHeaderEx).Text
					ElseIf frm.rdbNomiEntrambi.Checked Then
						nomeColonna = arColNascosti(lo) & "__" & CType(lsvSearchResults.Columns(lo), FdColumnHeaderEx).Text
					Else
						nomeColonna = arColNascosti(lo)
					End If
					' Captions can repeat, and DataTable rejects duplicate names. So the error is
					' returned and FdExportEnd is raised before leaving.
					Try
						dt.Columns.Add(New DataColumn(nomeColonna, _searchResults.Columns(arColNascosti(lo)).DataType))
					Catch ex As Exception
						Dim result1 As String = Traduci("Nome di colonna duplicato") & CrLfDoppio() & Traduci("Modificare il nome o provare selezionando") & CrLf() & TraApici(Traduci("Nomi reali delle colonne"), "'", "'", True) & CrLfDoppio() & ex.Message
						If botOnlyConvert = False Then
							MsgBox_Fatto.[Error](ParentForm, result1, False)
						End If
						RaiseEvent FdExportEnd()
						Return result1
					End Try
				End If
			Next


			' With all fields, data columns missing from the list are appended after the list
			' columns, in data-table order.
			If frm.rdbCampiTutti.Checked Then
				lo = 0
				For Each oCol As System.Data.DataColumn In _searchResults.Columns
					If Array.IndexOf(arColNascosti, oCol.ColumnName) = -1 Then
						arColVisibili(lo) = oCol.ColumnName
						dt.Columns.Add(New DataColumn(oCol.ColumnName, oCol.DataType))
						lo = lo + 1
					End If
				Next
			End If

			' lf is the upper bound of each row array: every data column, every list column, or 0
			' when a single column is exported.
			If frm.rdbCampiTutti.Checked Then
				lf = _searchResults.Columns.Count - 1
			Else
				If frm.rdbCampiVisibili.Checked Then
					lf = arColNascosti.Length - 1
				Else
					lf = 0
				End If
			End If

			' Database order discards the layout built above and rebuilds every column with its
			' source name in FdSearchResults order. Emptying arColVisibili keeps the later
			' all-fields step from adding columns a second time.
			If frm.chkOrdinamentoColonneDaDatabase.Checked Then

				dt.Columns.Clear()

				ReDim arColVisibili(-1)
				ReDim arColNascosti(FdSearchResults.Columns.Count - 1)

				lf = FdSearchResults.Columns.Count - 1
				lo = 0

				For Each oCol As DataColumn In FdSearchResults.Columns
					arColNascosti(lo) = oCol.ColumnName
					dt.Columns.Add(New DataColumn(oCol.ColumnName, oCol.DataType))
					lo = lo + 1
				Next

			End If

			' Each row becomes an object array in the same order as dt's columns, and contaSp
			' points at the next free slot. In last-column mode only the matching value is
			' written, into slot 0.
			If frm.rdbTutteLeRighe.Checked Then
				Dim r As DataRow
				Dim contaSp As Integer
				Dim ar() As Object
				Dim s As String
				For lr As Integer = 0 To FdRowsCount - 1
					r = FdRowAt(lr)
					contaSp = 0
					ReDim ar(lf)
					For Each s In arColNascosti
						If frm.rdbCampiUltimaColonna.Checked Then
							If s = _ultimoNomeColonnaMouseDown Then
								ar(contaSp) = SostituzioneCampiExcel2010(frm, r(s))
								Exit For
							End If
						Else
							ar(contaSp) = SostituzioneCampiExcel2010(frm, r(s))
							contaSp = contaSp + 1
						End If
					Next
					If frm.rdbCampiTutti.Checked Then
						For Each s In arColVisibili
							ar(contaSp) = SostituzioneCampiExcel2010(frm, r(s))
							contaSp = contaSp + 1
						Next
					End If
					' dt has no primary key, so LoadDataRow appends a new row each time; True
					' marks it as unchanged.
					dt.LoadDataRow(ar, True)
				Next
			ElseIf frm.rdbSoloRigheSelezionate.Checked Then
				Dim rx As DataRow
				Dim contaSp As Integer
				Dim ar() As Object
				Dim s As String
				For lr As Integer = 0 To FdRowsCount - 1
					' Rows for which FdGetSelectedRowAt returns Nothing are skipped, so looping up
					' to FdRowsCount covers every selected row.
					rx = FdGetSelectedRowAt(lr)
					If Not rx Is Nothing Then
						contaSp = 0
						ReDim ar(lf)
						For Each s In arColNascosti
							If frm.rdbCampiUltimaColonna.Checked Then
								If s = _ultimoNomeColonnaMouseDown Then
									ar(contaSp) = SostituzioneCampiExcel2010(frm, rx(s))
									Exit For
								End If
							Else
								ar(contaSp) = SostituzioneCampiExcel2010(frm, rx(s))
								contaSp = contaSp + 1
							End If
						Next
						If frm.rdbCampiTutti.Checked Then
							For Each s In arColVisibili
								ar(contaSp) = SostituzioneCampiExcel2010(frm, rx(s))
								contaSp = contaSp + 1
							Next
						End If
						dt.LoadDataRow(ar, True)
					End If
				Next

			ElseIf frm.rdbSoloRigheNonSelezionate.Checked Then

				' A row counts as unselected when Array.IndexOf does not find that same DataRow
				' reference in the selected rows. The cost grows with rows times selected rows.
				Dim righe As DataRow() = Me.FdRows
				Dim rx As DataRow()
				Dim r As DataRow
				rx = Me.FdSelectedRows_Slow_DontUseRecursively
				For Each r In righe
					If Array.IndexOf(rx, r) = -1 Then

						Dim contaSp As Integer
						Dim ar() As Object
						Dim s As String
						contaSp = 0
						ReDim ar(lf)
						For Each s In arColNascosti
							If frm.rdbCampiUltimaColonna.Checked Then
								If s = _ultimoNomeColonnaMouseDown Then
									ar(contaSp) = SostituzioneCampiExcel2010(frm, r(s))
									Exit For
								End If
							Else
								ar(contaSp) = SostituzioneCampiExcel2010(frm, r(s))
								contaSp = contaSp + 1
							End If
						Next
						If frm.rdbCampiTutti.Checked Then
							For Each s In arColVisibili
								ar(contaSp) = SostituzioneCampiExcel2010(frm, r(s))
								contaSp = contaSp + 1
							Next
						End If
						dt.LoadDataRow(ar, True)
					End If
				Next
			End If

			'Si decide quale tipo di file generare

			If frm.rdbExcelVeloce.Checked Then
				' The writer returns the path it produced; the check below treats an empty string
				' or "-1" as no file.
				Dim cnv As New ConvertitoreXls()
				cnv.ShowExcelTableBorder = True
				percorsoCompletoFilleDestinazione = cnv.Convert(dt, frm.txtPath.Text, frm.txtFileName.Text, frm.chkPuntoDecimale.Checked)
				cnv = Nothing
			End If

			' Values were already XML-escaped by SostituzioneCampiExcel2010 while the rows were
			' filled. The path combined first is replaced by the one the writer returns.
			If frm.rdbExcelFormattato.Checked Then
				Dim arTableStr(0) As String
				arTableStr(0) = dt.TableName
				Dim ds As New DataSet
				ds.Tables.Add(dt)
				percorsoCompletoFilleDestinazione = System.IO.Path.Combine(frm.txtPath.Text, frm.txtFileName.Text)
				percorsoCompletoFilleDestinazione = FdEsportaDatasetClass.CreaFileXLSInFormatoXML(ds, frm.txtPath.Text, frm.txtFileName.Text, False, arTableStr,
																								frm.chkPuntoDecimale.Checked,
																								frm.chkImponiCalibri11.Checked,
																								frm.chkVisualizzaGliZeri.Checked,
																								frm.chkEstensioneXML.Checked,
																								Nothing)
			End If

			' The CSV writer is given a comma as the field separator.
			If frm.rdbCsv.Checked Then
				Dim cnv As New ConvertitoreCsv()
				percorsoCompletoFilleDestinazione = cnv.Convert(dt, frm.txtPath.Text, frm.txtFileName.Text, ",", False, True)
				cnv = Nothing
			End If

			If frm.rdbXml.Checked Then
				' ".Xml" is appended unless the name already ends with .xml in any case. A
				' separator is added only when the folder lacks a trailing slash or backslash.
				If Not frm.txtFileName.Text.ToUpper.EndsWith(".XML") Then frm.txtFileName.Text &= ".Xml"
				If frm.txtPath.Text.EndsWith("\") Or frm.txtPath.Text.EndsWith("/") Then
					percorsoCompletoFilleDestinazione = frm.txtPath.Text & frm.txtFileName.Text
				Else
					percorsoCompletoFilleDestinazione = frm.txtPath.Text & "\" & frm.txtFileName.Text
				End If
				If CheckEsistenzaFile.PossoScrivere(percorsoCompletoFilleDestinazione) = True Then
					Dim ds As New DataSet
					ds.Tables.Add(dt)
					ds.WriteXml(percorsoCompletoFilleDestinazione)
					ds.Dispose()
					ds = Nothing
				End If
			End If

			' dt is disposed here whether or not it was added to a DataSet above.
			dt.Dispose()
			dt = Nothing

			' The produced file is opened with its associated application only when the option is
			' checked.
			If percorsoCompletoFilleDestinazione <> "" And percorsoCompletoFilleDestinazione <> "-1" Then
				If frm.chkLancioApplicazioneAssociata.Checked Then
					Common.Base.FdShellOpen(percorsoCompletoFilleDestinazione)
				End If
			End If

		End If

		' The form is disposed in both modes, including a form the caller passed in.
		If frm IsNot Nothing = True AndAlso frm.IsDisposed = False Then
			RemoveHandler frm.FdReportActivated, AddressOf FdReportActivatedPropagazione
			frm.Dispose()
			frm = Nothing
		End If

		RaiseEvent FdExportEnd()
		Return "OK"

	End Function


	''' <summary>
	''' Escapes &amp;, &lt; and &gt; only when formatted Excel is chosen. &amp; goes first so the
	''' entities produced afterwards are not escaped again: "A&lt;B &amp; C" becomes "A&amp;lt;B
	''' &amp;amp; C". A value without these characters keeps its original type; one that contains
	''' them becomes a String.
	''' </summary>
	Private Function SostituzioneCampiExcel2010(ByVal frm As FdExportForm, ByVal oggetto As Object) As Object
		'SOLO per il caso Excel formattato
		If frm.rdbExcelFormattato.Checked Then
			If oggetto.ToString.IndexOf("&") <> -1 Then
				oggetto = oggetto.ToString.Replace("&", "&amp;")
			End If
			If oggetto.ToString.IndexOf("<") <> -1 Then
				oggetto = oggetto.ToString.Replace("<", "&lt;")
			End If
			If oggetto.ToString.IndexOf(">") <> -1 Then
				oggetto = oggetto.ToString.Replace(">", "&gt;")
			End If
		End If
		Return oggetto
	End Function

	Public Sub FdUnselectAll()
		Me.FdSelectItem(-1)
	End Sub


	''' <summary>
	''' With an absolute position, the index is checked against the list items and returned
	''' unchanged. Otherwise it is a position among the selected items: with selected indices {3,
	''' 7}, index 1 gives 7. Past the end, the result is -1.
	''' </summary>
	Private Function FdGetRealRowPosition(ByVal rowIndex As Integer, ByVal absolutePositionOnRowSet As Boolean) As Integer
		If absolutePositionOnRowSet = True Then
			If rowIndex > lsvSearchResults.Items.Count - 1 Then
				Return -1
			Else
				Return rowIndex
			End If
		Else
			If rowIndex > lsvSearchResults.SelectedIndices.Count - 1 Then
				Return -1
			Else
				Return lsvSearchResults.SelectedIndices(rowIndex)
			End If
		End If
	End Function


	Public Sub FdUnselectRow(ByVal rowIndex As Integer, Optional ByVal absolutePositionOnRowSet As Boolean = False)
		Dim realRowPosition As Integer = FdGetRealRowPosition(rowIndex, absolutePositionOnRowSet)
		If realRowPosition = -1 Then Exit Sub
		lsvSearchResults.Items(realRowPosition).Selected = False
	End Sub


	''' <summary>
	''' All positions are resolved before any row is unselected. Unselecting changes
	''' SelectedIndices, and relative indexes would otherwise refer to a shrinking selection.
	''' Invalid indexes are dropped, and a Nothing array does nothing.
	''' </summary>
	Public Sub FdUnselectRows(ByVal rowIndexes As Integer(), Optional ByVal absolutePositionOnRowSet As Boolean = False)
		Dim realRowPosition As Integer
		Dim safeIndexes(-1) As Integer
		Dim safeIndexesCount As Integer = 0
		If rowIndexes Is Nothing = False Then
			For i As Integer = 0 To rowIndexes.Length - 1
				realRowPosition = FdGetRealRowPosition(rowIndexes(i), absolutePositionOnRowSet)
				If realRowPosition <> -1 Then
					ReDim Preserve safeIndexes(safeIndexesCount)
					safeIndexes(safeIndexesCount) = realRowPosition
					safeIndexesCount += 1
				End If
			Next
			For i As Integer = 0 To safeIndexes.Length - 1
				lsvSearchResults.Items(safeIndexes(i)).Selected = False
			Next
		End If
	End Sub

	''' <summary>
	''' The flag is cleared, then focus leaves the list so that pending search-field validation
	''' runs. If validation set the flag again, the click is ignored.
	''' </summary>
	Private Sub tlbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick
		Common.Base.searchControlErroriDuranteValidateCampiDiRicerca = False

		btnPerTogliereIlFocusDalListView.Focus()    ''Appena si punta col mouse su questo btn va via il focus

		If Vellelio.UI.Common.Base.searchControlErroriDuranteValidateCampiDiRicerca = True Then
			Exit Sub
		End If

		' The configuration is refreshed before every toolbar action.
		FdUpdateConfiguration()

		If CBool(e.Button Is tbbSearch) Then
			RaiseEvent FdSearchBeginFromCntSearch(Me, EventArgs.Empty)
			FdPerformSearch(_singleRecordAutoModified, False)

		ElseIf e.Button Is tbbModify Then
			FdModify()

		ElseIf e.Button Is tbbVisualize Then
			FdVisualize()

		ElseIf e.Button Is tbbNew Then
			FdNew()

		ElseIf e.Button Is tbbDelete Then
			FdDelete()

		ElseIf e.Button Is tbbDuplicate Then
			FdDuplicate()

		ElseIf e.Button Is tbbCancel Then
			RaiseEvent FdCancelRequested(sender, e)

		ElseIf e.Button Is tbbConfirm Then
			RaiseEvent FdConfirmRequested(sender, e)

		ElseIf e.Button Is tbbClearFields Then
			FdClearFields()

		ElseIf e.Button Is tbbExport Then
			' Passing Nothing selects the interactive path with the settings dialog.
			FdExport(Nothing)

		ElseIf e.Button Is tbbCustomAction Then
			RaiseEvent FdCustomActionRequested(sender, e)

		ElseIf e.Button Is tbbSettings Then
			mniSettingsColumns_Click(sender, e)
		End If

	End Sub


	''' <summary>
	''' Record actions are enabled only when exactly one row is selected, and only for features the
	''' control allows. The SQL items are disabled when there is no database, but this handler never
	''' enables them.
	''' </summary>
	Private Sub cmnRecords_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles cmnRecords.Popup

		If FdAllowDuplicate Then mniRecordDuplicate.Enabled = CBool(lsvSearchResults.SelectedItems.Count = 1)
		If FdAllowModify Then mniRecordModify.Enabled = CBool(lsvSearchResults.SelectedItems.Count = 1)
		If FdAllowVisualize And Not FdAllowVisualizeWithoutToolButton Then mniRecordVisualize.Enabled = CBool(lsvSearchResults.SelectedItems.Count = 1)
		If FdAllowShowFields Then
			mniRecordShowFields.Enabled = CBool(lsvSearchResults.SelectedItems.Count = 1)
			mniRecordShowAllFields.Enabled = CBool(lsvSearchResults.SelectedItems.Count = 1)
		End If
		If FdAllowHistoryVisualization Then mniShowHistory.Enabled = (_isHistoryVisualizationEnabled AndAlso CBool(lsvSearchResults.SelectedItems.Count = 1))

		If FdDatabase Is Nothing Then
			mniShowSQLCommand.Enabled = False
			mniVisualizzaComandoSQL.Enabled = False
		End If

		RaiseEvent FdItemsContextMenuPopup(Me, New FdRowContextMenuPopupEventArgs(CType(sender, ContextMenu)))

	End Sub

	''' <summary>
	''' Only a single selected row counts. When the double-click shortcut for modify is on, FdModify
	''' runs and FdRowDoubleClick is not raised.
	''' </summary>
	Private Sub lsvSearchResults_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSearchResults.DoubleClick
		If lsvSearchResults.SelectedItems.Count <> 1 Then Exit Sub
		FdUpdateConfiguration()

		If FdAllowModify And FdDoubleClickShortCutModify Then
			FdModify()
			Exit Sub
		End If

		RaiseEvent FdRowDoubleClick(sender, New FdRowClickEventArgs(FdSelectedRowAt(0), _ultimaRigaMouseMove, _ultimaColonnaMouseMove, _ultimoNomeColonnaMouseMove))

	End Sub


	''' <summary>
	''' The event raised depends on the button stored in ultimoClick. Right and middle get their own
	''' events, and any other value raises FdRowClick, all carrying the last mouse-move row and
	''' column.
	''' </summary>
	Private Sub lsvSearchResults_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles lsvSearchResults.Click

		If lsvSearchResults.SelectedItems.Count = 0 Then Exit Sub

		If ultimoClick = ButtonClickEnum.Right Then
			RaiseEvent FdRowClickRight(sender, New FdRowClickEventArgs(FdSelectedRowAt(0), _ultimaRigaMouseMove, _ultimaColonnaMouseMove, _ultimoNomeColonnaMouseMove))
		ElseIf ultimoClick = ButtonClickEnum.Middle Then
			RaiseEvent FdRowClickMiddle(sender, New FdRowClickEventArgs(FdSelectedRowAt(0), _ultimaRigaMouseMove, _ultimaColonnaMouseMove, _ultimoNomeColonnaMouseMove))
		Else
			Debug.WriteLine(_ultimaRigaMouseMove & " , " & _ultimaColonnaMouseMove & " , " & _ultimoNomeColonnaMouseMove)
			RaiseEvent FdRowClick(sender, New FdRowClickEventArgs(FdSelectedRowAt(0), _ultimaRigaMouseMove, _ultimaColonnaMouseMove, _ultimoNomeColonnaMouseMove))
		End If

	End Sub


End Class
