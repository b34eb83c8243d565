<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestioneTimbratureForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestioneTimbratureForm))
        Me.cntSearchNegozi = New Vellelio.UI.FdSearchControl()
        Me.cntSearchIndividui = New Vellelio.UI.FdSearchControl()
        Me.crvMain = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.rdbStampaGiornaliera = New Vellelio.UI.FdRadioButtonExt()
        Me.grbStampaGiornaliera = New Vellelio.UI.FdGroupBoxExt()
        Me.dtpGiorno = New Vellelio.UI.FdDateBoxExt()
        Me.btnGiornoIndietro = New System.Windows.Forms.Button()
        Me.btnGiornoAvanti = New System.Windows.Forms.Button()
        Me.rdbStampaMensile = New Vellelio.UI.FdRadioButtonExt()
        Me.grbStampaMensile = New Vellelio.UI.FdGroupBoxExt()
        Me.cmbMese = New System.Windows.Forms.ComboBox()
        Me.txtAnno = New Vellelio.UI.FdIntegerBoxExt()
        Me.btnIndividuoIndietro = New System.Windows.Forms.Button()
        Me.btnIndividuoAvanti = New System.Windows.Forms.Button()
        Me.btnVisualizza = New Vellelio.UI.FdButtonExt()
        Me.btnChiudi = New Vellelio.UI.FdButtonExt()
        Me.btnSituazioneTimbrature = New Vellelio.UI.FdButtonExt()
        Me.btnGestioneArchivi = New Vellelio.UI.FdButtonExt()
        Me.btnEsportaTimbratureGrezze = New Vellelio.UI.FdButtonExt()
        Me.cntGruppi = New Vellelio.Commerce.UI.FdFiltriControlExt()
        Me.cntNegozioTimbrature = New Vellelio.Commerce.UI.FdFiltriControlExt()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbStampaGiornaliera.SuspendLayout()
        Me.grbStampaMensile.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 712)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 751)
        Me.stbMain.Size = New System.Drawing.Size(1592, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 1264
        '
        'cntSearchNegozi
        '
        Me.cntSearchNegozi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cntSearchNegozi.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchNegozi.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearchNegozi.FdAllowColumnsHeaderClickable = True
        Me.cntSearchNegozi.FdAllowColumnsSelection = True
        Me.cntSearchNegozi.FdAllowCustomAction = False
        Me.cntSearchNegozi.FdAllowDelete = False
        Me.cntSearchNegozi.FdAllowDrop = False
        Me.cntSearchNegozi.FdAllowDuplicate = False
        Me.cntSearchNegozi.FdAllowExport = False
        Me.cntSearchNegozi.FdAllowFieldsSelection = False
        Me.cntSearchNegozi.FdAllowFindOnStart = True
        Me.cntSearchNegozi.FdAllowFontSelection = True
        Me.cntSearchNegozi.FdAllowHistoryVisualization = True
        Me.cntSearchNegozi.FdAllowModify = False
        Me.cntSearchNegozi.FdAllowMultiSelect = True
        Me.cntSearchNegozi.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearchNegozi.FdAllowNew = False
        Me.cntSearchNegozi.FdAllowQueryMaxSelection = True
        Me.cntSearchNegozi.FdAllowRefreshAutomatic = False
        Me.cntSearchNegozi.FdAllowSaveOnExit = True
        Me.cntSearchNegozi.FdAllowSearch = True
        Me.cntSearchNegozi.FdAllowSelectAll = True
        Me.cntSearchNegozi.FdAllowSettingsChange = True
        Me.cntSearchNegozi.FdAllowShowFields = True
        Me.cntSearchNegozi.FdAllowShowSQLCommand = True
        Me.cntSearchNegozi.FdAllowSortSelection = True
        Me.cntSearchNegozi.FdAllowSumColumns = True
        Me.cntSearchNegozi.FdAllowVisualize = False
        Me.cntSearchNegozi.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchNegozi.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchNegozi.FdAmbiguousDBColumns = Nothing
        Me.cntSearchNegozi.FdBooleanFalseValue = "Falso"
        Me.cntSearchNegozi.FdBooleanTrueValue = "Vero"
        Me.cntSearchNegozi.FdCampiDiCalcolo = ""
        Me.cntSearchNegozi.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchNegozi.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchNegozi.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchNegozi.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchNegozi.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchNegozi.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchNegozi.FdColumnsToShowAtFirstVisualization = New String(-1) {}
        Me.cntSearchNegozi.FdConfiguration = Nothing
        Me.cntSearchNegozi.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchNegozi.FdCustomActionToolTipText = ""
        Me.cntSearchNegozi.FdDatabase = Nothing
        Me.cntSearchNegozi.FdDataset = Nothing
        Me.cntSearchNegozi.FdDataset_Visualization = Nothing
        Me.cntSearchNegozi.FdDoubleClickShortCutModify = True
        Me.cntSearchNegozi.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchNegozi.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchNegozi.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchNegozi.FdEditorFormConfirmCommit = True
        Me.cntSearchNegozi.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchNegozi.FdHasErrors = False
        Me.cntSearchNegozi.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchNegozi.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntSearchNegozi.FdLastRowIntoView = False
        Me.cntSearchNegozi.FdMaxSelectionEnforce = 999999999
        Me.cntSearchNegozi.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearchNegozi.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchNegozi.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchNegozi.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearchNegozi.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchNegozi.FdReportForm = Nothing
        Me.cntSearchNegozi.FdSearchResults = Nothing
        Me.cntSearchNegozi.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchNegozi.FdSelectLastRecordModified = True
        Me.cntSearchNegozi.FdShowCancelButton = False
        Me.cntSearchNegozi.FdShowClearFieldsButton = True
        Me.cntSearchNegozi.FdShowConfirmButton = False
        Me.cntSearchNegozi.FdShowExportButton = True
        Me.cntSearchNegozi.FdShowInfoPanel = False
        Me.cntSearchNegozi.FdShowToolBar = True
        Me.cntSearchNegozi.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchNegozi.FdShowWaitOnSearch = False
        Me.cntSearchNegozi.FdSingleRecordAutoModified = False
        Me.cntSearchNegozi.FdSQLFilter = ""
        Me.cntSearchNegozi.FdSQLSort = ""
        Me.cntSearchNegozi.FdSQLSortBefore = ""
        Me.cntSearchNegozi.FdSQLSortBeforeOverridable = True
        Me.cntSearchNegozi.FdSQLSortOverridable = True
        Me.cntSearchNegozi.FdTableName = Nothing
        Me.cntSearchNegozi.FdTableName_Visualization = Nothing
        Me.cntSearchNegozi.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchNegozi.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchNegozi.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchNegozi.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchNegozi.FdTestoInAltoADestraTesto = ""
        Me.cntSearchNegozi.FdUseItemStyleForSubItems = True
        Me.cntSearchNegozi.Location = New System.Drawing.Point(0, 208)
        Me.cntSearchNegozi.Name = "cntSearchNegozi"
        Me.cntSearchNegozi.Size = New System.Drawing.Size(240, 323)
        Me.cntSearchNegozi.TabIndex = 2
        Me.cntSearchNegozi.Visible = False
        '
        'cntSearchIndividui
        '
        Me.cntSearchIndividui.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cntSearchIndividui.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchIndividui.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearchIndividui.FdAllowColumnsHeaderClickable = True
        Me.cntSearchIndividui.FdAllowColumnsSelection = True
        Me.cntSearchIndividui.FdAllowCustomAction = False
        Me.cntSearchIndividui.FdAllowDelete = False
        Me.cntSearchIndividui.FdAllowDrop = False
        Me.cntSearchIndividui.FdAllowDuplicate = False
        Me.cntSearchIndividui.FdAllowExport = False
        Me.cntSearchIndividui.FdAllowFieldsSelection = True
        Me.cntSearchIndividui.FdAllowFindOnStart = True
        Me.cntSearchIndividui.FdAllowFontSelection = True
        Me.cntSearchIndividui.FdAllowHistoryVisualization = True
        Me.cntSearchIndividui.FdAllowModify = False
        Me.cntSearchIndividui.FdAllowMultiSelect = True
        Me.cntSearchIndividui.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearchIndividui.FdAllowNew = False
        Me.cntSearchIndividui.FdAllowQueryMaxSelection = True
        Me.cntSearchIndividui.FdAllowRefreshAutomatic = False
        Me.cntSearchIndividui.FdAllowSaveOnExit = True
        Me.cntSearchIndividui.FdAllowSearch = True
        Me.cntSearchIndividui.FdAllowSelectAll = True
        Me.cntSearchIndividui.FdAllowSettingsChange = True
        Me.cntSearchIndividui.FdAllowShowFields = True
        Me.cntSearchIndividui.FdAllowShowSQLCommand = True
        Me.cntSearchIndividui.FdAllowSortSelection = True
        Me.cntSearchIndividui.FdAllowSumColumns = True
        Me.cntSearchIndividui.FdAllowVisualize = False
        Me.cntSearchIndividui.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchIndividui.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchIndividui.FdAmbiguousDBColumns = Nothing
        Me.cntSearchIndividui.FdBooleanFalseValue = "Falso"
        Me.cntSearchIndividui.FdBooleanTrueValue = "Vero"
        Me.cntSearchIndividui.FdCampiDiCalcolo = ""
        Me.cntSearchIndividui.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchIndividui.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchIndividui.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchIndividui.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchIndividui.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchIndividui.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchIndividui.FdColumnsToShowAtFirstVisualization = New String(-1) {}
        Me.cntSearchIndividui.FdConfiguration = Nothing
        Me.cntSearchIndividui.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchIndividui.FdCustomActionToolTipText = ""
        Me.cntSearchIndividui.FdDatabase = Nothing
        Me.cntSearchIndividui.FdDataset = Nothing
        Me.cntSearchIndividui.FdDataset_Visualization = Nothing
        Me.cntSearchIndividui.FdDoubleClickShortCutModify = True
        Me.cntSearchIndividui.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchIndividui.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchIndividui.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchIndividui.FdEditorFormConfirmCommit = True
        Me.cntSearchIndividui.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchIndividui.FdHasErrors = False
        Me.cntSearchIndividui.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchIndividui.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntSearchIndividui.FdLastRowIntoView = False
        Me.cntSearchIndividui.FdMaxSelectionEnforce = 999999999
        Me.cntSearchIndividui.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearchIndividui.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchIndividui.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchIndividui.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearchIndividui.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchIndividui.FdReportForm = Nothing
        Me.cntSearchIndividui.FdSearchResults = Nothing
        Me.cntSearchIndividui.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchIndividui.FdSelectLastRecordModified = True
        Me.cntSearchIndividui.FdShowCancelButton = False
        Me.cntSearchIndividui.FdShowClearFieldsButton = True
        Me.cntSearchIndividui.FdShowConfirmButton = False
        Me.cntSearchIndividui.FdShowExportButton = True
        Me.cntSearchIndividui.FdShowInfoPanel = False
        Me.cntSearchIndividui.FdShowToolBar = True
        Me.cntSearchIndividui.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchIndividui.FdShowWaitOnSearch = False
        Me.cntSearchIndividui.FdSingleRecordAutoModified = False
        Me.cntSearchIndividui.FdSQLFilter = ""
        Me.cntSearchIndividui.FdSQLSort = ""
        Me.cntSearchIndividui.FdSQLSortBefore = ""
        Me.cntSearchIndividui.FdSQLSortBeforeOverridable = True
        Me.cntSearchIndividui.FdSQLSortOverridable = True
        Me.cntSearchIndividui.FdTableName = Nothing
        Me.cntSearchIndividui.FdTableName_Visualization = Nothing
        Me.cntSearchIndividui.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchIndividui.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchIndividui.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchIndividui.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchIndividui.FdTestoInAltoADestraTesto = ""
        Me.cntSearchIndividui.FdUseItemStyleForSubItems = True
        Me.cntSearchIndividui.Location = New System.Drawing.Point(246, 0)
        Me.cntSearchIndividui.Name = "cntSearchIndividui"
        Me.cntSearchIndividui.Size = New System.Drawing.Size(240, 716)
        Me.cntSearchIndividui.TabIndex = 8
        Me.cntSearchIndividui.Visible = False
        '
        'crvMain
        '
        Me.crvMain.ActiveViewIndex = -1
        Me.crvMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.crvMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.crvMain.DisplayBackgroundEdge = False
        Me.crvMain.Location = New System.Drawing.Point(492, 0)
        Me.crvMain.Name = "crvMain"
        Me.crvMain.ShowCloseButton = False
        Me.crvMain.ShowGroupTreeButton = False
        Me.crvMain.ShowLogo = False
        Me.crvMain.ShowRefreshButton = False
        Me.crvMain.ShowTextSearchButton = False
        Me.crvMain.Size = New System.Drawing.Size(1088, 716)
        Me.crvMain.TabIndex = 11
        '
        'rdbStampaGiornaliera
        '
        Me.rdbStampaGiornaliera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdbStampaGiornaliera.FdTranslate = True
        Me.rdbStampaGiornaliera.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbStampaGiornaliera.Location = New System.Drawing.Point(20, 619)
        Me.rdbStampaGiornaliera.Name = "rdbStampaGiornaliera"
        Me.rdbStampaGiornaliera.Size = New System.Drawing.Size(110, 20)
        Me.rdbStampaGiornaliera.TabIndex = 4
        Me.rdbStampaGiornaliera.Text = "Stampa Giornaliera"
        '
        'grbStampaGiornaliera
        '
        Me.grbStampaGiornaliera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbStampaGiornaliera.Controls.Add(Me.dtpGiorno)
        Me.grbStampaGiornaliera.Controls.Add(Me.btnGiornoIndietro)
        Me.grbStampaGiornaliera.Controls.Add(Me.btnGiornoAvanti)
        Me.grbStampaGiornaliera.FdTranslate = True
        Me.grbStampaGiornaliera.Location = New System.Drawing.Point(12, 624)
        Me.grbStampaGiornaliera.Name = "grbStampaGiornaliera"
        Me.grbStampaGiornaliera.Size = New System.Drawing.Size(228, 55)
        Me.grbStampaGiornaliera.TabIndex = 5
        Me.grbStampaGiornaliera.TabStop = False
        '
        'dtpGiorno
        '
        Me.dtpGiorno.FdDescrizione = ""
        Me.dtpGiorno.FdDisableRestoreSavedData = True
        Me.dtpGiorno.FdMaxLengthManualSet = False
        Me.dtpGiorno.FdModified = False
        Me.dtpGiorno.FdValue = New Date(CType(0, Long))
        Me.dtpGiorno.Location = New System.Drawing.Point(64, 24)
        Me.dtpGiorno.Name = "dtpGiorno"
        Me.dtpGiorno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpGiorno.Size = New System.Drawing.Size(100, 20)
        Me.dtpGiorno.TabIndex = 1
        Me.dtpGiorno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnGiornoIndietro
        '
        Me.btnGiornoIndietro.Image = CType(resources.GetObject("btnGiornoIndietro.Image"), System.Drawing.Image)
        Me.btnGiornoIndietro.Location = New System.Drawing.Point(6, 24)
        Me.btnGiornoIndietro.Name = "btnGiornoIndietro"
        Me.btnGiornoIndietro.Size = New System.Drawing.Size(52, 20)
        Me.btnGiornoIndietro.TabIndex = 0
        '
        'btnGiornoAvanti
        '
        Me.btnGiornoAvanti.Image = CType(resources.GetObject("btnGiornoAvanti.Image"), System.Drawing.Image)
        Me.btnGiornoAvanti.Location = New System.Drawing.Point(170, 24)
        Me.btnGiornoAvanti.Name = "btnGiornoAvanti"
        Me.btnGiornoAvanti.Size = New System.Drawing.Size(52, 20)
        Me.btnGiornoAvanti.TabIndex = 2
        '
        'rdbStampaMensile
        '
        Me.rdbStampaMensile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdbStampaMensile.FdTranslate = True
        Me.rdbStampaMensile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbStampaMensile.Location = New System.Drawing.Point(20, 694)
        Me.rdbStampaMensile.Name = "rdbStampaMensile"
        Me.rdbStampaMensile.Size = New System.Drawing.Size(96, 16)
        Me.rdbStampaMensile.TabIndex = 6
        Me.rdbStampaMensile.Text = "Stampa Mensile"
        '
        'grbStampaMensile
        '
        Me.grbStampaMensile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbStampaMensile.Controls.Add(Me.cmbMese)
        Me.grbStampaMensile.Controls.Add(Me.txtAnno)
        Me.grbStampaMensile.FdTranslate = True
        Me.grbStampaMensile.Location = New System.Drawing.Point(12, 696)
        Me.grbStampaMensile.Name = "grbStampaMensile"
        Me.grbStampaMensile.Size = New System.Drawing.Size(228, 49)
        Me.grbStampaMensile.TabIndex = 7
        Me.grbStampaMensile.TabStop = False
        '
        'cmbMese
        '
        Me.cmbMese.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMese.Location = New System.Drawing.Point(6, 20)
        Me.cmbMese.MaxDropDownItems = 12
        Me.cmbMese.Name = "cmbMese"
        Me.cmbMese.Size = New System.Drawing.Size(158, 21)
        Me.cmbMese.TabIndex = 0
        '
        'txtAnno
        '
        Me.txtAnno.FdDescrizione = ""
        Me.txtAnno.FdMaxLengthManualSet = False
        Me.txtAnno.FdModified = False
        Me.txtAnno.Location = New System.Drawing.Point(170, 20)
        Me.txtAnno.Name = "txtAnno"
        Me.txtAnno.Size = New System.Drawing.Size(52, 20)
        Me.txtAnno.TabIndex = 1
        Me.txtAnno.Text = ""
        Me.txtAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnIndividuoIndietro
        '
        Me.btnIndividuoIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnIndividuoIndietro.Image = CType(resources.GetObject("btnIndividuoIndietro.Image"), System.Drawing.Image)
        Me.btnIndividuoIndietro.Location = New System.Drawing.Point(368, 722)
        Me.btnIndividuoIndietro.Name = "btnIndividuoIndietro"
        Me.btnIndividuoIndietro.Size = New System.Drawing.Size(118, 21)
        Me.btnIndividuoIndietro.TabIndex = 10
        '
        'btnIndividuoAvanti
        '
        Me.btnIndividuoAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnIndividuoAvanti.Image = CType(resources.GetObject("btnIndividuoAvanti.Image"), System.Drawing.Image)
        Me.btnIndividuoAvanti.Location = New System.Drawing.Point(246, 722)
        Me.btnIndividuoAvanti.Name = "btnIndividuoAvanti"
        Me.btnIndividuoAvanti.Size = New System.Drawing.Size(118, 21)
        Me.btnIndividuoAvanti.TabIndex = 9
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizza.FdTranslate = True
        Me.btnVisualizza.Location = New System.Drawing.Point(492, 720)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(140, 23)
        Me.btnVisualizza.TabIndex = 12
        Me.btnVisualizza.Text = "Visualizza"
        Me.btnVisualizza.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.Location = New System.Drawing.Point(1440, 722)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(140, 23)
        Me.btnChiudi.TabIndex = 16
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'btnSituazioneTimbrature
        '
        Me.btnSituazioneTimbrature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSituazioneTimbrature.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSituazioneTimbrature.FdTranslate = True
        Me.btnSituazioneTimbrature.Location = New System.Drawing.Point(1148, 722)
        Me.btnSituazioneTimbrature.Name = "btnSituazioneTimbrature"
        Me.btnSituazioneTimbrature.Size = New System.Drawing.Size(140, 23)
        Me.btnSituazioneTimbrature.TabIndex = 14
        Me.btnSituazioneTimbrature.Text = "Situazione timbrature"
        Me.btnSituazioneTimbrature.UseVisualStyleBackColor = True
        '
        'btnGestioneArchivi
        '
        Me.btnGestioneArchivi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGestioneArchivi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnGestioneArchivi.FdTranslate = True
        Me.btnGestioneArchivi.Location = New System.Drawing.Point(1294, 722)
        Me.btnGestioneArchivi.Name = "btnGestioneArchivi"
        Me.btnGestioneArchivi.Size = New System.Drawing.Size(140, 23)
        Me.btnGestioneArchivi.TabIndex = 15
        Me.btnGestioneArchivi.Text = "Gestione archivi"
        Me.btnGestioneArchivi.UseVisualStyleBackColor = True
        '
        'btnEsportaTimbratureGrezze
        '
        Me.btnEsportaTimbratureGrezze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsportaTimbratureGrezze.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnEsportaTimbratureGrezze.FdTranslate = True
        Me.btnEsportaTimbratureGrezze.Location = New System.Drawing.Point(987, 722)
        Me.btnEsportaTimbratureGrezze.Name = "btnEsportaTimbratureGrezze"
        Me.btnEsportaTimbratureGrezze.Size = New System.Drawing.Size(155, 23)
        Me.btnEsportaTimbratureGrezze.TabIndex = 13
        Me.btnEsportaTimbratureGrezze.Text = "Esporta timbrature grezze"
        Me.btnEsportaTimbratureGrezze.UseVisualStyleBackColor = True
        '
        'cntGruppi
        '
        Me.cntGruppi.FdListViewBackColor = System.Drawing.SystemColors.Window
        Me.cntGruppi.FdListViewBackColorError = System.Drawing.Color.OrangeRed
        Me.cntGruppi.FdSetErrorText = ""
        Me.cntGruppi.FdSetLabel = "Gruppi (definiti sul negozio abituale)"
        Me.cntGruppi.FdShowButtons = Vellelio.Commerce.UI.FdFiltriControlExt.BottoniAVideoEnum.EntrambiBottoni
        Me.cntGruppi.Location = New System.Drawing.Point(0, 0)
        Me.cntGruppi.Name = "cntGruppi"
        Me.cntGruppi.Size = New System.Drawing.Size(240, 200)
        Me.cntGruppi.TabIndex = 1
        '
        'cntNegozioTimbrature
        '
        Me.cntNegozioTimbrature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cntNegozioTimbrature.FdListViewBackColor = System.Drawing.SystemColors.Window
        Me.cntNegozioTimbrature.FdListViewBackColorError = System.Drawing.Color.OrangeRed
        Me.cntNegozioTimbrature.FdMultiSelect = False
        Me.cntNegozioTimbrature.FdSetErrorText = ""
        Me.cntNegozioTimbrature.FdSetLabel = "Selezione timbrature per negozio"
        Me.cntNegozioTimbrature.FdShowButtons = Vellelio.Commerce.UI.FdFiltriControlExt.BottoniAVideoEnum.NessunBottone
        Me.cntNegozioTimbrature.Location = New System.Drawing.Point(0, 532)
        Me.cntNegozioTimbrature.Name = "cntNegozioTimbrature"
        Me.cntNegozioTimbrature.Size = New System.Drawing.Size(240, 80)
        Me.cntNegozioTimbrature.TabIndex = 3
        '
        'GestioneTimbratureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1592, 773)
        Me.Controls.Add(Me.cntNegozioTimbrature)
        Me.Controls.Add(Me.cntGruppi)
        Me.Controls.Add(Me.btnEsportaTimbratureGrezze)
        Me.Controls.Add(Me.btnGestioneArchivi)
        Me.Controls.Add(Me.btnSituazioneTimbrature)
        Me.Controls.Add(Me.rdbStampaGiornaliera)
        Me.Controls.Add(Me.rdbStampaMensile)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnVisualizza)
        Me.Controls.Add(Me.btnIndividuoIndietro)
        Me.Controls.Add(Me.btnIndividuoAvanti)
        Me.Controls.Add(Me.grbStampaGiornaliera)
        Me.Controls.Add(Me.crvMain)
        Me.Controls.Add(Me.cntSearchIndividui)
        Me.Controls.Add(Me.grbStampaMensile)
        Me.Controls.Add(Me.cntSearchNegozi)
        Me.FdDataSavingMode = Vellelio.UI.FdExtensionBaseForm.DataSavingMode.None
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FdShowLogo = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GestioneTimbratureForm"
        Me.Text = "Gestione Timbrature"
        Me.Controls.SetChildIndex(Me.cntSearchNegozi, 0)
        Me.Controls.SetChildIndex(Me.grbStampaMensile, 0)
        Me.Controls.SetChildIndex(Me.cntSearchIndividui, 0)
        Me.Controls.SetChildIndex(Me.crvMain, 0)
        Me.Controls.SetChildIndex(Me.grbStampaGiornaliera, 0)
        Me.Controls.SetChildIndex(Me.btnIndividuoAvanti, 0)
        Me.Controls.SetChildIndex(Me.btnIndividuoIndietro, 0)
        Me.Controls.SetChildIndex(Me.btnVisualizza, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        Me.Controls.SetChildIndex(Me.rdbStampaMensile, 0)
        Me.Controls.SetChildIndex(Me.rdbStampaGiornaliera, 0)
        Me.Controls.SetChildIndex(Me.btnSituazioneTimbrature, 0)
        Me.Controls.SetChildIndex(Me.btnGestioneArchivi, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.btnEsportaTimbratureGrezze, 0)
        Me.Controls.SetChildIndex(Me.cntGruppi, 0)
        Me.Controls.SetChildIndex(Me.cntNegozioTimbrature, 0)
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbStampaGiornaliera.ResumeLayout(False)
        Me.grbStampaGiornaliera.PerformLayout()
        Me.grbStampaMensile.ResumeLayout(False)
        Me.grbStampaMensile.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cntSearchNegozi As Vellelio.UI.FdSearchControl
    Friend WithEvents cntSearchIndividui As Vellelio.UI.FdSearchControl
    Friend WithEvents crvMain As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents rdbStampaGiornaliera As Vellelio.UI.FdRadioButtonExt
    Friend WithEvents grbStampaGiornaliera As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents dtpGiorno As Vellelio.UI.FdDateBoxExt
    Friend WithEvents btnGiornoIndietro As System.Windows.Forms.Button
    Friend WithEvents btnGiornoAvanti As System.Windows.Forms.Button
    Friend WithEvents rdbStampaMensile As Vellelio.UI.FdRadioButtonExt
    Friend WithEvents grbStampaMensile As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents cmbMese As System.Windows.Forms.ComboBox
    Friend WithEvents txtAnno As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents btnIndividuoIndietro As System.Windows.Forms.Button
    Friend WithEvents btnIndividuoAvanti As System.Windows.Forms.Button
    Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSituazioneTimbrature As Vellelio.UI.FdButtonExt
    Friend WithEvents btnGestioneArchivi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnEsportaTimbratureGrezze As Vellelio.UI.FdButtonExt
    Friend WithEvents cntGruppi As Vellelio.Commerce.UI.FdFiltriControlExt
    Friend WithEvents cntNegozioTimbrature As Vellelio.Commerce.UI.FdFiltriControlExt
End Class
