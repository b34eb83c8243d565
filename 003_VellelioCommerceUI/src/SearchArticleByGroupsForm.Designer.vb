Partial Class SearchArticleByGroupsForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents cntGroups As Vellelio.UI.FdTreeEditorControl
    Friend WithEvents cntArticles As Vellelio.UI.FdSearchControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cntGroups = New Vellelio.UI.FdTreeEditorControl
        Me.cntArticles = New Vellelio.UI.FdSearchControl
        Me.SuspendLayout()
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
        Me.cntGroups.Size = New System.Drawing.Size(216, 433)
        Me.cntGroups.TabIndex = 1
        '
        'cntArticles
        '
        Me.cntArticles.BackColor = System.Drawing.SystemColors.Control
        Me.cntArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntArticles.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntArticles.FdAllowColumnsHeaderClickable = True
        Me.cntArticles.FdAllowColumnsSelection = True
        Me.cntArticles.FdAllowCustomAction = False
        Me.cntArticles.FdAllowDelete = False
        Me.cntArticles.FdAllowDuplicate = False
        Me.cntArticles.FdAllowExport = False
        Me.cntArticles.FdAllowFieldsSelection = False
        Me.cntArticles.FdAllowFindOnStart = True
        Me.cntArticles.FdAllowFontSelection = True
        Me.cntArticles.FdAllowHistoryVisualization = True
        Me.cntArticles.FdAllowModify = False
        Me.cntArticles.FdAllowMultiSelect = False
        Me.cntArticles.FdAllowMultiSelectAndPerformSearch = False
        Me.cntArticles.FdAllowNew = False
        Me.cntArticles.FdAllowQueryMaxSelection = False
        Me.cntArticles.FdAllowRefreshAutomatic = False
        Me.cntArticles.FdAllowSaveOnExit = False
        Me.cntArticles.FdAllowSearch = False
        Me.cntArticles.FdAllowSelectAll = True
        Me.cntArticles.FdAllowSettingsChange = True
        Me.cntArticles.FdAllowShowFields = True
        Me.cntArticles.FdAllowShowSQLCommand = True
        Me.cntArticles.FdAllowSortSelection = True
        Me.cntArticles.FdAllowSumColumns = True
        Me.cntArticles.FdAmbiguousDBColumns = Nothing
        Me.cntArticles.FdBooleanFalseValue = "Falso"
        Me.cntArticles.FdBooleanTrueValue = "Vero"
        Me.cntArticles.FdCampiDiCalcolo = ""
        Me.cntArticles.FdCancelButtonText = "Chiudi"
        Me.cntArticles.FdColor1Background = System.Drawing.Color.White
        Me.cntArticles.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntArticles.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntArticles.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntArticles.FdColorBackground = System.Drawing.Color.White
        Me.cntArticles.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntArticles.FdCustomActionText = "Azione Personalizzata"
        Me.cntArticles.FdCustomActionToolTipText = ""
        Me.cntArticles.FdDatabase = Nothing
        Me.cntArticles.FdDataset = Nothing
        Me.cntArticles.FdDataset_Visualization = Nothing
        Me.cntArticles.FdDoubleClickShortCutModify = True
        Me.cntArticles.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntArticles.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntArticles.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntArticles.FdEditorFormConfirmCommit = True
        Me.cntArticles.FdFieldsOnFilterCreationIgnore = False
        Me.cntArticles.FdHasErrors = False
        Me.cntArticles.FdHistoryChangedNameColumns = Nothing
        Me.cntArticles.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntArticles.FdLastRowIntoView = False
        Me.cntArticles.FdMaxSelectionEnforce = 999999999
        Me.cntArticles.FdRecordEditorFormFullTypeName = ""
        Me.cntArticles.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.New_Record
        Me.cntArticles.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntArticles.FdReportForm = Nothing
        Me.cntArticles.FdSearchResults = Nothing
        Me.cntArticles.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntArticles.FdSelectLastRecordModified = False
        Me.cntArticles.FdShowCancelButton = True
        Me.cntArticles.FdShowClearFieldsButton = False
        Me.cntArticles.FdShowConfirmButton = False
        Me.cntArticles.FdShowExportButton = False
        Me.cntArticles.FdShowInfoPanel = False
        Me.cntArticles.FdShowToolBar = True
        Me.cntArticles.FdShowTouchKeyboardOnSearchFields = False
        Me.cntArticles.FdShowWaitOnSearch = False
        Me.cntArticles.FdSingleRecordAutoModified = True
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
        Me.cntArticles.Location = New System.Drawing.Point(216, 0)
        Me.cntArticles.Name = "cntArticles"
        Me.cntArticles.Size = New System.Drawing.Size(600, 433)
        Me.cntArticles.TabIndex = 2
        Me.cntArticles.Visible = False
        '
        'SearchArticleByGroupsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(816, 433)
        Me.Controls.Add(Me.cntArticles)
        Me.Controls.Add(Me.cntGroups)
        Me.MinimizeBox = False
        Me.Name = "SearchArticleByGroupsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ricerca per gruppi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
