<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdExtensionBaseSearch2PanelsForm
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

    Friend WithEvents lblRigaRossa As System.Windows.Forms.Label
    Protected WithEvents pnlBottom As System.Windows.Forms.Panel
    Protected WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Protected WithEvents pnlMain As System.Windows.Forms.Panel
    Protected WithEvents cntSearch As FdSearchControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnConferma = New Vellelio.UI.FdButtonExt()
        Me.lblRigaRossa = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlBottom.SuspendLayout
        Me.pnlMain.SuspendLayout
        Me.SuspendLayout
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 712)
        Me.stbMain.Name = "stbMain"
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 680)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnConferma)
        Me.pnlBottom.Controls.Add(Me.lblRigaRossa)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 556)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 156)
        Me.pnlBottom.TabIndex = 4
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnConferma.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTooltipText = ""
        Me.btnConferma.FdTranslate = true
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnConferma.Location = New System.Drawing.Point(936, 128)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.TabIndex = 1
        Me.btnConferma.Text = "Conferma"
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(1016, 2)
        Me.lblRigaRossa.TabIndex = 0
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cntSearch)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 556)
        Me.pnlMain.TabIndex = 5
        '
        'cntSearch
        '
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAllowColumnsHeaderClickable = true
        Me.cntSearch.FdAllowColumnsSelection = true
        Me.cntSearch.FdAllowCustomAction = false
        Me.cntSearch.FdAllowDelete = false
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
        Me.cntSearch.FdForcePerformSearchOnLoad = false
        Me.cntSearch.FdHasErrors = false
        Me.cntSearch.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntSearch.FdLastRowIntoView = false
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = true
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearch.FdSelectLastRecordModified = false
        Me.cntSearch.FdShowCancelButton = true
        Me.cntSearch.FdShowClearFieldsButton = true
        Me.cntSearch.FdShowConfirmButton = false
        Me.cntSearch.FdShowExportButton = true
        Me.cntSearch.FdShowInfoPanel = false
        Me.cntSearch.FdShowNumberOfRows = true
        Me.cntSearch.FdShowToolBar = true
        Me.cntSearch.FdShowTouchKeyboardOnSearchFields = false
        Me.cntSearch.FdShowWaitOnSearch = false
        Me.cntSearch.FdSingleRecordAutoModified = true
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
        Me.cntSearch.Size = New System.Drawing.Size(1016, 556)
        Me.cntSearch.TabIndex = 1
        Me.cntSearch.Visible = false
        '
        'FdExtensionBaseSearch2PanelsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdShowLogo = false
        Me.Name = "FdExtensionBaseSearch2PanelsForm"
        Me.Text = ""
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlBottom.ResumeLayout(false)
        Me.pnlMain.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
