Imports System.ComponentModel

Partial Public Class FdSearchControl
	Inherits System.Windows.Forms.UserControl

#Region "Proprieta'"

#Region "FdSelectedRows"
	''' <summary>
	''' Evidenzia in lista solo i record come passati. Questi solo esistere, altrimenti l'evidenziazione non ha effetto
	''' </summary>
	<Browsable(False)> _
	Public Property FdSelectedRows_Slow_DontUseRecursively() As DataRow()
		Get
			' Returns an empty array, not Nothing, when no item is selected.
			If lsvSearchResults.SelectedItems.Count = 0 Then Return New DataRow() {}
			Dim ret(lsvSearchResults.SelectedItems.Count - 1) As DataRow
			For count As Int32 = 0 To lsvSearchResults.SelectedItems.Count - 1
				' Each list item carries its DataRow in Tag. The array follows the order of
				' SelectedItems.
				ret(count) = CType(lsvSearchResults.SelectedItems(count).Tag, DataRow)
			Next
			Return ret
		End Get
		Set(ByVal value As DataRow())
			' In the designer, assignments are ignored.
			If Me.DesignMode Then Exit Property
			' Nothing or an empty array leaves the current selection as it is. It does not clear
			' it.
			If value Is Nothing OrElse value.Length = 0 Then Exit Property
			' Only the first row's table is checked. Rows from a table other than the one shown
			' change nothing.
			If value(0).Table.TableName <> FdTableName_Visualization Then Exit Property
			'estrare il Datatable

			' QUICK DIRTY STUFF (COMPLETELY SLOW!)
			Dim tb As DataTable = value(0).Table.Clone
			' The passed rows are loaded into a clone of their table so that the clone's primary
			' key lets Rows.Find look them up. LoadDataRow updates a row whose key repeats instead
			' of adding it.
			For i As Integer = 0 To value.Length - 1
				tb.LoadDataRow(value(i).ItemArray, True)
			Next
			' Quick dirty stuff

			Dim PkLen As Integer = tb.PrimaryKey.Length
			' Without a primary key no row can be matched, so the selection stays unchanged.
			If PkLen = 0 Then Exit Property
			' One buffer of key values is reused for every list item.
			Dim pkv(PkLen - 1) As Object
			' Repainting is held while each item's selection changes, then released by EndUpdate.
			lsvSearchResults.BeginUpdate()
			Dim row As DataRow
			' Every item is visited: matching items are selected and all others deselected, so the
			' passed set becomes the whole selection. With 1000 items this runs 1000 lookups.
			For i As Integer = 0 To lsvSearchResults.Items.Count - 1
				row = CType(lsvSearchResults.Items(i).Tag, DataRow)
				For c As Integer = 0 To PkLen - 1
					' Key values are read by column name from the item's own row, so the shown
					' rows must carry columns with the key's names.
					pkv(c) = row(tb.PrimaryKey(c).ColumnName)
				Next
				If Not tb.Rows.Find(pkv) Is Nothing Then
					lsvSearchResults.Items(i).Selected = True
				Else
					lsvSearchResults.Items(i).Selected = False
				End If
			Next
			lsvSearchResults.EndUpdate()
			' The clone is used only for matching and is disposed once every item has been
			' visited.
			tb.Dispose()
			tb = Nothing
		End Set
	End Property
#End Region
#Region "FdRows(Index)"
	Public ReadOnly Property FdRowAt(ByVal index As Integer) As DataRow
		Get
			' Starts as Nothing, so an empty list or an index outside the items returns Nothing
			' instead of throwing. For example, index 3 with 3 items gives Nothing.
			FdRowAt = Nothing
			If lsvSearchResults.Items.Count <= 0 Then Exit Property
			If index >= 0 AndAlso index < lsvSearchResults.Items.Count Then
				Return CType(lsvSearchResults.Items(index).Tag, DataRow)
			End If
		End Get
	End Property
#End Region
#Region "FdRowsCount"
	<Browsable(False)> Public ReadOnly Property FdRowsCount() As Integer
		Get
			' Counts the items in the result list.
			Return lsvSearchResults.Items.Count
		End Get
	End Property
#End Region
#Region "FdRows"
	<Browsable(False)> Public ReadOnly Property FdRows As DataRow()
		Get
			' Like the selected-rows getter, but over all items in list order. An empty list gives
			' an empty array.
			If lsvSearchResults.Items.Count = 0 Then Return New DataRow() {}
			Dim ret(lsvSearchResults.Items.Count - 1) As DataRow
			For count As Int32 = 0 To lsvSearchResults.Items.Count - 1
				ret(count) = CType(lsvSearchResults.Items(count).Tag, DataRow)
			Next
			Return ret
		End Get
	End Property
#End Region
#Region "FdRecordEditorForm"
	<Browsable(False)> Public ReadOnly Property FdRecordEditorForm() As FdEditorBaseForm
		Get
			' While a type name is set, every read calls FdCreateRecordEditorForm first. With an
			' empty name, the stored form is returned as it is, possibly Nothing.
			If _recordEditorFormFullTypeName <> String.Empty Then FdCreateRecordEditorForm()
			Return _recordEditorForm
		End Get
	End Property
#End Region
#Region "FdRecordEditorFormFullTypeName"
	<Browsable(False)> Public Property FdRecordEditorFormFullTypeName() As String
		Get
			Return _recordEditorFormFullTypeName
		End Get
		Set(ByVal value As String)
			' Setting the name does not create the form. That happens at the next read of
			' FdRecordEditorForm.
			_recordEditorFormFullTypeName = value
		End Set
	End Property
#End Region
#Region "FdConfiguration"
	<Browsable(False)> Public Property FdConfiguration() As FdSearchConfiguration
		Get
			' The configuration is created lazily. In VellelioDesignMode none is created and the
			' getter returns Nothing.
			If _config Is Nothing Then
				If Not VellelioDesignMode Then
					' A freshly built default configuration counts as a first visualization.
					' _showAllColumnsAtStart becomes True if any of the three
					' show-all-columns-at-first-visualization options is set.
					_config = New FdSearchConfiguration
					' Reimposta la variabile chiave ShowAllColumns
					_showAllColumnsAtStart = _showAllColumnsAtFirstVisualization Or _showAllColumnsAtFirstVisualizationAdaptedInWidth Or _showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader
				End If
			End If
			Return _config
		End Get
		Set(ByVal value As FdSearchConfiguration)
			_config = value
			' A saved layout is no first visualization, even when the getter (a resize in the designer's
			' code) made a default configuration before it and so asked to show all columns.
			If value IsNot Nothing AndAlso value.ColumnConfigs.Count > 0 Then _showAllColumnsAtStart = False
			' Every assignment refreshes the control through FdRefresh(False).
			FdRefresh(False)
		End Set
	End Property
#End Region
#End Region

#Region "Proprieta' default in shadow"

#Region "FdRecordEditorFormOpenMode"
	<Category("Vellelio"), Description("Indica in quale modo aprire la form di editazione dei record")> _
	Public Property FdRecordEditorFormOpenMode() As FdEditorBaseForm.OpenMode
		Get
			Return _recordEditorFormOpenMode
		End Get
		Set(ByVal value As FdEditorBaseForm.OpenMode)
			_recordEditorFormOpenMode = value
		End Set
	End Property
#End Region
#Region "FdAllowNew"
	<Category("Vellelio"), Description("Abilita la creazione di nuovi record")> _
	Public Property FdAllowNew() As Boolean
		Get
			' Outside the designer this reports False whenever no editor form type name is set.
			' The stored flag is kept and is reported again once a type name is set.
			If Not (DesignMode OrElse _recordEditorFormFullTypeName <> String.Empty) Then Return False
			Return _allowNew
		End Get
		Set(ByVal value As Boolean)
			_allowNew = value
			' The toolbar button follows the stored flag directly, without the editor-form
			' condition of the getter.
			tbbNew.Visible = _allowNew
		End Set
	End Property
#End Region
#Region "FdAllowSettingsChange"
	<Category("Vellelio"), Description("Abilita la modifica delle impostazioni")> _
	Public Property FdAllowSettingsChange() As Boolean
		Get
			Return _allowSettingsChange
		End Get
		Set(ByVal value As Boolean)
			_allowSettingsChange = value
			' The settings button follows the flag at once.
			tbbSettings.Visible = _allowSettingsChange
		End Set
	End Property
#End Region
#Region "FdAllowDuplicate"
	<Category("Vellelio"), Description("Abilita la duplicazione dei record")> _
	Public Property FdAllowDuplicate() As Boolean
		Get
			' Same editor-form condition as FdAllowNew.
			If Not (DesignMode OrElse _recordEditorFormFullTypeName <> String.Empty) Then Return False
			Return _allowDuplicate
		End Get
		Set(ByVal value As Boolean)
			_allowDuplicate = value
			tbbDuplicate.Visible = _allowDuplicate
			' Both the toolbar button and the context menu item follow the flag.
			mniRecordDuplicate.Enabled = _allowDuplicate
		End Set
	End Property
#End Region
#Region "FdAllowModify"
	<Category("Vellelio"), Description("Abilita la modifica dei record")> _
	Public Property FdAllowModify() As Boolean
		Get
			If Not (DesignMode OrElse _recordEditorFormFullTypeName <> String.Empty) Then Return False
			Return _allowModify
		End Get
		Set(ByVal value As Boolean)
			_allowModify = value
			tbbModify.Visible = _allowModify
			' The toolbar button and the menu item follow the stored flag, not the getter's
			' result.
			mniRecordModify.Enabled = _allowModify
		End Set
	End Property
#End Region
#Region "FdallowDelete"
	<Category("Vellelio"), Description("Abilita la cancellazione dei record")> _
	Public Property FdAllowDelete() As Boolean
		Get
			' Unlike new, duplicate, modify and visualize, delete does not depend on an editor
			' form type name.
			Return _allowDelete
		End Get
		Set(ByVal value As Boolean)
			_allowDelete = value
			tbbDelete.Visible = _allowDelete
			mniRecordDelete.Enabled = _allowDelete
		End Set
	End Property
#End Region
#Region "FdAllowVisualize"
	<Category("Vellelio"), Description("Abilita la visualizzazione dei record")> _
	Public Property FdAllowVisualize() As Boolean
		Get
			If Not (DesignMode OrElse _recordEditorFormFullTypeName <> String.Empty) Then Return False
			' Same editor-form condition as FdAllowNew.
			Return _allowVisualize
		End Get
		Set(ByVal value As Boolean)
			_allowVisualize = value
			tbbVisualize.Visible = _allowVisualize
			mniRecordVisualize.Enabled = _allowVisualize
		End Set
	End Property
#End Region
#Region "FdAllowVisualizeWithoutToolButton"
	Public Property FdAllowVisualizeWithoutToolButton() As Boolean
		Get
			' Same editor-form condition as FdAllowVisualize, but no toolbar button or menu item
			' is tied to this flag.
			If Not (DesignMode OrElse _recordEditorFormFullTypeName <> String.Empty) Then Return False
			Return _allowVisualizeWithoutToolButton
		End Get
		Set(ByVal value As Boolean)
			_allowVisualizeWithoutToolButton = value
		End Set
	End Property
#End Region
#Region "FdAllowVisualizeDataFromDatabase"
	Public Property FdAllowVisualizeDataFromDatabase() As Boolean
		Get
			' Same editor-form condition, with no toolbar item tied to it.
			If Not (DesignMode OrElse _recordEditorFormFullTypeName <> String.Empty) Then Return False
			Return _allowVisualizeDataFromDatabase
		End Get
		Set(ByVal value As Boolean)
			_allowVisualizeDataFromDatabase = value
		End Set
	End Property
#End Region
#Region "FdDisableModifyIfCriteriaHasBeenModifiedAfterSearch"
	<Category("Vellelio"), DefaultValue(True), Description("Disabilita 'Modifica' se i campi di ricerca o il massimo numero di record sono stati modificati dopo l'ultimo 'Cerca'")> _
	Public Property FdDisableModifyIfCriteriaHasBeenModifiedAfterSearch() As Boolean
		Get
			Return _disableModifyIfCriteriaHasBeenModifiedAfterSearch
		End Get
		Set(ByVal value As Boolean)
			' Only stored. Nothing in the control changes at assignment.
			_disableModifyIfCriteriaHasBeenModifiedAfterSearch = value
		End Set
	End Property
#End Region
#Region "FdAllowSelectAll"
	<Category("Vellelio"), Description("Abilita seleziona tutto")> _
	Public Property FdAllowSelectAll() As Boolean
		Get
			Return _allowSelectAll
		End Get
		Set(ByVal value As Boolean)
			_allowSelectAll = value
		End Set
	End Property
#End Region
#Region "FdAllowShowFields"
	<Category("Vellelio"), Description("Abilita visualizza campi")> _
	Public Property FdAllowShowFields() As Boolean
		Get
			Return _allowShowFields
		End Get
		Set(ByVal value As Boolean)
			_allowShowFields = value
			' Refreshes the control at once so the search fields follow the flag.
			FdRefresh(False)
		End Set
	End Property
#End Region
#Region "FdFieldsSearchCaseSensitive"
	<Category("Vellelio"), DefaultValue(True), Description("Permette la gestione case sensitive nel campi di ricerca")> _
	Public Property FdFieldsSearchCaseSensitive() As Boolean
		Get
			Return _fieldsSearchSensitive
		End Get
		Set(ByVal value As Boolean)
			' Only stored; the backing field is _fieldsSearchSensitive.
			_fieldsSearchSensitive = value
		End Set
	End Property
#End Region
#Region "FdSelectLastRecordModified"
	<Category("Vellelio"), Description("Riseleziona l'ultimo record modificato")> _
	Public Property FdSelectLastRecordModified() As Boolean
		Get
			Return _selectLastRecordModified
		End Get
		Set(ByVal value As Boolean)
			_selectLastRecordModified = value
		End Set
	End Property
#End Region
#Region "FdEditorFormAggiornaCheckBox(Enabled, Visible, Checked)"
	<Category("Vellelio"), Description("Nella editor form CheckBox 'Aggiorna' Checked")> _
	Public Property FdEditorFormAggiornaCheckBoxChecked() As Boolean
		Get
			Return _editorFormAggiornaCheckBoxChecked
		End Get
		Set(ByVal value As Boolean)
			_editorFormAggiornaCheckBoxChecked = value
		End Set
	End Property
	<Category("Vellelio"), Description("Nella editor form CheckBox 'Aggiorna' Enabled")> _
	Public Property FdEditorFormAggiornaCheckBoxEnabled() As Boolean
		Get
			Return _editorFormAggiornaCheckBoxEnabled
		End Get
		Set(ByVal value As Boolean)
			' The three editor-form Aggiorna flags are only stored here. Nothing on this control
			' changes when they are set.
			_editorFormAggiornaCheckBoxEnabled = value
		End Set
	End Property
	<Category("Vellelio"), Description("Nella editor form CheckBox 'Aggiorna' Visible")> _
	Public Property FdEditorFormAggiornaCheckBoxVisible() As Boolean
		Get
			Return _editorFormAggiornaCheckBoxVisible
		End Get
		Set(ByVal value As Boolean)
			_editorFormAggiornaCheckBoxVisible = value
		End Set
	End Property
#End Region
#Region "FdEditorFormConfirmCommit"
	<Category("Vellelio"), Description("Nella editor form chiede conferma")> _
	Public Property FdEditorFormConfirmCommit() As Boolean
		Get
			Return _editorFormConfirmCommit
		End Get
		Set(ByVal value As Boolean)
			_editorFormConfirmCommit = value
		End Set
	End Property
#End Region
#Region "FdDoubleClickShortCutModify (Doppio click entra automaticamente in modifica)"
	<Category("Vellelio"), Description("Doppio click entra automaticamente in modifica")> _
	Public Property FdDoubleClickShortCutModify() As Boolean
		Get
			Return _doubleClickShortCutModify
		End Get
		Set(ByVal value As Boolean)
			_doubleClickShortCutModify = value
		End Set
	End Property
#End Region
#Region "FdAllowSearch"
	<Category("Vellelio"), Description("Abilita la ricerca dei record")> _
	Public Property FdAllowSearch() As Boolean
		Get
			Return _allowSearch
		End Get
		Set(ByVal value As Boolean)
			_allowSearch = value
			' The search button follows the flag at once.
			tbbSearch.Visible = _allowSearch
		End Set
	End Property
#End Region
#Region "FdAllowExport"
	<Category("Vellelio"), Description("Abilita l'esportazione su file")> _
	Public Property FdAllowExport() As Boolean
		Get
			Return _allowExport
		End Get
		Set(ByVal value As Boolean)
			_allowExport = value
			' The export button follows this flag. FdShowExportButton does not touch it.
			tbbExport.Visible = _allowExport

		End Set
	End Property
#End Region
#Region "FdAllowCustomAction"
	<Category("Vellelio"), Description("Abilita l'esecuzione di azioni personalizzate")> _
	Public Property FdAllowCustomAction() As Boolean
		Get
			Return _allowCustomAction
		End Get
		Set(ByVal value As Boolean)
			_allowCustomAction = value
			' The custom action button follows the flag at once.
			tbbCustomAction.Visible = _allowCustomAction
		End Set
	End Property
#End Region
#Region "FdAllowColumnsSelection"
	<Category("Vellelio"), Description("Abilita la selezione delle colonne da mostrare")> _
	Public Property FdAllowColumnsSelection() As Boolean
		Get
			Return _allowColumnsSelection
		End Get
		Set(ByVal value As Boolean)
			' Only stored. Unlike FdAllowSearch, no toolbar item changes at assignment.
			_allowColumnsSelection = value
		End Set
	End Property
#End Region
#Region "FdAllowFieldsSelection"
	<Category("Vellelio"), Description("Abilita la selezione dei campi di ricerca da mostrare")> _
	Public Property FdAllowFieldsSelection() As Boolean
		Get
			Return _allowFieldsSelection
		End Get
		Set(ByVal value As Boolean)
			_allowFieldsSelection = value
		End Set
	End Property
#End Region
#Region "FdAllowSortSelection"
	<Category("Vellelio"), Description("Abilita la selezione dell'ordinamento")> _
	Public Property FdAllowSortSelection() As Boolean
		Get
			Return _allowSortSelection
		End Get
		Set(ByVal value As Boolean)
			_allowSortSelection = value
		End Set
	End Property
#End Region
#Region "FdAllowColumnsHeaderClickable"
	<Category("Vellelio"), Description("Abilita l'ordinamento delle righe con click sull'intestazione della colonna")> _
	Public Property FdAllowColumnsHeaderClickable() As Boolean
		Get
			Return _allowColumnsHeaderClickable
		End Get
		Set(ByVal value As Boolean)
			_allowColumnsHeaderClickable = value
			' The header style decides whether column header clicks are raised at all.
			If value Then
				lsvSearchResults.HeaderStyle = ColumnHeaderStyle.Clickable
			Else
				lsvSearchResults.HeaderStyle = ColumnHeaderStyle.Nonclickable
			End If
		End Set
	End Property
#End Region
#Region "FdLastRowIntoView"
	<Category("Vellelio"), Description("Rende visibile l'ultima riga")> _
	Public Property FdLastRowIntoView() As Boolean
		Get
			Return _lastRowIntoView
		End Get
		Set(ByVal value As Boolean)
			_lastRowIntoView = value
		End Set
	End Property
#End Region
#Region "FdAllowQueryMaxSelection"
	<Category("Vellelio"), Description("Abilita la possibilità di cambiare il numero massimo di record per la ricerca")> _
	Public Property FdAllowQueryMaxSelection() As Boolean
		Get
			Return _allowQueryMaxSelection
		End Get
		Set(ByVal value As Boolean)
			_allowQueryMaxSelection = value
		End Set
	End Property
#End Region
#Region "FdMaxSelectionEnforce"
	<Category("Vellelio"), Description("Impone da programma il numero massimo di record per la ricerca")> _
	Public Property FdMaxSelectionEnforce() As Integer
		Get
			Return _maxSelectionEnforce
		End Get
		Set(ByVal value As Integer)
			' Stored as given. No range check is made here.
			_maxSelectionEnforce = value
		End Set
	End Property
#End Region
#Region "FdAllowRefreshAutomatic"
	<Category("Vellelio"), Description("Abilita la possibilità di impostare l'aggiornamento automatico")> _
	Public Property FdAllowRefreshAutomatic() As Boolean
		Get
			Return _allowRefreshAutomatic
		End Get
		Set(ByVal value As Boolean)
			' Only stored; no toolbar item changes at assignment.
			_allowRefreshAutomatic = value
		End Set
	End Property
#End Region
#Region "FdAllowFontSelection"
	<Category("Vellelio"), Description("Abilita la possibilità di cambiare il carattere utilizzato nei risultati di ricerca")> _
	Public Property FdAllowFontSelection() As Boolean
		Get
			Return _allowFontSelection
		End Get
		Set(ByVal value As Boolean)
			_allowFontSelection = value
		End Set
	End Property
#End Region
#Region "FdAllowSaveOnExit"
	<Category("Vellelio"), Description("Abilita la possibilità di salvare le impostazioni all'uscita")> _
	Public Property FdAllowSaveOnExit() As Boolean
		Get
			Return _allowSaveOnExit
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_allowSaveOnExit = value
		End Set
	End Property
#End Region
#Region "FdAllowFindOnStart"
	<Category("Vellelio"), Description("Abilita la possibilità di premere il tasto cerca in automatico all'entrata")> _
	Public Property FdAllowFindOnStart() As Boolean
		Get
			Return _allowFindOnStart
		End Get
		Set(ByVal value As Boolean)
			_allowFindOnStart = value
		End Set
	End Property
#End Region
#Region "FdAllowSetExportInfo"
	<Category("Vellelio"), Description("Abilita la possibilità di impostare i suggerimenti per l'esportazione"), DefaultValue(True)> _
	Public Property FdAllowSetExportInfo() As Boolean
		Get
			Return _allowSetExportInfo
		End Get
		Set(ByVal value As Boolean)
			_allowSetExportInfo = value
		End Set
	End Property
#End Region
#Region "FdShowCancelButton (RM80-1191) 29/07/2010"
	<Category("Vellelio"), Description("Mostra il pulsante per annulla")> _
	Public Property FdShowCancelButton() As Boolean
		Get
			Return _showCancelButton
		End Get
		Set(ByVal value As Boolean)
			_showCancelButton = value
			' The cancel button follows the flag at once.
			tbbCancel.Visible = _showCancelButton
		End Set
	End Property
#End Region
#Region "FdShowConfirmButton (RM80-1191) 29/07/2010"
	<Category("Vellelio"), Description("Mostra il pulsante per confermare")> _
	Public Property FdShowConfirmButton() As Boolean
		Get
			Return _showConfirmButton
		End Get
		Set(ByVal value As Boolean)
			_showConfirmButton = value
			' The confirm button follows the flag at once.
			tbbConfirm.Visible = _showConfirmButton
		End Set
	End Property
#End Region
#Region "FdColumnsToShowAtFirstVisualization"
	''' <summary>
	''' Array di colonne (formato Tabella.Colonna, oppure Colonna), da usare per
	''' determinare quali colonne mostrare alla prima visualizzazione del controllo.
	''' </summary>
	<Browsable(False)> _
	Public Property FdColumnsToShowAtFirstVisualization() As String()
		Get
			Return _columnsToShowAtFirstVisualization
		End Get
		Set(ByVal value As String())
			' Stored as given. Entries may be "Table.Column" or just "Column".
			_columnsToShowAtFirstVisualization = value
		End Set
	End Property
#End Region
#Region "FdShowAllColumnsAtFirstVisualization (RM80-1191) 03/08/2010"
	<DefaultValue(False), Category("Vellelio"), Description("Mostra tutte le colonne alla prima visualizzazione del controllo")> _
	Public Property FdShowAllColumnsAtFirstVisualization() As Boolean
		Get
			Return _showAllColumnsAtFirstVisualization
		End Get
		Set(ByVal value As Boolean)
			' The three first-visualization flags are only stored. They take effect when the
			' FdConfiguration getter builds a default configuration, so they must be set before
			' that getter first runs.
			_showAllColumnsAtFirstVisualization = value
		End Set
	End Property
#End Region
#Region "FdShowAllColumnsAtFirstVisualizationAdaptedInWidth (RM80-1191) 03/08/2010"
	<Category("Vellelio"), Description("Mostra tutte le colonne alla prima visualizzazione del controllo adattate alla larghezza dei dati"), DefaultValue(False)> _
	Public Property FdShowAllColumnsAtFirstVisualizationAdaptedInWidth() As Boolean
		Get
			Return _showAllColumnsAtFirstVisualizationAdaptedInWidth
		End Get
		Set(ByVal value As Boolean)
			_showAllColumnsAtFirstVisualizationAdaptedInWidth = value
		End Set
	End Property
#End Region
#Region "FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader (RM80-1191) 03/08/2010"
	<Category("Vellelio"), Description("Mostra tutte le colonne alla prima visualizzazione del controllo adattate alla larghezza dell'intestazione"), DefaultValue(False)> _
	Public Property FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader() As Boolean
		Get
			Return _showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader
		End Get
		Set(ByVal value As Boolean)
			_showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = value
		End Set
	End Property
#End Region
#Region "FdShowAllColumnsAlways (RM80-1191) 03/08/2010"
	<Category("Vellelio"), Description("Forza la visualizzazione di tutte le colonne, senza tener conto della configurazione"), DefaultValue(False)> _
	Public Property FdShowAllColumnsAlways() As Boolean
		Get
			Return _showAllColumnsAlways
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_showAllColumnsAlways = value
		End Set
	End Property
#End Region
#Region "FdShowWaitOnSearch (RM81-1234) 28/02/2011"
	<Category("Vellelio"), Description("Mostra la form di attesa durante la fase di ricerca")> _
	Public Property FdShowWaitOnSearch() As Boolean
		Get
			Return _showWaitOnSearch
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_showWaitOnSearch = value
		End Set
	End Property
#End Region
#Region "FdShowTouchKeyboardOnSearchFields"
	''' <summary>
	''' Attiva le tastiere per touch sulle shortcut da ricerca
	''' </summary>
	<Category("Vellelio"), Description("Attiva le tastiere per touch sui campi di ricerca")> _
	Public Property FdShowTouchKeyboardOnSearchFields() As Boolean
		Get
			Return _showTouchKeyboardOnSearchFields
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_showTouchKeyboardOnSearchFields = value
		End Set
	End Property
