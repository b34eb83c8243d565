Imports System.Drawing.Printing

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents timerRefreshAutomatic As System.Windows.Forms.Timer

#Region " Events "
    Public Event FdRowRemoved As FdRowRemovedEventHandler
    Public Event FdDeleteBegin As FdDeleteBeginEventHandler
    Public Event FdDeleteAbort As FdDeleteAbortEventHandler
    Public Event FdDeleteCommitBefore As FdDeleteCommitBeforeEventHandler
    Public Event FdDeleteCommitAfter As FdDeleteCommitAfterEventHandler
#End Region

    'Richiesto da Progettazione Windows Form
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form, può essere modificata in Progettazione Windows Form.  
    '    Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdSearchControl))
        Me.imlImages = New System.Windows.Forms.ImageList(Me.components)
        Me.cmnRecords = New System.Windows.Forms.ContextMenu()
        Me.mniRecordModify = New System.Windows.Forms.MenuItem()
        Me.mniRecordDuplicate = New System.Windows.Forms.MenuItem()
        Me.mniRecordDelete = New System.Windows.Forms.MenuItem()
        Me.mniRecordVisualize = New System.Windows.Forms.MenuItem()
        Me.mniRecordSeparator1 = New System.Windows.Forms.MenuItem()
        Me.mniRecordSelectAll = New System.Windows.Forms.MenuItem()
        Me.mniRecordShowFields = New System.Windows.Forms.MenuItem()
        Me.mniRecordShowAllFields = New System.Windows.Forms.MenuItem()
        Me.mniRecordSeparator3 = New System.Windows.Forms.MenuItem()
        Me.mniSumColumns = New System.Windows.Forms.MenuItem()
        Me.mniRecordSeparator5 = New System.Windows.Forms.MenuItem()
        Me.mniShowSQLCommand = New System.Windows.Forms.MenuItem()
        Me.mniRecordSeparator4 = New System.Windows.Forms.MenuItem()
        Me.mniFieldCopyToClipboard = New System.Windows.Forms.MenuItem()
        Me.mniFieldShowWithNotepad = New System.Windows.Forms.MenuItem()
        Me.mniFieldShowWithWordpad = New System.Windows.Forms.MenuItem()
        Me.mniCopiaRighe = New System.Windows.Forms.MenuItem()
        Me.mniRecordCopyToClipboard = New System.Windows.Forms.MenuItem()
        Me.mniRecordCopyToClipboardWithColumnsHeader = New System.Windows.Forms.MenuItem()
        Me.mniRecordCopyAllRowsToClipboard = New System.Windows.Forms.MenuItem()
        Me.mniRecordCopyAllRowsToClipboardWithColumnsHeader = New System.Windows.Forms.MenuItem()
        Me.mniRecordSeparatorBeforeStorico = New System.Windows.Forms.MenuItem()
        Me.mniShowHistory = New System.Windows.Forms.MenuItem()
        Me.tlbMain = New System.Windows.Forms.ToolBar()
        Me.tbbInitialSeparator = New System.Windows.Forms.ToolBarButton()
        Me.tbbConfirm = New System.Windows.Forms.ToolBarButton()
        Me.tbbCancel = New System.Windows.Forms.ToolBarButton()
        Me.tbbNew = New System.Windows.Forms.ToolBarButton()
        Me.tbbModify = New System.Windows.Forms.ToolBarButton()
        Me.tbbDuplicate = New System.Windows.Forms.ToolBarButton()
        Me.tbbDelete = New System.Windows.Forms.ToolBarButton()
        Me.tbbVisualize = New System.Windows.Forms.ToolBarButton()
        Me.tbbSearch = New System.Windows.Forms.ToolBarButton()
        Me.tbbSettings = New System.Windows.Forms.ToolBarButton()
        Me.cmnSettings = New System.Windows.Forms.ContextMenu()
        Me.mniSettingsSaveOnExit = New System.Windows.Forms.MenuItem()
        Me.mniSettingsFindOnStart = New System.Windows.Forms.MenuItem()
        Me.mniDontSaveSearchFieldContents = New System.Windows.Forms.MenuItem()
        Me.mniSettingsShowrealColumnNames = New System.Windows.Forms.MenuItem()
        Me.mniSettingsAllowQueryWithoutFilter = New System.Windows.Forms.MenuItem()
        Me.mniSeparatore0 = New System.Windows.Forms.MenuItem()
        Me.mniSettingsShowTotalRow = New System.Windows.Forms.MenuItem()
        Me.mniSettingsTooltipEnabled = New System.Windows.Forms.MenuItem()
        Me.mniSettingsSelectAllRowsAfterSearch = New System.Windows.Forms.MenuItem()
        Me.mniSettingsOverrideAutoModifyOnSingleRecord = New System.Windows.Forms.MenuItem()
        Me.mniSeparatore1 = New System.Windows.Forms.MenuItem()
        Me.mniSettingsMaxRecords = New System.Windows.Forms.MenuItem()
        Me.mniRefreshAutomatic = New System.Windows.Forms.MenuItem()
        Me.mniVisualizzaComandoSQL = New System.Windows.Forms.MenuItem()
        Me.mniSeparatore3 = New System.Windows.Forms.MenuItem()
        Me.mniLeggiSalvaImpostazioni = New System.Windows.Forms.MenuItem()
        Me.mniSettingsExportInfo = New System.Windows.Forms.MenuItem()
        Me.mniSettingsFont = New System.Windows.Forms.MenuItem()
        Me.mniSettingsColors = New System.Windows.Forms.MenuItem()
        Me.mniSeparatore2 = New System.Windows.Forms.MenuItem()
        Me.mniSettingsColumns = New System.Windows.Forms.MenuItem()
        Me.mniSettingsFields = New System.Windows.Forms.MenuItem()
        Me.mniSettingsOrderBy = New System.Windows.Forms.MenuItem()
        Me.tbbClearFields = New System.Windows.Forms.ToolBarButton()
        Me.tbbExport = New System.Windows.Forms.ToolBarButton()
        Me.tbbCustomAction = New System.Windows.Forms.ToolBarButton()
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.lblRigaRossaLeft = New System.Windows.Forms.Label()
        Me.lblRigaRossaRight = New System.Windows.Forms.Label()
        Me.lblRigaRossaBottom = New System.Windows.Forms.Label()
        Me.lblRigaRossaTop = New System.Windows.Forms.Label()
        Me.lsvSearchResults = New System.Windows.Forms.ListView()
        Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.fdMain = New System.Windows.Forms.FontDialog()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lblInfo = New Vellelio.UI.FdLabelExt()
        Me.splOrizzontale = New System.Windows.Forms.Splitter()
        Me.btnPerTogliereIlFocusDalListView = New System.Windows.Forms.Button()
        Me.lblTestoInAltoADestra = New System.Windows.Forms.Label()
        Me.lblInterruzioneCerca = New System.Windows.Forms.Label()
        Me.lblNumeroDiRighe = New System.Windows.Forms.Label()
        Me.pnlFields.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'imlImages
        '
        Me.imlImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlImages.ImageSize = New System.Drawing.Size(24, 24)
        Me.imlImages.ImageStream = CType(resources.GetObject("imlImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmnRecords
        '
        Me.cmnRecords.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniRecordModify, Me.mniRecordDuplicate, Me.mniRecordDelete, Me.mniRecordVisualize, Me.mniRecordSeparator1, Me.mniRecordSelectAll, Me.mniRecordShowFields, Me.mniRecordShowAllFields, Me.mniRecordSeparator3, Me.mniSumColumns, Me.mniRecordSeparator5, Me.mniShowSQLCommand, Me.mniRecordSeparator4, Me.mniFieldCopyToClipboard, Me.mniFieldShowWithNotepad, Me.mniFieldShowWithWordpad, Me.mniCopiaRighe, Me.mniRecordSeparatorBeforeStorico, Me.mniShowHistory})
        '
        'mniRecordModify
        '
        Me.mniRecordModify.Index = 0
        Me.mniRecordModify.Text = "Modifica"
        '
        'mniRecordDuplicate
        '
        Me.mniRecordDuplicate.Index = 1
        Me.mniRecordDuplicate.Text = "Duplica"
        '
        'mniRecordDelete
        '
        Me.mniRecordDelete.Index = 2
        Me.mniRecordDelete.Text = "Elimina"
        '
        'mniRecordVisualize
        '
        Me.mniRecordVisualize.Index = 3
        Me.mniRecordVisualize.Text = "Visualizza"
        '
        'mniRecordSeparator1
        '
        Me.mniRecordSeparator1.Index = 4
        Me.mniRecordSeparator1.Text = "-"
        '
        'mniRecordSelectAll
        '
        Me.mniRecordSelectAll.Index = 5
        Me.mniRecordSelectAll.Text = "Seleziona tutto"
        '
        'mniRecordShowFields
        '
        Me.mniRecordShowFields.Index = 6
        Me.mniRecordShowFields.Text = "Visualizza campi visibili"
        '
        'mniRecordShowAllFields
        '
        Me.mniRecordShowAllFields.Index = 7
        Me.mniRecordShowAllFields.Text = "Visualizza tutti i campi"
        '
        'mniRecordSeparator3
        '
        Me.mniRecordSeparator3.Index = 8
        Me.mniRecordSeparator3.Text = "-"
        '
        'mniSumColumns
        '
        Me.mniSumColumns.Index = 9
        Me.mniSumColumns.Text = "Esegui la somma sui campi selezionati"
        '
        'mniRecordSeparator5
        '
        Me.mniRecordSeparator5.Index = 10
        Me.mniRecordSeparator5.Text = "-"
        '
        'mniShowSQLCommand
        '
        Me.mniShowSQLCommand.Index = 11
        Me.mniShowSQLCommand.Text = "Visualizza comando SQL"
        '
        'mniRecordSeparator4
        '
        Me.mniRecordSeparator4.Index = 12
        Me.mniRecordSeparator4.Text = "-"
        '
        'mniFieldCopyToClipboard
        '
        Me.mniFieldCopyToClipboard.Index = 13
        Me.mniFieldCopyToClipboard.Text = "Copia il campo negli appunti"
        '
        'mniFieldShowWithNotepad
        '
        Me.mniFieldShowWithNotepad.Index = 14
        Me.mniFieldShowWithNotepad.Text = "Visualizza il campo con NotePad"
        '
        'mniFieldShowWithWordpad
        '
        Me.mniFieldShowWithWordpad.Index = 15
        Me.mniFieldShowWithWordpad.Text = "Visualizza il campo con WordPad"
        '
        'mniCopiaRighe
        '
        Me.mniCopiaRighe.Index = 16
        Me.mniCopiaRighe.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniRecordCopyToClipboard, Me.mniRecordCopyToClipboardWithColumnsHeader, Me.mniRecordCopyAllRowsToClipboard, Me.mniRecordCopyAllRowsToClipboardWithColumnsHeader})
        Me.mniCopiaRighe.Text = "Copia le righe negli appunti"
        '
        'mniRecordCopyToClipboard
        '
        Me.mniRecordCopyToClipboard.Index = 0
        Me.mniRecordCopyToClipboard.Text = "Solo quelle selezionate"
        '
        'mniRecordCopyToClipboardWithColumnsHeader
        '
        Me.mniRecordCopyToClipboardWithColumnsHeader.Index = 1
        Me.mniRecordCopyToClipboardWithColumnsHeader.Text = "Solo quelle selezionate (Incluse intestazioni)"
        '
        'mniRecordCopyAllRowsToClipboard
        '
        Me.mniRecordCopyAllRowsToClipboard.Index = 2
        Me.mniRecordCopyAllRowsToClipboard.Text = "Tutte"
        '
        'mniRecordCopyAllRowsToClipboardWithColumnsHeader
        '
        Me.mniRecordCopyAllRowsToClipboardWithColumnsHeader.Index = 3
        Me.mniRecordCopyAllRowsToClipboardWithColumnsHeader.Text = "Tutte (Incluse intestazioni)"
        '
        'mniRecordSeparatorBeforeStorico
        '
        Me.mniRecordSeparatorBeforeStorico.Index = 17
        Me.mniRecordSeparatorBeforeStorico.Text = "-"
        '
        'mniShowHistory
        '
        Me.mniShowHistory.Index = 18
        Me.mniShowHistory.Text = "Visualizza storico"
        '
        'tlbMain
        '
        Me.tlbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbInitialSeparator, Me.tbbConfirm, Me.tbbCancel, Me.tbbNew, Me.tbbModify, Me.tbbDuplicate, Me.tbbDelete, Me.tbbVisualize, Me.tbbSearch, Me.tbbSettings, Me.tbbClearFields, Me.tbbExport, Me.tbbCustomAction})
        Me.tlbMain.Divider = False
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.imlImages
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(1024, 34)
        Me.tlbMain.TabIndex = 2
        Me.tlbMain.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbInitialSeparator
        '
        Me.tbbInitialSeparator.Enabled = False
        Me.tbbInitialSeparator.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbConfirm
        '
        Me.tbbConfirm.ImageIndex = 9
        Me.tbbConfirm.Text = "Ok"
        '
        'tbbCancel
        '
        Me.tbbCancel.ImageIndex = 10
        Me.tbbCancel.Text = "Annulla"
        '
        'tbbNew
        '
        Me.tbbNew.ImageIndex = 0
        Me.tbbNew.Text = "Nuovo"
        '
        'tbbModify
        '
        Me.tbbModify.ImageIndex = 1
        Me.tbbModify.Text = "Modifica"
        '
        'tbbDuplicate
        '
        Me.tbbDuplicate.ImageIndex = 2
        Me.tbbDuplicate.Text = "Duplica"
        '
        'tbbDelete
        '
        Me.tbbDelete.ImageIndex = 3
        Me.tbbDelete.Text = "Cancella"
        '
        'tbbVisualize
        '
        Me.tbbVisualize.ImageIndex = 15
        Me.tbbVisualize.Text = "Visualizza"
        '
        'tbbSearch
        '
        Me.tbbSearch.ImageIndex = 4
        Me.tbbSearch.Text = "Cerca"
        '
        'tbbSettings
        '
        Me.tbbSettings.DropDownMenu = Me.cmnSettings
        Me.tbbSettings.ImageIndex = 5
        Me.tbbSettings.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbSettings.Text = "Impostazioni"
        '
        'cmnSettings
        '
        Me.cmnSettings.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniSettingsSaveOnExit, Me.mniSettingsFindOnStart, Me.mniDontSaveSearchFieldContents, Me.mniSettingsShowrealColumnNames, Me.mniSettingsAllowQueryWithoutFilter, Me.mniSeparatore0, Me.mniSettingsShowTotalRow, Me.mniSettingsTooltipEnabled, Me.mniSettingsSelectAllRowsAfterSearch, Me.mniSettingsOverrideAutoModifyOnSingleRecord, Me.mniSeparatore1, Me.mniSettingsMaxRecords, Me.mniRefreshAutomatic, Me.mniVisualizzaComandoSQL, Me.mniSeparatore3, Me.mniLeggiSalvaImpostazioni, Me.mniSettingsExportInfo, Me.mniSettingsFont, Me.mniSettingsColors, Me.mniSeparatore2, Me.mniSettingsColumns, Me.mniSettingsFields, Me.mniSettingsOrderBy})
        '
        'mniSettingsSaveOnExit
        '
        Me.mniSettingsSaveOnExit.Index = 0
        Me.mniSettingsSaveOnExit.Text = "Salva impostazioni all'uscita"
        '
        'mniSettingsFindOnStart
        '
        Me.mniSettingsFindOnStart.Index = 1
        Me.mniSettingsFindOnStart.Text = "Cerca automatico entrando nella finestra"
        '
        'mniDontSaveSearchFieldContents
        '
        Me.mniDontSaveSearchFieldContents.Index = 2
        Me.mniDontSaveSearchFieldContents.Text = "Non salvare i contenuti dei campi di ricerca"
        '
        'mniSettingsShowrealColumnNames
        '
        Me.mniSettingsShowrealColumnNames.Index = 3
        Me.mniSettingsShowrealColumnNames.Text = "Mostra nomi reali alla selezione delle colonne"
        '
        'mniSettingsAllowQueryWithoutFilter
        '
        Me.mniSettingsAllowQueryWithoutFilter.Index = 4
        Me.mniSettingsAllowQueryWithoutFilter.Text = "Consenti la ricerca senza il filtro obbligatorio"
        '
        'mniSeparatore0
        '
        Me.mniSeparatore0.Index = 5
        Me.mniSeparatore0.Text = "-"
        '
        'mniSettingsShowTotalRow
        '
        Me.mniSettingsShowTotalRow.Index = 6
        Me.mniSettingsShowTotalRow.Text = "Visualizza il numero totale di righe"
        '
        'mniSettingsTooltipEnabled
        '
        Me.mniSettingsTooltipEnabled.Index = 7
        Me.mniSettingsTooltipEnabled.Text = "Abilita tooltip sulla griglia"
        '
        'mniSettingsSelectAllRowsAfterSearch
        '
        Me.mniSettingsSelectAllRowsAfterSearch.Index = 8
        Me.mniSettingsSelectAllRowsAfterSearch.Text = "Seleziona tutte le righe dopo la ricerca"
        '
        'mniSettingsOverrideAutoModifyOnSingleRecord
        '
        Me.mniSettingsOverrideAutoModifyOnSingleRecord.Index = 9
        Me.mniSettingsOverrideAutoModifyOnSingleRecord.Text = "Disabilita la modifica automatica su riga singola"
        '
        'mniSeparatore1
        '
        Me.mniSeparatore1.Index = 10
        Me.mniSeparatore1.Text = "-"
        '
        'mniSettingsMaxRecords
        '
        Me.mniSettingsMaxRecords.Index = 11
        Me.mniSettingsMaxRecords.Text = "Massimo numero di righe per ricerca ..."
        '
        'mniRefreshAutomatic
        '
        Me.mniRefreshAutomatic.Index = 12
        Me.mniRefreshAutomatic.Text = "Aggiornamento automatico"
        '
        'mniVisualizzaComandoSQL
        '
        Me.mniVisualizzaComandoSQL.Index = 13
        Me.mniVisualizzaComandoSQL.Text = "Visualizza comando SQL"
        '
        'mniSeparatore3
        '
        Me.mniSeparatore3.Index = 14
        Me.mniSeparatore3.Text = "-"
        '
        'mniLeggiSalvaImpostazioni
        '
        Me.mniLeggiSalvaImpostazioni.Index = 15
        Me.mniLeggiSalvaImpostazioni.Text = "Leggi/salva impostazioni"
        '
        'mniSettingsExportInfo
        '
        Me.mniSettingsExportInfo.Index = 16
        Me.mniSettingsExportInfo.Text = "Imposta suggerimenti per esportazione"
        '
        'mniSettingsFont
        '
        Me.mniSettingsFont.Index = 17
        Me.mniSettingsFont.Text = "Imposta carattere ..."
        '
        'mniSettingsColors
        '
        Me.mniSettingsColors.Index = 18
        Me.mniSettingsColors.Text = "Imposta colori ..."
        '
        'mniSeparatore2
        '
        Me.mniSeparatore2.Index = 19
        Me.mniSeparatore2.Text = "-"
        '
        'mniSettingsColumns
        '
        Me.mniSettingsColumns.Index = 20
        Me.mniSettingsColumns.Text = "Colonne da visualizzare ..."
        '
        'mniSettingsFields
        '
        Me.mniSettingsFields.Index = 21
        Me.mniSettingsFields.Text = "Campi di ricerca ..."
        '
        'mniSettingsOrderBy
        '
        Me.mniSettingsOrderBy.Index = 22
        Me.mniSettingsOrderBy.Text = "Ordinamento ..."
        '
        'tbbClearFields
        '
        Me.tbbClearFields.ImageIndex = 8
        Me.tbbClearFields.Text = "Pulisci campi di ricerca"
        '
        'tbbExport
        '
        Me.tbbExport.ImageIndex = 13
        Me.tbbExport.Text = "Esporta"
        '
        'tbbCustomAction
        '
        Me.tbbCustomAction.ImageIndex = 14
        Me.tbbCustomAction.Text = "Azione Personalizzata"
        Me.tbbCustomAction.Visible = False
        '
        'pnlFields
        '
        Me.pnlFields.AutoScroll = True
        Me.pnlFields.Controls.Add(Me.lblRigaRossaLeft)
        Me.pnlFields.Controls.Add(Me.lblRigaRossaRight)
        Me.pnlFields.Controls.Add(Me.lblRigaRossaBottom)
        Me.pnlFields.Controls.Add(Me.lblRigaRossaTop)
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFields.DockPadding.All = 4
        Me.pnlFields.Location = New System.Drawing.Point(0, 708)
        Me.pnlFields.Name = "pnlFields"
        Me.pnlFields.Size = New System.Drawing.Size(1024, 40)
        Me.pnlFields.TabIndex = 0
        '
        'lblRigaRossaLeft
        '
        Me.lblRigaRossaLeft.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRigaRossaLeft.Location = New System.Drawing.Point(4, 5)
        Me.lblRigaRossaLeft.Name = "lblRigaRossaLeft"
        Me.lblRigaRossaLeft.Size = New System.Drawing.Size(1, 30)
        Me.lblRigaRossaLeft.TabIndex = 3
        '
        'lblRigaRossaRight
        '
        Me.lblRigaRossaRight.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRigaRossaRight.Location = New System.Drawing.Point(1019, 5)
        Me.lblRigaRossaRight.Name = "lblRigaRossaRight"
        Me.lblRigaRossaRight.Size = New System.Drawing.Size(1, 30)
        Me.lblRigaRossaRight.TabIndex = 2
        '
        'lblRigaRossaBottom
        '
        Me.lblRigaRossaBottom.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRigaRossaBottom.Location = New System.Drawing.Point(4, 35)
        Me.lblRigaRossaBottom.Name = "lblRigaRossaBottom"
        Me.lblRigaRossaBottom.Size = New System.Drawing.Size(1016, 1)
        Me.lblRigaRossaBottom.TabIndex = 1
        '
        'lblRigaRossaTop
        '
        Me.lblRigaRossaTop.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossaTop.Location = New System.Drawing.Point(4, 4)
        Me.lblRigaRossaTop.Name = "lblRigaRossaTop"
        Me.lblRigaRossaTop.Size = New System.Drawing.Size(1016, 1)
        Me.lblRigaRossaTop.TabIndex = 0
        '
        'lsvSearchResults
        '
        Me.lsvSearchResults.AllowColumnReorder = True
        Me.lsvSearchResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSearchResults.FullRowSelect = True
        Me.lsvSearchResults.HideSelection = False
        Me.lsvSearchResults.Location = New System.Drawing.Point(0, 34)
        Me.lsvSearchResults.MultiSelect = False
        Me.lsvSearchResults.Name = "lsvSearchResults"
        Me.lsvSearchResults.Size = New System.Drawing.Size(1024, 674)
        Me.lsvSearchResults.TabIndex = 3
        Me.lsvSearchResults.View = System.Windows.Forms.View.Details
        '
        'fdMain
        '
        Me.fdMain.ShowEffects = False
        '
        'pnlInfo
        '
        Me.pnlInfo.Controls.Add(Me.lblInfo)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInfo.Location = New System.Drawing.Point(0, 748)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(1024, 20)
        Me.pnlInfo.TabIndex = 4
        '
        'lblInfo
        '
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.FdTranslate = True
        Me.lblInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1024, 20)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Informazioni"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splOrizzontale
        '
        Me.splOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splOrizzontale.Location = New System.Drawing.Point(0, 704)
        Me.splOrizzontale.Name = "splOrizzontale"
        Me.splOrizzontale.Size = New System.Drawing.Size(1024, 4)
        Me.splOrizzontale.TabIndex = 5
        Me.splOrizzontale.TabStop = False
        '
        'btnPerTogliereIlFocusDalListView
        '
        Me.btnPerTogliereIlFocusDalListView.Location = New System.Drawing.Point(4, 40)
        Me.btnPerTogliereIlFocusDalListView.Name = "btnPerTogliereIlFocusDalListView"
        Me.btnPerTogliereIlFocusDalListView.Size = New System.Drawing.Size(75, 4)
        Me.btnPerTogliereIlFocusDalListView.TabIndex = 6
        Me.btnPerTogliereIlFocusDalListView.Text = "Toglie il focus dal ListView"
        '
        'lblTestoInAltoADestra
        '
        Me.lblTestoInAltoADestra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTestoInAltoADestra.BackColor = System.Drawing.SystemColors.Control
        Me.lblTestoInAltoADestra.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestoInAltoADestra.Location = New System.Drawing.Point(1014, 0)
        Me.lblTestoInAltoADestra.Name = "lblTestoInAltoADestra"
        Me.lblTestoInAltoADestra.TabIndex = 7
        Me.lblTestoInAltoADestra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInterruzioneCerca
        '
        Me.lblInterruzioneCerca.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblInterruzioneCerca.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterruzioneCerca.ForeColor = System.Drawing.Color.Gray
        Me.lblInterruzioneCerca.Location = New System.Drawing.Point(80, 100)
        Me.lblInterruzioneCerca.Name = "lblInterruzioneCerca"
        Me.lblInterruzioneCerca.Size = New System.Drawing.Size(720, 100)
        Me.lblInterruzioneCerca.TabIndex = 8
        Me.lblInterruzioneCerca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInterruzioneCerca.Visible = False
        '
        'lblNumeroDiRighe
        '
        Me.lblNumeroDiRighe.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroDiRighe.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroDiRighe.ForeColor = System.Drawing.Color.Gray
        Me.lblNumeroDiRighe.Location = New System.Drawing.Point(152, 400)
        Me.lblNumeroDiRighe.Name = "lblNumeroDiRighe"
        Me.lblNumeroDiRighe.Size = New System.Drawing.Size(76, 28)
        Me.lblNumeroDiRighe.TabIndex = 9
        Me.lblNumeroDiRighe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNumeroDiRighe.Visible = False
        '
        'FdSearchControl
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.splOrizzontale)
        Me.Controls.Add(Me.lblTestoInAltoADestra)
        Me.Controls.Add(Me.lsvSearchResults)
        Me.Controls.Add(Me.pnlFields)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.lblInterruzioneCerca)
        Me.Controls.Add(Me.lblNumeroDiRighe)
        Me.Controls.Add(Me.btnPerTogliereIlFocusDalListView)
        Me.Name = "FdSearchControl"
        Me.Size = New System.Drawing.Size(1024, 768)
        Me.pnlFields.ResumeLayout(False)
        Me.pnlInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
