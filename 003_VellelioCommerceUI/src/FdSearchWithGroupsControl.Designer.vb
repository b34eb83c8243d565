<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdSearchWithGroupsControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            'Viene Richiamato per far si che possa terminare tutto correttamente
            FdDisposing()
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        Me.cntGroups = New Vellelio.UI.FdTreeEditorControl()
        Me.lblRigaVerticaleDestra = New Vellelio.UI.FdLabelExt()
        Me.lblRigaOrizzontaleTop = New Vellelio.UI.FdLabelExt()
        Me.lblRigaOrizzontaleSotto = New Vellelio.UI.FdLabelExt()
        Me.pnlTreeView = New System.Windows.Forms.Panel()
        Me.lblRigaVerticaleSinistra = New Vellelio.UI.FdLabelExt()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.lblLineaVerticaleCentrale = New Vellelio.UI.FdLabelExt()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.splVerticale = New System.Windows.Forms.Splitter()
        Me.pnlTreeView.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = True
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDrop = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = False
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
        Me.cntSearch.FdColumnsToShowAtFirstVisualization = New String(-1) {}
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
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Normal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSearchResults = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = False
        Me.cntSearch.FdShowCancelButton = True
        Me.cntSearch.FdShowClearFieldsButton = True
        Me.cntSearch.FdShowConfirmButton = False
        Me.cntSearch.FdShowExportButton = True
        Me.cntSearch.FdShowInfoPanel = False
        Me.cntSearch.FdShowToolBar = True
        Me.cntSearch.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearch.FdShowWaitOnSearch = True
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
        Me.cntSearch.FdUseItemStyleForSubItems = False
        Me.cntSearch.Location = New System.Drawing.Point(0, 0)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(496, 396)
        Me.cntSearch.TabIndex = 0
        Me.cntSearch.Visible = False
        '
        'cntGroups
        '
        Me.cntGroups.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.cntGroups.FdTreeviewLabel = ""
        Me.cntGroups.FdTreeviewWidth = 300
        Me.cntGroups.FdUserSaveFunction = Nothing
        Me.cntGroups.Location = New System.Drawing.Point(0, 0)
        Me.cntGroups.Name = "cntGroups"
        Me.cntGroups.Size = New System.Drawing.Size(300, 396)
        Me.cntGroups.TabIndex = 2
        '
        'lblRigaVerticaleDestra
        '
        Me.lblRigaVerticaleDestra.BackColor = System.Drawing.Color.Red
        Me.lblRigaVerticaleDestra.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRigaVerticaleDestra.FdTranslate = True
        Me.lblRigaVerticaleDestra.Location = New System.Drawing.Point(798, 2)
        Me.lblRigaVerticaleDestra.Name = "lblRigaVerticaleDestra"
        Me.lblRigaVerticaleDestra.Size = New System.Drawing.Size(2, 396)
        Me.lblRigaVerticaleDestra.TabIndex = 4
        Me.lblRigaVerticaleDestra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRigaOrizzontaleTop
        '
        Me.lblRigaOrizzontaleTop.BackColor = System.Drawing.Color.Red
        Me.lblRigaOrizzontaleTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaOrizzontaleTop.FdTranslate = True
        Me.lblRigaOrizzontaleTop.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaOrizzontaleTop.Name = "lblRigaOrizzontaleTop"
        Me.lblRigaOrizzontaleTop.Size = New System.Drawing.Size(800, 2)
        Me.lblRigaOrizzontaleTop.TabIndex = 5
        Me.lblRigaOrizzontaleTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRigaOrizzontaleSotto
        '
        Me.lblRigaOrizzontaleSotto.BackColor = System.Drawing.Color.Red
        Me.lblRigaOrizzontaleSotto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRigaOrizzontaleSotto.FdTranslate = True
        Me.lblRigaOrizzontaleSotto.Location = New System.Drawing.Point(0, 398)
        Me.lblRigaOrizzontaleSotto.Name = "lblRigaOrizzontaleSotto"
        Me.lblRigaOrizzontaleSotto.Size = New System.Drawing.Size(800, 2)
        Me.lblRigaOrizzontaleSotto.TabIndex = 0
        Me.lblRigaOrizzontaleSotto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTreeView
        '
        Me.pnlTreeView.BackColor = System.Drawing.SystemColors.Control
        Me.pnlTreeView.Controls.Add(Me.lblRigaVerticaleSinistra)
        Me.pnlTreeView.Controls.Add(Me.cntGroups)
        Me.pnlTreeView.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTreeView.Location = New System.Drawing.Point(0, 0)
        Me.pnlTreeView.Name = "pnlTreeView"
        Me.pnlTreeView.Size = New System.Drawing.Size(300, 396)
        Me.pnlTreeView.TabIndex = 2
        Me.pnlTreeView.Visible = False
        '
        'lblRigaVerticaleSinistra
        '
        Me.lblRigaVerticaleSinistra.BackColor = System.Drawing.Color.Red
        Me.lblRigaVerticaleSinistra.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRigaVerticaleSinistra.FdTranslate = True
        Me.lblRigaVerticaleSinistra.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaVerticaleSinistra.Name = "lblRigaVerticaleSinistra"
        Me.lblRigaVerticaleSinistra.Size = New System.Drawing.Size(2, 396)
        Me.lblRigaVerticaleSinistra.TabIndex = 0
        Me.lblRigaVerticaleSinistra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSearch
        '
        Me.pnlSearch.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSearch.Controls.Add(Me.lblLineaVerticaleCentrale)
        Me.pnlSearch.Controls.Add(Me.cntSearch)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSearch.Location = New System.Drawing.Point(304, 0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(496, 396)
        Me.pnlSearch.TabIndex = 3
        '
        'lblLineaVerticaleCentrale
        '
        Me.lblLineaVerticaleCentrale.BackColor = System.Drawing.Color.Red
        Me.lblLineaVerticaleCentrale.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLineaVerticaleCentrale.FdTranslate = True
        Me.lblLineaVerticaleCentrale.Location = New System.Drawing.Point(0, 0)
        Me.lblLineaVerticaleCentrale.Name = "lblLineaVerticaleCentrale"
        Me.lblLineaVerticaleCentrale.Size = New System.Drawing.Size(2, 396)
        Me.lblLineaVerticaleCentrale.TabIndex = 1
        Me.lblLineaVerticaleCentrale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlMain.Controls.Add(Me.pnlSearch)
        Me.pnlMain.Controls.Add(Me.splVerticale)
        Me.pnlMain.Controls.Add(Me.pnlTreeView)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 2)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(800, 396)
        Me.pnlMain.TabIndex = 0
        '
        'splVerticale
        '
        Me.splVerticale.BackColor = System.Drawing.Color.Red
        Me.splVerticale.Location = New System.Drawing.Point(300, 0)
        Me.splVerticale.Name = "splVerticale"
        Me.splVerticale.Size = New System.Drawing.Size(4, 396)
        Me.splVerticale.TabIndex = 0
        Me.splVerticale.TabStop = False
        '
        'FdSearchWithGroupsControl
        '
        Me.Controls.Add(Me.lblRigaVerticaleDestra)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.lblRigaOrizzontaleSotto)
        Me.Controls.Add(Me.lblRigaOrizzontaleTop)
        Me.Name = "FdSearchWithGroupsControl"
        Me.Size = New System.Drawing.Size(800, 400)
        Me.pnlTreeView.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents cntGroups As Vellelio.UI.FdTreeEditorControl
    Friend WithEvents lblRigaVerticaleDestra As Vellelio.UI.FdLabelExt
    Friend WithEvents lblRigaVerticaleSinistra As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlTreeView As System.Windows.Forms.Panel
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lblRigaOrizzontaleTop As Vellelio.UI.FdLabelExt
    Friend WithEvents lblRigaOrizzontaleSotto As Vellelio.UI.FdLabelExt
    Friend WithEvents lblLineaVerticaleCentrale As Vellelio.UI.FdLabelExt
    Friend WithEvents splVerticale As System.Windows.Forms.Splitter
End Class
