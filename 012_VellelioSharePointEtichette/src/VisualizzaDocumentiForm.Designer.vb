<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisualizzaDocumentiForm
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
  Friend WithEvents lblDocumento As Vellelio.UI.FdLabelExt
  Friend WithEvents txtDocumento As Vellelio.UI.FdTextBoxExt
  Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
  Friend WithEvents btnAllega As Vellelio.UI.FdButtonExt
  Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
  Friend WithEvents pnlTop As System.Windows.Forms.Panel
  Friend WithEvents pnlMain As System.Windows.Forms.Panel
  Friend WithEvents cntSearchDocumenti As Vellelio.UI.FdSearchControl

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDocumento = New Vellelio.UI.FdLabelExt()
        Me.txtDocumento = New Vellelio.UI.FdTextBoxExt()
        Me.btnChiudi = New Vellelio.UI.FdButtonExt()
        Me.btnAllega = New Vellelio.UI.FdButtonExt()
        Me.btnVisualizza = New Vellelio.UI.FdButtonExt()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.cntSearchDocumenti = New Vellelio.UI.FdSearchControl()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(12, 558)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 248)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(452, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 124
        '
        'lblDocumento
        '
        Me.lblDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDocumento.FdTranslate = True
        Me.lblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.Location = New System.Drawing.Point(8, 8)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(1192, 20)
        Me.lblDocumento.TabIndex = 0
        Me.lblDocumento.Text = "Documento"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDocumento
        '
        Me.txtDocumento.AcceptsReturn = True
        Me.txtDocumento.AcceptsTab = True
        Me.txtDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocumento.AutoSize = False
        Me.txtDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.txtDocumento.FdDisableDoubleClickExtension = True
        Me.txtDocumento.FdModified = False
        Me.txtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.Location = New System.Drawing.Point(8, 32)
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.ReadOnly = True
        Me.txtDocumento.Size = New System.Drawing.Size(1112, 24)
        Me.txtDocumento.TabIndex = 1
        Me.txtDocumento.Text = ""
        Me.txtDocumento.WordWrap = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(1056, 520)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(144, 24)
        Me.btnChiudi.TabIndex = 5
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnAllega
        '
        Me.btnAllega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAllega.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAllega.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAllega.FdTranslate = True
        Me.btnAllega.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAllega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllega.Location = New System.Drawing.Point(904, 520)
        Me.btnAllega.Name = "btnAllega"
        Me.btnAllega.Size = New System.Drawing.Size(144, 24)
        Me.btnAllega.TabIndex = 4
        Me.btnAllega.Text = "Archivia nuovo allegato"
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizza.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizza.FdTranslate = True
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualizza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizza.Location = New System.Drawing.Point(1128, 32)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(72, 24)
        Me.btnVisualizza.TabIndex = 2
        Me.btnVisualizza.Text = "Visualizza"
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.btnVisualizza)
        Me.pnlTop.Controls.Add(Me.lblDocumento)
        Me.pnlTop.Controls.Add(Me.txtDocumento)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1208, 64)
        Me.pnlTop.TabIndex = 6
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cntSearchDocumenti)
        Me.pnlMain.Controls.Add(Me.btnChiudi)
        Me.pnlMain.Controls.Add(Me.btnAllega)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 64)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1208, 549)
        Me.pnlMain.TabIndex = 7
        '
        'cntSearchDocumenti
        '
        Me.cntSearchDocumenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntSearchDocumenti.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchDocumenti.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearchDocumenti.FdAllowColumnsHeaderClickable = True
        Me.cntSearchDocumenti.FdAllowColumnsSelection = True
        Me.cntSearchDocumenti.FdAllowCustomAction = False
        Me.cntSearchDocumenti.FdAllowDelete = True
        Me.cntSearchDocumenti.FdAllowDrop = False
        Me.cntSearchDocumenti.FdAllowDuplicate = True
        Me.cntSearchDocumenti.FdAllowExport = True
        Me.cntSearchDocumenti.FdAllowFieldsSelection = True
        Me.cntSearchDocumenti.FdAllowFindOnStart = True
        Me.cntSearchDocumenti.FdAllowFontSelection = True
        Me.cntSearchDocumenti.FdAllowHistoryVisualization = True
        Me.cntSearchDocumenti.FdAllowModify = True
        Me.cntSearchDocumenti.FdAllowMultiSelect = False
        Me.cntSearchDocumenti.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearchDocumenti.FdAllowNew = True
        Me.cntSearchDocumenti.FdAllowQueryMaxSelection = True
        Me.cntSearchDocumenti.FdAllowRefreshAutomatic = False
        Me.cntSearchDocumenti.FdAllowSaveOnExit = True
        Me.cntSearchDocumenti.FdAllowSearch = True
        Me.cntSearchDocumenti.FdAllowSelectAll = True
        Me.cntSearchDocumenti.FdAllowSettingsChange = True
        Me.cntSearchDocumenti.FdAllowShowFields = True
        Me.cntSearchDocumenti.FdAllowShowSQLCommand = True
        Me.cntSearchDocumenti.FdAllowSortSelection = True
        Me.cntSearchDocumenti.FdAllowSumColumns = True
        Me.cntSearchDocumenti.FdAllowVisualize = False
        Me.cntSearchDocumenti.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchDocumenti.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchDocumenti.FdAmbiguousDBColumns = Nothing
        Me.cntSearchDocumenti.FdBooleanFalseValue = "Falso"
        Me.cntSearchDocumenti.FdBooleanTrueValue = "Vero"
        Me.cntSearchDocumenti.FdCampiDiCalcolo = ""
        Me.cntSearchDocumenti.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchDocumenti.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchDocumenti.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchDocumenti.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchDocumenti.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchDocumenti.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchDocumenti.FdColumnsToShowAtFirstVisualization = New String() {Nothing}
        Me.cntSearchDocumenti.FdCreateButtonToolTipText = "Crea na nuova riga (INS)"
        Me.cntSearchDocumenti.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchDocumenti.FdCustomActionToolTipText = ""
        Me.cntSearchDocumenti.FdDatabase = Nothing
        Me.cntSearchDocumenti.FdDataset = Nothing
        Me.cntSearchDocumenti.FdDataset_Visualization = Nothing
        Me.cntSearchDocumenti.FdDoubleClickShortCutModify = True
        Me.cntSearchDocumenti.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchDocumenti.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchDocumenti.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchDocumenti.FdEditorFormConfirmCommit = True
        Me.cntSearchDocumenti.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchDocumenti.FdHasErrors = False
        Me.cntSearchDocumenti.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchDocumenti.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearchDocumenti.FdLastRowIntoView = False
        Me.cntSearchDocumenti.FdMaxSelectionEnforce = 999999999
        Me.cntSearchDocumenti.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearchDocumenti.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchDocumenti.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchDocumenti.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.query
        Me.cntSearchDocumenti.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchDocumenti.FdReportForm = Nothing
        Me.cntSearchDocumenti.FdSearchResults = Nothing
        Me.cntSearchDocumenti.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchDocumenti.FdSelectLastRecordModified = True
        Me.cntSearchDocumenti.FdShowCancelButton = False
        Me.cntSearchDocumenti.FdShowClearFieldsButton = True
        Me.cntSearchDocumenti.FdShowConfirmButton = False
        Me.cntSearchDocumenti.FdShowExportButton = True
        Me.cntSearchDocumenti.FdShowInfoPanel = False
        Me.cntSearchDocumenti.FdShowToolBar = True
        Me.cntSearchDocumenti.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchDocumenti.FdShowWaitOnSearch = False
        Me.cntSearchDocumenti.FdSingleRecordAutoModified = False
        Me.cntSearchDocumenti.FdSQLFilter = ""
        Me.cntSearchDocumenti.FdSQLSort = ""
        Me.cntSearchDocumenti.FdSQLSortBefore = ""
        Me.cntSearchDocumenti.FdSQLSortBeforeOverridable = True
        Me.cntSearchDocumenti.FdSQLSortOverridable = True
        Me.cntSearchDocumenti.FdTableName = Nothing
        Me.cntSearchDocumenti.FdTableName_Visualization = Nothing
        Me.cntSearchDocumenti.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchDocumenti.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchDocumenti.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchDocumenti.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchDocumenti.FdTestoInAltoADestraTesto = ""
        Me.cntSearchDocumenti.FdUseItemStyleForSubItems = True
        Me.cntSearchDocumenti.Location = New System.Drawing.Point(0, 0)
        Me.cntSearchDocumenti.Name = "cntSearchDocumenti"
        Me.cntSearchDocumenti.Size = New System.Drawing.Size(1208, 512)
        Me.cntSearchDocumenti.TabIndex = 6
        Me.cntSearchDocumenti.Visible = False
        '
        'VisualizzaDocumentiForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1208, 613)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlTop)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VisualizzaDocumentiForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pnlTop, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