#End Region
#Region "Usa gli attributi della riga per ogni colonna (Es.: riga in grassetto, seconda colonna in corsivo..ecc.)"
	<Category("Vellelio"), Description("Usa gli attributi della riga per ogni colonna")> _
	Public Property FdUseItemStyleForSubItems() As Boolean
		Get
			Return _useItemStyleForSubItems
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_useItemStyleForSubItems = value
		End Set
	End Property
#End Region
	<Category("Vellelio"), Description("Testo in alto a destra")> _
	Public Property FdTestoInAltoADestraTesto() As String
		Get
			Return _testoInAltoADestraTesto
		End Get
		Set(ByVal value As String)
			' The label shows the text at once, and the field keeps it for the getter.
			lblTestoInAltoADestra.Text = value
			_testoInAltoADestraTesto = value
		End Set
	End Property
	<Category("Vellelio"), Description("Colore del testo in alto a destra")> _
	Public Property FdTestoInAltoADestraColore() As System.Drawing.Color
		Get
			Return _testoInAltoADestraColore
		End Get
		Set(ByVal value As System.Drawing.Color)
			' The label's colour changes at once.
			lblTestoInAltoADestra.ForeColor = value
			_testoInAltoADestraColore = value
		End Set
	End Property
	<Category("Vellelio"), Description("Colore del testo in alto a destra (background)")> _
	Public Property FdTestoInAltoADestraColoreBack() As System.Drawing.Color
		Get
			Return _testoInAltoADestraColoreBack
		End Get
		Set(ByVal value As System.Drawing.Color)
			' The label's background changes at once.
			lblTestoInAltoADestra.BackColor = value
			_testoInAltoADestraColoreBack = value
		End Set
	End Property
	<Category("Vellelio"), Description("Font del testo in alto a destra")> _
	Public Property FdTestoInAltoADestraFont() As Font
		Get
			Return _testoInAltoADestraFont
		End Get
		Set(ByVal value As Font)
			lblTestoInAltoADestra.Font = value
			_testoInAltoADestraFont = value
			' The label height is measured on the sample "Pog", which has both ascenders and
			' descenders, in the new font. value must not be Nothing, since its Name and Size are
			' read.
			Dim x As Integer = Common.Base.FdMisuraAltezzaTesto("Pog", value.Name, value.Size, 0D)
			lblTestoInAltoADestra.Height = x
			' Runs the label's TextChanged handler directly with Nothing arguments, so what it
			' does for a text change is done for the new font too.
			lblTestoInAltoADestra_TextChanged(Nothing, Nothing)
		End Set
	End Property
