<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SharepointSelectSpoolForm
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

    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Public WithEvents txtSito As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblSito As Vellelio.UI.FdLabelExt
    Friend WithEvents lblTabella As Vellelio.UI.FdLabelExt
    Friend WithEvents lblCartella As Vellelio.UI.FdLabelExt
    Friend WithEvents lblUtente As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDominio As Vellelio.UI.FdLabelExt
    Friend WithEvents lblPassword As Vellelio.UI.FdLabelExt
    Public WithEvents txtTabella As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtCartella As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtUtente As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtPassword As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtDominio As Vellelio.UI.FdTextBoxExt
    Friend WithEvents chkUsaUtenteAutomatico As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents grpCredenziali As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grpDestinazioneDocumento As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents lblFileDiOrigine As Vellelio.UI.FdLabelExt
    Public WithEvents txtFileDiOrigine As Vellelio.UI.FdTextBoxExt
    Friend WithEvents grpOrigineDocumento As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnArchiviazione As Vellelio.UI.FdButtonExt
    Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnArchiviazione = New Vellelio.UI.FdButtonExt
        Me.txtSito = New Vellelio.UI.FdTextBoxExt
        Me.cntSearch = New Vellelio.UI.FdSearchControl
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.grpOrigineDocumento = New Vellelio.UI.FdGroupBoxExt
        Me.lblFileDiOrigine = New Vellelio.UI.FdLabelExt
        Me.txtFileDiOrigine = New Vellelio.UI.FdTextBoxExt
        Me.grpCredenziali = New Vellelio.UI.FdGroupBoxExt
        Me.txtUtente = New Vellelio.UI.FdTextBoxExt
        Me.txtPassword = New Vellelio.UI.FdTextBoxExt
        Me.lblUtente = New Vellelio.UI.FdLabelExt
        Me.lblDominio = New Vellelio.UI.FdLabelExt
        Me.lblPassword = New Vellelio.UI.FdLabelExt
        Me.txtDominio = New Vellelio.UI.FdTextBoxExt
        Me.chkUsaUtenteAutomatico = New Vellelio.UI.FdCheckBoxExt
        Me.grpDestinazioneDocumento = New Vellelio.UI.FdGroupBoxExt
        Me.lblTabella = New Vellelio.UI.FdLabelExt
        Me.lblCartella = New Vellelio.UI.FdLabelExt
        Me.txtTabella = New Vellelio.UI.FdTextBoxExt
        Me.txtCartella = New Vellelio.UI.FdTextBoxExt
        Me.lblSito = New Vellelio.UI.FdLabelExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.btnVisualizza = New Vellelio.UI.FdButtonExt
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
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
        Me.pnlBottom.SuspendLayout()
        Me.grpOrigineDocumento.SuspendLayout()
        Me.grpCredenziali.SuspendLayout()
        Me.grpDestinazioneDocumento.SuspendLayout()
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
        Me.stbMain.Location = New System.Drawing.Point(0, 697)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.TabIndex = 1
        '
        'btnArchiviazione
        '
        Me.btnArchiviazione.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnArchiviazione.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnArchiviazione.FdTranslate = True
        Me.btnArchiviazione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnArchiviazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchiviazione.Location = New System.Drawing.Point(16, 180)
        Me.btnArchiviazione.Name = "btnArchiviazione"
        Me.btnArchiviazione.Size = New System.Drawing.Size(284, 44)
        Me.btnArchiviazione.TabIndex = 3
        Me.btnArchiviazione.Text = "Imposta proprietà di archiviazione e archivia"
        '
        'txtSito
        '
        Me.txtSito.FdModified = False
        Me.txtSito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSito.Location = New System.Drawing.Point(84, 24)
        Me.txtSito.Name = "txtSito"
        Me.txtSito.Size = New System.Drawing.Size(196, 22)
        Me.txtSito.TabIndex = 1
        Me.txtSito.Text = ""
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDrop = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = False
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = False
        Me.cntSearch.FdAllowModify = False
        Me.cntSearch.FdAllowMultiSelect = False
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearch.FdAllowNew = False
        Me.cntSearch.FdAllowQueryMaxSelection = True
        Me.cntSearch.FdAllowRefreshAutomatic = True
        Me.cntSearch.FdAllowSaveOnExit = True
        Me.cntSearch.FdAllowSearch = True
        Me.cntSearch.FdAllowSelectAll = False
        Me.cntSearch.FdAllowSettingsChange = True
        Me.cntSearch.FdAllowShowFields = True
        Me.cntSearch.FdAllowShowSQLCommand = True
        Me.cntSearch.FdAllowSortSelection = True
        Me.cntSearch.FdAllowSumColumns = False
        Me.cntSearch.FdAmbiguousDBColumns = Nothing
        Me.cntSearch.FdBooleanFalseValue = "Falso"
        Me.cntSearch.FdBooleanTrueValue = "Vero"
        Me.cntSearch.FdCampiDiCalcolo = ""
        Me.cntSearch.FdCancelButtonText = "Chiudi"
        Me.cntSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntSearch.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearch.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearch.FdCustomActionToolTipText = ""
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
        Me.cntSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearch.FdTestoInAltoADestraTesto = ""
        Me.cntSearch.FdUseItemStyleForSubItems = True
        Me.cntSearch.Location = New System.Drawing.Point(0, 0)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(1016, 457)
        Me.cntSearch.TabIndex = 0
        Me.cntSearch.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBottom.Controls.Add(Me.grpOrigineDocumento)
        Me.pnlBottom.Controls.Add(Me.grpCredenziali)
        Me.pnlBottom.Controls.Add(Me.grpDestinazioneDocumento)
        Me.pnlBottom.Controls.Add(Me.btnArchiviazione)
        Me.pnlBottom.Controls.Add(Me.btnChiudi)
        Me.pnlBottom.Controls.Add(Me.btnVisualizza)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 457)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 240)
        Me.pnlBottom.TabIndex = 0
        '
        'grpOrigineDocumento
        '
        Me.grpOrigineDocumento.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.grpOrigineDocumento.Controls.Add(Me.lblFileDiOrigine)
        Me.grpOrigineDocumento.Controls.Add(Me.txtFileDiOrigine)
        Me.grpOrigineDocumento.FdTranslate = True
        Me.grpOrigineDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOrigineDocumento.Location = New System.Drawing.Point(16, 12)
        Me.grpOrigineDocumento.Name = "grpOrigineDocumento"
        Me.grpOrigineDocumento.Size = New System.Drawing.Size(576, 56)
        Me.grpOrigineDocumento.TabIndex = 0
        Me.grpOrigineDocumento.TabStop = False
        Me.grpOrigineDocumento.Text = "Origine Documento"
        '
        'lblFileDiOrigine
        '
        Me.lblFileDiOrigine.FdTranslate = True
        Me.lblFileDiOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileDiOrigine.Location = New System.Drawing.Point(12, 24)
        Me.lblFileDiOrigine.Name = "lblFileDiOrigine"
        Me.lblFileDiOrigine.Size = New System.Drawing.Size(72, 22)
        Me.lblFileDiOrigine.TabIndex = 0
        Me.lblFileDiOrigine.Text = "File origine"
        Me.lblFileDiOrigine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFileDiOrigine
        '
        Me.txtFileDiOrigine.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtFileDiOrigine.BackColor = System.Drawing.SystemColors.Control
        Me.txtFileDiOrigine.FdModified = False
        Me.txtFileDiOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileDiOrigine.Location = New System.Drawing.Point(84, 24)
        Me.txtFileDiOrigine.Name = "txtFileDiOrigine"
        Me.txtFileDiOrigine.ReadOnly = True
        Me.txtFileDiOrigine.Size = New System.Drawing.Size(480, 22)
        Me.txtFileDiOrigine.TabIndex = 1
        Me.txtFileDiOrigine.TabStop = False
        Me.txtFileDiOrigine.Text = ""
        '
        'grpCredenziali
        '
        Me.grpCredenziali.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.grpCredenziali.Controls.Add(Me.txtUtente)
        Me.grpCredenziali.Controls.Add(Me.txtPassword)
        Me.grpCredenziali.Controls.Add(Me.lblUtente)
        Me.grpCredenziali.Controls.Add(Me.lblDominio)
        Me.grpCredenziali.Controls.Add(Me.lblPassword)
        Me.grpCredenziali.Controls.Add(Me.txtDominio)
        Me.grpCredenziali.Controls.Add(Me.chkUsaUtenteAutomatico)
        Me.grpCredenziali.FdTranslate = True
        Me.grpCredenziali.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCredenziali.Location = New System.Drawing.Point(604, 12)
        Me.grpCredenziali.Name = "grpCredenziali"
        Me.grpCredenziali.Size = New System.Drawing.Size(400, 156)
        Me.grpCredenziali.TabIndex = 2
        Me.grpCredenziali.TabStop = False
        Me.grpCredenziali.Text = "Credenziali per accesso a SharePoint"
        '
        'txtUtente
        '
        Me.txtUtente.Enabled = False
        Me.txtUtente.FdModified = False
        Me.txtUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtente.Location = New System.Drawing.Point(100, 88)
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(288, 22)
        Me.txtUtente.TabIndex = 4
        Me.txtUtente.Text = ""
        '
        'txtPassword
        '
        Me.txtPassword.Enabled = False
        Me.txtPassword.FdModified = False
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(100, 120)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.Size = New System.Drawing.Size(288, 22)
        Me.txtPassword.TabIndex = 6
        Me.txtPassword.Text = ""
        '
        'lblUtente
        '
        Me.lblUtente.FdTranslate = True
        Me.lblUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtente.Location = New System.Drawing.Point(12, 88)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Size = New System.Drawing.Size(84, 22)
        Me.lblUtente.TabIndex = 3
        Me.lblUtente.Text = "Utente"
        Me.lblUtente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDominio
        '
        Me.lblDominio.FdTranslate = True
        Me.lblDominio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDominio.Location = New System.Drawing.Point(12, 56)
        Me.lblDominio.Name = "lblDominio"
        Me.lblDominio.Size = New System.Drawing.Size(84, 22)
        Me.lblDominio.TabIndex = 1
        Me.lblDominio.Text = "Dominio"
        Me.lblDominio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPassword
        '
        Me.lblPassword.FdTranslate = True
        Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(12, 120)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(84, 22)
        Me.lblPassword.TabIndex = 5
        Me.lblPassword.Text = "Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDominio
        '
        Me.txtDominio.Enabled = False
        Me.txtDominio.FdModified = False
        Me.txtDominio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDominio.Location = New System.Drawing.Point(100, 56)
        Me.txtDominio.Name = "txtDominio"
        Me.txtDominio.Size = New System.Drawing.Size(288, 22)
        Me.txtDominio.TabIndex = 2
        Me.txtDominio.Text = ""
        '
        'chkUsaUtenteAutomatico
        '
        Me.chkUsaUtenteAutomatico.Checked = True
        Me.chkUsaUtenteAutomatico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUsaUtenteAutomatico.FdTranslate = True
        Me.chkUsaUtenteAutomatico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUsaUtenteAutomatico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUsaUtenteAutomatico.Location = New System.Drawing.Point(12, 24)
        Me.chkUsaUtenteAutomatico.Name = "chkUsaUtenteAutomatico"
        Me.chkUsaUtenteAutomatico.Size = New System.Drawing.Size(172, 24)
        Me.chkUsaUtenteAutomatico.TabIndex = 0
        Me.chkUsaUtenteAutomatico.Text = "Usa utente automatico"
        '
        'grpDestinazioneDocumento
        '
        Me.grpDestinazioneDocumento.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.grpDestinazioneDocumento.Controls.Add(Me.lblTabella)
        Me.grpDestinazioneDocumento.Controls.Add(Me.lblCartella)
        Me.grpDestinazioneDocumento.Controls.Add(Me.txtSito)
        Me.grpDestinazioneDocumento.Controls.Add(Me.txtTabella)
        Me.grpDestinazioneDocumento.Controls.Add(Me.txtCartella)
        Me.grpDestinazioneDocumento.Controls.Add(Me.lblSito)
        Me.grpDestinazioneDocumento.FdTranslate = True
        Me.grpDestinazioneDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDestinazioneDocumento.Location = New System.Drawing.Point(16, 80)
        Me.grpDestinazioneDocumento.Name = "grpDestinazioneDocumento"
        Me.grpDestinazioneDocumento.Size = New System.Drawing.Size(576, 88)
        Me.grpDestinazioneDocumento.TabIndex = 1
        Me.grpDestinazioneDocumento.TabStop = False
        Me.grpDestinazioneDocumento.Text = "Destinazione Documento"
        '
        'lblTabella
        '
        Me.lblTabella.FdTranslate = True
        Me.lblTabella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabella.Location = New System.Drawing.Point(296, 24)
        Me.lblTabella.Name = "lblTabella"
        Me.lblTabella.Size = New System.Drawing.Size(72, 22)
        Me.lblTabella.TabIndex = 2
        Me.lblTabella.Text = "Tabella"
        Me.lblTabella.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCartella
        '
        Me.lblCartella.FdTranslate = True
        Me.lblCartella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartella.Location = New System.Drawing.Point(12, 56)
        Me.lblCartella.Name = "lblCartella"
        Me.lblCartella.Size = New System.Drawing.Size(72, 22)
        Me.lblCartella.TabIndex = 4
        Me.lblCartella.Text = "Cartella"
        Me.lblCartella.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTabella
        '
        Me.txtTabella.FdModified = False
        Me.txtTabella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTabella.Location = New System.Drawing.Point(368, 24)
        Me.txtTabella.Name = "txtTabella"
        Me.txtTabella.Size = New System.Drawing.Size(196, 22)
        Me.txtTabella.TabIndex = 3
        Me.txtTabella.Text = ""
        '
        'txtCartella
        '
        Me.txtCartella.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCartella.FdModified = False
        Me.txtCartella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartella.Location = New System.Drawing.Point(84, 56)
        Me.txtCartella.Name = "txtCartella"
        Me.txtCartella.Size = New System.Drawing.Size(480, 22)
        Me.txtCartella.TabIndex = 5
        Me.txtCartella.Text = ""
        '
        'lblSito
        '
        Me.lblSito.FdTranslate = True
        Me.lblSito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSito.Location = New System.Drawing.Point(12, 24)
        Me.lblSito.Name = "lblSito"
        Me.lblSito.Size = New System.Drawing.Size(72, 22)
        Me.lblSito.TabIndex = 0
        Me.lblSito.Text = "Sito"
        Me.lblSito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(604, 180)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(400, 44)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnVisualizza
        '
        Me.btnVisualizza.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizza.FdTranslate = True
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualizza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizza.Location = New System.Drawing.Point(308, 180)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(284, 44)
        Me.btnVisualizza.TabIndex = 3
        Me.btnVisualizza.Text = "Visualizza documenti cartella"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cntSearch)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 457)
        Me.pnlMain.TabIndex = 1
        '
        'SharepointSelectSpoolForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 719)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdCloseEnabled = False
        Me.FdShowLogo = False
        Me.Name = "SharepointSelectSpoolForm"
        Me.Text = "Impostazione dati archiviazione su SharePoint"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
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
        Me.pnlBottom.ResumeLayout(False)
        Me.grpOrigineDocumento.ResumeLayout(False)
        Me.grpCredenziali.ResumeLayout(False)
        Me.grpDestinazioneDocumento.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
