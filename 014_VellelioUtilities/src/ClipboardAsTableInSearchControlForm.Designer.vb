<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClipboardAsTableInSearchControlForm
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

    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnClipBoardInTabella As Vellelio.UI.FdButtonExt
    Friend WithEvents lblNomeTabella As Vellelio.UI.FdLabelExt
    Friend WithEvents grbColonne As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Public WithEvents chkIntestazioni As Vellelio.UI.FdCheckBoxExt
    Public WithEvents txtNomeTabella As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtColonna1 As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtColonna2 As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtColonna3 As Vellelio.UI.FdTextBoxExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkIntestazioni = New Vellelio.UI.FdCheckBoxExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.btnClipBoardInTabella = New Vellelio.UI.FdButtonExt
        Me.lblNomeTabella = New Vellelio.UI.FdLabelExt
        Me.txtNomeTabella = New Vellelio.UI.FdTextBoxExt
        Me.grbColonne = New Vellelio.UI.FdGroupBoxExt
        Me.txtColonna3 = New Vellelio.UI.FdTextBoxExt
        Me.txtColonna2 = New Vellelio.UI.FdTextBoxExt
        Me.txtColonna1 = New Vellelio.UI.FdTextBoxExt
        Me.cntSearch = New Vellelio.UI.FdSearchControl
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbColonne.SuspendLayout()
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
        Me.stbMain.Location = New System.Drawing.Point(0, 716)
        Me.stbMain.Name = "stbMain"
        '
        'chkIntestazioni
        '
        Me.chkIntestazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIntestazioni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIntestazioni.FdTranslate = True
        Me.chkIntestazioni.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIntestazioni.Location = New System.Drawing.Point(668, 688)
        Me.chkIntestazioni.Name = "chkIntestazioni"
        Me.chkIntestazioni.Size = New System.Drawing.Size(152, 24)
        Me.chkIntestazioni.TabIndex = 2
        Me.chkIntestazioni.Text = "La prima riga è intestazione"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(936, 688)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnClipBoardInTabella
        '
        Me.btnClipBoardInTabella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClipBoardInTabella.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnClipBoardInTabella.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnClipBoardInTabella.FdTranslate = True
        Me.btnClipBoardInTabella.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClipBoardInTabella.Location = New System.Drawing.Point(828, 688)
        Me.btnClipBoardInTabella.Name = "btnClipBoardInTabella"
        Me.btnClipBoardInTabella.Size = New System.Drawing.Size(100, 23)
        Me.btnClipBoardInTabella.TabIndex = 5
        Me.btnClipBoardInTabella.Text = "Appunti in tabella"
        '
        'lblNomeTabella
        '
        Me.lblNomeTabella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNomeTabella.FdTranslate = True
        Me.lblNomeTabella.Location = New System.Drawing.Point(668, 668)
        Me.lblNomeTabella.Name = "lblNomeTabella"
        Me.lblNomeTabella.Size = New System.Drawing.Size(76, 16)
        Me.lblNomeTabella.TabIndex = 6
        Me.lblNomeTabella.Text = "Nome tabella"
        Me.lblNomeTabella.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeTabella
        '
        Me.txtNomeTabella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeTabella.FdDescrizione = ""
        Me.txtNomeTabella.FdMaxLengthManualSet = False
        Me.txtNomeTabella.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtNomeTabella.Location = New System.Drawing.Point(744, 664)
        Me.txtNomeTabella.Name = "txtNomeTabella"
        Me.txtNomeTabella.Size = New System.Drawing.Size(184, 20)
        Me.txtNomeTabella.TabIndex = 7
        Me.txtNomeTabella.Text = "Tabella"
        '
        'grbColonne
        '
        Me.grbColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbColonne.Controls.Add(Me.txtColonna3)
        Me.grbColonne.Controls.Add(Me.txtColonna2)
        Me.grbColonne.Controls.Add(Me.txtColonna1)
        Me.grbColonne.FdTranslate = True
        Me.grbColonne.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbColonne.Location = New System.Drawing.Point(4, 624)
        Me.grbColonne.Name = "grbColonne"
        Me.grbColonne.Size = New System.Drawing.Size(656, 92)
        Me.grbColonne.TabIndex = 8
        Me.grbColonne.TabStop = False
        Me.grbColonne.Text = "Colonne il cui contenuto provoca la cancellazione della riga (NomeColonna#val1#va" & _
                            "l2#val...)"
        '
        'txtColonna3
        '
        Me.txtColonna3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtColonna3.FdDescrizione = ""
        Me.txtColonna3.FdMaxLengthManualSet = False
        Me.txtColonna3.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtColonna3.Location = New System.Drawing.Point(8, 68)
        Me.txtColonna3.Name = "txtColonna3"
        Me.txtColonna3.Size = New System.Drawing.Size(640, 20)
        Me.txtColonna3.TabIndex = 2
        Me.txtColonna3.Text = ""
        '
        'txtColonna2
        '
        Me.txtColonna2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtColonna2.FdDescrizione = ""
        Me.txtColonna2.FdMaxLengthManualSet = False
        Me.txtColonna2.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtColonna2.Location = New System.Drawing.Point(8, 44)
        Me.txtColonna2.Name = "txtColonna2"
        Me.txtColonna2.Size = New System.Drawing.Size(640, 20)
        Me.txtColonna2.TabIndex = 1
        Me.txtColonna2.Text = ""
        '
        'txtColonna1
        '
        Me.txtColonna1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtColonna1.FdDescrizione = ""
        Me.txtColonna1.FdMaxLengthManualSet = False
        Me.txtColonna1.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtColonna1.Location = New System.Drawing.Point(8, 20)
        Me.txtColonna1.Name = "txtColonna1"
        Me.txtColonna1.Size = New System.Drawing.Size(640, 20)
        Me.txtColonna1.TabIndex = 0
        Me.txtColonna1.Text = ""
        '
        'cntSearch
        '
        Me.cntSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = True
        Me.cntSearch.FdAllowModify = False
        Me.cntSearch.FdAllowMultiSelect = False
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
        Me.cntSearch.FdDoubleClickShortCutModify = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearch.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearch.FdEditorFormConfirmCommit = True
        Me.cntSearch.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearch.FdForcePerformSearchOnLoad = False
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdReportForm = Nothing
        Me.cntSearch.FdSelectLastRecordModified = True
        Me.cntSearch.FdShowCancelButton = False
        Me.cntSearch.FdShowClearFieldsButton = True
        Me.cntSearch.FdShowConfirmButton = False
        Me.cntSearch.FdShowExportButton = True
        Me.cntSearch.FdShowInfoPanel = False
        Me.cntSearch.FdShowToolBar = True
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
        Me.cntSearch.Location = New System.Drawing.Point(4, 4)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(1012, 616)
        Me.cntSearch.TabIndex = 9
        Me.cntSearch.Visible = False
        '
        'ClipboardAsTableInSearchControlForm
        '
        Me.AcceptButton = Me.btnChiudi
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 738)
        Me.Controls.Add(Me.cntSearch)
        Me.Controls.Add(Me.grbColonne)
        Me.Controls.Add(Me.txtNomeTabella)
        Me.Controls.Add(Me.lblNomeTabella)
        Me.Controls.Add(Me.btnClipBoardInTabella)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.chkIntestazioni)
        Me.FdShowLogo = False
        Me.Name = "ClipboardAsTableInSearchControlForm"
        Me.Text = "Conversione del contenuto del clipboard in formato tabella in una datagrid"
        Me.Controls.SetChildIndex(Me.chkIntestazioni, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        Me.Controls.SetChildIndex(Me.btnClipBoardInTabella, 0)
        Me.Controls.SetChildIndex(Me.lblNomeTabella, 0)
        Me.Controls.SetChildIndex(Me.txtNomeTabella, 0)
        Me.Controls.SetChildIndex(Me.grbColonne, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbColonne.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