#Region "FdRemoveFocusOnListviewAfterSearch (RM80-1215) 09/09/2010"
	<Category("Vellelio"), Description("Toglie il fuoco dal listView dopo averlo riempito")> _
	Public Property FdRemoveFocusOnListviewAfterSearch() As Boolean
		Get
			Return _removeFocusOnListviewAfterSearch
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_removeFocusOnListviewAfterSearch = value
		End Set
	End Property
#End Region
#Region "FdSingleRecordAutoModified (RM80-1215) 10/09/2010"
	<Category("Vellelio"), Description("Entra automaticamente in modifica se seleziona un solo record")> _
	Public Property FdSingleRecordAutoModified() As Boolean
		Get
			Return _singleRecordAutoModified
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_singleRecordAutoModified = value
		End Set
	End Property
#End Region
#Region "Boolean(true, False) Value (RM81-1251) 10/01/2011"
	<Category("Vellelio"), Description("Valore a video dei campi boolean (true)")> _
	Public Property FdBooleanTrueValue() As String
		Get
			Return _booleanTrueValue
		End Get
		Set(ByVal value As String)
			' The two display strings for booleans are only stored here.
			_booleanTrueValue = value
		End Set
	End Property
	<Category("Vellelio"), Description("Valore a video dei campi boolean (false)")> _
	Public Property FdBooleanFalseValue() As String
		Get
			Return _booleanFalseValue
		End Get
		Set(ByVal value As String)
			_booleanFalseValue = value
		End Set
	End Property
