<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LettoriSearchForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region "Component Designer generated code"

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

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 717)
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.CausesValidation = False
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String(-1) {}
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
        Me.cntSearch.FdAllowHistoryVisualization = False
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
        Me.cntSearch.FdConfiguration = Nothing
        Me.cntSearch.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearch.FdCustomActionToolTipText = "Esegui Azione Personalizzat"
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
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSearchResults = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = True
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
        Me.cntSearch.Size = New System.Drawing.Size(1016, 716)
        Me.cntSearch.TabIndex = 2
        Me.cntSearch.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 716)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 1)
        Me.pnlBottom.TabIndex = 3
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
        'LettoriSearchForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlMain)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FdShowLogo = False
        Me.MinimumSize = New System.Drawing.Size(704, 528)
        Me.Name = "LettoriSearchForm"
        Me.ShowInTaskbar = False
        Me.Text = "Indagine Lettori"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel

#End Region

End Class
