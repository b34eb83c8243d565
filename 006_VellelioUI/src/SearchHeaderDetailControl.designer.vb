Partial Class SearchHeaderDetailControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            FdDisposing()
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents cntDettaglioSearch As FdSearchControl
    Public WithEvents cntTestataSearch As FdSearchControl
    Friend WithEvents splOrizzontale As System.Windows.Forms.Splitter

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cntTestataSearch = New FdSearchControl
        Me.splOrizzontale = New System.Windows.Forms.Splitter
        Me.cntDettaglioSearch = New FdSearchControl
        Me.SuspendLayout()
        '
        'cntTestataSearch
        '
        Me.cntTestataSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntTestataSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntTestataSearch.FdAbsentOnDBColumns = New String(0) {Nothing}
        Me.cntTestataSearch.FdAllowColumnsHeaderClickable = True
        Me.cntTestataSearch.FdAllowColumnsSelection = True
        Me.cntTestataSearch.FdAllowCustomAction = False
        Me.cntTestataSearch.FdAllowDelete = True
        Me.cntTestataSearch.FdAllowDrop = False
        Me.cntTestataSearch.FdAllowDuplicate = False
        Me.cntTestataSearch.FdAllowExport = False
        Me.cntTestataSearch.FdAllowFieldsSelection = True
        Me.cntTestataSearch.FdAllowFindOnStart = True
        Me.cntTestataSearch.FdAllowFontSelection = True
        Me.cntTestataSearch.FdAllowHistoryVisualization = True
        Me.cntTestataSearch.FdAllowModify = False
        Me.cntTestataSearch.FdAllowMultiSelect = False
        Me.cntTestataSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntTestataSearch.FdAllowNew = False
        Me.cntTestataSearch.FdAllowQueryMaxSelection = True
        Me.cntTestataSearch.FdAllowRefreshAutomatic = False
        Me.cntTestataSearch.FdAllowSaveOnExit = True
        Me.cntTestataSearch.FdAllowSearch = True
        Me.cntTestataSearch.FdAllowSelectAll = True
        Me.cntTestataSearch.FdAllowSettingsChange = True
        Me.cntTestataSearch.FdAllowShowFields = True
        Me.cntTestataSearch.FdAllowShowSQLCommand = True
        Me.cntTestataSearch.FdAllowSortSelection = True
        Me.cntTestataSearch.FdAllowSumColumns = True
        Me.cntTestataSearch.FdAmbiguousDBColumns = Nothing
        Me.cntTestataSearch.FdBooleanFalseValue = "Falso"
        Me.cntTestataSearch.FdBooleanTrueValue = "Vero"
        Me.cntTestataSearch.FdCampiDiCalcolo = ""
        Me.cntTestataSearch.FdCancelButtonText = "Chiudi"
        Me.cntTestataSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntTestataSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntTestataSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntTestataSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntTestataSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntTestataSearch.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntTestataSearch.FdCustomActionText = "Azione Personalizzata"
        Me.cntTestataSearch.FdCustomActionToolTipText = ""
        Me.cntTestataSearch.FdDatabase = Nothing
        Me.cntTestataSearch.FdDataset = Nothing
        Me.cntTestataSearch.FdDataset_Visualization = Nothing
        Me.cntTestataSearch.FdDoubleClickShortCutModify = True
        Me.cntTestataSearch.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntTestataSearch.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntTestataSearch.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntTestataSearch.FdEditorFormConfirmCommit = True
        Me.cntTestataSearch.FdFieldsOnFilterCreationIgnore = False
        Me.cntTestataSearch.FdHasErrors = False
        Me.cntTestataSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntTestataSearch.FdHistoryManagedTablesNames = New String(0) {Nothing}
        Me.cntTestataSearch.FdLastRowIntoView = False
        Me.cntTestataSearch.FdMaxSelectionEnforce = 999999999
        Me.cntTestataSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntTestataSearch.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal
        Me.cntTestataSearch.FdRemoveFocusOnListviewAfterSearch = False
        Me.cntTestataSearch.FdReportForm = Nothing
        Me.cntTestataSearch.FdSearchResults = Nothing
        Me.cntTestataSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntTestataSearch.FdSelectLastRecordModified = False
        Me.cntTestataSearch.FdShowCancelButton = True
        Me.cntTestataSearch.FdShowClearFieldsButton = True
        Me.cntTestataSearch.FdShowConfirmButton = False
        Me.cntTestataSearch.FdShowExportButton = False
        Me.cntTestataSearch.FdShowInfoPanel = False
        Me.cntTestataSearch.FdShowToolBar = True
        Me.cntTestataSearch.FdShowTouchKeyboardOnSearchFields = False
        Me.cntTestataSearch.FdShowWaitOnSearch = False
        Me.cntTestataSearch.FdSingleRecordAutoModified = True
        Me.cntTestataSearch.FdSQLFilter = ""
        Me.cntTestataSearch.FdSQLSort = ""
        Me.cntTestataSearch.FdSQLSortBefore = ""
        Me.cntTestataSearch.FdSQLSortBeforeOverridable = True
        Me.cntTestataSearch.FdSQLSortOverridable = True
        Me.cntTestataSearch.FdTableName = Nothing
        Me.cntTestataSearch.FdTableName_Visualization = Nothing
        Me.cntTestataSearch.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntTestataSearch.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntTestataSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntTestataSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntTestataSearch.FdTestoInAltoADestraTesto = ""
        Me.cntTestataSearch.FdUseItemStyleForSubItems = True
        Me.cntTestataSearch.Location = New System.Drawing.Point(0, 0)
        Me.cntTestataSearch.Name = "cntTestataSearch"
        Me.cntTestataSearch.Size = New System.Drawing.Size(864, 372)
        Me.cntTestataSearch.TabIndex = 0
        Me.cntTestataSearch.Visible = False
        '
        'splOrizzontale
        '
        Me.splOrizzontale.BackColor = System.Drawing.Color.Red
        Me.splOrizzontale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splOrizzontale.Location = New System.Drawing.Point(0, 372)
        Me.splOrizzontale.Name = "splOrizzontale"
        Me.splOrizzontale.Size = New System.Drawing.Size(864, 4)
        Me.splOrizzontale.TabIndex = 3
        Me.splOrizzontale.TabStop = False
        Me.splOrizzontale.Visible = False
        '
        'cntDettaglioSearch
        '
        Me.cntDettaglioSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntDettaglioSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cntDettaglioSearch.FdAbsentOnDBColumns = New String(0) {Nothing}
        Me.cntDettaglioSearch.FdAllowColumnsHeaderClickable = True
        Me.cntDettaglioSearch.FdAllowColumnsSelection = True
        Me.cntDettaglioSearch.FdAllowCustomAction = False
        Me.cntDettaglioSearch.FdAllowDelete = True
        Me.cntDettaglioSearch.FdAllowDrop = False
        Me.cntDettaglioSearch.FdAllowDuplicate = False
        Me.cntDettaglioSearch.FdAllowExport = False
        Me.cntDettaglioSearch.FdAllowFieldsSelection = True
        Me.cntDettaglioSearch.FdAllowFindOnStart = False
        Me.cntDettaglioSearch.FdAllowFontSelection = True
        Me.cntDettaglioSearch.FdAllowHistoryVisualization = True
        Me.cntDettaglioSearch.FdAllowModify = False
        Me.cntDettaglioSearch.FdAllowMultiSelect = False
        Me.cntDettaglioSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntDettaglioSearch.FdAllowNew = False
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
        Me.cntDettaglioSearch.FdHistoryManagedTablesNames = New String(0) {Nothing}
        Me.cntDettaglioSearch.FdLastRowIntoView = False
        Me.cntDettaglioSearch.FdMaxSelectionEnforce = 999999999
        Me.cntDettaglioSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntDettaglioSearch.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal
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
        Me.cntDettaglioSearch.Location = New System.Drawing.Point(0, 376)
        Me.cntDettaglioSearch.Name = "cntDettaglioSearch"
        Me.cntDettaglioSearch.Size = New System.Drawing.Size(864, 168)
        Me.cntDettaglioSearch.TabIndex = 1
        Me.cntDettaglioSearch.Visible = False
        '
        'SearchHeaderDetailControl
        '
        Me.Controls.Add(Me.cntTestataSearch)
        Me.Controls.Add(Me.splOrizzontale)
        Me.Controls.Add(Me.cntDettaglioSearch)
        Me.Name = "SearchHeaderDetailControl"
        Me.Size = New System.Drawing.Size(864, 544)
        Me.ResumeLayout(False)

    End Sub
End Class