#End Region
#Region "FdShowClearFieldsButton (RM81-1322) 04/02/2011"
	<Category("Vellelio"), Description("Mostra il pulsante per cancellare il contenuto dei campi di ricerca")> _
	Public Property FdShowClearFieldsButton() As Boolean
		Get
			Return _showClearFieldsButton
		End Get
		Set(ByVal value As Boolean)
			_showClearFieldsButton = value
			' The clear-fields button follows the flag at once.
			tbbClearFields.Visible = _showClearFieldsButton
		End Set
	End Property
#End Region
#Region "FdShowInfoPanel"
	<Category("Vellelio"), Description("Mostra il pannello delle informazioni (Se impostato a true, sarà comunque visibile soltanto se ci sarà qualche informazione da mostrare)")> _
	Public Property FdShowInfoPanel() As Boolean
		Get
			' True only when the flag is set and FdSQLFilter is not empty. For example, the flag
			' True with filter "" gives False.
			Return _showInfoPanel And FdSQLFilter <> String.Empty
		End Get
		Set(ByVal value As Boolean)
			_showInfoPanel = value
		End Set
	End Property
#End Region
#Region "FdShowExportButton (RM81-1352) 18/02/2011"
	<Category("Vellelio"), Description("Mostra il pulsante Export")> _
	Public Property FdShowExportButton() As Boolean
		Get
			Return _showExportButton
		End Get
		Set(ByVal value As Boolean)
			' Only stored. tbbExport follows FdAllowExport instead.
			_showExportButton = value
		End Set
	End Property
