Imports Vellelio.UI.Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdMultilineEditorForm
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

    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents splOrizzontale As System.Windows.Forms.Splitter
    Public WithEvents btnConferma As System.Windows.Forms.Button
    Public WithEvents btnAnnulla As System.Windows.Forms.Button
    Public WithEvents btnFont As System.Windows.Forms.Button
    Public WithEvents btnAggiungiClipboard As System.Windows.Forms.Button
    Public WithEvents btnImportaDescrizione As System.Windows.Forms.Button
    Public WithEvents cntSearch As FdSearchControl
    Public WithEvents btnClear As System.Windows.Forms.Button
    Public WithEvents btnImportaDescrizioneRichText As System.Windows.Forms.Button
    Public WithEvents btnIncollaClipBoard As System.Windows.Forms.Button
    Public WithEvents btnCopiaInClipboard As System.Windows.Forms.Button
    Public WithEvents txtNoteRich As System.Windows.Forms.RichTextBox
    Public WithEvents txtNote As System.Windows.Forms.TextBox

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdMultilineEditorForm))
        Me.txtNoteRich = New System.Windows.Forms.RichTextBox()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.FontDialog = New System.Windows.Forms.FontDialog()
        Me.btnFont = New System.Windows.Forms.Button()
        Me.btnIncollaClipBoard = New System.Windows.Forms.Button()
        Me.btnAggiungiClipboard = New System.Windows.Forms.Button()
        Me.btnCopiaInClipboard = New System.Windows.Forms.Button()
        Me.btnImportaDescrizione = New System.Windows.Forms.Button()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnImportaDescrizioneRichText = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.cntSearch = New Vellelio.UI.FdSearchControl()
        Me.splOrizzontale = New System.Windows.Forms.Splitter()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNoteRich
        '
        Me.txtNoteRich.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteRich.BackColor = System.Drawing.SystemColors.Control
        Me.txtNoteRich.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNoteRich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteRich.Location = New System.Drawing.Point(504, 388)
        Me.txtNoteRich.Name = "txtNoteRich"
        Me.txtNoteRich.Size = New System.Drawing.Size(500, 158)
        Me.txtNoteRich.TabIndex = 0
        Me.txtNoteRich.Text = ""
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.Location = New System.Drawing.Point(784, 4)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(76, 23)
        Me.btnConferma.TabIndex = 7
        Me.btnConferma.Text = "&Conferma"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(864, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(76, 23)
        Me.btnAnnulla.TabIndex = 8
        Me.btnAnnulla.Text = "&Annulla"
        '
        'btnFont
        '
        Me.btnFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFont.Location = New System.Drawing.Point(4, 4)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(100, 23)
        Me.btnFont.TabIndex = 0
        Me.btnFont.Text = "&Scelta altro 'font'"
        '
        'btnIncollaClipBoard
        '
        Me.btnIncollaClipBoard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncollaClipBoard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIncollaClipBoard.Location = New System.Drawing.Point(680, 4)
        Me.btnIncollaClipBoard.Name = "btnIncollaClipBoard"
        Me.btnIncollaClipBoard.Size = New System.Drawing.Size(100, 23)
        Me.btnIncollaClipBoard.TabIndex = 6
        Me.btnIncollaClipBoard.Text = "&Incolla Clipboard"
        '
        'btnAggiungiClipboard
        '
        Me.btnAggiungiClipboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiClipboard.Location = New System.Drawing.Point(560, 4)
        Me.btnAggiungiClipboard.Name = "btnAggiungiClipboard"
        Me.btnAggiungiClipboard.Size = New System.Drawing.Size(116, 23)
        Me.btnAggiungiClipboard.TabIndex = 5
        Me.btnAggiungiClipboard.Text = "&Aggiungi Clipboard"
        '
        'btnCopiaInClipboard
        '
        Me.btnCopiaInClipboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopiaInClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopiaInClipboard.Location = New System.Drawing.Point(444, 4)
        Me.btnCopiaInClipboard.Name = "btnCopiaInClipboard"
        Me.btnCopiaInClipboard.Size = New System.Drawing.Size(112, 23)
        Me.btnCopiaInClipboard.TabIndex = 4
        Me.btnCopiaInClipboard.Text = "Co&pia in Clipboard"
        '
        'btnImportaDescrizione
        '
        Me.btnImportaDescrizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportaDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.btnImportaDescrizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportaDescrizione.Location = New System.Drawing.Point(164, 4)
        Me.btnImportaDescrizione.Name = "btnImportaDescrizione"
        Me.btnImportaDescrizione.Size = New System.Drawing.Size(116, 23)
        Me.btnImportaDescrizione.TabIndex = 2
        Me.btnImportaDescrizione.Text = "I&mporta descrizione"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnImportaDescrizioneRichText)
        Me.pnlBottom.Controls.Add(Me.btnClear)
        Me.pnlBottom.Controls.Add(Me.btnIncollaClipBoard)
        Me.pnlBottom.Controls.Add(Me.btnAnnulla)
        Me.pnlBottom.Controls.Add(Me.btnFont)
        Me.pnlBottom.Controls.Add(Me.btnConferma)
        Me.pnlBottom.Controls.Add(Me.btnImportaDescrizione)
        Me.pnlBottom.Controls.Add(Me.btnCopiaInClipboard)
        Me.pnlBottom.Controls.Add(Me.btnAggiungiClipboard)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 545)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(944, 28)
        Me.pnlBottom.TabIndex = 4
        '
        'btnImportaDescrizioneRichText
        '
        Me.btnImportaDescrizioneRichText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportaDescrizioneRichText.BackColor = System.Drawing.SystemColors.Control
        Me.btnImportaDescrizioneRichText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportaDescrizioneRichText.Location = New System.Drawing.Point(284, 4)
        Me.btnImportaDescrizioneRichText.Name = "btnImportaDescrizioneRichText"
        Me.btnImportaDescrizioneRichText.Size = New System.Drawing.Size(156, 23)
        Me.btnImportaDescrizioneRichText.TabIndex = 3
        Me.btnImportaDescrizioneRichText.Text = "Impo&rta descrizione Richtext"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Location = New System.Drawing.Point(108, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(52, 23)
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "C&lear"
        '
        'cntSearch
        '
        Me.cntSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.cntSearch.FdAbsentOnDBColumns = New String() {Nothing}
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowCustomAction = False
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDrop = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = True
        Me.cntSearch.FdAllowFieldsSelection = True
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = True
        Me.cntSearch.FdAllowHistoryVisualization = False
        Me.cntSearch.FdAllowModify = False
        Me.cntSearch.FdAllowMultiSelect = False
        Me.cntSearch.FdAllowMultiSelectAndPerformSearch = False
        Me.cntSearch.FdAllowNew = False
        Me.cntSearch.FdAllowQueryMaxSelection = True
        Me.cntSearch.FdAllowRefreshAutomatic = False
        Me.cntSearch.FdAllowSaveOnExit = True
        Me.cntSearch.FdAllowSearch = True
        Me.cntSearch.FdAllowSelectAll = False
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
        Me.cntSearch.FdColumnsToShowAtFirstVisualization = New String() {Nothing}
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
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdHistoryChangedNameColumns = Nothing
        Me.cntSearch.FdHistoryManagedTablesNames = New String() {Nothing}
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdMaxSelectionEnforce = 999999999
        Me.cntSearch.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearch.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = False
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
        Me.cntSearch.FdSingleRecordAutoModified = False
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
        Me.cntSearch.Size = New System.Drawing.Size(944, 384)
        Me.cntSearch.TabIndex = 3
        Me.cntSearch.Visible = False
        '
        'splOrizzontale
        '
        Me.splOrizzontale.BackColor = System.Drawing.Color.Red
        Me.splOrizzontale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splOrizzontale.Dock = System.Windows.Forms.DockStyle.Top
        Me.splOrizzontale.Location = New System.Drawing.Point(0, 384)
        Me.splOrizzontale.Name = "splOrizzontale"
        Me.splOrizzontale.Size = New System.Drawing.Size(944, 4)
        Me.splOrizzontale.TabIndex = 2
        Me.splOrizzontale.TabStop = False
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNote.BackColor = System.Drawing.SystemColors.Control
        Me.txtNote.Location = New System.Drawing.Point(0, 388)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNote.Size = New System.Drawing.Size(500, 158)
        Me.txtNote.TabIndex = 1
        Me.txtNote.Text = ""
        '
        'FdMultilineEditorForm
        '
        Me.AcceptButton = Me.btnConferma
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(944, 573)
        Me.Controls.Add(Me.splOrizzontale)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.txtNoteRich)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.cntSearch)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FdMultilineEditorForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor note estese"
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
