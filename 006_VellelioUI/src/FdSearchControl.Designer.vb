Partial Class FdSearchControl

    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        FdSearchAbort = False
        FdSearchEndBeforeHasMadeChanges = False
        FdQuerySuDatasetInterno = FdQuerySuDatasetInternoEnum.Database
        FdQuerySuDatasetInternoEseguita = False
        FdCriteriaHasBeenModifiedAfterSearch = False
        FdClearFieldsOnControlClear = True
        _ultimaRigaMouseMove = -1
        _ultimaRigaMouseDown = -1
        _ultimaColonnaMouseMove = -1
        _ultimaColonnaMouseDown = -1
        _ultimoNomeColonnaMouseMove = ""
        _ultimoNomeColonnaMouseDown = ""
        _fieldsSuggestions = New FdFieldsSuggestionParameter() {}
        _showAllColumnsAtStart = False
        _searchInEsecuzione = False
        _maxRowsGestite = 999999999
        _imageListFittiziaPerSetRowHeight = New System.Windows.Forms.ImageList()
        _erroreCheckAvanti = "Vaibocldaezfigohniel mLniocpeqnrzsat"
        _erroreCheckAvantiConta = 0
        _eseguitoPrimoSortSuColumnHeader = False
        _visualizzaLabelInterruzioneSearchTesto = "E' obbligatorio almeno un filtro"
        _prevDatabaseConnectionString = ""
        _prevTablename = ""
        _giaControllato = False
        _numeroDellHandleDelListView = IntPtr.Zero
        _larghezzaDelleColonneDelListview_MisurazioneAttivata = False
        _executedFirstConfigurationSetColumnsAtFirstVisualization = False
        _AAATestCampiRicerca = False
        _tableName_Visualization_ColumnsUnchecked = ""
        _dataBaseUse = Vellelio.Configuration.Env.ApplicationDatabaseUse
        _recordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal
        _allowNew = True
        _allowSettingsChange = True
        _allowDuplicate = True
        _allowModify = True
        _allowDelete = True
        _allowVisualize = False
        _allowVisualizeWithoutToolButton = False
        _allowVisualizeDataFromDatabase = True
        _disableModifyIfCriteriaHasBeenModifiedAfterSearch = True
        _allowSelectAll = True
        _allowShowFields = True
        _fieldsSearchSensitive = True
        _selectLastRecordModified = True
        _editorFormAggiornaCheckBoxChecked = False
        _editorFormAggiornaCheckBoxEnabled = True
        _editorFormAggiornaCheckBoxVisible = True
        _editorFormConfirmCommit = True
        _doubleClickShortCutModify = True
        _allowSearch = True
        _allowExport = True
        _allowCustomAction = False
        _allowColumnsSelection = True
        _allowFieldsSelection = True
        _allowSortSelection = True
        _allowColumnsHeaderClickable = True
        _lastRowIntoView = False
        _allowQueryMaxSelection = True
        _maxSelectionEnforce = 999999999
        _allowRefreshAutomatic = False
        _allowFontSelection = True
        _allowSaveOnExit = True
        _allowFindOnStart = True
        _allowSetExportInfo = True
        _showCancelButton = False
        _showConfirmButton = False
        _columnsToShowAtFirstVisualization = New String() {}
        _showAllColumnsAtFirstVisualization = False
        _showAllColumnsAtFirstVisualizationAdaptedInWidth = False
        _showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = False
        _showAllColumnsAlways = False
        _showWaitOnSearch = False
        _showTouchKeyboardOnSearchFields = False
        _useItemStyleForSubItems = True
        _testoInAltoADestraTesto = ""
        _testoInAltoADestraColore = System.Drawing.Color.Black
        _testoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        _testoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        _removeFocusOnListviewAfterSearch = True
        _singleRecordAutoModified = False
        _booleanTrueValue = "Vero"
        _booleanFalseValue = "Falso"
        _showClearFieldsButton = True
        _showInfoPanel = True
        _showExportButton = True
        _showToolBar = True
        _customActionText = "Azione personalizzata"
        _customActionToolTipText = "Esegui azione personalizzata"
        _allowHistoryVisualization = True
        _isHistoryVisualizationEnabled = True
        _allowShowSQLCommand = True
        _allowSumColumns = True
        _sqlFilter = String.Empty
        _sqlSort = String.Empty
        _sqlSortOverridable = True
        _sqlSortBefore = String.Empty
        _sqlSortBeforeOverridable = True
        _cancelButtonText = "Annulla"
        _queryCommandText = ""
        _cancelButtonTextToolTip = "Chiude la schermata attuale annullando tutti i cambiamenti fatti"
        _confirmButtonText = "OK"
        _confirmButtonTextToolTip = "Conferma"
        _createButtonText = "Nuovo"
        _createButtonToolTipText = "Crea una nuova riga (INS)"
        _modifyButtonText = "Modifica"
        _modifyButtonTooltipText = "Modifica la riga selezionata (CTRL+ENTER fuoco su un elemento)"
        _visualizeButtonText = "Visualizza"
        _visualizeButtonTooltipText = "Visualizza la riga selezionata"
        _duplicateButtonText = "Duplica"
        _duplicateButtonTooltipText = "Crea una nuova riga partendo da quello selezionata (SHIFT+INS)"
        _deleteButtonText = "Cancella"
        _deleteButtonTooltipText = "Cancella la riga selezionata (CANC)"
        _searchButtonText = "Cerca"
        _searchButtonTooltipText = "Cerca le righe che soddisfano i criteri impostati (CTRL+ENTER)"
        _clearFieldsButtonText = "Pulisci campi di ricerca"
        _clearFieldsButtonTooltipText = "Pulisce tutti i campi di ricerca (SHIFT+CANC)"
        _settingsButtonText = "Impostazione"
        _settingsButtonTooltipText = "Impostazione"
        _exportButtonText = "Esporta"
        _exportButtonTooltipText = "Esporta su file il risultato della ricerca"
        _campiDiCalcolo = ""
        _colorBackgroundControl = System.Drawing.SystemColors.Control
        _colorBackground = System.Drawing.Color.White
        _color1Background = System.Drawing.Color.White
        _color2Background = System.Drawing.Color.LightGray
        _color1Foreground = System.Drawing.Color.Black
        _color2Foreground = System.Drawing.Color.Black
        _hasErrors = False
        _forcePerformSearchOnLoad = False
        _enableCancelButtonOnEscape = False
        _enableAcceptButtonOnEnter = False
        _tableInfoAccessCompatibility = False
        _tableInfoSQLBaseCompatibility = False
        _historyManagedTablesNames = New String() {}
        _ambiguousDBColumns = Nothing
        _historyChangedNameColumns = Nothing
        _absentOnDBColumns = New String() {}
        _sortColumnsOnVisibleListview = True
        _showNumberOfRows = True
        _tooltipEnabled = True
        _selectAllRowsAfterSearch = False
        _overrideAutoModifyOnSingleRecord = False
        _allowQueryWithoutFilters = True
        _fieldPanelForceHide = False
        _fieldsOnFilterCreationIgnore = False
        _allowEnterAsSearch = False
        _searchClearOnFieldSearchEdit = False
        _setRowsHeight = -1
        _setQueryCommandTimeout = 300
        _dateCharacterDelimiterOnSearch = "'"
        _dateFormatOnDatabase = "dd/MM/yyyy"
        _dateTimeFormatOnDatabase = "dd/MM/yyyy HH:mm:ss"
        _raiseSelectionEventsOnMultiselect = False
        _queryCommandTextStopMessageWithNoWhere1Equals1 = True
        _nonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        _recursion = False
        _loaded = False
        _forceLoadAfterReset = False
        _tableCheckOnModifyBefore = Nothing
        traduzioneEseguita = False
        _tooltipRigaPrecedente = -1
        _tooltipColonnaPrecedente = -1
        _tooltipTestoPrecedente = "zzzAAAzzz"
        posizioneScrollOrizzontale = 0
        _MDIClosedEditorForm = False
        _MDIEditorUltimarigaSelezionata = -1
        VellelioDesignMode = False
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime Then VellelioDesignMode = True
        InitializeComponent()
        Me.Visible = False
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            FdDispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents cmnRecords As System.Windows.Forms.ContextMenu
    Friend WithEvents mniRecordModify As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordDuplicate As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordVisualize As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordShowFields As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordShowAllFields As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordCopyToClipboard As System.Windows.Forms.MenuItem
    Friend WithEvents mniRecordCopyToClipboardWithColumnsHeader As System.Windows.Forms.MenuItem
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents cmnSettings As System.Windows.Forms.ContextMenu
    Friend WithEvents mniSettingsSaveOnExit As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsFindOnStart As System.Windows.Forms.MenuItem
    Friend WithEvents mniDontSaveSearchFieldContents As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsMaxRecords As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsColumns As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsFields As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsOrderBy As System.Windows.Forms.MenuItem
    Friend WithEvents tbbInitialSeparator As System.Windows.Forms.ToolBarButton
    Friend WithEvents tltMain As System.Windows.Forms.ToolTip
    Friend WithEvents mniSettingsFont As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsColors As System.Windows.Forms.MenuItem
    Friend WithEvents fdMain As System.Windows.Forms.FontDialog
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As Vellelio.UI.FdLabelExt
    Friend WithEvents mniSettingsShowrealColumnNames As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsShowTotalRow As System.Windows.Forms.MenuItem
    Friend WithEvents mniSettingsAllowQueryWithoutFilter As System.Windows.Forms.MenuItem
End Class