#End Region
#Region "FdShowToolBar"
	<Category("Vellelio"), Description("Mostra la toolbar")> _
	Public Property FdShowToolBar() As Boolean
		Get
			Return _showToolBar
		End Get
		Set(ByVal value As Boolean)
			' Hiding only undocks the toolbar (DockStyle.None). Visible is not changed.
			If Not value Then tlbMain.Dock = DockStyle.None Else tlbMain.Dock = DockStyle.Top
			_showToolBar = value
		End Set
	End Property
#End Region
#Region "FdCustomActionText"
	<Description("Modifica il testo del bottone 'Azione Personalizzata'"), DefaultValue("Azione personalizzata"), Category("Vellelio")> _
	Public Property FdCustomActionText() As String
		Get
			' Reads the button's own text, not _customActionText.
			Return tbbCustomAction.Text
		End Get
		Set(ByVal value As String)
			tbbCustomAction.Text = value
			_customActionText = value
		End Set
	End Property
#End Region
#Region "FdCustomActionToolTipText"
	<Category("Vellelio"), Description("Modifica il testo del ToolTip associato al bottone 'Azione Personalizzata'"), DefaultValue("Esegui azione personalizzata")> _
	Public Property FdCustomActionToolTipText() As String
		Get
			Return tbbCustomAction.ToolTipText
		End Get
		Set(ByVal value As String)
			tbbCustomAction.ToolTipText = value
			' The button's tooltip changes at once, and the field keeps a copy.
			_customActionToolTipText = value
		End Set
	End Property
