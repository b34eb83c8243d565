<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdSearchForm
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

    Public WithEvents cntSearch As Vellelio.UI.FdSearchControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdSearchForm))
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 673)
        Me.pcbLogo.Name = "pcbLogo"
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
        Me.cntSearch.FdAllowDelete = True
        Me.cntSearch.FdAllowDuplicate = True
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = True
        Me.cntSearch.FdAllowModify = True
        Me.cntSearch.FdAllowMultiSelect = True
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = True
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
        Me.cntSearch.FdAmbiguousDBColumns = Nothing
        Me.cntSearch.FdBooleanFalseValue = "Falso"
        Me.cntSearch.FdBooleanTrueValue = "Vero"
        Me.cntSearch.FdCampiDiCalcolo = ""
        Me.cntSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntSearch.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearch.FdCustomActionToolTipText = "Esegui Azione Personalizzata"
        Me.cntSearch.FdDatabase = Nothing
        Me.cntSearch.FdDataset = Nothing
        Me.cntSearch.FdDataset_Visualization = Nothing
        Me.cntSearch.FdDoubleClickShortCutModify = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearch.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearch.FdEditorFormConfirmCommit = True
        Me.cntSearch.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearch.FdForcePerformSearchOnLoad = False
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = False
        Me.cntSearch.FdShowCancelButton = True
        Me.cntSearch.FdShowClearFieldsButton = True
        Me.cntSearch.FdShowConfirmButton = True
        Me.cntSearch.FdShowExportButton = True
        Me.cntSearch.FdShowInfoPanel = False
        Me.cntSearch.FdShowNumberOfRows = True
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
        Me.cntSearch.Size = New System.Drawing.Size(1016, 712)
        Me.cntSearch.TabIndex = 9
        Me.cntSearch.Visible = False
        '
        'FdSearchForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.cntSearch)
        Me.FdShowLogo = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FdSearchForm"
        Me.ShowInTaskbar = False
        Me.Text = "Ricerca"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
