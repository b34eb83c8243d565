<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportazioneAllegatiEDestinatariDaExcelForm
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
    Friend WithEvents txtFile As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblFile As Vellelio.UI.FdLabelExt
    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents lsbFogli As System.Windows.Forms.ListBox
    Friend WithEvents btnVisualizzaFile As Vellelio.UI.FdButtonExt
    Friend WithEvents lblBordoVerticaleSx As Vellelio.UI.FdLabelExt
    Friend WithEvents lblBordoVerticaleDx As Vellelio.UI.FdLabelExt
    Friend WithEvents lblBordoOrizzontaleBottom As Vellelio.UI.FdLabelExt
    Friend WithEvents lblBordoOrizzontaleTop As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbColonnaIndirizzi As System.Windows.Forms.ComboBox
    Friend WithEvents lblColonnaIndirizziEmail As Vellelio.UI.FdLabelExt
    Friend WithEvents btnSfoglia As Vellelio.UI.FdButtonExt
    Friend WithEvents btnCambiaFoglioExcel As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents grbImpostazionFoglioExcel As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents btnImporta As Vellelio.UI.FdButtonExt
    Friend WithEvents lblColonnaAllegati As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbColonnaAllegati As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ImportazioneAllegatiEDestinatariDaExcelForm))
        Me.btnVisualizzaFile = New Vellelio.UI.FdButtonExt
        Me.btnVisualizza = New Vellelio.UI.FdButtonExt
        Me.cntSearch = New Vellelio.UI.FdSearchControl
        Me.txtFile = New Vellelio.UI.FdTextBoxExt
        Me.lblFile = New Vellelio.UI.FdLabelExt
        Me.btnSfoglia = New Vellelio.UI.FdButtonExt
        Me.btnImporta = New Vellelio.UI.FdButtonExt
        Me.lsbFogli = New System.Windows.Forms.ListBox
        Me.btnCambiaFoglioExcel = New Vellelio.UI.FdButtonExt
        Me.lblBordoVerticaleSx = New Vellelio.UI.FdLabelExt
        Me.lblBordoVerticaleDx = New Vellelio.UI.FdLabelExt
        Me.lblBordoOrizzontaleBottom = New Vellelio.UI.FdLabelExt
        Me.lblBordoOrizzontaleTop = New Vellelio.UI.FdLabelExt
        Me.lblColonnaIndirizziEmail = New Vellelio.UI.FdLabelExt
        Me.cmbColonnaIndirizzi = New System.Windows.Forms.ComboBox
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.lblColonnaAllegati = New Vellelio.UI.FdLabelExt
        Me.cmbColonnaAllegati = New System.Windows.Forms.ComboBox
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.grbImpostazionFoglioExcel = New Vellelio.UI.FdGroupBoxExt
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.grbImpostazionFoglioExcel.SuspendLayout()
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
        Me.stbMain.Size = New System.Drawing.Size(1014, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 686
        '
        'btnVisualizzaFile
        '
        Me.btnVisualizzaFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizzaFile.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnVisualizzaFile.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizzaFile.FdTranslate = True
        Me.btnVisualizzaFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualizzaFile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizzaFile.Location = New System.Drawing.Point(880, 8)
        Me.btnVisualizzaFile.Name = "btnVisualizzaFile"
        Me.btnVisualizzaFile.Size = New System.Drawing.Size(128, 20)
        Me.btnVisualizzaFile.TabIndex = 4
        Me.btnVisualizzaFile.Text = "Visualizza file Excel"
        '
        'btnVisualizza
        '
        Me.btnVisualizza.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizza.FdTranslate = True
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualizza.Location = New System.Drawing.Point(8, 128)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(176, 23)
        Me.btnVisualizza.TabIndex = 6
        Me.btnVisualizza.Text = "Visualizza"
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDrop = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = True
        Me.cntSearch.FdAllowModify = False
        Me.cntSearch.FdAllowMultiSelect = True
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearch.FdAllowNew = False
        Me.cntSearch.FdAllowQueryMaxSelection = True
        Me.cntSearch.FdAllowRefreshAutomatic = False
        Me.cntSearch.FdAllowSaveOnExit = True
        Me.cntSearch.FdAllowSearch = True
        Me.cntSearch.FdAllowSelectAll = True
        Me.cntSearch.FdAllowSettingsChange = True
        Me.cntSearch.FdAllowShowFields = True
        Me.cntSearch.FdAllowShowSQLCommand = True
        Me.cntSearch.FdAllowSortSelection = True
        Me.cntSearch.FdAllowSumColumns = True
        Me.cntSearch.FdAmbiguousDBColumns = Nothing
        Me.cntSearch.FdBooleanFalseValue = "Falso"
        Me.cntSearch.FdBooleanTrueValue = "Vero"
        Me.cntSearch.FdCampiDiCalcolo = ""
        Me.cntSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntSearch.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearch.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearch.FdCustomActionToolTipText = "Esegui Azione Personalizzat"
        Me.cntSearch.FdDatabase = Nothing
        Me.cntSearch.FdDataset = Nothing
        Me.cntSearch.FdDataset_Visualization = Nothing
        Me.cntSearch.FdDoubleClickShortCutModify = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearch.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearch.FdEditorFormConfirmCommit = True
        Me.cntSearch.FdEnableCancelButtonOnEscape = True
        Me.cntSearch.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntSearch.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSearchResults = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = False
        Me.cntSearch.FdShowAllColumnsAlways = True
        Me.cntSearch.FdShowCancelButton = False
        Me.cntSearch.FdShowClearFieldsButton = True
        Me.cntSearch.FdShowConfirmButton = False
        Me.cntSearch.FdShowExportButton = True
        Me.cntSearch.FdShowInfoPanel = False
        Me.cntSearch.FdShowToolBar = True
        Me.cntSearch.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearch.FdShowWaitOnSearch = False
        Me.cntSearch.FdSingleRecordAutoModified = True
        Me.cntSearch.FdSQLFilter = ""
        Me.cntSearch.FdSQLSort = ""
        Me.cntSearch.FdSQLSortBefore = ""
        Me.cntSearch.FdSQLSortBeforeOverridable = True
        Me.cntSearch.FdSQLSortOverridable = True
        Me.cntSearch.FdTableName = Nothing
        Me.cntSearch.FdTableName_Visualization = Nothing
        Me.cntSearch.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearch.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Black
        Me.cntSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearch.FdTestoInAltoADestraTesto = ""
        Me.cntSearch.FdUseItemStyleForSubItems = False
        Me.cntSearch.Location = New System.Drawing.Point(2, 2)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(802, 677)
        Me.cntSearch.TabIndex = 22
        Me.cntSearch.Visible = False
        '
        'txtFile
        '
        Me.txtFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFile.BackColor = System.Drawing.SystemColors.Control
        Me.txtFile.FdModified = False
        Me.txtFile.Location = New System.Drawing.Point(100, 8)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(772, 20)
        Me.txtFile.TabIndex = 2
        Me.txtFile.Text = ""
        '
        'lblFile
        '
        Me.lblFile.FdTranslate = True
        Me.lblFile.Location = New System.Drawing.Point(12, 8)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(32, 20)
        Me.lblFile.TabIndex = 1
        Me.lblFile.Text = "File"
        Me.lblFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSfoglia
        '
        Me.btnSfoglia.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSfoglia.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSfoglia.FdTranslate = True
        Me.btnSfoglia.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSfoglia.Location = New System.Drawing.Point(48, 8)
        Me.btnSfoglia.Name = "btnSfoglia"
        Me.btnSfoglia.Size = New System.Drawing.Size(49, 20)
        Me.btnSfoglia.TabIndex = 3
        Me.btnSfoglia.Text = "..."
        '
        'btnImporta
        '
        Me.btnImporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnImporta.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnImporta.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnImporta.FdTranslate = True
        Me.btnImporta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnImporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImporta.Location = New System.Drawing.Point(16, 636)
        Me.btnImporta.Name = "btnImporta"
        Me.btnImporta.Size = New System.Drawing.Size(176, 36)
        Me.btnImporta.TabIndex = 24
        Me.btnImporta.Text = "Importa"
        '
        'lsbFogli
        '
        Me.lsbFogli.Location = New System.Drawing.Point(8, 20)
        Me.lsbFogli.Name = "lsbFogli"
        Me.lsbFogli.Size = New System.Drawing.Size(176, 108)
        Me.lsbFogli.TabIndex = 5
        '
        'btnCambiaFoglioExcel
        '
        Me.btnCambiaFoglioExcel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCambiaFoglioExcel.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaFoglioExcel.FdTranslate = True
        Me.btnCambiaFoglioExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambiaFoglioExcel.Location = New System.Drawing.Point(8, 160)
        Me.btnCambiaFoglioExcel.Name = "btnCambiaFoglioExcel"
        Me.btnCambiaFoglioExcel.Size = New System.Drawing.Size(176, 23)
        Me.btnCambiaFoglioExcel.TabIndex = 7
        Me.btnCambiaFoglioExcel.Text = "Cambia foglio Excel"
        '
        'lblBordoVerticaleSx
        '
        Me.lblBordoVerticaleSx.BackColor = System.Drawing.Color.Red
        Me.lblBordoVerticaleSx.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBordoVerticaleSx.FdTranslate = True
        Me.lblBordoVerticaleSx.Location = New System.Drawing.Point(0, 2)
        Me.lblBordoVerticaleSx.Name = "lblBordoVerticaleSx"
        Me.lblBordoVerticaleSx.Size = New System.Drawing.Size(2, 677)
        Me.lblBordoVerticaleSx.TabIndex = 18
        Me.lblBordoVerticaleSx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBordoVerticaleDx
        '
        Me.lblBordoVerticaleDx.BackColor = System.Drawing.Color.Red
        Me.lblBordoVerticaleDx.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBordoVerticaleDx.FdTranslate = True
        Me.lblBordoVerticaleDx.Location = New System.Drawing.Point(804, 0)
        Me.lblBordoVerticaleDx.Name = "lblBordoVerticaleDx"
        Me.lblBordoVerticaleDx.Size = New System.Drawing.Size(2, 681)
        Me.lblBordoVerticaleDx.TabIndex = 20
        Me.lblBordoVerticaleDx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBordoOrizzontaleBottom
        '
        Me.lblBordoOrizzontaleBottom.BackColor = System.Drawing.Color.Red
        Me.lblBordoOrizzontaleBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBordoOrizzontaleBottom.FdTranslate = True
        Me.lblBordoOrizzontaleBottom.Location = New System.Drawing.Point(0, 679)
        Me.lblBordoOrizzontaleBottom.Name = "lblBordoOrizzontaleBottom"
        Me.lblBordoOrizzontaleBottom.Size = New System.Drawing.Size(804, 2)
        Me.lblBordoOrizzontaleBottom.TabIndex = 21
        Me.lblBordoOrizzontaleBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBordoOrizzontaleTop
        '
        Me.lblBordoOrizzontaleTop.BackColor = System.Drawing.Color.Red
        Me.lblBordoOrizzontaleTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordoOrizzontaleTop.FdTranslate = True
        Me.lblBordoOrizzontaleTop.Location = New System.Drawing.Point(0, 0)
        Me.lblBordoOrizzontaleTop.Name = "lblBordoOrizzontaleTop"
        Me.lblBordoOrizzontaleTop.Size = New System.Drawing.Size(804, 2)
        Me.lblBordoOrizzontaleTop.TabIndex = 19
        Me.lblBordoOrizzontaleTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColonnaIndirizziEmail
        '
        Me.lblColonnaIndirizziEmail.FdTranslate = True
        Me.lblColonnaIndirizziEmail.Location = New System.Drawing.Point(8, 192)
        Me.lblColonnaIndirizziEmail.Name = "lblColonnaIndirizziEmail"
        Me.lblColonnaIndirizziEmail.Size = New System.Drawing.Size(172, 20)
        Me.lblColonnaIndirizziEmail.TabIndex = 8
        Me.lblColonnaIndirizziEmail.Text = "Colonna indirizzi email"
        Me.lblColonnaIndirizziEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbColonnaIndirizzi
        '
        Me.cmbColonnaIndirizzi.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cmbColonnaIndirizzi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColonnaIndirizzi.Location = New System.Drawing.Point(8, 212)
        Me.cmbColonnaIndirizzi.MaxDropDownItems = 40
        Me.cmbColonnaIndirizzi.Name = "cmbColonnaIndirizzi"
        Me.cmbColonnaIndirizzi.Size = New System.Drawing.Size(176, 21)
        Me.cmbColonnaIndirizzi.Sorted = True
        Me.cmbColonnaIndirizzi.TabIndex = 9
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(16, 604)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(176, 23)
        Me.btnAnnulla.TabIndex = 23
        Me.btnAnnulla.Text = "Annulla"
        '
        'lblColonnaAllegati
        '
        Me.lblColonnaAllegati.FdTranslate = True
        Me.lblColonnaAllegati.Location = New System.Drawing.Point(8, 244)
        Me.lblColonnaAllegati.Name = "lblColonnaAllegati"
        Me.lblColonnaAllegati.Size = New System.Drawing.Size(176, 20)
        Me.lblColonnaAllegati.TabIndex = 25
        Me.lblColonnaAllegati.Text = "Colonna allegati"
        Me.lblColonnaAllegati.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbColonnaAllegati
        '
        Me.cmbColonnaAllegati.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmbColonnaAllegati.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColonnaAllegati.Location = New System.Drawing.Point(8, 264)
        Me.cmbColonnaAllegati.MaxDropDownItems = 40
        Me.cmbColonnaAllegati.Name = "cmbColonnaAllegati"
        Me.cmbColonnaAllegati.Size = New System.Drawing.Size(176, 21)
        Me.cmbColonnaAllegati.Sorted = True
        Me.cmbColonnaAllegati.TabIndex = 26
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cntSearch)
        Me.pnlMain.Controls.Add(Me.lblBordoVerticaleSx)
        Me.pnlMain.Controls.Add(Me.lblBordoOrizzontaleTop)
        Me.pnlMain.Controls.Add(Me.lblBordoOrizzontaleBottom)
        Me.pnlMain.Controls.Add(Me.lblBordoVerticaleDx)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(208, 36)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(806, 681)
        Me.pnlMain.TabIndex = 27
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.btnVisualizzaFile)
        Me.pnlTop.Controls.Add(Me.txtFile)
        Me.pnlTop.Controls.Add(Me.lblFile)
        Me.pnlTop.Controls.Add(Me.btnSfoglia)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1014, 36)
        Me.pnlTop.TabIndex = 28
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.grbImpostazionFoglioExcel)
        Me.pnlLeft.Controls.Add(Me.btnImporta)
        Me.pnlLeft.Controls.Add(Me.btnAnnulla)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 36)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(208, 681)
        Me.pnlLeft.TabIndex = 29
        '
        'grbImpostazionFoglioExcel
        '
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.lsbFogli)
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.btnCambiaFoglioExcel)
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.btnVisualizza)
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.lblColonnaIndirizziEmail)
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.cmbColonnaIndirizzi)
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.lblColonnaAllegati)
        Me.grbImpostazionFoglioExcel.Controls.Add(Me.cmbColonnaAllegati)
        Me.grbImpostazionFoglioExcel.FdTranslate = True
        Me.grbImpostazionFoglioExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbImpostazionFoglioExcel.Location = New System.Drawing.Point(8, 0)
        Me.grbImpostazionFoglioExcel.Name = "grbImpostazionFoglioExcel"
        Me.grbImpostazionFoglioExcel.Size = New System.Drawing.Size(192, 296)
        Me.grbImpostazionFoglioExcel.TabIndex = 27
        Me.grbImpostazionFoglioExcel.TabStop = False
        Me.grbImpostazionFoglioExcel.Text = "Impostazioni foglio Excel"
        '
        'ImportazioneAllegatiEDestinatariDaExcelForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1014, 739)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.FdCloseEnabled = False
        Me.FdShowLogo = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImportazioneAllegatiEDestinatariDaExcelForm"
        Me.ShowInTaskbar = False
        Me.Text = "Importazione allegati e destinatari da Excel"
        Me.Controls.SetChildIndex(Me.pnlTop, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlLeft, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.grbImpostazionFoglioExcel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