#End Region
#Region "FdAllowMultiSelect (RM81-1427) 01/08/2011"
	<Category("Vellelio"), Description("Abilita o meno la selezione multipla dei record")> _
	Public Property FdAllowMultiSelect() As Boolean
		Get
			' Multi-selection has no backing field. It is read from and written to the result list
			' itself.
			Return lsvSearchResults.MultiSelect
		End Get
		Set(ByVal value As Boolean)
			lsvSearchResults.MultiSelect = value
			FdRefresh(False)
		End Set
	End Property
#End Region
#Region "FdAllowMultiSelectAndPerformSearch (RM81-1427) 02/08/2011"
	<Description("Abilita o meno la selezione multipla dei record"), Browsable(False), Category("Vellelio")> _
	Public Property FdAllowMultiSelectAndPerformSearch() As Boolean
		Get
			' Same getter as FdAllowMultiSelect. The two differ only in that this setter searches
			' again.
			Return lsvSearchResults.MultiSelect
		End Get
		Set(ByVal value As Boolean)
			' Modifica il multiselect e rinfresca
			lsvSearchResults.MultiSelect = value
			FdRefresh(False)
			' Ricerca nuovamente i dati
			FdPerformSearch(False, False)
		End Set
	End Property
#End Region
#Region "FdAllowHistoryVisualization (RM81-1446) 11/10/2011"
	<Category("Vellelio"), Description("Abilita la visualizzazione dello storico (se gestito)")> _
	Public Property FdAllowHistoryVisualization() As Boolean
		Get
			Return _allowHistoryVisualization
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_allowHistoryVisualization = value
		End Set
	End Property
