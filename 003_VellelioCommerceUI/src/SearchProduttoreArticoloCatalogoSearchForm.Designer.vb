<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchProduttoreArticoloCatalogoSearchForm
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

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents grbListini As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents txtListinoPersonalizzatoDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnSearchListinoPersonalizzato As Vellelio.UI.FdButtonExt
    Friend WithEvents txtListinoPersonalizzato As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents lblDataValidita As Vellelio.UI.FdLabelExt
    Friend WithEvents dtpDataValidita As Vellelio.UI.FdDateBoxExt
    Friend WithEvents chkListino1 As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents chkListino11 As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents chkListino21 As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents lblListinoPersonalizzato As Vellelio.UI.FdLabelExt
    Friend WithEvents chkTutti As Vellelio.UI.FdCheckBoxExt
    Public WithEvents cntArticles As Vellelio.UI.FdSearchControl
    Public WithEvents cntGroups As Vellelio.UI.FdTreeEditorControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SearchProduttoreArticoloCatalogoSearchForm))
        Me.cntGroups = New Vellelio.UI.FdTreeEditorControl
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.cntArticles = New Vellelio.UI.FdSearchControl
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.grbListini = New Vellelio.UI.FdGroupBoxExt
        Me.txtListinoPersonalizzatoDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.btnSearchListinoPersonalizzato = New Vellelio.UI.FdButtonExt
        Me.txtListinoPersonalizzato = New Vellelio.UI.FdIntegerBoxExt
        Me.lblDataValidita = New Vellelio.UI.FdLabelExt
        Me.dtpDataValidita = New Vellelio.UI.FdDateBoxExt
        Me.chkListino1 = New Vellelio.UI.FdCheckBoxExt
        Me.chkListino11 = New Vellelio.UI.FdCheckBoxExt
        Me.chkListino21 = New Vellelio.UI.FdCheckBoxExt
        Me.lblListinoPersonalizzato = New Vellelio.UI.FdLabelExt
        Me.chkTutti = New Vellelio.UI.FdCheckBoxExt
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.grbListini.SuspendLayout()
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
        'cntGroups
        '
        Me.cntGroups.Dock = System.Windows.Forms.DockStyle.Left
        Me.cntGroups.FdAllowDelete = False
        Me.cntGroups.FdAllowDrop = False
        Me.cntGroups.FdAllowMove = False
        Me.cntGroups.FdAllowNew = False
        Me.cntGroups.FdAllowSave = False
        Me.cntGroups.FdAllowVisualizationModeChange = False
        Me.cntGroups.FdDoubleClickFilter = Vellelio.UI.FdTreeEditorControl.DoubleClickFilter.AllElements
        Me.cntGroups.FdLastUsedID = -1
        Me.cntGroups.FdRootNodeID = 0
        Me.cntGroups.FdSelectedRowContents = Vellelio.UI.FdTreeEditorControl.SelectedRowContents.SelectedTreeNode
        Me.cntGroups.FdShowDetails = False
        Me.cntGroups.FdSortByDescription = False
        Me.cntGroups.FdTreeviewLabel = "Gruppi disponibili"
        Me.cntGroups.FdTreeviewWidth = 150
        Me.cntGroups.FdUserSaveFunction = Nothing
        Me.cntGroups.Location = New System.Drawing.Point(0, 0)
        Me.cntGroups.Name = "cntGroups"
        Me.cntGroups.Size = New System.Drawing.Size(216, 717)
        Me.cntGroups.TabIndex = 2
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.cntArticles)
        Me.pnlMain.Controls.Add(Me.pnlBottom)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(216, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(800, 717)
        Me.pnlMain.TabIndex = 3
        '
        'cntArticles
        '
        Me.cntArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntArticles.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntArticles.FdAllowColumnsHeaderClickable = True
        Me.cntArticles.FdAllowColumnsSelection = True
        Me.cntArticles.FdAllowCustomAction = False
        Me.cntArticles.FdAllowDelete = False
        Me.cntArticles.FdAllowDuplicate = False
        Me.cntArticles.FdAllowExport = True
        Me.cntArticles.FdAllowFieldsSelection = True
        Me.cntArticles.FdAllowFindOnStart = False
        Me.cntArticles.FdAllowFontSelection = True
        Me.cntArticles.FdAllowHistoryVisualization = False
        Me.cntArticles.FdAllowModify = False
        Me.cntArticles.FdAllowMultiSelect = False
        Me.cntArticles.FdAllowMultiSelectAndPerformSearch = False
        Me.cntArticles.FdAllowNew = False
        Me.cntArticles.FdAllowQueryMaxSelection = False
        Me.cntArticles.FdAllowRefreshAutomatic = False
        Me.cntArticles.FdAllowSaveOnExit = True
        Me.cntArticles.FdAllowSearch = True
        Me.cntArticles.FdAllowSelectAll = False
        Me.cntArticles.FdAllowSettingsChange = True
        Me.cntArticles.FdAllowShowFields = True
        Me.cntArticles.FdAllowShowSQLCommand = True
        Me.cntArticles.FdAllowSortSelection = True
        Me.cntArticles.FdAllowSumColumns = True
        Me.cntArticles.FdAmbiguousDBColumns = Nothing
        Me.cntArticles.FdBooleanFalseValue = "Falso"
        Me.cntArticles.FdBooleanTrueValue = "Vero"
        Me.cntArticles.FdCampiDiCalcolo = "Pippo, pluto,topolino"
        Me.cntArticles.FdCancelButtonText = "Chiudi"
        Me.cntArticles.FdColor1Background = System.Drawing.Color.White
        Me.cntArticles.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntArticles.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntArticles.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntArticles.FdColorBackground = System.Drawing.Color.White
        Me.cntArticles.FdCustomActionText = "Azione Personalizzata"
        Me.cntArticles.FdCustomActionToolTipText = "Esegui Azione Personalizzat"
        Me.cntArticles.FdDatabase = Nothing
        Me.cntArticles.FdDataset = Nothing
        Me.cntArticles.FdDataset_Visualization = Nothing
        Me.cntArticles.FdDoubleClickShortCutModify = False
        Me.cntArticles.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntArticles.FdEditorFormAggiornaCheckBoxEnabled = False
        Me.cntArticles.FdEditorFormAggiornaCheckBoxVisible = False
        Me.cntArticles.FdEditorFormConfirmCommit = False
        Me.cntArticles.FdEnableCancelButtonOnEscape = True
        Me.cntArticles.FdFieldsOnFilterCreationIgnore = False
        Me.cntArticles.FdHasErrors = False
        Me.cntArticles.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntArticles.FdLastRowIntoView = False
        Me.cntArticles.FdMaxSelectionEnforce = 999999999
        Me.cntArticles.FdRecordEditorFormFullTypeName = Nothing
        Me.cntArticles.FdRecordEditorFormOpenMode = 0
        Me.cntArticles.FdRemoveFocusOnListviewAfterSearch = False
        Me.cntArticles.FdReportForm = Nothing
        Me.cntArticles.FdSearchResults = Nothing
        Me.cntArticles.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntArticles.FdSelectLastRecordModified = False
        Me.cntArticles.FdShowAllColumnsAtFirstVisualization = True
        Me.cntArticles.FdShowCancelButton = True
        Me.cntArticles.FdShowClearFieldsButton = True
        Me.cntArticles.FdShowConfirmButton = False
        Me.cntArticles.FdShowExportButton = True
        Me.cntArticles.FdShowInfoPanel = False
        Me.cntArticles.FdShowToolBar = True
        Me.cntArticles.FdShowTouchKeyboardOnSearchFields = False
        Me.cntArticles.FdShowWaitOnSearch = False
        Me.cntArticles.FdSingleRecordAutoModified = False
        Me.cntArticles.FdSQLFilter = ""
        Me.cntArticles.FdSQLSort = ""
        Me.cntArticles.FdSQLSortBefore = ""
        Me.cntArticles.FdSQLSortBeforeOverridable = True
        Me.cntArticles.FdSQLSortOverridable = True
        Me.cntArticles.FdTableName = Nothing
        Me.cntArticles.FdTableName_Visualization = Nothing
        Me.cntArticles.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntArticles.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntArticles.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntArticles.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntArticles.FdTestoInAltoADestraTesto = ""
        Me.cntArticles.FdUseItemStyleForSubItems = True
        Me.cntArticles.Location = New System.Drawing.Point(0, 0)
        Me.cntArticles.Name = "cntArticles"
        Me.cntArticles.Size = New System.Drawing.Size(798, 635)
        Me.cntArticles.TabIndex = 5
        Me.cntArticles.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBottom.Controls.Add(Me.grbListini)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 635)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(798, 80)
        Me.pnlBottom.TabIndex = 4
        '
        'grbListini
        '
        Me.grbListini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbListini.Controls.Add(Me.txtListinoPersonalizzatoDescrizione)
        Me.grbListini.Controls.Add(Me.btnSearchListinoPersonalizzato)
        Me.grbListini.Controls.Add(Me.txtListinoPersonalizzato)
        Me.grbListini.Controls.Add(Me.lblDataValidita)
        Me.grbListini.Controls.Add(Me.dtpDataValidita)
        Me.grbListini.Controls.Add(Me.chkListino1)
        Me.grbListini.Controls.Add(Me.chkListino11)
        Me.grbListini.Controls.Add(Me.chkListino21)
        Me.grbListini.Controls.Add(Me.lblListinoPersonalizzato)
        Me.grbListini.Controls.Add(Me.chkTutti)
        Me.grbListini.FdTranslate = True
        Me.grbListini.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbListini.Location = New System.Drawing.Point(8, 8)
        Me.grbListini.Name = "grbListini"
        Me.grbListini.Size = New System.Drawing.Size(782, 64)
        Me.grbListini.TabIndex = 1
        Me.grbListini.TabStop = False
        Me.grbListini.Text = "Calcola listini su articoli"
        '
        'txtListinoPersonalizzatoDescrizione
        '
        Me.txtListinoPersonalizzatoDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.txtListinoPersonalizzatoDescrizione.FdCaratteriAccettatiElenco = ""
        Me.txtListinoPersonalizzatoDescrizione.FdDescrizione = ""
        Me.txtListinoPersonalizzatoDescrizione.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtListinoPersonalizzatoDescrizione.FdMaxLengthManualSet = False
        Me.txtListinoPersonalizzatoDescrizione.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtListinoPersonalizzatoDescrizione.Location = New System.Drawing.Point(556, 28)
        Me.txtListinoPersonalizzatoDescrizione.Name = "txtListinoPersonalizzatoDescrizione"
        Me.txtListinoPersonalizzatoDescrizione.ReadOnly = True
        Me.txtListinoPersonalizzatoDescrizione.Size = New System.Drawing.Size(272, 20)
        Me.txtListinoPersonalizzatoDescrizione.TabIndex = 6
        Me.txtListinoPersonalizzatoDescrizione.TabStop = False
        Me.txtListinoPersonalizzatoDescrizione.Text = ""
        '
        'btnSearchListinoPersonalizzato
        '
        Me.btnSearchListinoPersonalizzato.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSearchListinoPersonalizzato.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchListinoPersonalizzato.FdTooltipText = ""
        Me.btnSearchListinoPersonalizzato.FdTranslate = True
        Me.btnSearchListinoPersonalizzato.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchListinoPersonalizzato.Image = CType(resources.GetObject("btnSearchListinoPersonalizzato.Image"), System.Drawing.Image)
        Me.btnSearchListinoPersonalizzato.Location = New System.Drawing.Point(528, 27)
        Me.btnSearchListinoPersonalizzato.Name = "btnSearchListinoPersonalizzato"
        Me.btnSearchListinoPersonalizzato.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchListinoPersonalizzato.TabIndex = 5
        Me.btnSearchListinoPersonalizzato.TabStop = False
        '
        'txtListinoPersonalizzato
        '
        Me.txtListinoPersonalizzato.FdDescrizione = ""
        Me.txtListinoPersonalizzato.FdMaxLengthManualSet = False
        Me.txtListinoPersonalizzato.FdMinLength = 0
        Me.txtListinoPersonalizzato.Location = New System.Drawing.Point(480, 28)
        Me.txtListinoPersonalizzato.Name = "txtListinoPersonalizzato"
        Me.txtListinoPersonalizzato.Size = New System.Drawing.Size(44, 20)
        Me.txtListinoPersonalizzato.TabIndex = 4
        Me.txtListinoPersonalizzato.Text = ""
        Me.txtListinoPersonalizzato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDataValidita
        '
        Me.lblDataValidita.FdTooltipText = ""
        Me.lblDataValidita.FdTranslate = True
        Me.lblDataValidita.Location = New System.Drawing.Point(832, 30)
        Me.lblDataValidita.Name = "lblDataValidita"
        Me.lblDataValidita.Size = New System.Drawing.Size(72, 16)
        Me.lblDataValidita.TabIndex = 7
        Me.lblDataValidita.Text = "Data validità"
        Me.lblDataValidita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDataValidita
        '
        Me.dtpDataValidita.FdDescrizione = ""
        Me.dtpDataValidita.FdMaxLengthManualSet = False
        Me.dtpDataValidita.FdValue = New Date(CType(0, Long))
        Me.dtpDataValidita.Location = New System.Drawing.Point(904, 28)
        Me.dtpDataValidita.Name = "dtpDataValidita"
        Me.dtpDataValidita.Size = New System.Drawing.Size(84, 20)
        Me.dtpDataValidita.TabIndex = 8
        Me.dtpDataValidita.Text = ""
        '
        'chkListino1
        '
        Me.chkListino1.FdTranslate = True
        Me.chkListino1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkListino1.Location = New System.Drawing.Point(8, 28)
        Me.chkListino1.Name = "chkListino1"
        Me.chkListino1.Size = New System.Drawing.Size(126, 24)
        Me.chkListino1.TabIndex = 0
        Me.chkListino1.Text = "Listino 1"
        '
        'chkListino11
        '
        Me.chkListino11.FdTranslate = True
        Me.chkListino11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkListino11.Location = New System.Drawing.Point(144, 28)
        Me.chkListino11.Name = "chkListino11"
        Me.chkListino11.Size = New System.Drawing.Size(126, 24)
        Me.chkListino11.TabIndex = 1
        Me.chkListino11.Text = "Listino 11"
        '
        'chkListino21
        '
        Me.chkListino21.FdTranslate = True
        Me.chkListino21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkListino21.Location = New System.Drawing.Point(280, 28)
        Me.chkListino21.Name = "chkListino21"
        Me.chkListino21.Size = New System.Drawing.Size(126, 24)
        Me.chkListino21.TabIndex = 2
        Me.chkListino21.Text = "Listino 21"
        '
        'lblListinoPersonalizzato
        '
        Me.lblListinoPersonalizzato.FdTooltipText = ""
        Me.lblListinoPersonalizzato.FdTranslate = True
        Me.lblListinoPersonalizzato.Location = New System.Drawing.Point(412, 28)
        Me.lblListinoPersonalizzato.Name = "lblListinoPersonalizzato"
        Me.lblListinoPersonalizzato.Size = New System.Drawing.Size(68, 21)
        Me.lblListinoPersonalizzato.TabIndex = 3
        Me.lblListinoPersonalizzato.Text = "Listino pers."
        Me.lblListinoPersonalizzato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkTutti
        '
        Me.chkTutti.FdTranslate = True
        Me.chkTutti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTutti.Location = New System.Drawing.Point(392, 12)
        Me.chkTutti.Name = "chkTutti"
        Me.chkTutti.Size = New System.Drawing.Size(200, 12)
        Me.chkTutti.TabIndex = 2
        Me.chkTutti.Text = "Tutti (NON USATO  -  da cancellare?)"
        Me.chkTutti.Visible = False
        '
        'SearchProduttoreArticoloCatalogoSearchForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.cntGroups)
        Me.FdShowLogo = False
        Me.Name = "SearchProduttoreArticoloCatalogoSearchForm"
        Me.ShowInTaskbar = False
        Me.Text = "Gestione catalogo"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.cntGroups, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.grbListini.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
