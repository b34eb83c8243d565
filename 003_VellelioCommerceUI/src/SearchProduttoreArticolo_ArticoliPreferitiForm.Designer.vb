<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchProduttoreArticolo_ArticoliPreferitiForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cntSearchPreferiti As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlStorico As System.Windows.Forms.Panel
    Friend WithEvents cntSearchStorico As Vellelio.UI.FdSearchControl
    Friend WithEvents txtGiorniStorico As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents lblGiorniStorico As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlComandi As System.Windows.Forms.Panel
    Friend WithEvents splOrizzontale As System.Windows.Forms.Splitter
    Friend WithEvents chkArticoliPreferitiTutteLeSpedizioni As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents lblRigaRossa As Vellelio.UI.FdLabelExt
    Friend WithEvents chkStoricoTutteLeSpedizioni As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents pnlPreferiti As System.Windows.Forms.Panel
    Friend WithEvents chkSoloUtilizzoCorrente As Vellelio.UI.FdCheckBoxExt

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cntSearchPreferiti = New Vellelio.UI.FdSearchControl()
        Me.pnlPreferiti = New System.Windows.Forms.Panel()
        Me.chkArticoliPreferitiTutteLeSpedizioni = New Vellelio.UI.FdCheckBoxExt()
        Me.pnlStorico = New System.Windows.Forms.Panel()
        Me.cntSearchStorico = New Vellelio.UI.FdSearchControl()
        Me.pnlComandi = New System.Windows.Forms.Panel()
        Me.chkSoloUtilizzoCorrente = New Vellelio.UI.FdCheckBoxExt()
        Me.lblRigaRossa = New Vellelio.UI.FdLabelExt()
        Me.txtGiorniStorico = New Vellelio.UI.FdIntegerBoxExt()
        Me.lblGiorniStorico = New Vellelio.UI.FdLabelExt()
        Me.chkStoricoTutteLeSpedizioni = New Vellelio.UI.FdCheckBoxExt()
        Me.splOrizzontale = New System.Windows.Forms.Splitter()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPreferiti.SuspendLayout()
        Me.pnlStorico.SuspendLayout()
        Me.pnlComandi.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 717)
        Me.stbMain.Name = "stbMain"
        '
        'cntSearchPreferiti
        '
        Me.cntSearchPreferiti.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchPreferiti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearchPreferiti.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearchPreferiti.FdAllowColumnsHeaderClickable = True
        Me.cntSearchPreferiti.FdAllowColumnsSelection = True
        Me.cntSearchPreferiti.FdAllowCustomAction = False
        Me.cntSearchPreferiti.FdAllowDelete = True
        Me.cntSearchPreferiti.FdAllowDrop = False
        Me.cntSearchPreferiti.FdAllowDuplicate = False
        Me.cntSearchPreferiti.FdAllowExport = True
        Me.cntSearchPreferiti.FdAllowFieldsSelection = False
        Me.cntSearchPreferiti.FdAllowFindOnStart = True
        Me.cntSearchPreferiti.FdAllowFontSelection = True
        Me.cntSearchPreferiti.FdAllowHistoryVisualization = False
        Me.cntSearchPreferiti.FdAllowModify = False
        Me.cntSearchPreferiti.FdAllowMultiSelect = True
        Me.cntSearchPreferiti.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearchPreferiti.FdAllowNew = True
        Me.cntSearchPreferiti.FdAllowQueryMaxSelection = False
        Me.cntSearchPreferiti.FdAllowRefreshAutomatic = False
        Me.cntSearchPreferiti.FdAllowSaveOnExit = True
        Me.cntSearchPreferiti.FdAllowSearch = True
        Me.cntSearchPreferiti.FdAllowSelectAll = False
        Me.cntSearchPreferiti.FdAllowSettingsChange = True
        Me.cntSearchPreferiti.FdAllowShowFields = True
        Me.cntSearchPreferiti.FdAllowShowSQLCommand = True
        Me.cntSearchPreferiti.FdAllowSortSelection = True
        Me.cntSearchPreferiti.FdAllowSumColumns = True
        Me.cntSearchPreferiti.FdAllowVisualize = False
        Me.cntSearchPreferiti.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchPreferiti.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchPreferiti.FdAmbiguousDBColumns = Nothing
        Me.cntSearchPreferiti.FdBooleanFalseValue = "Falso"
        Me.cntSearchPreferiti.FdBooleanTrueValue = "Vero"
        Me.cntSearchPreferiti.FdCampiDiCalcolo = ""
        Me.cntSearchPreferiti.FdCancelButtonText = "Chiudi"
        Me.cntSearchPreferiti.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchPreferiti.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchPreferiti.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchPreferiti.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchPreferiti.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchPreferiti.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchPreferiti.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchPreferiti.FdCustomActionToolTipText = "Esegui Azione Personalizzat"
        Me.cntSearchPreferiti.FdDatabase = Nothing
        Me.cntSearchPreferiti.FdDataset = Nothing
        Me.cntSearchPreferiti.FdDataset_Visualization = Nothing
        Me.cntSearchPreferiti.FdDoubleClickShortCutModify = False
        Me.cntSearchPreferiti.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchPreferiti.FdEditorFormAggiornaCheckBoxEnabled = False
        Me.cntSearchPreferiti.FdEditorFormAggiornaCheckBoxVisible = False
        Me.cntSearchPreferiti.FdEditorFormConfirmCommit = False
        Me.cntSearchPreferiti.FdEnableCancelButtonOnEscape = True
        Me.cntSearchPreferiti.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchPreferiti.FdHasErrors = False
        Me.cntSearchPreferiti.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchPreferiti.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearchPreferiti.FdLastRowIntoView = False
        Me.cntSearchPreferiti.FdMaxSelectionEnforce = 999999999
        Me.cntSearchPreferiti.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchPreferiti.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchPreferiti.FdRecordEditorFormOpenMode = CType(0, Vellelio.UI.FdEditorBaseForm.OpenMode)
        Me.cntSearchPreferiti.FdRemoveFocusOnListviewAfterSearch = False
        Me.cntSearchPreferiti.FdReportForm = Nothing
        Me.cntSearchPreferiti.FdSearchResults = Nothing
        Me.cntSearchPreferiti.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow() {}
        Me.cntSearchPreferiti.FdSelectLastRecordModified = False
        Me.cntSearchPreferiti.FdShowAllColumnsAtFirstVisualization = True
        Me.cntSearchPreferiti.FdShowCancelButton = True
        Me.cntSearchPreferiti.FdShowClearFieldsButton = True
        Me.cntSearchPreferiti.FdShowConfirmButton = False
        Me.cntSearchPreferiti.FdShowExportButton = True
        Me.cntSearchPreferiti.FdShowInfoPanel = False
        Me.cntSearchPreferiti.FdShowToolBar = True
        Me.cntSearchPreferiti.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchPreferiti.FdShowWaitOnSearch = False
        Me.cntSearchPreferiti.FdSingleRecordAutoModified = False
        Me.cntSearchPreferiti.FdSQLFilter = ""
        Me.cntSearchPreferiti.FdSQLSort = ""
        Me.cntSearchPreferiti.FdSQLSortBefore = ""
        Me.cntSearchPreferiti.FdSQLSortBeforeOverridable = True
        Me.cntSearchPreferiti.FdSQLSortOverridable = True
        Me.cntSearchPreferiti.FdTableName = Nothing
        Me.cntSearchPreferiti.FdTableName_Visualization = Nothing
        Me.cntSearchPreferiti.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchPreferiti.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchPreferiti.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchPreferiti.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchPreferiti.FdTestoInAltoADestraTesto = "Articoli preferiti"
        Me.cntSearchPreferiti.FdUseItemStyleForSubItems = True
        Me.cntSearchPreferiti.Location = New System.Drawing.Point(0, 0)
        Me.cntSearchPreferiti.Name = "cntSearchPreferiti"
        Me.cntSearchPreferiti.Size = New System.Drawing.Size(1016, 358)
        Me.cntSearchPreferiti.TabIndex = 2
        Me.cntSearchPreferiti.Visible = False
        '
        'pnlPreferiti
        '
        Me.pnlPreferiti.Controls.Add(Me.chkArticoliPreferitiTutteLeSpedizioni)
        Me.pnlPreferiti.Controls.Add(Me.cntSearchPreferiti)
        Me.pnlPreferiti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPreferiti.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreferiti.Name = "pnlPreferiti"
        Me.pnlPreferiti.Size = New System.Drawing.Size(1016, 358)
        Me.pnlPreferiti.TabIndex = 4
        '
        'chkArticoliPreferitiTutteLeSpedizioni
        '
        Me.chkArticoliPreferitiTutteLeSpedizioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkArticoliPreferitiTutteLeSpedizioni.FdTranslate = True
        Me.chkArticoliPreferitiTutteLeSpedizioni.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkArticoliPreferitiTutteLeSpedizioni.Location = New System.Drawing.Point(688, 8)
        Me.chkArticoliPreferitiTutteLeSpedizioni.Name = "chkArticoliPreferitiTutteLeSpedizioni"
        Me.chkArticoliPreferitiTutteLeSpedizioni.Size = New System.Drawing.Size(136, 16)
        Me.chkArticoliPreferitiTutteLeSpedizioni.TabIndex = 9
        Me.chkArticoliPreferitiTutteLeSpedizioni.Text = "Tutte le spedizioni"
        '
        'pnlStorico
        '
        Me.pnlStorico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStorico.Controls.Add(Me.cntSearchStorico)
        Me.pnlStorico.Controls.Add(Me.pnlComandi)
        Me.pnlStorico.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlStorico.Location = New System.Drawing.Point(0, 361)
        Me.pnlStorico.Name = "pnlStorico"
        Me.pnlStorico.Size = New System.Drawing.Size(1016, 356)
        Me.pnlStorico.TabIndex = 5
        '
        'cntSearchStorico
        '
        Me.cntSearchStorico.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchStorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearchStorico.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearchStorico.FdAllowColumnsHeaderClickable = True
        Me.cntSearchStorico.FdAllowColumnsSelection = True
        Me.cntSearchStorico.FdAllowCustomAction = False
        Me.cntSearchStorico.FdAllowDelete = False
        Me.cntSearchStorico.FdAllowDrop = False
        Me.cntSearchStorico.FdAllowDuplicate = False
        Me.cntSearchStorico.FdAllowExport = True
        Me.cntSearchStorico.FdAllowFieldsSelection = True
        Me.cntSearchStorico.FdAllowFindOnStart = True
        Me.cntSearchStorico.FdAllowFontSelection = True
        Me.cntSearchStorico.FdAllowHistoryVisualization = False
        Me.cntSearchStorico.FdAllowModify = False
        Me.cntSearchStorico.FdAllowMultiSelect = False
        Me.cntSearchStorico.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearchStorico.FdAllowNew = False
        Me.cntSearchStorico.FdAllowQueryMaxSelection = False
        Me.cntSearchStorico.FdAllowRefreshAutomatic = False
        Me.cntSearchStorico.FdAllowSaveOnExit = True
        Me.cntSearchStorico.FdAllowSearch = True
        Me.cntSearchStorico.FdAllowSelectAll = False
        Me.cntSearchStorico.FdAllowSettingsChange = True
        Me.cntSearchStorico.FdAllowShowFields = True
        Me.cntSearchStorico.FdAllowShowSQLCommand = True
        Me.cntSearchStorico.FdAllowSortSelection = True
        Me.cntSearchStorico.FdAllowSumColumns = True
        Me.cntSearchStorico.FdAllowVisualize = False
        Me.cntSearchStorico.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchStorico.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchStorico.FdAmbiguousDBColumns = Nothing
        Me.cntSearchStorico.FdBooleanFalseValue = "Falso"
        Me.cntSearchStorico.FdBooleanTrueValue = "Vero"
        Me.cntSearchStorico.FdCampiDiCalcolo = ""
        Me.cntSearchStorico.FdCancelButtonText = "Chiudi"
        Me.cntSearchStorico.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchStorico.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchStorico.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchStorico.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchStorico.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchStorico.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchStorico.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchStorico.FdCustomActionToolTipText = "Esegui Azione Personalizzat"
        Me.cntSearchStorico.FdDatabase = Nothing
        Me.cntSearchStorico.FdDataset = Nothing
        Me.cntSearchStorico.FdDataset_Visualization = Nothing
        Me.cntSearchStorico.FdDoubleClickShortCutModify = False
        Me.cntSearchStorico.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchStorico.FdEditorFormAggiornaCheckBoxEnabled = False
        Me.cntSearchStorico.FdEditorFormAggiornaCheckBoxVisible = False
        Me.cntSearchStorico.FdEditorFormConfirmCommit = False
        Me.cntSearchStorico.FdEnableCancelButtonOnEscape = True
        Me.cntSearchStorico.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchStorico.FdHasErrors = False
        Me.cntSearchStorico.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchStorico.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearchStorico.FdLastRowIntoView = False
        Me.cntSearchStorico.FdMaxSelectionEnforce = 999999999
        Me.cntSearchStorico.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchStorico.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchStorico.FdRecordEditorFormOpenMode = CType(0, Vellelio.UI.FdEditorBaseForm.OpenMode)
        Me.cntSearchStorico.FdRemoveFocusOnListviewAfterSearch = False
        Me.cntSearchStorico.FdReportForm = Nothing
        Me.cntSearchStorico.FdSearchResults = Nothing
        Me.cntSearchStorico.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow() {}
        Me.cntSearchStorico.FdSelectLastRecordModified = False
        Me.cntSearchStorico.FdShowAllColumnsAtFirstVisualization = True
        Me.cntSearchStorico.FdShowCancelButton = True
        Me.cntSearchStorico.FdShowClearFieldsButton = True
        Me.cntSearchStorico.FdShowConfirmButton = False
        Me.cntSearchStorico.FdShowExportButton = True
        Me.cntSearchStorico.FdShowInfoPanel = False
        Me.cntSearchStorico.FdShowToolBar = True
        Me.cntSearchStorico.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchStorico.FdShowWaitOnSearch = False
        Me.cntSearchStorico.FdSingleRecordAutoModified = False
        Me.cntSearchStorico.FdSQLFilter = ""
        Me.cntSearchStorico.FdSQLSort = ""
        Me.cntSearchStorico.FdSQLSortBefore = ""
        Me.cntSearchStorico.FdSQLSortBeforeOverridable = True
        Me.cntSearchStorico.FdSQLSortOverridable = True
        Me.cntSearchStorico.FdTableName = Nothing
        Me.cntSearchStorico.FdTableName_Visualization = Nothing
        Me.cntSearchStorico.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchStorico.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchStorico.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchStorico.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchStorico.FdTestoInAltoADestraTesto = "Articoli utilizzati sui documenti"
        Me.cntSearchStorico.FdUseItemStyleForSubItems = True
        Me.cntSearchStorico.Location = New System.Drawing.Point(0, 0)
        Me.cntSearchStorico.Name = "cntSearchStorico"
        Me.cntSearchStorico.Size = New System.Drawing.Size(1014, 318)
        Me.cntSearchStorico.TabIndex = 3
        Me.cntSearchStorico.Visible = False
        '
        'pnlComandi
        '
        Me.pnlComandi.Controls.Add(Me.chkSoloUtilizzoCorrente)
        Me.pnlComandi.Controls.Add(Me.lblRigaRossa)
        Me.pnlComandi.Controls.Add(Me.txtGiorniStorico)
        Me.pnlComandi.Controls.Add(Me.lblGiorniStorico)
        Me.pnlComandi.Controls.Add(Me.chkStoricoTutteLeSpedizioni)
        Me.pnlComandi.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlComandi.Location = New System.Drawing.Point(0, 318)
        Me.pnlComandi.Name = "pnlComandi"
        Me.pnlComandi.Size = New System.Drawing.Size(1014, 36)
        Me.pnlComandi.TabIndex = 10
        '
        'chkSoloUtilizzoCorrente
        '
        Me.chkSoloUtilizzoCorrente.FdTranslate = True
        Me.chkSoloUtilizzoCorrente.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSoloUtilizzoCorrente.Location = New System.Drawing.Point(272, 8)
        Me.chkSoloUtilizzoCorrente.Name = "chkSoloUtilizzoCorrente"
        Me.chkSoloUtilizzoCorrente.Size = New System.Drawing.Size(256, 20)
        Me.chkSoloUtilizzoCorrente.TabIndex = 11
        Me.chkSoloUtilizzoCorrente.Text = "Solo i documenti con utilizzo corrente"
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossa.FdTranslate = True
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(1014, 2)
        Me.lblRigaRossa.TabIndex = 10
        Me.lblRigaRossa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGiorniStorico
        '
        Me.txtGiorniStorico.FdDescrizione = ""
        Me.txtGiorniStorico.FdMaxLengthManualSet = False
        Me.txtGiorniStorico.FdModified = False
        Me.txtGiorniStorico.Location = New System.Drawing.Point(76, 8)
        Me.txtGiorniStorico.Name = "txtGiorniStorico"
        Me.txtGiorniStorico.Size = New System.Drawing.Size(44, 20)
        Me.txtGiorniStorico.TabIndex = 6
        Me.txtGiorniStorico.Text = ""
        Me.txtGiorniStorico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGiorniStorico
        '
        Me.lblGiorniStorico.FdTranslate = True
        Me.lblGiorniStorico.Location = New System.Drawing.Point(4, 8)
        Me.lblGiorniStorico.Name = "lblGiorniStorico"
        Me.lblGiorniStorico.Size = New System.Drawing.Size(116, 20)
        Me.lblGiorniStorico.TabIndex = 5
        Me.lblGiorniStorico.Text = "Giorni storico"
        Me.lblGiorniStorico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkStoricoTutteLeSpedizioni
        '
        Me.chkStoricoTutteLeSpedizioni.FdTranslate = True
        Me.chkStoricoTutteLeSpedizioni.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStoricoTutteLeSpedizioni.Location = New System.Drawing.Point(128, 8)
        Me.chkStoricoTutteLeSpedizioni.Name = "chkStoricoTutteLeSpedizioni"
        Me.chkStoricoTutteLeSpedizioni.Size = New System.Drawing.Size(156, 20)
        Me.chkStoricoTutteLeSpedizioni.TabIndex = 8
        Me.chkStoricoTutteLeSpedizioni.Text = "Tutte le spedizioni"
        '
        'splOrizzontale
        '
        Me.splOrizzontale.BackColor = System.Drawing.Color.Red
        Me.splOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splOrizzontale.Location = New System.Drawing.Point(0, 358)
        Me.splOrizzontale.Name = "splOrizzontale"
        Me.splOrizzontale.Size = New System.Drawing.Size(1016, 3)
        Me.splOrizzontale.TabIndex = 6
        Me.splOrizzontale.TabStop = False
        '
        'SearchProduttoreArticolo_ArticoliPreferitiForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlPreferiti)
        Me.Controls.Add(Me.splOrizzontale)
        Me.Controls.Add(Me.pnlStorico)
        Me.FdDataSavingMode = Vellelio.UI.FdExtensionBaseForm.DataSavingMode.AutomaticWithoutPopup
        Me.FdShowLogo = False
        Me.MinimumSize = New System.Drawing.Size(704, 528)
        Me.Name = "SearchProduttoreArticolo_ArticoliPreferitiForm"
        Me.ShowInTaskbar = False
        Me.Text = "Indagine articoli preferiti"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlStorico, 0)
        Me.Controls.SetChildIndex(Me.splOrizzontale, 0)
        Me.Controls.SetChildIndex(Me.pnlPreferiti, 0)
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPreferiti.ResumeLayout(False)
        Me.pnlStorico.ResumeLayout(False)
        Me.pnlComandi.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
