Option Explicit On
Option Strict On

Partial Class FdHistorySearchForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents cntSearch As Vellelio.UI.FdSearchControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdHistorySearchForm))
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.grbFiltri = New Vellelio.UI.FdGroupBoxExt()
        Me.chkViewAll = New Vellelio.UI.FdCheckBoxExt()
        Me.dtpRecordDal = New Vellelio.UI.FdDateBoxExt()
        Me.lblRecordDal = New Vellelio.UI.FdLabelExt()
        Me.grbLegenda = New Vellelio.UI.FdGroupBoxExt()
        Me.lblColorModified = New Vellelio.UI.FdLabelExt()
        Me.txtColorModified = New System.Windows.Forms.Label()
        Me.txtColorCurrentRow = New System.Windows.Forms.Label()
        Me.lblColorCurrentRow = New Vellelio.UI.FdLabelExt()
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
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.grbFiltri.SuspendLayout()
        Me.grbLegenda.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 673)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = False
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDrop = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = False
        Me.cntSearch.FdAllowModify = False
        Me.cntSearch.FdAllowMultiSelect = False
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearch.FdAllowNew = False
        Me.cntSearch.FdAllowQueryMaxSelection = False
        Me.cntSearch.FdAllowRefreshAutomatic = False
        Me.cntSearch.FdAllowSaveOnExit = True
        Me.cntSearch.FdAllowSearch = True
        Me.cntSearch.FdAllowSelectAll = False
        Me.cntSearch.FdAllowSettingsChange = True
        Me.cntSearch.FdAllowShowFields = True
        Me.cntSearch.FdAllowShowSQLCommand = True
        Me.cntSearch.FdAllowSortSelection = False
        Me.cntSearch.FdAllowSumColumns = True
        Me.cntSearch.FdAllowVisualize = False
        Me.cntSearch.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearch.FdAllowVisualizeWithoutToolButton = False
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
        Me.cntSearch.FdCustomActionToolTipText = "Esegui Azione Personalizzata"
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
        Me.cntSearch.FdForcePerformSearchOnLoad = True
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntSearch.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSearchResults = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = False
        Me.cntSearch.FdShowAllColumnsAtFirstVisualization = True
        Me.cntSearch.FdShowCancelButton = True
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
        Me.cntSearch.Size = New System.Drawing.Size(1016, 624)
        Me.cntSearch.TabIndex = 9
        Me.cntSearch.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.grbFiltri)
        Me.pnlBottom.Controls.Add(Me.grbLegenda)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 624)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 88)
        Me.pnlBottom.TabIndex = 10
        '
        'grbFiltri
        '
        Me.grbFiltri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltri.Controls.Add(Me.chkViewAll)
        Me.grbFiltri.Controls.Add(Me.dtpRecordDal)
        Me.grbFiltri.Controls.Add(Me.lblRecordDal)
        Me.grbFiltri.FdTranslate = True
        Me.grbFiltri.Location = New System.Drawing.Point(640, 8)
        Me.grbFiltri.Name = "grbFiltri"
        Me.grbFiltri.Size = New System.Drawing.Size(364, 76)
        Me.grbFiltri.TabIndex = 29
        Me.grbFiltri.TabStop = False
        Me.grbFiltri.Text = "Filtri"
        '
        'chkViewAll
        '
        Me.chkViewAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkViewAll.FdTranslate = True
        Me.chkViewAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewAll.Location = New System.Drawing.Point(12, 20)
        Me.chkViewAll.Name = "chkViewAll"
        Me.chkViewAll.Size = New System.Drawing.Size(232, 24)
        Me.chkViewAll.TabIndex = 0
        Me.chkViewAll.Text = "Visualizza anche i record diversi dall'attuale"
        '
        'dtpRecordDal
        '
        Me.dtpRecordDal.FdDescrizione = ""
        Me.dtpRecordDal.FdMaxLengthManualSet = False
        Me.dtpRecordDal.FdModified = False
        Me.dtpRecordDal.FdShowTime = True
        Me.dtpRecordDal.FdValue = New Date(CType(0, Long))
        Me.dtpRecordDal.Location = New System.Drawing.Point(232, 48)
        Me.dtpRecordDal.Name = "dtpRecordDal"
        Me.dtpRecordDal.Size = New System.Drawing.Size(120, 20)
        Me.dtpRecordDal.TabIndex = 27
        Me.dtpRecordDal.Text = ""
        '
        'lblRecordDal
        '
        Me.lblRecordDal.FdTranslate = True
        Me.lblRecordDal.Location = New System.Drawing.Point(12, 52)
        Me.lblRecordDal.Name = "lblRecordDal"
        Me.lblRecordDal.Size = New System.Drawing.Size(220, 16)
        Me.lblRecordDal.TabIndex = 26
        Me.lblRecordDal.Text = "Solo i record registrati sullo storico dal"
        Me.lblRecordDal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbLegenda
        '
        Me.grbLegenda.Controls.Add(Me.lblColorModified)
        Me.grbLegenda.Controls.Add(Me.txtColorModified)
        Me.grbLegenda.Controls.Add(Me.txtColorCurrentRow)
        Me.grbLegenda.Controls.Add(Me.lblColorCurrentRow)
        Me.grbLegenda.FdTranslate = True
        Me.grbLegenda.Location = New System.Drawing.Point(12, 8)
        Me.grbLegenda.Name = "grbLegenda"
        Me.grbLegenda.Size = New System.Drawing.Size(260, 76)
        Me.grbLegenda.TabIndex = 28
        Me.grbLegenda.TabStop = False
        Me.grbLegenda.Text = "Legenda"
        '
        'lblColorModified
        '
        Me.lblColorModified.FdTranslate = True
        Me.lblColorModified.Location = New System.Drawing.Point(152, 24)
        Me.lblColorModified.Name = "lblColorModified"
        Me.lblColorModified.Size = New System.Drawing.Size(76, 16)
        Me.lblColorModified.TabIndex = 3
        Me.lblColorModified.Text = "Cambiamenti"
        Me.lblColorModified.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtColorModified
        '
        Me.txtColorModified.BackColor = System.Drawing.Color.Yellow
        Me.txtColorModified.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtColorModified.Location = New System.Drawing.Point(128, 24)
        Me.txtColorModified.Name = "txtColorModified"
        Me.txtColorModified.Size = New System.Drawing.Size(20, 20)
        Me.txtColorModified.TabIndex = 4
        '
        'txtColorCurrentRow
        '
        Me.txtColorCurrentRow.BackColor = System.Drawing.Color.Violet
        Me.txtColorCurrentRow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtColorCurrentRow.Location = New System.Drawing.Point(12, 24)
        Me.txtColorCurrentRow.Name = "txtColorCurrentRow"
        Me.txtColorCurrentRow.Size = New System.Drawing.Size(20, 20)
        Me.txtColorCurrentRow.TabIndex = 4
        '
        'lblColorCurrentRow
        '
        Me.lblColorCurrentRow.FdTranslate = True
        Me.lblColorCurrentRow.Location = New System.Drawing.Point(36, 24)
        Me.lblColorCurrentRow.Name = "lblColorCurrentRow"
        Me.lblColorCurrentRow.Size = New System.Drawing.Size(76, 16)
        Me.lblColorCurrentRow.TabIndex = 3
        Me.lblColorCurrentRow.Text = "Riga attuale"
        Me.lblColorCurrentRow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FdHistorySearchForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.cntSearch)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdShowLogo = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FdHistorySearchForm"
        Me.ShowInTaskbar = False
        Me.Text = "Ricerca"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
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
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.grbFiltri.ResumeLayout(False)
        Me.grbLegenda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents chkViewAll As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents txtColorCurrentRow As System.Windows.Forms.Label
    Friend WithEvents lblColorCurrentRow As Vellelio.UI.FdLabelExt
    Friend WithEvents lblColorModified As Vellelio.UI.FdLabelExt
    Friend WithEvents txtColorModified As System.Windows.Forms.Label
    Friend WithEvents lblRecordDal As Vellelio.UI.FdLabelExt
    Friend WithEvents dtpRecordDal As Vellelio.UI.FdDateBoxExt
    Friend WithEvents grbLegenda As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grbFiltri As Vellelio.UI.FdGroupBoxExt
End Class
