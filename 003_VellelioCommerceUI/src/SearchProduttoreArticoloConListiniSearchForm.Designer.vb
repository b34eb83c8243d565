<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchProduttoreArticoloConListiniSearchForm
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

    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents grbListini As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents lblDataValidita As Vellelio.UI.FdLabelExt
    Friend WithEvents dtpDataValidita As Vellelio.UI.FdDateBoxExt
    Friend WithEvents lblListinoPersonalizzato As Vellelio.UI.FdLabelExt
    Friend WithEvents txtListinoPersonalizzato As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents btnSearchListinoPersonalizzato As Vellelio.UI.FdButtonExt
    Friend WithEvents txtListinoPersonalizzatoDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents chkTutti As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents chkListino1 As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents chkListino11 As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents chkListino21 As Vellelio.UI.FdCheckBoxExt

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SearchProduttoreArticoloConListiniSearchForm))
      Me.cntSearch = New Vellelio.UI.FdSearchControl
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
      Me.pnlMain = New System.Windows.Forms.Panel
      CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.pnlBottom.SuspendLayout()
      Me.grbListini.SuspendLayout()
      Me.pnlMain.SuspendLayout()
      Me.SuspendLayout()
      '
      'stbMain
      '
      Me.stbMain.Name = "stbMain"
      '
      'cntSearch
      '
      Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
      Me.cntSearch.FdAllowColumnsHeaderClickable = True
      Me.cntSearch.FdAllowColumnsSelection = True
      Me.cntSearch.FdAllowCustomAction = False
      Me.cntSearch.FdAllowDelete = False
      Me.cntSearch.FdAllowDuplicate = False
      Me.cntSearch.FdAllowExport = True
      Me.cntSearch.FdAllowFieldsSelection = True
      Me.cntSearch.FdAllowFindOnStart = True
      Me.cntSearch.FdAllowFontSelection = True
      Me.cntSearch.FdAllowHistoryVisualization = False
      Me.cntSearch.FdAllowModify = False
      Me.cntSearch.FdAllowMultiSelect = False
      Me.cntSearch.FdAllowNew = False
      Me.cntSearch.FdAllowQueryMaxSelection = False
      Me.cntSearch.FdAllowSaveOnExit = True
      Me.cntSearch.FdAllowSearch = True
      Me.cntSearch.FdAllowSelectAll = False
      Me.cntSearch.FdAllowSettingsChange = True
      Me.cntSearch.FdAllowShowFields = True
      Me.cntSearch.FdAllowShowSQLCommand = True
      Me.cntSearch.FdAllowSortSelection = True
      Me.cntSearch.FdAllowSumColumns = True
      Me.cntSearch.FdBooleanFalseValue = "Falso"
      Me.cntSearch.FdBooleanTrueValue = "Vero"
      Me.cntSearch.FdCampiDiCalcolo = ""
      Me.cntSearch.FdCancelButtonText = "Chiudi"
      Me.cntSearch.FdColor1Background = System.Drawing.Color.White
      Me.cntSearch.FdColor1Foreground = System.Drawing.Color.Black
      Me.cntSearch.FdColor2Background = System.Drawing.Color.LightGray
      Me.cntSearch.FdColor2Foreground = System.Drawing.Color.Black
      Me.cntSearch.FdColorBackground = System.Drawing.Color.White
      Me.cntSearch.FdCustomActionText = "Azione Personalizzata"
      Me.cntSearch.FdCustomActionToolTipText = "Esegui Azione Personalizzat"
      Me.cntSearch.FdDatabase = Nothing
      Me.cntSearch.FdDataset = Nothing
      Me.cntSearch.FdDataset_Visualization = Nothing
      Me.cntSearch.FdDoubleClickShortCutModify = False
      Me.cntSearch.FdEditorFormAggiornaCheckBoxChecked = False
      Me.cntSearch.FdEditorFormAggiornaCheckBoxEnabled = False
      Me.cntSearch.FdEditorFormAggiornaCheckBoxVisible = False
      Me.cntSearch.FdEditorFormConfirmCommit = False
      Me.cntSearch.FdEnableCancelButtonOnEscape = True
      Me.cntSearch.FdFieldsOnFilterCreationIgnore = False
      Me.cntSearch.FdForcePerformSearchOnLoad = False
      Me.cntSearch.FdHasErrors = False
      Me.cntSearch.FdHistoryManagedTablesNames = New String(-1) {}
      Me.cntSearch.FdLastRowIntoView = False
      Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
      Me.cntSearch.FdRecordEditorFormOpenMode = CType(0, Vellelio.UI.FdEditorBaseForm.OpenMode)
      Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = False
      Me.cntSearch.FdReportForm = Nothing
      Me.cntSearch.FdSelectLastRecordModified = False
      Me.cntSearch.FdShowAllColumnsAtFirstVisualization = True
      Me.cntSearch.FdShowCancelButton = True
      Me.cntSearch.FdShowClearFieldsButton = False
      Me.cntSearch.FdShowConfirmButton = False
      Me.cntSearch.FdShowExportButton = True
      Me.cntSearch.FdShowInfoPanel = False
      Me.cntSearch.FdShowToolBar = True
      Me.cntSearch.FdShowWaitOnSearch = False
      Me.cntSearch.FdSingleRecordAutoModified = False
      Me.cntSearch.FdSQLFilter = ""
      Me.cntSearch.FdSQLSort = ""
      Me.cntSearch.FdSQLSortBefore = ""
      Me.cntSearch.FdSQLSortBeforeOverridable = True
      Me.cntSearch.FdSQLSortOverridable = True
      Me.cntSearch.FdTableName = Nothing
      Me.cntSearch.FdTableName_Visualization = Nothing
      Me.cntSearch.FdTestoInAltoADestraColore = System.Drawing.Color.Black
      Me.cntSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
      Me.cntSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
      Me.cntSearch.FdTestoInAltoADestraTesto = ""
      Me.cntSearch.FdUseItemStyleForSubItems = True
      Me.cntSearch.Location = New System.Drawing.Point(0, 0)
      Me.cntSearch.Name = "cntSearch"
      Me.cntSearch.Size = New System.Drawing.Size(1016, 637)
      Me.cntSearch.TabIndex = 2
      Me.cntSearch.Visible = False
      '
      'pnlBottom
      '
      Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.pnlBottom.Controls.Add(Me.grbListini)
      Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.pnlBottom.Location = New System.Drawing.Point(0, 637)
      Me.pnlBottom.Name = "pnlBottom"
      Me.pnlBottom.Size = New System.Drawing.Size(1016, 80)
      Me.pnlBottom.TabIndex = 3
      '
      'grbListini
      '
      Me.grbListini.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
      Me.grbListini.Size = New System.Drawing.Size(1000, 64)
      Me.grbListini.TabIndex = 1
      Me.grbListini.TabStop = False
      Me.grbListini.Text = "Calcola listini su articoli"
      '
      'txtListinoPersonalizzatoDescrizione
      '
      Me.txtListinoPersonalizzatoDescrizione.BackColor = System.Drawing.SystemColors.Control
      Me.txtListinoPersonalizzatoDescrizione.FdDescrizione = ""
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
      Me.txtListinoPersonalizzato.Location = New System.Drawing.Point(480, 28)
      Me.txtListinoPersonalizzato.Name = "txtListinoPersonalizzato"
      Me.txtListinoPersonalizzato.Size = New System.Drawing.Size(44, 20)
      Me.txtListinoPersonalizzato.TabIndex = 4
      Me.txtListinoPersonalizzato.Text = ""
      Me.txtListinoPersonalizzato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblDataValidita
      '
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
      'pnlMain
      '
      Me.pnlMain.Controls.Add(Me.cntSearch)
      Me.pnlMain.Controls.Add(Me.pnlBottom)
      Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
      Me.pnlMain.Location = New System.Drawing.Point(0, 0)
      Me.pnlMain.Name = "pnlMain"
      Me.pnlMain.Size = New System.Drawing.Size(1016, 717)
      Me.pnlMain.TabIndex = 4
      '
      'SearchProduttoreArticoloConListiniSearchForm
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.ClientSize = New System.Drawing.Size(1016, 739)
      Me.Controls.Add(Me.pnlMain)
      Me.FdShowLogo = False
      Me.MinimumSize = New System.Drawing.Size(704, 528)
      Me.Name = "SearchProduttoreArticoloConListiniSearchForm"
      Me.ShowInTaskbar = False
      Me.Text = "Indagine Prova Skeleton Single Record"
      Me.Controls.SetChildIndex(Me.stbMain, 0)
      Me.Controls.SetChildIndex(Me.pnlMain, 0)
      CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
      Me.pnlBottom.ResumeLayout(False)
      Me.grbListini.ResumeLayout(False)
      Me.pnlMain.ResumeLayout(False)
      Me.ResumeLayout(False)

    End Sub

  End Class
