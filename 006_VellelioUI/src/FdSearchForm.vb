Imports Vellelio

''' <summary>
''' Search dialog built around one cntSearch control. The properties forward to the control and hold
''' no state of their own, so a read returns the control's current value, including changes the
''' control makes itself. The one exception is FdConfirmOnDoubleClick. Control events are re-raised
''' with the control's sender, so handlers receive cntSearch as sender, not this form; only FdLoaded
''' passes the form.
''' </summary>
Public Class FdSearchForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region " Properties "
    ''' <summary>
    ''' Also the key of the dataset table that the in-memory search rewrites when FdDatabase is
    ''' Nothing.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Il nome della tabella su cui lavorare")> _
    Public Property FdTableName() As String
        Get
            ' The getter reads straight from cntSearch on every access, so if the control changes
            ' the name itself, the new value shows here at once.
            Return cntSearch.FdTableName
        End Get
        Set(ByVal value As String)
            ' Changing the name does not clear the in-memory snapshot, because only Load resets
            ' _tabellaDatiOriginali. After this, an in-memory search still takes its rows from the
            ' snapshot made at the first search since load, and imports them into the table named
            ' here.
            cntSearch.FdTableName = value
        End Set
    End Property

    ''' <summary>
    ''' Category puts this entry in a "Vellelio" group in the designer's Properties grid, and
    ''' Description supplies the help text shown under it. Every attributed property in this region
    ''' follows the same pattern.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Il nome della tabella di visualizzazione (se diversa da quella di lavoro)")> _
    Public Property FdTableName_Visualization() As String
        Get
            ' Only FdTableName drives the in-memory search in cntSearch_FdSearchBegin. This
            ' visualization name is handed to the control and is not read anywhere else in this
            ' form.
            Return cntSearch.FdTableName_Visualization
        End Get
        Set(ByVal value As String)
            cntSearch.FdTableName_Visualization = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("L'utilizzo database del componente (serve per le traduzioni)")> _
    Public Property FdDatabaseUse() As String
        Get
            ' The string passes through in both directions unchanged, and the form gives it no
            ' meaning of its own.
            Return cntSearch.FdDatabaseUse
        End Get
        Set(ByVal value As String)
            cntSearch.FdDatabaseUse = value
        End Set
    End Property

    ''' <summary>
    ''' When this is Nothing, searches filter FdDataset in memory (see cntSearch_FdSearchBegin)
    ''' instead of querying a database.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property FdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return cntSearch.FdDatabase
        End Get
        Set(ByVal value As Vellelio.Data.FdDatabase)
            ' cntSearch_FdSearchBegin tests FdDatabase at the start of each search. Assigning
            ' Nothing here therefore switches the very next search to the in-memory path, and
            ' assigning a database switches it back, with no other step needed.
            cntSearch.FdDatabase = value
        End Set
    End Property

    ''' <summary>
    ''' With no FdDatabase, the table named by FdTableName in this dataset is emptied and refilled
    ''' on every search.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Il dataset su cui lavorare")> _
    Public Property FdDataset() As System.Data.DataSet
        Get
            Return cntSearch.FdDataset
        End Get
        Set(ByVal value As System.Data.DataSet)
            ' Replacing the dataset does not drop the snapshot either. A snapshot taken from an
            ' earlier dataset keeps feeding the in-memory search until the next Load, and its rows
            ' are imported into the new dataset's table with the same name.
            cntSearch.FdDataset = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Il dataset di visualizzazione (se diverso da quella di lavoro)")> _
    Public Property FdDataset_Visualization() As System.Data.DataSet
        Get
            Return cntSearch.FdDataset_Visualization
        End Get
        Set(ByVal value As System.Data.DataSet)
            cntSearch.FdDataset_Visualization = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita o meno la selezione multipla dei record")> _
    Public Property FdAllowMultiSelect() As Boolean
        Get
            Return cntSearch.FdAllowMultiSelect
        End Get
        Set(ByVal value As Boolean)
            ' The OK button path only requires FdSelectedRowsCount to be above zero, so it accepts
            ' one selected row or many, whichever this setting allows.
            cntSearch.FdAllowMultiSelect = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la modifica delle impostazioni")> _
    Public Property FdAllowSettingsChange() As Boolean
        Get
            Return cntSearch.FdAllowSettingsChange
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSettingsChange = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la creazione di nuovi record")> _
    Public Property FdAllowNew() As Boolean
        Get
            Return cntSearch.FdAllowNew
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowNew = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la duplicazione dei record")> _
    Public Property FdAllowDuplicate() As Boolean
        Get
            Return cntSearch.FdAllowDuplicate
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowDuplicate = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la modifica dei record")> _
    Public Property FdAllowModify() As Boolean
        Get
            Return cntSearch.FdAllowModify
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowModify = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la cancellazione dei record")> _
    Public Property FdAllowDelete() As Boolean
        Get
            Return cntSearch.FdAllowDelete
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowDelete = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita seleziona tutto")> _
    Public Property FdAllowSelectAll() As Boolean
        Get
            Return cntSearch.FdAllowSelectAll
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSelectAll = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita visualizza campi")> _
    Public Property FdAllowShowFields() As Boolean
        Get
            Return cntSearch.FdAllowShowFields
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowShowFields = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita l'esecuzione di azioni personalizzate")> _
    Public Property FdAllowCustomAction() As Boolean
        Get
            Return cntSearch.FdAllowCustomAction
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowCustomAction = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Riseleziona l'ultimo record modificato")> _
    Public Property FdSelectLastRecordModified() As Boolean
        Get
            Return cntSearch.FdSelectLastRecordModified
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdSelectLastRecordModified = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Nella editor form CheckBox 'Aggiorna' Checked")> _
    Public Property FdEditorFormAggiornaCheckBoxChecked() As Boolean
        Get
            Return cntSearch.FdEditorFormAggiornaCheckBoxChecked
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdEditorFormAggiornaCheckBoxChecked = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Nella editor form CheckBox 'Aggiorna' Enabled")> _
    Public Property FdEditorFormAggiornaCheckBoxEnabled() As Boolean
        Get
            Return cntSearch.FdEditorFormAggiornaCheckBoxEnabled
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdEditorFormAggiornaCheckBoxEnabled = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Nella editor form CheckBox 'Aggiorna' Visible")> _
    Public Property FdEditorFormAggiornaCheckBoxVisible() As Boolean
        Get
            Return cntSearch.FdEditorFormAggiornaCheckBoxVisible
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdEditorFormAggiornaCheckBoxVisible = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Nella editor form chiede conferma")> _
    Public Property FdEditorFormConfirmCommit() As Boolean
        Get
            Return cntSearch.FdEditorFormConfirmCommit
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdEditorFormConfirmCommit = value
        End Set
    End Property


    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Riseleziona l'ultimo record modificato")> _
    Public Property FdDoubleClickShortCutModify() As Boolean
        Get
            Return cntSearch.FdDoubleClickShortCutModify
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdDoubleClickShortCutModify = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la ricerca dei record")> _
    Public Property FdAllowSearch() As Boolean
        Get
            Return cntSearch.FdAllowSearch
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSearch = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la selezione delle colonne da mostrare")> _
    Public Property FdAllowColumnsSelection() As Boolean
        Get
            Return cntSearch.FdAllowColumnsSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowColumnsSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la selezione dei campi di ricerca da mostrare")> _
    Public Property FdAllowFieldsSelection() As Boolean
        Get
            Return cntSearch.FdAllowFieldsSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowFieldsSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la selezione dell'ordinamento")> _
    Public Property FdAllowSortSelection() As Boolean
        Get
            Return cntSearch.FdAllowSortSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSortSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la possibilità di cambiare il numero massimo di record per una ricerca")> _
    Public Property FdAllowQueryMaxSelection() As Boolean
        Get
            Return cntSearch.FdAllowQueryMaxSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowQueryMaxSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la possibilità di cambiare il carattere utilizzato nei risultati di ricerca")> _
    Public Property FdAllowFontSelection() As Boolean
        Get
            Return cntSearch.FdAllowFontSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowFontSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita la possibilità di salvare le impostazioni all'uscita")> _
    Public Property FdAllowSaveOnExit() As Boolean
        Get
            Return cntSearch.FdAllowSaveOnExit
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSaveOnExit = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Mostra il pulsante per cancellare il contenuto dei campi di ricerca")> _
    Public Property FdShowClearFieldsButton() As Boolean
        Get
            Return cntSearch.FdShowClearFieldsButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowClearFieldsButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Mostra il pulsante per annulla")> _
    Public Property FdShowCancelButton() As Boolean
        Get
            Return cntSearch.FdShowCancelButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowCancelButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Mostra il pulsante per conferma")> _
    Public Property FdShowConfirmButton() As Boolean
        Get
            Return cntSearch.FdShowConfirmButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowConfirmButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Mostra il pannello delle informazioni (Se impostato a true, sarà comunque visibile soltanto se ci sarà qualche informazione da mostrare)")> _
    Public Property FdShowInfoPanel() As Boolean
        Get
            Return cntSearch.FdShowInfoPanel
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowInfoPanel = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
   <System.ComponentModel.Description("Mostra il pulsante Export")> _
   Public Property FdShowExportButton() As Boolean
        Get
            Return cntSearch.FdShowExportButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowExportButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Mostra la form di attesa durante la fase di ricerca")> _
    Public Property FdShowWaitOnSearch() As Boolean
        Get
            Return cntSearch.FdShowWaitOnSearch
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowWaitOnSearch = value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue(False) lets the designer skip writing this property into generated code while
    ''' it is False, and show it in bold once it differs.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Mostra tutte le colonne alla prima visualizzazione della form")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdShowAllColumnsAtFirstVisualization() As Boolean
        Get
            Return cntSearch.FdShowAllColumnsAtFirstVisualization
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowAllColumnsAtFirstVisualization = value
        End Set
    End Property

    ''' <summary>
    ''' It carries the same DefaultValue(False) as FdShowAllColumnsAtFirstVisualization, so a form
    ''' left at False serializes neither property.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Forza la visualizzazione di tutte le colonne, senza tener conto della configurazione")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdShowAllColumnsAlways() As Boolean
        Get
            Return cntSearch.FdShowAllColumnsAlways
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowAllColumnsAlways = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Modifica il testo del bottone 'Azione Personalizzata'")> _
    Public Property FdCustomActionText() As String
        Get
            Return cntSearch.FdCustomActionText
        End Get
        Set(ByVal value As String)
            cntSearch.FdCustomActionText = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Modifica il testo del ToolTip associato al bottone'Azione Personalizzata'")> _
    Public Property FdCustomActionToolTipText() As String
        Get
            Return cntSearch.FdCustomActionToolTipText
        End Get
        Set(ByVal value As String)
            cntSearch.FdCustomActionToolTipText = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Usa gli attributi della riga per ogni colonna")> _
    Public Property FdUseItemStyleForSubItems() As Boolean
        Get
            Return cntSearch.FdUseItemStyleForSubItems
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdUseItemStyleForSubItems = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
  <System.ComponentModel.Description("Testo in alto a destra")> _
    Public Property FdTestoInAltoADestraTesto() As String
        Get
            Return cntSearch.FdTestoInAltoADestraTesto
        End Get
        Set(ByVal value As String)
            cntSearch.FdTestoInAltoADestraTesto = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
  <System.ComponentModel.Description("Colore del testo in alto a destra")> _
    Public Property FdTestoInAltoADestraColore() As Color
        Get
            Return cntSearch.FdTestoInAltoADestraColore
        End Get
        Set(ByVal value As Color)
            cntSearch.FdTestoInAltoADestraColore = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Colore del testo in alto a destra (background)")> _
    Public Property FdTestoInAltoADestraColoreBack() As Color
        Get
            Return cntSearch.FdTestoInAltoADestraColoreBack
        End Get
        Set(ByVal value As Color)
            ' Load writes back the text, font and foreground colour to the control, but not this
            ' background colour. The background colour reaches cntSearch only through this setter.
            cntSearch.FdTestoInAltoADestraColoreBack = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Font del testo in alto a destra")> _
    Public Property FdTestoInAltoADestraFont() As Font
        Get
            Return cntSearch.FdTestoInAltoADestraFont
        End Get
        Set(ByVal value As Font)
            cntSearch.FdTestoInAltoADestraFont = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Toglie il fuoco dal listView del search control dopo averlo riempito")> _
    Public Property FdRemoveFocusOnListviewAfterSearch() As Boolean
        Get
            Return cntSearch.FdRemoveFocusOnListviewAfterSearch
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdRemoveFocusOnListviewAfterSearch = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita l'ordinamento delle righe con click sull'intestazione della colonna")> _
    Public Property FdAllowColumnsHeaderClickable() As Boolean
        Get
            Return cntSearch.FdAllowColumnsHeaderClickable
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowColumnsHeaderClickable = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Rende visibile l'ultima riga")> _
    Public Property FdLastRowIntoView() As Boolean
        Get
            Return cntSearch.FdLastRowIntoView
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdLastRowIntoView = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Entra automaticamente in modifica se seleziona un solo record")> _
    Public Property FdSingleRecordAutoModified() As Boolean
        Get
            Return cntSearch.FdSingleRecordAutoModified
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdSingleRecordAutoModified = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Valore a video dei campi boolean (true)")> _
    Public Property FdBooleanTrueValue() As String
        Get
            Return cntSearch.FdBooleanTrueValue
        End Get
        Set(ByVal value As String)
            cntSearch.FdBooleanTrueValue = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Valore a video dei campi boolean (false)")> _
    Public Property FdBooleanFalseValue() As String
        Get
            Return cntSearch.FdBooleanFalseValue
        End Get
        Set(ByVal value As String)
            cntSearch.FdBooleanFalseValue = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Filtro di selezione (andrà ad aggiungersi ad eventuali filtri editati dall'utente)")> _
    Public Property FdSQLFilter() As String
        Get
            Return cntSearch.FdSQLFilter
        End Get
        Set(ByVal value As String)
            cntSearch.FdSQLFilter = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Un elenco di nome di colonna separato da virgole (Es. ""Col1, Col2"") che verrà utilizzato per ordinare i risultati di ricerca (Default: VUOTO). Se verra invece impostato dal menù impostazioni un ordinamento, questo verrà semplicemente ignorato")> _
    Public Property FdSQLSort() As String
        Get
            Return cntSearch.FdSQLSort
        End Get
        Set(ByVal value As String)
            cntSearch.FdSQLSort = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
   <System.ComponentModel.Description("Indica in quale modo aprire la videata di modifica dei record")> _
   Public Property FdRecordEditorFormOpenMode() As FdEditorBaseForm.OpenMode
        Get
            ' The value is the OpenMode enum nested in FdEditorBaseForm, and it is stored only on
            ' cntSearch.
            Return cntSearch.FdRecordEditorFormOpenMode
        End Get
        Set(ByVal value As FdEditorBaseForm.OpenMode)
            cntSearch.FdRecordEditorFormOpenMode = value
        End Set
    End Property

    ''' <summary>
    ''' The only setting kept on the form itself instead of on cntSearch. It is read by
    ''' cntSearch_RowDoubleClick and defaults to False.
    ''' </summary>
    Private _confirmOnDoubleClick As Boolean = False
    ''' <summary>
    ''' Unlike its neighbours, this getter and setter touch only _confirmOnDoubleClick, so setting
    ''' it has no effect on cntSearch. Each new form instance starts with the value False.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
   <System.ComponentModel.Description("Doppio click su una una riga simula la pressione del tasto OK (solo se la proprietà FdAllowModify non è impostata)")> _
    Public Property FdConfirmOnDoubleClick() As Boolean
        Get
            Return _confirmOnDoubleClick
        End Get
        Set(ByVal value As Boolean)
            _confirmOnDoubleClick = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Cambio del testo 'Annulla' sul tbb 'Cancel'")> _
    Public Property FdCancelButtonText() As String
        Get
            Return cntSearch.FdCancelButtonText
        End Get
        Set(ByVal value As String)
            cntSearch.FdCancelButtonText = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Elenco dei campi di calcolo esclusi dalla ricerca'")> _
    Public Property FdCampiDiCalcolo() As String
        Get
            Return cntSearch.FdCampiDiCalcolo
        End Get
        Set(ByVal value As String)
            cntSearch.FdCampiDiCalcolo = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps this runtime-only value out of the Properties grid.
    ''' Private_btnOK_Click refuses to confirm when this count is not above zero.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
   Public ReadOnly Property FdSelectedRowsCount() As Integer
        Get
            Return cntSearch.FdSelectedRowsCount
        End Get
    End Property

    ''' <summary>
    ''' Default property, so a caller can write form(i) to get the i-th selected row.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Default Public ReadOnly Property FdSelectedRowAt(ByVal index As Integer) As DataRow
        Get
            ' Because this is the default property, form(0) and form.FdSelectedRowAt(0) make the
            ' same call to cntSearch, and any index check is left to the control.
            Return cntSearch.FdSelectedRowAt(index)
        End Get
    End Property

    Public ReadOnly Property FdSelectedRowsIndex(ByVal index As Integer) As Integer
        Get
            ' Unlike FdSelectedRowAt, this returns the Integer that cntSearch.FdSelectedIndices
            ' holds at the given position, not a DataRow.
            Return cntSearch.FdSelectedIndices(index)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdRowsCount() As Integer
        Get
            ' Hidden from the grid like the other read-only runtime values, and read from the
            ' control on each access rather than cached.
            Return cntSearch.FdRowsCount
        End Get
    End Property

    Public ReadOnly Property FdRowAt(ByVal index As Integer) As DataRow
        Get
            Return cntSearch.FdRowAt(index)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdRows() As DataRow()
        Get
            Return cntSearch.FdRows
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdRecordEditorForm() As FdEditorBaseForm
        Get
            ' Read-only here: this form's code never assigns an editor form, it only exposes the
            ' one held by cntSearch.
            Return cntSearch.FdRecordEditorForm
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdRecordEditorFormFullTypeName() As String
        Get
            Return cntSearch.FdRecordEditorFormFullTypeName
        End Get
        Set(ByVal value As String)
            cntSearch.FdRecordEditorFormFullTypeName = value
        End Set
    End Property

    ''' <summary>
    ''' With no Category or Browsable attribute, the Properties grid lists this under its default
    ''' Misc group. The value lives on cntSearch, which FdUpadeConfiguration later asks to update.
    ''' </summary>
    Public Property FdConfiguration() As FdSearchConfiguration
        Get
            Return cntSearch.FdConfiguration
        End Get
        Set(ByVal value As FdSearchConfiguration)
            cntSearch.FdConfiguration = value
        End Set
    End Property

    Public Property FdForcePerformSearchOnLoad() As Boolean
        Get
            Return cntSearch.FdForcePerformSearchOnLoad
        End Get
        Set(ByVal value As Boolean)
            ' Like the other pass-through setters, the value goes straight to cntSearch, and
            ' nothing in Load reads it back.
            cntSearch.FdForcePerformSearchOnLoad = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita l'utilizzo del pulsante Annulla come CancelButton")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdEnableCancelButtonOnEscape() As Boolean
        Get
            ' ProcessDialogKey reads this flag from cntSearch on every Escape press, so a change
            ' made at runtime takes effect at the next key press.
            Return cntSearch.FdEnableCancelButtonOnEscape
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdEnableCancelButtonOnEscape = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Abilita l'utilizzo del pulsante OK come AcceptButton")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdEnableAcceptButtonOnEnter() As Boolean
        Get
            ' ProcessDialogKey checks this on every Enter press. When it is True, Enter is
            ' consumed and turned into the control's confirm click instead of reaching a
            ' form-level AcceptButton.
            Return cntSearch.FdEnableAcceptButtonOnEnter
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdEnableAcceptButtonOnEnter = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Esegue TableInfo con TOP 1 (compatibilità con ACCESS !!!Molto più lento)")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdTableInfoAccessCompatibility() As Boolean
        Get
            ' DefaultValue(False) again means the designer writes this property only when it has
            ' been set to True.
            Return cntSearch.FdTableInfoAccessCompatibility
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdTableInfoAccessCompatibility = value
        End Set
    End Property


#End Region

#Region " Methods "
    Private Sub FdUpdateUI()
    End Sub

    ''' <summary>
    ''' Called from the Closed handler, so it runs after the form has closed and the control is
    ''' still alive.
    ''' </summary>
    Private Sub FdUpadeConfiguration()
        ' This wrapper is the form's only call into the control's configuration update, and in
        ' this code it is reached only from FdSearchForm_Closed.
        Me.cntSearch.FdUpdateConfiguration()
    End Sub

    ''' <summary>
    ''' Shared by the OK button and the confirm-on-double-click path, so both apply the same
    ''' selection check.
    ''' </summary>
    Private Sub Private_btnOK_Click()
        ' Confirming requires at least one selected row. With none, a warning is shown and
        ' DialogResult is put back to None, so a form shown with ShowDialog stays open.
        If Me.cntSearch.FdSelectedRowsCount > 0 Then
            ' Set before Close so the caller of ShowDialog reads OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' A form shown with ShowDialog is hidden, not disposed, by Close. The form and
            ' cntSearch therefore still exist when ShowDialog returns, and the caller can read the
            ' selection through FdSelectedRowAt.
            Me.Close()
        Else
            ' The message text passes through Shortcut.Traduci before it is shown.
            Vellelio.MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Devi selezionare un elemento"), False)
            ' For a form opened with Show instead of ShowDialog, this assignment changes nothing
            ' visible, since the form stays open either way.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Public Sub FdAddRecordMenuItem(ByVal menuItemText As String, ByVal clickEventHandler As EventHandler)
        ' The text and handler are passed to cntSearch as given, and the form keeps no reference
        ' to either.
        Me.cntSearch.FdAddRecordMenuItem(menuItemText, clickEventHandler)
    End Sub

    Public Sub FdPerformSearch()
        ' Both Boolean arguments are fixed at False, so callers of this wrapper cannot choose
        ' them.
        Me.cntSearch.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Zero restores fill docking. Any other value docks the control to the top with that height in
    ''' pixels, leaving the rest of the client area free.
    ''' </summary>
    Public Sub FdForceSearchControlHeigth(ByVal value As Integer)
        ' Example: FdForceSearchControlHeigth(0) gives Fill, and the control takes the whole
        ' client area. FdForceSearchControlHeigth(250) gives Top with a Height of 250. A negative
        ' value also takes the Else branch.
        If value = 0 Then
            Me.cntSearch.Dock = DockStyle.Fill
        Else
            ' Dock is changed before Height because a Fill-docked control has its height set by
            ' the layout. With Top docking, only the width follows the parent, so the height
            ' assigned next is kept.
            Me.cntSearch.Dock = DockStyle.Top
            Me.cntSearch.Height = value
        End If
    End Sub
    Public Function FdGetSearchControlHeigth() As Integer
        ' This returns the actual current Height. After fill docking it reports the height the
        ' layout produced, not the last value passed to FdForceSearchControlHeigth.
        Return Me.cntSearch.Height
    End Function

    Public Sub FdFieldsSuggestionSetValue(ByVal searchType As FdSearchControl.FdFieldsSuggestionEnum, ByVal fieldName As String, ByVal value As String)
        ' All three arguments reach cntSearch unchanged, and the form adds no check on fieldName
        ' or value.
        Me.cntSearch.FdFieldsSuggestionSetValue(searchType, fieldName, value)
    End Sub

#End Region

#Region " Event Handlers "
    ''' <summary>
    ''' The result is set before closing so the caller of ShowDialog reads Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the OK path, cancelling needs no selection, so this branch always closes the
        ' form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sender and e are ignored, so the outcome depends only on the control's selection at the
        ' moment of the click.
        Private_btnOK_Click()
    End Sub

    ''' <summary>
    ''' This handler and cntSearch_FdRowDoubleClick both handle the same control event. The
    ''' forwarding in the other handler happens whether or not FdConfirmOnDoubleClick is set.
    ''' </summary>
    Private Sub cntSearch_RowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        ' With the flag True and a row selected, a double click closes the form with OK. With the
        ' flag True and nothing selected, the user sees the same warning as for the OK button, and
        ' the form stays open.
        If Me.FdConfirmOnDoubleClick Then
            Private_btnOK_Click()
        End If
    End Sub

    ''' <summary>
    ''' Exactly one of the three events is raised per click, chosen from the control's last pressed
    ''' button. Any button other than Right or Middle counts as a plain click.
    ''' </summary>
    Private Sub cntSearch_RowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowClick
        ' ultimoClick is read from the control at the moment this handler runs. For example, a
        ' right click on a row raises only FdRowClickRight, so a subscriber listening to
        ' FdRowClick alone never hears of it.
        If Me.cntSearch.ultimoClick = FdSearchControl.ButtonClickEnum.Right Then
            RaiseEvent FdRowClickRight(sender, e)
        ElseIf Me.cntSearch.ultimoClick = FdSearchControl.ButtonClickEnum.Middle Then
            RaiseEvent FdRowClickMiddle(sender, e)
        Else
            RaiseEvent FdRowClick(sender, e)
        End If
    End Sub

    Private Sub cntSearch_FdRowRemoved(ByVal sender As Object, ByVal e As FdRowEventArgs) Handles cntSearch.FdRowRemoved
        ' Pure forwarding: sender stays cntSearch, and e is the object the control passed. Any
        ' change a subscriber makes to e is therefore made on the control's own argument object.
        RaiseEvent FdRowRemoved(sender, e)
    End Sub

    Private Sub cntSearch_FdDeleteBeforeCommit(ByVal sender As Object, ByVal e As FdDeleteBeforeCommitEventArgs) Handles cntSearch.FdDeleteCommitBefore
        ' The delete events are forwarded one-to-one, each with the control's own argument object,
        ' so data a subscriber puts into e is seen by cntSearch.
        RaiseEvent FdDeleteCommitBefore(sender, e)
    End Sub

    Private Sub cntSearch_FdDeleteCommitAfter(ByVal sender As Object, ByVal e As FdDeleteAfterCommitEventArgs) Handles cntSearch.FdDeleteCommitAfter
        RaiseEvent FdDeleteCommitAfter(sender, e)
    End Sub

    Private Sub cntSearch_FdDeleteEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdDeleteEnd
        RaiseEvent FdDeleteEnd(sender, e)
    End Sub

    Private Sub cntSearch_FdDeleteBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdDeleteBegin
        ' The same CancelEventArgs instance is passed on, so a Cancel set to True by a subscriber
        ' is visible to cntSearch once this handler returns.
        RaiseEvent FdDeleteBegin(sender, e)
    End Sub


    Private Sub cntSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        ' This forwarding runs on every double click, separately from the FdConfirmOnDoubleClick
        ' check in cntSearch_RowDoubleClick.
        RaiseEvent FdRowDoubleClick(sender, e)
    End Sub

    Private Sub cntSearch_FdItemAdded(ByVal sender As Object, ByVal e As FdListViewItemEventArgs) Handles cntSearch.FdItemAdded
        RaiseEvent FdItemAdded(sender, e)
    End Sub

    Private Sub cntSearch_FdItemAddedBefore(ByVal sender As Object, ByVal e As FdRowEventArgs) Handles cntSearch.FdItemAddedBefore
        ' FdItemAddedBefore carries the row, and FdItemAdded carries the list item. Both are
        ' forwarded with the control as sender.
        RaiseEvent FdItemAddedBefore(sender, e)
    End Sub

    ''' <summary>
    ''' Subscribers are notified before DialogResult is set and the form closes.
    ''' </summary>
    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        ' A subscriber cannot stop the close. EventArgs has no Cancel flag, and the result and
        ' Close follow as soon as RaiseEvent returns.
        RaiseEvent FdCancelRequested(sender, e)
        ' Same order as the cancel button: the result first, then Close.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the OK button path, this closes with OK without checking how many rows are selected.
    ''' Subscribers run first, while the form is still open.
    ''' </summary>
    Private Sub cntSearch_FdConfirmRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdConfirmRequested
        RaiseEvent FdConfirmRequested(sender, e)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Example: with zero rows selected this still returns OK. A caller that reads
        ' FdSelectedRowAt(0) after ShowDialog must therefore check FdSelectedRowsCount first when
        ' confirmation came from the control.
        Me.Close()
    End Sub

    Private Sub cntSearch_FdCustomActionRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCustomActionRequested
        ' Only forwarding: a custom action neither closes the form nor changes DialogResult.
        RaiseEvent FdCustomActionRequested(sender, e)
    End Sub

    ''' <summary>
    ''' Both search modes pass through here. With a database the handler only forwards the event;
    ''' without one it first rebuilds the live table from the snapshot.
    ''' </summary>
    Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchBegin

        ' Without a database the search is emulated on the dataset. The first search copies the
        ' whole table, and every search refills the live table from that copy. Because of this, a
        ' new filter never narrows an already filtered set of rows.
        If Me.FdDatabase Is Nothing Then
            ' Simulazione del comportamento dell'interno di una ricerca analizzato sulla ricerca su database
            Me.cntSearch.FdQuerySuDatasetInternoEseguita = True
            ' The copy is taken only once per load, since Load resets it to Nothing. Any row added
            ' to or changed in the live table after that point is replaced by the copy's rows on
            ' the next search.
            If _tabellaDatiOriginali Is Nothing Then
                ' FdTableName must name a table in FdDataset. The DataTableCollection indexer
                ' returns Nothing for an unknown name, and Copy then throws.
                _tabellaDatiOriginali = FdDataset.Tables(FdTableName).Copy
            End If
            ' The filter built by the control is evaluated by DataTable.Select, so here it has to
            ' be valid DataColumn expression syntax rather than database-specific SQL.
            Dim listaZero() As DataRow = _tabellaDatiOriginali.Select(Me.cntSearch.FdGetSQLFilter("", False, False))
            ' The live table is cleared before importing so that no row appears twice. ImportRow
            ' copies each row's values and row state, so the snapshot rows stay untouched for the
            ' next search.
            FdDataset.Tables(FdTableName).Rows.Clear()
            ' Example: a 10-row snapshot and a filter matching 3 leave 3 rows in the live table. A
            ' following search whose filter matches 7 brings the table to 7, because rows come
            ' from the 10-row snapshot and not from the 3 left before. A filter matching nothing
            ' leaves the live table empty.
            For i As Integer = 0 To listaZero.Length - 1
                ' Rows are imported in the order of listaZero, so the live table ends up in the
                ' order Select returned them.
                FdDataset.Tables(FdTableName).ImportRow(listaZero(i))
            Next
        End If
        ' Raised only after the live table has been refilled, so subscribers already see the
        ' filtered rows.
        RaiseEvent FdSearchBegin(sender, e)
    End Sub

    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
        ' Forwarded with no work of its own. Unlike FdSearchBegin, nothing here touches the
        ' dataset.
        RaiseEvent FdSearchEnd(sender, e)
    End Sub

    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdInitializeEditorForm
        ' The three editor-form events are forwarded unchanged, and this form's code neither
        ' creates nor disposes the editor itself.
        RaiseEvent FdInitializeEditorForm(sender, e)
    End Sub

    Private Sub cntSearch_FdDisposingEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdDisposingEditorForm
        RaiseEvent FdDisposingEditorForm(sender, e)
    End Sub

    Private Sub cntSearch_FdDisposedEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdDisposedEditorForm
        RaiseEvent FdDisposedEditorForm(sender, e)
    End Sub

    Private Sub cntSearch_FdFieldsCleared(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdFieldsCleared
        ' Clearing the fields only forwards the event. The snapshot in _tabellaDatiOriginali is
        ' kept, and the next search filters it again.
        RaiseEvent FdFieldsCleared(sender, e)
    End Sub

    Private Sub cntSearch_FdModifyBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdModifyBefore
        ' The CancelEventArgs object is the control's own, so setting Cancel here is visible to
        ' cntSearch. The same holds for FdCreateBefore, FdDeleteBefore and FdDuplicateBefore
        ' below.
        RaiseEvent FdModifyBefore(sender, e)
    End Sub

    Private Sub cntSearch_FdCreateBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdCreateBefore
        RaiseEvent FdCreateBefore(sender, e)
    End Sub

    Private Sub cntSearch_FdDeleteBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdDeleteBefore
        RaiseEvent FdDeleteBefore(sender, e)
    End Sub


    Private Sub cntSearch_FdDuplicateBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdDuplicateBefore
        RaiseEvent FdDuplicateBefore(sender, e)
    End Sub

    Private Sub cntSearch_FdColumnHeaderClickAfter(ByVal sender As Object, ByVal e As FdColumnHeaderClickEventArgs) Handles cntSearch.FdColumnHeaderClickAfter
        ' Forwarded after the control has handled the header click, with the control's argument
        ' object.
        RaiseEvent FdColumnHeaderClickAfter(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every close, whether confirmed or cancelled, so the control's configuration is
    ''' updated each time.
    ''' </summary>
    Private Sub FdSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Closed is raised after the window has gone. For a form shown with ShowDialog it is
        ' raised on each close, so every close calls FdUpadeConfiguration once.
        FdUpadeConfiguration()
    End Sub

    Private Sub FdSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In the designer the form must not touch runtime state, so loading stops here.
        If Me.DesignMode Then
            ' Exiting here also skips raising FdLoaded and leaves _tabellaDatiOriginali as it is,
            ' so a form hosted in the designer never raises FdLoaded.
            Exit Sub
        End If
        Dim errore As Integer
        ' Reset so that each load takes a fresh copy of the dataset table on its first search.
        _tabellaDatiOriginali = Nothing
        ' Any failure in these assignments is swallowed, so FdLoaded is raised regardless.
        Try
            ' Each getter reads from cntSearch, so these three lines write back into the control
            ' the value just read from it.
            Me.cntSearch.FdTestoInAltoADestraTesto = FdTestoInAltoADestraTesto
            Me.cntSearch.FdTestoInAltoADestraFont = FdTestoInAltoADestraFont
            Me.cntSearch.FdTestoInAltoADestraColore = FdTestoInAltoADestraColore
            ' The designer creates the control hidden; it becomes visible only once Load has run.
            Me.cntSearch.Visible = True
        Catch ex As Exception
            errore = 1
        End Try
        ' Raised after the control has been made visible, even when the assignments above failed.
        RaiseEvent FdLoaded(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' FdLoaded is raised only by FdSearchForm_Load, and only outside design mode.
    ''' </summary>
    Public Event FdLoaded(ByVal sender As Object, ByVal e As EventArgs)

    Public Event FdRowRemoved(ByVal sender As Object, ByVal e As FdRowEventArgs)

    ''' <summary>
    ''' These four delete events are raised by the control and passed through by the handlers above.
    ''' FdDeleteBegin carries CancelEventArgs, so subscribers can set Cancel on the control's
    ''' instance.
    ''' </summary>
    Public Event FdDeleteBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event FdDeleteCommitBefore(ByVal sender As Object, ByVal e As FdDeleteBeforeCommitEventArgs)
    Public Event FdDeleteCommitAfter(ByVal sender As Object, ByVal e As FdDeleteAfterCommitEventArgs)
    Public Event FdDeleteEnd(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowEventArgs)
    Public Event FdRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    ''' <summary>
    ''' FdRowClickRight and FdRowClickMiddle are raised only from cntSearch_RowClick, selected by
    ''' cntSearch.ultimoClick.
    ''' </summary>
    Public Event FdRowClickRight(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Event FdRowClickMiddle(ByVal sender As Object, ByVal e As FdRowClickEventArgs)

    Public Event FdItemAddedBefore(ByVal sender As Object, ByVal e As FdRowEventArgs)
    Public Event FdItemAdded(ByVal sender As Object, ByVal e As FdListViewItemEventArgs)

    ''' <summary>
    ''' Subscribers to FdCancelRequested and FdConfirmRequested run while the form is still open.
    ''' The form closes right after they return, and neither event can stop that close.
    ''' </summary>
    Public Event FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdConfirmRequested(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdCustomActionRequested(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdDisposingEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdDisposedEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdFieldsCleared(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' FdModifyBefore, like the three events that follow it, carries CancelEventArgs shared with
    ''' cntSearch.
    ''' </summary>
    Public Event FdModifyBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    Public Event FdDeleteBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event FdCreateBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event FdDuplicateBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event FdColumnHeaderClickAfter(ByVal sender As Object, ByVal e As FdColumnHeaderClickEventArgs)

    ''' <summary>
    ''' Snapshot of the dataset table used by the in-memory search. It is Nothing until the first
    ''' search after each load.
    ''' </summary>
    Private _tabellaDatiOriginali As DataTable

    ''' <summary>
    ''' Escape and Enter are consumed here only when the matching flag is set on the control.
    ''' Returning True stops the base Form handling, so a form-level CancelButton or AcceptButton
    ''' does not fire as well. Any other key, or a key whose flag is off, goes to the base handling
    ''' unchanged.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' keyData includes modifier bits, so the comparison is exact. Shift+Escape is Keys.Escape
        ' Or Keys.Shift, which does not equal Keys.Escape, so it goes to the base handling.
        If keyData = Keys.Escape Then
            If Me.cntSearch.FdEnableCancelButtonOnEscape Then
                ' The key is turned into the control's own cancel click, not the form's
                ' btnCancel_Click, so whatever the control does for that click applies.
                Me.cntSearch.FdPerformCancelClick()
                ' Returning True tells the framework the key has been handled.
                Return True
            End If
        ElseIf keyData = Keys.Enter Then
            If Me.cntSearch.FdEnableAcceptButtonOnEnter Then
                ' Plain Enter becomes the control's confirm click. Ctrl+Enter or Shift+Enter fail
                ' the equality test and go to the base handling.
                Me.cntSearch.FdPerformConfirmClick()
                Return True
            End If
        End If
        ' Any key not consumed above, including Escape or Enter whose flag is off, gets the
        ' standard Form dialog-key processing.
        Return MyBase.ProcessDialogKey(keyData)
    End Function
#End Region
End Class