#End Region
#Region "FdAllowShowSQLCommand (RM81-1472) 15/02/2012"
	<Category("Vellelio"), Description("Abilita la visualizzazione del comando SQL")> _
	Public Property FdAllowShowSQLCommand() As Boolean
		Get
			Return _allowShowSQLCommand
		End Get
		Set(ByVal value As Boolean)
			_allowShowSQLCommand = value
			' Refreshes at once, like FdAllowSumColumns.
			FdRefresh(False)
		End Set
	End Property
#End Region
#Region "FdAllowSumColumns (RM81-1472) 15/02/2012"
	<Category("Vellelio"), Description("Abilita la visualizzazione del comando 'Somma valori colonne'")> _
	Public Property FdAllowSumColumns() As Boolean
		Get
			Return _allowSumColumns
		End Get
		Set(ByVal value As Boolean)
			_allowSumColumns = value
			FdRefresh(False)
		End Set
	End Property
#End Region
#Region "RM82-1564 29/01/2013"
	''' <summary>
	''' Filtro di selezione sempre presente con i criteri di ricerca impostati dall'utente
	''' </summary>
	<Category("Vellelio"), Description("Filtro di selezione (andrà ad aggiungersi ad eventuali filtri editati dall'utente)")> _
	Public Property FdSQLFilter() As String
		Get
			' Stored as given.
			Return _sqlFilter
		End Get
		Set(ByVal value As String)
			_sqlFilter = value
		End Set
	End Property
#End Region
#Region "FdSQLSort Proprietà pubblica (RM82-1607) 12/08/2013"
	<Category("Vellelio"), Description("Un elenco di nome di colonna separato da virgole (Es. ""Col1, Col2"") che verrà utilizzato per ordinare i risultati di ricerca (Default: VUOTO).")> _
	Public Property FdSQLSort() As String
		Get
			Return _sqlSort
		End Get
		Set(ByVal value As String)
			' Nothing is not accepted, since Replace is called on the value. A blank or
			' spaces-only value gives "".
			If value.Replace(" ", "") = "" Then
				_sqlSort = "" ' Qui non ci passa lo spazio iniziale altrimenti "Tutto" sarà considerato colonna valorizzata
			Else
				' The value is padded and its commas spaced. For example, "Col1,Col2" becomes "
				' Col1 , Col2 ".
				_sqlSort = " " & value.Replace(",", " , ") & " "
			End If
		End Set
	End Property
#End Region
#Region "FdSQLSortOverridable Proprietà pubblica (RM82-1613) 18/09/2013"
	<Category("Vellelio"), Description("Clausola FdSQLSort overridable dai click su colonna o impostazioni dell'utente")> _
	Public Property FdSQLSortOverridable() As Boolean
		Get
			Return _sqlSortOverridable
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_sqlSortOverridable = value
		End Set
	End Property
#End Region
#Region "FdSQLSortBefore Proprietà pubblica (RM82-1607) 16/11/2015"
	<Category("Vellelio"), Description("Un elenco di nome di colonna separato da virgole (Es. ""Col1, Col2"") che verrà utilizzato per ordinare i risultati di ricerca (Default: VUOTO). Colonne anteposte a tutti gli ordinamenti")> _
	Public Property FdSQLSortBefore() As String
		Get
			Return _sqlSortBefore
		End Get
		Set(ByVal value As String)
			' Stored unchanged. Unlike FdSQLSort, no padding or comma spacing is added.
			_sqlSortBefore = value
			' Dovrà comunque essere un elemento string che forma un elenco di nomi di colonna separati da virgola
			' Al momento accettiamo qualsiasi valore inserito in proprietà
		End Set
	End Property
#End Region
#Region "FdSQLSortBeforeOverridable Proprietà pubblica (RM82-1613) 20/04/2016"
	<Category("Vellelio"), Description("Clausola FdSQLSortBefore overridable dai click su colonna o impostazioni dell'utente")> _
	Public Property FdSQLSortBeforeOverridable() As Boolean
		Get
			Return _sqlSortBeforeOverridable
		End Get
		Set(ByVal value As Boolean)
			' Only stored.
			_sqlSortBeforeOverridable = value
		End Set
	End Property
#End Region
#Region "FdCancelButtonText Proprietà pubblica (RM82-1616) 17/11/2015"
	''' <summary>
	''' Imposta il testo 'Annulla' sul tbb 'Cancel'
	''' </summary>
	<Category("Vellelio"), DefaultValue("Annulla"), Description("Modifica il testo 'Annulla' sul tbb 'Cancel'")> _
	Public Property FdCancelButtonText() As String
		Get
			' Only stored. The cancel button's text is not changed here.
			Return _cancelButtonText
		End Get
		Set(ByVal value As String)
			_cancelButtonText = value
		End Set
	End Property
#End Region
#End Region

#Region "Variabili"

#End Region
End Class
