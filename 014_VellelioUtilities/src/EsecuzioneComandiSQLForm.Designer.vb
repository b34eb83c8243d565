<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EsecuzioneComandiSQLForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlFiltri As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Friend WithEvents lblRigaRossa As System.Windows.Forms.Label
    Friend WithEvents splSeparator As System.Windows.Forms.Splitter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cntSearch = New Vellelio.UI.FdSearchControl
        Me.pnlFiltri = New System.Windows.Forms.Panel
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.lblRigaRossa = New System.Windows.Forms.Label
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.btnConferma = New Vellelio.UI.FdButtonExt
        Me.splSeparator = New System.Windows.Forms.Splitter
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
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
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = true
        Me.cntSearch.FdAllowColumnsSelection = true
        Me.cntSearch.FdAllowCustomAction = false
        Me.cntSearch.FdAllowDelete = false
        Me.cntSearch.FdAllowDrop = false
        Me.cntSearch.FdAllowDuplicate = false
        Me.cntSearch.FdAllowExport = true
        Me.cntSearch.FdAllowFieldsSelection = true
        Me.cntSearch.FdAllowFindOnStart = true
        Me.cntSearch.FdAllowFontSelection = true
        Me.cntSearch.FdAllowHistoryVisualization = true
        Me.cntSearch.FdAllowModify = false
        Me.cntSearch.FdAllowMultiSelect = false
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = false
        Me.cntSearch.FdAllowNew = false
        Me.cntSearch.FdAllowQueryMaxSelection = true
        Me.cntSearch.FdAllowRefreshAutomatic = false
        Me.cntSearch.FdAllowSaveOnExit = true
        Me.cntSearch.FdAllowSearch = true
        Me.cntSearch.FdAllowSelectAll = true
        Me.cntSearch.FdAllowSettingsChange = true
        Me.cntSearch.FdAllowShowFields = true
        Me.cntSearch.FdAllowShowSQLCommand = true
        Me.cntSearch.FdAllowSortSelection = true
        Me.cntSearch.FdAllowSumColumns = true
        Me.cntSearch.FdAllowVisualize = false
        Me.cntSearch.FdAllowVisualizeDataFromDatabase = true
        Me.cntSearch.FdAllowVisualizeWithoutToolButton = false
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
        Me.cntSearch.FdCustomActionToolTipText = ""
        Me.cntSearch.FdDatabase = Nothing
        Me.cntSearch.FdDataset = Nothing
        Me.cntSearch.FdDataset_Visualization = Nothing
        Me.cntSearch.FdDoubleClickShortCutModify = true
        Me.cntSearch.FdEditorFormAggiornaCheckBoxChecked = false
        Me.cntSearch.FdEditorFormAggiornaCheckBoxEnabled = true
        Me.cntSearch.FdEditorFormAggiornaCheckBoxVisible = true
        Me.cntSearch.FdEditorFormConfirmCommit = true
        Me.cntSearch.FdEnableCancelButtonOnEscape = true
        Me.cntSearch.FdFieldsOnFilterCreationIgnore = false
        Me.cntSearch.FdHasErrors = false
        Me.cntSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntSearch.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearch.FdLastRowIntoView = false
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = true
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = CType(Vellelio.UI.FdEditorBaseForm.OpenMode.Modal, Vellelio.UI.FdEditorBaseForm.OpenMode)
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = true
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSearchResults = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = true
        Me.cntSearch.FdShowCancelButton = true
        Me.cntSearch.FdShowClearFieldsButton = true
        Me.cntSearch.FdShowConfirmButton = false
        Me.cntSearch.FdShowExportButton = true
        Me.cntSearch.FdShowInfoPanel = false
        Me.cntSearch.FdShowToolBar = true
        Me.cntSearch.FdShowTouchKeyboardOnSearchFields = false
        Me.cntSearch.FdShowWaitOnSearch = false
        Me.cntSearch.FdSingleRecordAutoModified = false
        Me.cntSearch.FdSQLFilter = ""
        Me.cntSearch.FdSQLSort = ""
        Me.cntSearch.FdSQLSortBefore = ""
        Me.cntSearch.FdSQLSortBeforeOverridable = true
        Me.cntSearch.FdSQLSortOverridable = true
        Me.cntSearch.FdTableName = Nothing
        Me.cntSearch.FdTableName_Visualization = Nothing
        Me.cntSearch.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearch.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16!, System.Drawing.FontStyle.Bold)
        Me.cntSearch.FdTestoInAltoADestraTesto = ""
        Me.cntSearch.FdUseItemStyleForSubItems = true
        Me.cntSearch.Location = New System.Drawing.Point(0, 0)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(1016, 427)
        Me.cntSearch.TabIndex = 1
        Me.cntSearch.Visible = false
        '
        'pnlFiltri
        '
        Me.pnlFiltri.AutoScroll = true
        Me.pnlFiltri.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFiltri.Location = New System.Drawing.Point(0, 427)
        Me.pnlFiltri.Name = "pnlFiltri"
        Me.pnlFiltri.Size = New System.Drawing.Size(1016, 250)
        Me.pnlFiltri.TabIndex = 2
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.lblRigaRossa)
        Me.pnlBottom.Controls.Add(Me.btnAnnulla)
        Me.pnlBottom.Controls.Add(Me.btnConferma)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 677)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 35)
        Me.pnlBottom.TabIndex = 3
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(1016, 2)
        Me.lblRigaRossa.TabIndex = 2
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = true
        Me.btnAnnulla.Location = New System.Drawing.Point(936, 8)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTranslate = true
        Me.btnConferma.Location = New System.Drawing.Point(852, 8)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.TabIndex = 0
        Me.btnConferma.Text = "Conferma"
        '
        'splSeparator
        '
        Me.splSeparator.BackColor = System.Drawing.Color.Red
        Me.splSeparator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splSeparator.Location = New System.Drawing.Point(0, 425)
        Me.splSeparator.Name = "splSeparator"
        Me.splSeparator.Size = New System.Drawing.Size(1016, 2)
        Me.splSeparator.TabIndex = 4
        Me.splSeparator.TabStop = false
        '
        'EsecuzioneComandiSQLForm
        '
        Me.AcceptButton = Me.btnConferma
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.splSeparator)
        Me.Controls.Add(Me.cntSearch)
        Me.Controls.Add(Me.pnlFiltri)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdShowLogo = false
        Me.Name = "EsecuzioneComandiSQLForm"
        Me.ShowInTaskbar = false
        Me.Text = "Esecuzione Comandi SQL"
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlFiltri, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
        Me.Controls.SetChildIndex(Me.splSeparator, 0)
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
