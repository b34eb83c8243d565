Partial Class SelezioneDestinatariFaxForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAddManuale As System.Windows.Forms.Button
    Friend WithEvents lblDatoManuale As Vellelio.UI.FdLabelExt
    Friend WithEvents cntSearchElencoIndirizzi As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlDestra As System.Windows.Forms.Panel
    Friend WithEvents lblRigaRossa As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlSeparatoreVerticale As System.Windows.Forms.Panel
    Friend WithEvents cntSearchMain As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblTipoDettaglio As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbTipoRecord As System.Windows.Forms.ComboBox
    Friend WithEvents btnCambiaForm As Vellelio.UI.FdButtonExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Public WithEvents txtNomeManuale As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblNomeManuale As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNumeroManuale As Vellelio.UI.FdLabelExt
    Public WithEvents txtNumeroManuale As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnLotusDomino As Vellelio.UI.FdButtonExt
    Friend WithEvents btnExcel As Vellelio.UI.FdButtonExt
    Friend WithEvents btnOpenOffice As Vellelio.UI.FdButtonExt
    Friend WithEvents btnFornitori As Vellelio.UI.FdButtonExt
    Friend WithEvents btnOutlookExpress As Vellelio.UI.FdButtonExt
    Friend WithEvents btnClienti As Vellelio.UI.FdButtonExt
    Friend WithEvents btnOutlook As Vellelio.UI.FdButtonExt
    Friend WithEvents btnNessuno As Vellelio.UI.FdButtonExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelezioneDestinatariFaxForm))
        Me.pnlDestra = New System.Windows.Forms.Panel
        Me.txtNumeroManuale = New Vellelio.UI.FdTextBoxExt
        Me.btnCambiaForm = New Vellelio.UI.FdButtonExt
        Me.btnAddManuale = New System.Windows.Forms.Button
        Me.lblDatoManuale = New Vellelio.UI.FdLabelExt
        Me.txtNomeManuale = New Vellelio.UI.FdTextBoxExt
        Me.cntSearchElencoIndirizzi = New Vellelio.UI.FdSearchControl
        Me.lblRigaRossa = New Vellelio.UI.FdLabelExt
        Me.lblNomeManuale = New Vellelio.UI.FdLabelExt
        Me.lblNumeroManuale = New Vellelio.UI.FdLabelExt
        Me.pnlSeparatoreVerticale = New System.Windows.Forms.Panel
        Me.cntSearchMain = New Vellelio.UI.FdSearchControl
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.cmbTipoRecord = New System.Windows.Forms.ComboBox
        Me.lblTipoDettaglio = New Vellelio.UI.FdLabelExt
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.btnLotusDomino = New Vellelio.UI.FdButtonExt
        Me.btnExcel = New Vellelio.UI.FdButtonExt
        Me.btnOpenOffice = New Vellelio.UI.FdButtonExt
        Me.btnFornitori = New Vellelio.UI.FdButtonExt
        Me.btnOutlookExpress = New Vellelio.UI.FdButtonExt
        Me.btnClienti = New Vellelio.UI.FdButtonExt
        Me.btnOutlook = New Vellelio.UI.FdButtonExt
        Me.btnNessuno = New Vellelio.UI.FdButtonExt
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlDestra.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlMain.SuspendLayout()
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
        'pnlDestra
        '
        Me.pnlDestra.Controls.Add(Me.btnLotusDomino)
        Me.pnlDestra.Controls.Add(Me.btnExcel)
        Me.pnlDestra.Controls.Add(Me.btnOpenOffice)
        Me.pnlDestra.Controls.Add(Me.btnFornitori)
        Me.pnlDestra.Controls.Add(Me.btnOutlookExpress)
        Me.pnlDestra.Controls.Add(Me.btnClienti)
        Me.pnlDestra.Controls.Add(Me.btnOutlook)
        Me.pnlDestra.Controls.Add(Me.btnNessuno)
        Me.pnlDestra.Controls.Add(Me.txtNumeroManuale)
        Me.pnlDestra.Controls.Add(Me.btnCambiaForm)
        Me.pnlDestra.Controls.Add(Me.btnAddManuale)
        Me.pnlDestra.Controls.Add(Me.lblDatoManuale)
        Me.pnlDestra.Controls.Add(Me.txtNomeManuale)
        Me.pnlDestra.Controls.Add(Me.cntSearchElencoIndirizzi)
        Me.pnlDestra.Controls.Add(Me.lblRigaRossa)
        Me.pnlDestra.Controls.Add(Me.lblNomeManuale)
        Me.pnlDestra.Controls.Add(Me.lblNumeroManuale)
        Me.pnlDestra.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDestra.Location = New System.Drawing.Point(700, 0)
        Me.pnlDestra.Name = "pnlDestra"
        Me.pnlDestra.Size = New System.Drawing.Size(316, 717)
        Me.pnlDestra.TabIndex = 3
        '
        'txtNumeroManuale
        '
        Me.txtNumeroManuale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroManuale.FdModified = False
        Me.txtNumeroManuale.Location = New System.Drawing.Point(64, 640)
        Me.txtNumeroManuale.Name = "txtNumeroManuale"
        Me.txtNumeroManuale.Size = New System.Drawing.Size(212, 20)
        Me.txtNumeroManuale.TabIndex = 12
        Me.txtNumeroManuale.Text = ""
        '
        'btnCambiaForm
        '
        Me.btnCambiaForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCambiaForm.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCambiaForm.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaForm.FdTranslate = True
        Me.btnCambiaForm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambiaForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiaForm.Location = New System.Drawing.Point(12, 668)
        Me.btnCambiaForm.Name = "btnCambiaForm"
        Me.btnCambiaForm.Size = New System.Drawing.Size(296, 44)
        Me.btnCambiaForm.TabIndex = 14
        Me.btnCambiaForm.Text = "Ritorno alla compilazione del fax"
        '
        'btnAddManuale
        '
        Me.btnAddManuale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddManuale.Image = CType(resources.GetObject("btnAddManuale.Image"), System.Drawing.Image)
        Me.btnAddManuale.Location = New System.Drawing.Point(280, 616)
        Me.btnAddManuale.Name = "btnAddManuale"
        Me.btnAddManuale.Size = New System.Drawing.Size(28, 44)
        Me.btnAddManuale.TabIndex = 13
        '
        'lblDatoManuale
        '
        Me.lblDatoManuale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDatoManuale.FdTranslate = True
        Me.lblDatoManuale.Location = New System.Drawing.Point(12, 596)
        Me.lblDatoManuale.Name = "lblDatoManuale"
        Me.lblDatoManuale.Size = New System.Drawing.Size(112, 16)
        Me.lblDatoManuale.TabIndex = 8
        Me.lblDatoManuale.Text = "Inserimento manuale"
        Me.lblDatoManuale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeManuale
        '
        Me.txtNomeManuale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeManuale.FdModified = False
        Me.txtNomeManuale.Location = New System.Drawing.Point(64, 616)
        Me.txtNomeManuale.Name = "txtNomeManuale"
        Me.txtNomeManuale.Size = New System.Drawing.Size(212, 20)
        Me.txtNomeManuale.TabIndex = 10
        Me.txtNomeManuale.Text = ""
        '
        'cntSearchElencoIndirizzi
        '
        Me.cntSearchElencoIndirizzi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntSearchElencoIndirizzi.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchElencoIndirizzi.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearchElencoIndirizzi.FdAllowColumnsHeaderClickable = True
        Me.cntSearchElencoIndirizzi.FdAllowColumnsSelection = True
        Me.cntSearchElencoIndirizzi.FdAllowCustomAction = False
        Me.cntSearchElencoIndirizzi.FdAllowDelete = True
        Me.cntSearchElencoIndirizzi.FdAllowDuplicate = False
        Me.cntSearchElencoIndirizzi.FdAllowExport = False
        Me.cntSearchElencoIndirizzi.FdAllowFieldsSelection = True
        Me.cntSearchElencoIndirizzi.FdAllowFindOnStart = True
        Me.cntSearchElencoIndirizzi.FdAllowFontSelection = True
        Me.cntSearchElencoIndirizzi.FdAllowHistoryVisualization = True
        Me.cntSearchElencoIndirizzi.FdAllowModify = False
        Me.cntSearchElencoIndirizzi.FdAllowMultiSelect = True
        Me.cntSearchElencoIndirizzi.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearchElencoIndirizzi.FdAllowNew = False
        Me.cntSearchElencoIndirizzi.FdAllowQueryMaxSelection = True
        Me.cntSearchElencoIndirizzi.FdAllowRefreshAutomatic = False
        Me.cntSearchElencoIndirizzi.FdAllowSaveOnExit = True
        Me.cntSearchElencoIndirizzi.FdAllowSearch = False
        Me.cntSearchElencoIndirizzi.FdAllowSelectAll = True
        Me.cntSearchElencoIndirizzi.FdAllowSettingsChange = True
        Me.cntSearchElencoIndirizzi.FdAllowShowFields = True
        Me.cntSearchElencoIndirizzi.FdAllowShowSQLCommand = True
        Me.cntSearchElencoIndirizzi.FdAllowSortSelection = True
        Me.cntSearchElencoIndirizzi.FdAllowSumColumns = True
        Me.cntSearchElencoIndirizzi.FdAmbiguousDBColumns = Nothing
        Me.cntSearchElencoIndirizzi.FdBooleanFalseValue = "Falso"
        Me.cntSearchElencoIndirizzi.FdBooleanTrueValue = "Vero"
        Me.cntSearchElencoIndirizzi.FdCampiDiCalcolo = ""
        Me.cntSearchElencoIndirizzi.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchElencoIndirizzi.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchElencoIndirizzi.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchElencoIndirizzi.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchElencoIndirizzi.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchElencoIndirizzi.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchElencoIndirizzi.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchElencoIndirizzi.FdCustomActionToolTipText = ""
        Me.cntSearchElencoIndirizzi.FdDatabase = Nothing
        Me.cntSearchElencoIndirizzi.FdDataset = CType(Nothing, System.Data.DataSet)
        Me.cntSearchElencoIndirizzi.FdDataset_Visualization = CType(Nothing, System.Data.DataSet)
        Me.cntSearchElencoIndirizzi.FdDoubleClickShortCutModify = True
        Me.cntSearchElencoIndirizzi.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchElencoIndirizzi.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchElencoIndirizzi.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchElencoIndirizzi.FdEditorFormConfirmCommit = True
        Me.cntSearchElencoIndirizzi.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchElencoIndirizzi.FdHasErrors = False
        Me.cntSearchElencoIndirizzi.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearchElencoIndirizzi.FdLastRowIntoView = False
        Me.cntSearchElencoIndirizzi.FdMaxSelectionEnforce = 999999999
        Me.cntSearchElencoIndirizzi.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchElencoIndirizzi.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearchElencoIndirizzi.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchElencoIndirizzi.FdReportForm = Nothing
        Me.cntSearchElencoIndirizzi.FdSearchResults = CType(Nothing, System.Data.DataTable)
        Me.cntSearchElencoIndirizzi.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchElencoIndirizzi.FdSelectLastRecordModified = False
        Me.cntSearchElencoIndirizzi.FdShowAllColumnsAtFirstVisualization = True
        Me.cntSearchElencoIndirizzi.FdShowCancelButton = False
        Me.cntSearchElencoIndirizzi.FdShowClearFieldsButton = False
        Me.cntSearchElencoIndirizzi.FdShowConfirmButton = False
        Me.cntSearchElencoIndirizzi.FdShowExportButton = False
        Me.cntSearchElencoIndirizzi.FdShowInfoPanel = False
        Me.cntSearchElencoIndirizzi.FdShowToolBar = True
        Me.cntSearchElencoIndirizzi.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchElencoIndirizzi.FdShowWaitOnSearch = False
        Me.cntSearchElencoIndirizzi.FdSingleRecordAutoModified = True
        Me.cntSearchElencoIndirizzi.FdSQLFilter = ""
        Me.cntSearchElencoIndirizzi.FdSQLSort = ""
        Me.cntSearchElencoIndirizzi.FdSQLSortBefore = ""
        Me.cntSearchElencoIndirizzi.FdSQLSortBeforeOverridable = True
        Me.cntSearchElencoIndirizzi.FdSQLSortOverridable = True
        Me.cntSearchElencoIndirizzi.FdTableName = Nothing
        Me.cntSearchElencoIndirizzi.FdTableName_Visualization = Nothing
        Me.cntSearchElencoIndirizzi.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchElencoIndirizzi.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchElencoIndirizzi.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchElencoIndirizzi.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchElencoIndirizzi.FdTestoInAltoADestraTesto = ""
        Me.cntSearchElencoIndirizzi.FdUseItemStyleForSubItems = True
        Me.cntSearchElencoIndirizzi.Location = New System.Drawing.Point(8, 128)
        Me.cntSearchElencoIndirizzi.Name = "cntSearchElencoIndirizzi"
        Me.cntSearchElencoIndirizzi.Size = New System.Drawing.Size(300, 464)
        Me.cntSearchElencoIndirizzi.TabIndex = 7
        Me.cntSearchElencoIndirizzi.Visible = False
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRigaRossa.FdTranslate = True
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(2, 717)
        Me.lblRigaRossa.TabIndex = 0
        Me.lblRigaRossa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeManuale
        '
        Me.lblNomeManuale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNomeManuale.FdTranslate = True
        Me.lblNomeManuale.Location = New System.Drawing.Point(12, 620)
        Me.lblNomeManuale.Name = "lblNomeManuale"
        Me.lblNomeManuale.Size = New System.Drawing.Size(48, 16)
        Me.lblNomeManuale.TabIndex = 9
        Me.lblNomeManuale.Text = "Nome"
        Me.lblNomeManuale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumeroManuale
        '
        Me.lblNumeroManuale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumeroManuale.FdTranslate = True
        Me.lblNumeroManuale.Location = New System.Drawing.Point(12, 644)
        Me.lblNumeroManuale.Name = "lblNumeroManuale"
        Me.lblNumeroManuale.Size = New System.Drawing.Size(48, 16)
        Me.lblNumeroManuale.TabIndex = 11
        Me.lblNumeroManuale.Text = "Numero"
        Me.lblNumeroManuale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSeparatoreVerticale
        '
        Me.pnlSeparatoreVerticale.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeparatoreVerticale.Location = New System.Drawing.Point(696, 0)
        Me.pnlSeparatoreVerticale.Name = "pnlSeparatoreVerticale"
        Me.pnlSeparatoreVerticale.Size = New System.Drawing.Size(4, 717)
        Me.pnlSeparatoreVerticale.TabIndex = 4
        '
        'cntSearchMain
        '
        Me.cntSearchMain.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearchMain.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearchMain.FdAllowColumnsHeaderClickable = True
        Me.cntSearchMain.FdAllowColumnsSelection = True
        Me.cntSearchMain.FdAllowCustomAction = False
        Me.cntSearchMain.FdAllowDelete = False
        Me.cntSearchMain.FdAllowDuplicate = False
        Me.cntSearchMain.FdAllowExport = True
        Me.cntSearchMain.FdAllowFieldsSelection = True
        Me.cntSearchMain.FdAllowFindOnStart = True
        Me.cntSearchMain.FdAllowFontSelection = True
        Me.cntSearchMain.FdAllowHistoryVisualization = True
        Me.cntSearchMain.FdAllowModify = False
        Me.cntSearchMain.FdAllowMultiSelect = False
        Me.cntSearchMain.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearchMain.FdAllowNew = False
        Me.cntSearchMain.FdAllowQueryMaxSelection = True
        Me.cntSearchMain.FdAllowRefreshAutomatic = False
        Me.cntSearchMain.FdAllowSaveOnExit = True
        Me.cntSearchMain.FdAllowSearch = True
        Me.cntSearchMain.FdAllowSelectAll = True
        Me.cntSearchMain.FdAllowSettingsChange = True
        Me.cntSearchMain.FdAllowShowFields = True
        Me.cntSearchMain.FdAllowShowSQLCommand = True
        Me.cntSearchMain.FdAllowSortSelection = True
        Me.cntSearchMain.FdAllowSumColumns = True
        Me.cntSearchMain.FdAmbiguousDBColumns = Nothing
        Me.cntSearchMain.FdBooleanFalseValue = "Falso"
        Me.cntSearchMain.FdBooleanTrueValue = "Vero"
        Me.cntSearchMain.FdCampiDiCalcolo = ""
        Me.cntSearchMain.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchMain.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchMain.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchMain.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchMain.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchMain.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchMain.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchMain.FdCustomActionToolTipText = ""
        Me.cntSearchMain.FdDatabase = Nothing
        Me.cntSearchMain.FdDataset = CType(Nothing, System.Data.DataSet)
        Me.cntSearchMain.FdDataset_Visualization = CType(Nothing, System.Data.DataSet)
        Me.cntSearchMain.FdDoubleClickShortCutModify = True
        Me.cntSearchMain.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchMain.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchMain.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchMain.FdEditorFormConfirmCommit = True
        Me.cntSearchMain.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchMain.FdHasErrors = False
        Me.cntSearchMain.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearchMain.FdLastRowIntoView = False
        Me.cntSearchMain.FdMaxSelectionEnforce = 999999999
        Me.cntSearchMain.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchMain.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearchMain.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchMain.FdReportForm = Nothing
        Me.cntSearchMain.FdSearchResults = CType(Nothing, System.Data.DataTable)
        Me.cntSearchMain.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchMain.FdSelectLastRecordModified = False
        Me.cntSearchMain.FdShowCancelButton = False
        Me.cntSearchMain.FdShowClearFieldsButton = True
        Me.cntSearchMain.FdShowConfirmButton = False
        Me.cntSearchMain.FdShowExportButton = True
        Me.cntSearchMain.FdShowInfoPanel = False
        Me.cntSearchMain.FdShowToolBar = True
        Me.cntSearchMain.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchMain.FdShowWaitOnSearch = False
        Me.cntSearchMain.FdSingleRecordAutoModified = True
        Me.cntSearchMain.FdSQLFilter = ""
        Me.cntSearchMain.FdSQLSort = ""
        Me.cntSearchMain.FdSQLSortBefore = ""
        Me.cntSearchMain.FdSQLSortBeforeOverridable = True
        Me.cntSearchMain.FdSQLSortOverridable = True
        Me.cntSearchMain.FdTableName = Nothing
        Me.cntSearchMain.FdTableName_Visualization = Nothing
        Me.cntSearchMain.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchMain.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchMain.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchMain.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchMain.FdTestoInAltoADestraTesto = ""
        Me.cntSearchMain.FdUseItemStyleForSubItems = True
        Me.cntSearchMain.Location = New System.Drawing.Point(0, 0)
        Me.cntSearchMain.Name = "cntSearchMain"
        Me.cntSearchMain.Size = New System.Drawing.Size(696, 681)
        Me.cntSearchMain.TabIndex = 0
        Me.cntSearchMain.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBottom.Controls.Add(Me.cmbTipoRecord)
        Me.pnlBottom.Controls.Add(Me.lblTipoDettaglio)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 681)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(696, 36)
        Me.pnlBottom.TabIndex = 2
        '
        'cmbTipoRecord
        '
        Me.cmbTipoRecord.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoRecord.Location = New System.Drawing.Point(132, 8)
        Me.cmbTipoRecord.MaxDropDownItems = 40
        Me.cmbTipoRecord.Name = "cmbTipoRecord"
        Me.cmbTipoRecord.Size = New System.Drawing.Size(284, 21)
        Me.cmbTipoRecord.TabIndex = 1
        '
        'lblTipoDettaglio
        '
        Me.lblTipoDettaglio.FdTranslate = True
        Me.lblTipoDettaglio.Location = New System.Drawing.Point(12, 8)
        Me.lblTipoDettaglio.Name = "lblTipoDettaglio"
        Me.lblTipoDettaglio.Size = New System.Drawing.Size(120, 21)
        Me.lblTipoDettaglio.TabIndex = 0
        Me.lblTipoDettaglio.Text = "Tipologia indirizzo fax"
        Me.lblTipoDettaglio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cntSearchMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(696, 681)
        Me.pnlMain.TabIndex = 1
        '
        'btnLotusDomino
        '
        Me.btnLotusDomino.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnLotusDomino.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnLotusDomino.FdTranslate = True
        Me.btnLotusDomino.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLotusDomino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLotusDomino.Location = New System.Drawing.Point(160, 92)
        Me.btnLotusDomino.Name = "btnLotusDomino"
        Me.btnLotusDomino.Size = New System.Drawing.Size(152, 28)
        Me.btnLotusDomino.TabIndex = 22
        Me.btnLotusDomino.Text = "Lotus Domino"
        '
        'btnExcel
        '
        Me.btnExcel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnExcel.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnExcel.FdTranslate = True
        Me.btnExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(8, 92)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(152, 28)
        Me.btnExcel.TabIndex = 18
        Me.btnExcel.Text = "Excel 97-2003 (*.xls)"
        '
        'btnOpenOffice
        '
        Me.btnOpenOffice.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOpenOffice.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOpenOffice.FdTranslate = True
        Me.btnOpenOffice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenOffice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenOffice.Location = New System.Drawing.Point(160, 64)
        Me.btnOpenOffice.Name = "btnOpenOffice"
        Me.btnOpenOffice.Size = New System.Drawing.Size(152, 28)
        Me.btnOpenOffice.TabIndex = 21
        Me.btnOpenOffice.Text = "Open Office"
        '
        'btnFornitori
        '
        Me.btnFornitori.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnFornitori.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnFornitori.FdTranslate = True
        Me.btnFornitori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFornitori.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFornitori.Location = New System.Drawing.Point(8, 64)
        Me.btnFornitori.Name = "btnFornitori"
        Me.btnFornitori.Size = New System.Drawing.Size(152, 28)
        Me.btnFornitori.TabIndex = 17
        Me.btnFornitori.Text = "Fornitori"
        '
        'btnOutlookExpress
        '
        Me.btnOutlookExpress.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOutlookExpress.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOutlookExpress.FdTranslate = True
        Me.btnOutlookExpress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOutlookExpress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutlookExpress.Location = New System.Drawing.Point(160, 36)
        Me.btnOutlookExpress.Name = "btnOutlookExpress"
        Me.btnOutlookExpress.Size = New System.Drawing.Size(152, 28)
        Me.btnOutlookExpress.TabIndex = 20
        Me.btnOutlookExpress.Text = "Outlook Express"
        '
        'btnClienti
        '
        Me.btnClienti.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnClienti.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnClienti.FdTranslate = True
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Location = New System.Drawing.Point(8, 36)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(152, 28)
        Me.btnClienti.TabIndex = 16
        Me.btnClienti.Text = "Clienti"
        '
        'btnOutlook
        '
        Me.btnOutlook.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOutlook.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOutlook.FdTranslate = True
        Me.btnOutlook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOutlook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutlook.Location = New System.Drawing.Point(160, 8)
        Me.btnOutlook.Name = "btnOutlook"
        Me.btnOutlook.Size = New System.Drawing.Size(152, 28)
        Me.btnOutlook.TabIndex = 19
        Me.btnOutlook.Text = "Outlook"
        '
        'btnNessuno
        '
        Me.btnNessuno.BackColor = System.Drawing.SystemColors.Control
        Me.btnNessuno.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnNessuno.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnNessuno.FdTranslate = True
        Me.btnNessuno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNessuno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNessuno.Location = New System.Drawing.Point(8, 8)
        Me.btnNessuno.Name = "btnNessuno"
        Me.btnNessuno.Size = New System.Drawing.Size(152, 28)
        Me.btnNessuno.TabIndex = 15
        Me.btnNessuno.Text = "Nessuno"
        '
        'SelezioneDestinatariFaxForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlSeparatoreVerticale)
        Me.Controls.Add(Me.pnlDestra)
        Me.FdCloseEnabled = False
        Me.FdShowLogo = False
        Me.Name = "SelezioneDestinatariFaxForm"
        Me.Text = "Invio Fax (Scelta destinatari)"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlDestra, 0)
        Me.Controls.SetChildIndex(Me.pnlSeparatoreVerticale, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.pnlDestra.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
