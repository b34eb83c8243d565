<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndagineInformazioniSearchWithGroupForm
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblRigaRossa As Vellelio.UI.FdLabelExt
    Protected WithEvents pnlTop As System.Windows.Forms.Panel
    Public WithEvents cntDettaglioSearch As Vellelio.UI.FdSearchControl
    Public WithEvents cntTestataSearch As Vellelio.Commerce.UI.FdSearchAndEditWithGroupsControl
    Friend WithEvents rdbClienti As Vellelio.UI.FdRadioButtonExt
    Friend WithEvents chkVisualizzaContatti As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents rdbFornitori As Vellelio.UI.FdRadioButtonExt
    Friend WithEvents splOrizzontale As System.Windows.Forms.Splitter

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.rdbClienti = New Vellelio.UI.FdRadioButtonExt
        Me.chkVisualizzaContatti = New Vellelio.UI.FdCheckBoxExt
        Me.rdbFornitori = New Vellelio.UI.FdRadioButtonExt
        Me.lblRigaRossa = New Vellelio.UI.FdLabelExt
        Me.cntDettaglioSearch = New Vellelio.UI.FdSearchControl
        Me.splOrizzontale = New System.Windows.Forms.Splitter
        Me.cntTestataSearch = New Vellelio.Commerce.UI.FdSearchAndEditWithGroupsControl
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
        Me.pnlTop.SuspendLayout()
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
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.rdbClienti)
        Me.pnlTop.Controls.Add(Me.chkVisualizzaContatti)
        Me.pnlTop.Controls.Add(Me.rdbFornitori)
        Me.pnlTop.Controls.Add(Me.lblRigaRossa)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTop.Location = New System.Drawing.Point(0, 681)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1016, 36)
        Me.pnlTop.TabIndex = 3
        '
        'rdbClienti
        '
        Me.rdbClienti.FdTranslate = True
        Me.rdbClienti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbClienti.Location = New System.Drawing.Point(8, 8)
        Me.rdbClienti.Name = "rdbClienti"
        Me.rdbClienti.Size = New System.Drawing.Size(76, 24)
        Me.rdbClienti.TabIndex = 7
        Me.rdbClienti.Text = "Clienti"
        '
        'chkVisualizzaContatti
        '
        Me.chkVisualizzaContatti.FdTranslate = True
        Me.chkVisualizzaContatti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVisualizzaContatti.Location = New System.Drawing.Point(192, 8)
        Me.chkVisualizzaContatti.Name = "chkVisualizzaContatti"
        Me.chkVisualizzaContatti.Size = New System.Drawing.Size(112, 24)
        Me.chkVisualizzaContatti.TabIndex = 5
        Me.chkVisualizzaContatti.Text = "Visualizza contatti"
        '
        'rdbFornitori
        '
        Me.rdbFornitori.FdTranslate = True
        Me.rdbFornitori.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbFornitori.Location = New System.Drawing.Point(92, 8)
        Me.rdbFornitori.Name = "rdbFornitori"
        Me.rdbFornitori.Size = New System.Drawing.Size(76, 24)
        Me.rdbFornitori.TabIndex = 6
        Me.rdbFornitori.Text = "Fornitori"
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossa.FdTranslate = True
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(1016, 2)
        Me.lblRigaRossa.TabIndex = 2
        Me.lblRigaRossa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cntDettaglioSearch
        '
        Me.cntDettaglioSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntDettaglioSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cntDettaglioSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntDettaglioSearch.FdAllowColumnsHeaderClickable = True
        Me.cntDettaglioSearch.FdAllowColumnsSelection = True
        Me.cntDettaglioSearch.FdAllowCustomAction = False
        Me.cntDettaglioSearch.FdAllowDelete = False
        Me.cntDettaglioSearch.FdAllowDrop = False
        Me.cntDettaglioSearch.FdAllowDuplicate = False
        Me.cntDettaglioSearch.FdAllowExport = False
        Me.cntDettaglioSearch.FdAllowFieldsSelection = True
        Me.cntDettaglioSearch.FdAllowFindOnStart = False
        Me.cntDettaglioSearch.FdAllowFontSelection = True
        Me.cntDettaglioSearch.FdAllowHistoryVisualization = True
        Me.cntDettaglioSearch.FdAllowModify = True
        Me.cntDettaglioSearch.FdAllowMultiSelect = False
        Me.cntDettaglioSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntDettaglioSearch.FdAllowNew = True
        Me.cntDettaglioSearch.FdAllowQueryMaxSelection = True
        Me.cntDettaglioSearch.FdAllowRefreshAutomatic = False
        Me.cntDettaglioSearch.FdAllowSaveOnExit = True
        Me.cntDettaglioSearch.FdAllowSearch = True
        Me.cntDettaglioSearch.FdAllowSelectAll = True
        Me.cntDettaglioSearch.FdAllowSettingsChange = True
        Me.cntDettaglioSearch.FdAllowShowFields = True
        Me.cntDettaglioSearch.FdAllowShowSQLCommand = True
        Me.cntDettaglioSearch.FdAllowSortSelection = True
        Me.cntDettaglioSearch.FdAllowSumColumns = True
        Me.cntDettaglioSearch.FdAmbiguousDBColumns = Nothing
        Me.cntDettaglioSearch.FdBooleanFalseValue = "Falso"
        Me.cntDettaglioSearch.FdBooleanTrueValue = "Vero"
        Me.cntDettaglioSearch.FdCampiDiCalcolo = ""
        Me.cntDettaglioSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntDettaglioSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntDettaglioSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntDettaglioSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntDettaglioSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntDettaglioSearch.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntDettaglioSearch.FdCustomActionText = "Azione Personalizzata"
        Me.cntDettaglioSearch.FdCustomActionToolTipText = ""
        Me.cntDettaglioSearch.FdDatabase = Nothing
        Me.cntDettaglioSearch.FdDataset = Nothing
        Me.cntDettaglioSearch.FdDataset_Visualization = Nothing
        Me.cntDettaglioSearch.FdDoubleClickShortCutModify = True
        Me.cntDettaglioSearch.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntDettaglioSearch.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntDettaglioSearch.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntDettaglioSearch.FdEditorFormConfirmCommit = True
        Me.cntDettaglioSearch.FdFieldsOnFilterCreationIgnore = False
        Me.cntDettaglioSearch.FdHasErrors = False
        Me.cntDettaglioSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntDettaglioSearch.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntDettaglioSearch.FdLastRowIntoView = False
        Me.cntDettaglioSearch.FdMaxSelectionEnforce = 999999999
        Me.cntDettaglioSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntDettaglioSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntDettaglioSearch.FdRemoveFocusOnListviewAfterSearch = False
        Me.cntDettaglioSearch.FdReportForm = Nothing
        Me.cntDettaglioSearch.FdSearchResults = Nothing
        Me.cntDettaglioSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntDettaglioSearch.FdSelectLastRecordModified = False
        Me.cntDettaglioSearch.FdShowCancelButton = False
        Me.cntDettaglioSearch.FdShowClearFieldsButton = True
        Me.cntDettaglioSearch.FdShowConfirmButton = False
        Me.cntDettaglioSearch.FdShowExportButton = False
        Me.cntDettaglioSearch.FdShowInfoPanel = False
        Me.cntDettaglioSearch.FdShowToolBar = True
        Me.cntDettaglioSearch.FdShowTouchKeyboardOnSearchFields = False
        Me.cntDettaglioSearch.FdShowWaitOnSearch = False
        Me.cntDettaglioSearch.FdSingleRecordAutoModified = True
        Me.cntDettaglioSearch.FdSQLFilter = ""
        Me.cntDettaglioSearch.FdSQLSort = ""
        Me.cntDettaglioSearch.FdSQLSortBefore = ""
        Me.cntDettaglioSearch.FdSQLSortBeforeOverridable = True
        Me.cntDettaglioSearch.FdSQLSortOverridable = True
        Me.cntDettaglioSearch.FdTableName = Nothing
        Me.cntDettaglioSearch.FdTableName_Visualization = Nothing
        Me.cntDettaglioSearch.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntDettaglioSearch.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntDettaglioSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntDettaglioSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntDettaglioSearch.FdTestoInAltoADestraTesto = ""
        Me.cntDettaglioSearch.FdUseItemStyleForSubItems = True
        Me.cntDettaglioSearch.Location = New System.Drawing.Point(0, 349)
        Me.cntDettaglioSearch.Name = "cntDettaglioSearch"
        Me.cntDettaglioSearch.Size = New System.Drawing.Size(1016, 332)
        Me.cntDettaglioSearch.TabIndex = 4
        Me.cntDettaglioSearch.Visible = False
        '
        'splOrizzontale
        '
        Me.splOrizzontale.BackColor = System.Drawing.Color.Red
        Me.splOrizzontale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splOrizzontale.Location = New System.Drawing.Point(0, 345)
        Me.splOrizzontale.Name = "splOrizzontale"
        Me.splOrizzontale.Size = New System.Drawing.Size(1016, 4)
        Me.splOrizzontale.TabIndex = 5
        Me.splOrizzontale.TabStop = False
        Me.splOrizzontale.Visible = False
        '
        'cntTestataSearch
        '
        Me.cntTestataSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntTestataSearch.FdContext = Nothing
        Me.cntTestataSearch.FdDatabase = Nothing
        Me.cntTestataSearch.FdDataset = Nothing
        Me.cntTestataSearch.FdDataset_Visualization = Nothing
        Me.cntTestataSearch.FdGruppoPredefinito = Nothing
        Me.cntTestataSearch.FdOwnerForm = Nothing
        Me.cntTestataSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntTestataSearch.FdSqlFilter = ""
        Me.cntTestataSearch.FdTipoRicerca = Vellelio.Commerce.UI.FdSearchAndEditWithGroupsControl.TipoRicercaEnum.Anagrafica
        Me.cntTestataSearch.FdTreeViewLabel = Nothing
        Me.cntTestataSearch.FdTreeViewTableName = Nothing
        Me.cntTestataSearch.FdVisualizationTableName = Nothing
        Me.cntTestataSearch.FdWorkingTableName = Nothing
        Me.cntTestataSearch.Location = New System.Drawing.Point(0, 0)
        Me.cntTestataSearch.Name = "cntTestataSearch"
        Me.cntTestataSearch.Size = New System.Drawing.Size(1016, 681)
        Me.cntTestataSearch.TabIndex = 6
        Me.cntTestataSearch.Visible = False
        '
        'IndagineInformazioniSearchWithGroupForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.splOrizzontale)
        Me.Controls.Add(Me.cntDettaglioSearch)
        Me.Controls.Add(Me.cntTestataSearch)
        Me.Controls.Add(Me.pnlTop)
        Me.FdShowLogo = False
        Me.Name = "IndagineInformazioniSearchWithGroupForm"
        Me.ShowInTaskbar = False
        Me.Text = "Indagine informazioni CLIENTI"
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlTop, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.cntTestataSearch, 0)
        Me.Controls.SetChildIndex(Me.cntDettaglioSearch, 0)
        Me.Controls.SetChildIndex(Me.splOrizzontale, 0)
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
        Me.pnlTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
