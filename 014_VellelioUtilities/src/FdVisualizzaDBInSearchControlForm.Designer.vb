Imports Vellelio.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdVisualizzaDBInSearchControlForm
    Inherits FdExtensionBaseForm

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
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents cmbNomiTabelle As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNomiViste As System.Windows.Forms.ComboBox
    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblRigaRossa As System.Windows.Forms.Label

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.btnTabella = New Vellelio.UI.FdButtonExt
        Me.cmbNomiTabelle = New System.Windows.Forms.ComboBox
        Me.cmbNomiViste = New System.Windows.Forms.ComboBox
        Me.btnVista = New Vellelio.UI.FdButtonExt
        Me.btnQuery = New Vellelio.UI.FdButtonExt
        Me.cntSearch = New Vellelio.UI.FdSearchControl
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.lblRigaRossa = New System.Windows.Forms.Label
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.stbMain.Location = New System.Drawing.Point(0, 717)
        Me.stbMain.Name = "stbMain"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(936, 68)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnTabella
        '
        Me.btnTabella.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnTabella.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnTabella.FdTranslate = True
        Me.btnTabella.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTabella.Location = New System.Drawing.Point(4, 8)
        Me.btnTabella.Name = "btnTabella"
        Me.btnTabella.Size = New System.Drawing.Size(160, 23)
        Me.btnTabella.TabIndex = 5
        Me.btnTabella.Text = "Visualizza tabella selezionata"
        '
        'cmbNomiTabelle
        '
        Me.cmbNomiTabelle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbNomiTabelle.Location = New System.Drawing.Point(168, 8)
        Me.cmbNomiTabelle.MaxDropDownItems = 45
        Me.cmbNomiTabelle.Name = "cmbNomiTabelle"
        Me.cmbNomiTabelle.Size = New System.Drawing.Size(844, 21)
        Me.cmbNomiTabelle.TabIndex = 7
        '
        'cmbNomiViste
        '
        Me.cmbNomiViste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbNomiViste.Location = New System.Drawing.Point(168, 36)
        Me.cmbNomiViste.MaxDropDownItems = 45
        Me.cmbNomiViste.Name = "cmbNomiViste"
        Me.cmbNomiViste.Size = New System.Drawing.Size(844, 21)
        Me.cmbNomiViste.TabIndex = 9
        '
        'btnVista
        '
        Me.btnVista.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnVista.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVista.FdTranslate = True
        Me.btnVista.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVista.Location = New System.Drawing.Point(4, 36)
        Me.btnVista.Name = "btnVista"
        Me.btnVista.Size = New System.Drawing.Size(160, 23)
        Me.btnVista.TabIndex = 8
        Me.btnVista.Text = "Visualizza vista selezionata"
        '
        'btnQuery
        '
        Me.btnQuery.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnQuery.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnQuery.FdTranslate = True
        Me.btnQuery.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnQuery.Location = New System.Drawing.Point(4, 64)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(160, 23)
        Me.btnQuery.TabIndex = 10
        Me.btnQuery.Text = "Visualizza comandi SQL"
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = False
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
        Me.cntSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntSearch.FdColorBackgroundControl = System.Drawing.SystemColors.Control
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
        Me.cntSearch.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntSearch.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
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
        Me.cntSearch.Size = New System.Drawing.Size(1016, 621)
        Me.cntSearch.TabIndex = 12
        Me.cntSearch.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.lblRigaRossa)
        Me.pnlBottom.Controls.Add(Me.btnTabella)
        Me.pnlBottom.Controls.Add(Me.cmbNomiTabelle)
        Me.pnlBottom.Controls.Add(Me.cmbNomiViste)
        Me.pnlBottom.Controls.Add(Me.btnVista)
        Me.pnlBottom.Controls.Add(Me.btnQuery)
        Me.pnlBottom.Controls.Add(Me.btnChiudi)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 621)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 96)
        Me.pnlBottom.TabIndex = 13
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(1016, 4)
        Me.lblRigaRossa.TabIndex = 12
        '
        'FdVisualizzaDBInSearchControlForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.cntSearch)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdShowLogo = False
        Me.Name = "FdVisualizzaDBInSearchControlForm"
        Me.ShowInTaskbar = False
        Me.Text = "Visualizza il contenuto delle tabelle e delle viste presenti in un database"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTabella As Vellelio.UI.FdButtonExt
    Friend WithEvents btnVista As Vellelio.UI.FdButtonExt
    Friend WithEvents btnQuery As Vellelio.UI.FdButtonExt

End Class
