Imports Vellelio.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisualizzaConversazioniPopUpForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmbUtente As Vellelio.UI.FdComboBoxExt
    Friend WithEvents lblUtente As Vellelio.UI.FdLabelExt
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cntSearch As FdSearchControl
    Friend WithEvents lblDal As FdLabelExt
    Friend WithEvents dtpDal As FdDateBoxExt

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbUtente = New Vellelio.UI.FdComboBoxExt()
        Me.lblUtente = New Vellelio.UI.FdLabelExt()
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtpDal = New Vellelio.UI.FdDateBoxExt()
        Me.lblDal = New Vellelio.UI.FdLabelExt()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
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
        Me.stbMain.Name = "stbMain"
        '
        'cmbUtente
        '
        Me.cmbUtente.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.cmbUtente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUtente.Location = New System.Drawing.Point(128, 8)
        Me.cmbUtente.MaxDropDownItems = 20
        Me.cmbUtente.Name = "cmbUtente"
        Me.cmbUtente.Size = New System.Drawing.Size(192, 21)
        Me.cmbUtente.Sorted = True
        Me.cmbUtente.TabIndex = 2
        '
        'lblUtente
        '
        Me.lblUtente.FdTranslate = True
        Me.lblUtente.Location = New System.Drawing.Point(4, 8)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Size = New System.Drawing.Size(120, 21)
        Me.lblUtente.TabIndex = 3
        Me.lblUtente.Text = "Utente conversazione"
        Me.lblUtente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = True
        Me.cntSearch.FdAllowDrop = False
        Me.cntSearch.FdAllowDuplicate = True
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = True
        Me.cntSearch.FdAllowModify = True
        Me.cntSearch.FdAllowMultiSelect = False
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearch.FdAllowNew = True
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
        Me.cntSearch.FdColumnsToShowAtFirstVisualization = New String() {Nothing}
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
        Me.cntSearch.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearch.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = Nothing
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSearchResults = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = True
        Me.cntSearch.FdShowCancelButton = True
        Me.cntSearch.FdShowClearFieldsButton = True
        Me.cntSearch.FdShowConfirmButton = False
        Me.cntSearch.FdShowExportButton = True
        Me.cntSearch.FdShowInfoPanel = False
        Me.cntSearch.FdShowToolBar = True
        Me.cntSearch.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearch.FdShowWaitOnSearch = False
        Me.cntSearch.FdSingleRecordAutoModified = False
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
        Me.cntSearch.Location = New System.Drawing.Point(0, 36)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(1016, 676)
        Me.cntSearch.TabIndex = 4
        Me.cntSearch.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dtpDal)
        Me.Panel1.Controls.Add(Me.lblUtente)
        Me.Panel1.Controls.Add(Me.cmbUtente)
        Me.Panel1.Controls.Add(Me.lblDal)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 36)
        Me.Panel1.TabIndex = 5
        '
        'dtpDal
        '
        Me.dtpDal.FdDescrizione = ""
        Me.dtpDal.FdMaxLengthManualSet = False
        Me.dtpDal.FdModified = False
        Me.dtpDal.FdShowTime = True
        Me.dtpDal.FdValue = New Date(CType(0, Long))
        Me.dtpDal.Location = New System.Drawing.Point(444, 9)
        Me.dtpDal.Name = "dtpDal"
        Me.dtpDal.Size = New System.Drawing.Size(124, 20)
        Me.dtpDal.TabIndex = 4
        Me.dtpDal.Text = ""
        '
        'lblDal
        '
        Me.lblDal.FdTranslate = True
        Me.lblDal.Location = New System.Drawing.Point(360, 8)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.Size = New System.Drawing.Size(80, 21)
        Me.lblDal.TabIndex = 3
        Me.lblDal.Text = "Visualizza dal"
        Me.lblDal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VisualizzaConversazioniPopUpForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.cntSearch)
        Me.Controls.Add(Me.Panel1)
        Me.FdShowLogo = False
        Me.Name = "VisualizzaConversazioniPopUpForm"
        Me.Text = "Visualizza conversazioni popup"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
