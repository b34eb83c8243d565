<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PresentiForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'È possibile modificarla in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cntSearchPresenti = New Vellelio.UI.FdSearchControl()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnTimer = New Vellelio.UI.FdButtonExt()
        Me.txtTimer = New Vellelio.UI.FdIntegerBoxExt()
        Me.FdLabelExt1 = New Vellelio.UI.FdLabelExt()
        Me.lblAvviso2 = New Vellelio.UI.FdLabelExt()
        Me.lblAvviso1 = New Vellelio.UI.FdLabelExt()
        Me.dtpAl = New Vellelio.UI.FdDateBoxExt()
        Me.dtpDal = New Vellelio.UI.FdDateBoxExt()
        Me.lblAl = New Vellelio.UI.FdLabelExt()
        Me.lblDal = New Vellelio.UI.FdLabelExt()
        Me.cntGruppi = New Vellelio.Commerce.UI.FdFiltriControlExt()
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
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 319)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 351)
        Me.stbMain.Size = New System.Drawing.Size(992, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 664
        '
        'cntSearchPresenti
        '
        Me.cntSearchPresenti.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchPresenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearchPresenti.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearchPresenti.FdAllowColumnsHeaderClickable = True
        Me.cntSearchPresenti.FdAllowColumnsSelection = True
        Me.cntSearchPresenti.FdAllowCustomAction = False
        Me.cntSearchPresenti.FdAllowDelete = False
        Me.cntSearchPresenti.FdAllowDrop = False
        Me.cntSearchPresenti.FdAllowDuplicate = False
        Me.cntSearchPresenti.FdAllowExport = True
        Me.cntSearchPresenti.FdAllowFieldsSelection = True
        Me.cntSearchPresenti.FdAllowFindOnStart = True
        Me.cntSearchPresenti.FdAllowFontSelection = True
        Me.cntSearchPresenti.FdAllowHistoryVisualization = False
        Me.cntSearchPresenti.FdAllowModify = False
        Me.cntSearchPresenti.FdAllowMultiSelect = True
        Me.cntSearchPresenti.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearchPresenti.FdAllowNew = False
        Me.cntSearchPresenti.FdAllowQueryMaxSelection = True
        Me.cntSearchPresenti.FdAllowRefreshAutomatic = False
        Me.cntSearchPresenti.FdAllowSaveOnExit = True
        Me.cntSearchPresenti.FdAllowSearch = True
        Me.cntSearchPresenti.FdAllowSelectAll = True
        Me.cntSearchPresenti.FdAllowSettingsChange = True
        Me.cntSearchPresenti.FdAllowShowFields = True
        Me.cntSearchPresenti.FdAllowShowSQLCommand = True
        Me.cntSearchPresenti.FdAllowSortSelection = True
        Me.cntSearchPresenti.FdAllowSumColumns = True
        Me.cntSearchPresenti.FdAllowVisualize = False
        Me.cntSearchPresenti.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchPresenti.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchPresenti.FdAmbiguousDBColumns = Nothing
        Me.cntSearchPresenti.FdBooleanFalseValue = "Falso"
        Me.cntSearchPresenti.FdBooleanTrueValue = "Vero"
        Me.cntSearchPresenti.FdCampiDiCalcolo = ""
        Me.cntSearchPresenti.FdCancelButtonText = "Chiudi"
        Me.cntSearchPresenti.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchPresenti.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchPresenti.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchPresenti.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchPresenti.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchPresenti.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchPresenti.FdColumnsToShowAtFirstVisualization = New String(-1) {}
        Me.cntSearchPresenti.FdConfiguration = Nothing
        Me.cntSearchPresenti.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchPresenti.FdCustomActionToolTipText = ""
        Me.cntSearchPresenti.FdDatabase = Nothing
        Me.cntSearchPresenti.FdDataset = Nothing
        Me.cntSearchPresenti.FdDataset_Visualization = Nothing
        Me.cntSearchPresenti.FdDoubleClickShortCutModify = True
        Me.cntSearchPresenti.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchPresenti.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchPresenti.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchPresenti.FdEditorFormConfirmCommit = True
        Me.cntSearchPresenti.FdEnableCancelButtonOnEscape = True
        Me.cntSearchPresenti.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchPresenti.FdHasErrors = False
        Me.cntSearchPresenti.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchPresenti.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntSearchPresenti.FdLastRowIntoView = False
        Me.cntSearchPresenti.FdMaxSelectionEnforce = 999999999
        Me.cntSearchPresenti.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearchPresenti.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchPresenti.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchPresenti.FdRecordEditorFormOpenMode = CType(0, Vellelio.UI.FdEditorBaseForm.OpenMode)
        Me.cntSearchPresenti.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchPresenti.FdReportForm = Nothing
        Me.cntSearchPresenti.FdSearchResults = Nothing
        Me.cntSearchPresenti.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchPresenti.FdSelectLastRecordModified = False
        Me.cntSearchPresenti.FdShowCancelButton = True
        Me.cntSearchPresenti.FdShowClearFieldsButton = True
        Me.cntSearchPresenti.FdShowConfirmButton = False
        Me.cntSearchPresenti.FdShowExportButton = True
        Me.cntSearchPresenti.FdShowInfoPanel = False
        Me.cntSearchPresenti.FdShowNumberOfRows = False
        Me.cntSearchPresenti.FdShowToolBar = True
        Me.cntSearchPresenti.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchPresenti.FdShowWaitOnSearch = False
        Me.cntSearchPresenti.FdSingleRecordAutoModified = False
        Me.cntSearchPresenti.FdSQLFilter = ""
        Me.cntSearchPresenti.FdSQLSort = ""
        Me.cntSearchPresenti.FdSQLSortBefore = ""
        Me.cntSearchPresenti.FdSQLSortBeforeOverridable = True
        Me.cntSearchPresenti.FdSQLSortOverridable = True
        Me.cntSearchPresenti.FdTableName = Nothing
        Me.cntSearchPresenti.FdTableName_Visualization = Nothing
        Me.cntSearchPresenti.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchPresenti.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchPresenti.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchPresenti.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchPresenti.FdTestoInAltoADestraTesto = ""
        Me.cntSearchPresenti.FdUseItemStyleForSubItems = False
        Me.cntSearchPresenti.Location = New System.Drawing.Point(192, 0)
        Me.cntSearchPresenti.Name = "cntSearchPresenti"
        Me.cntSearchPresenti.Size = New System.Drawing.Size(800, 310)
        Me.cntSearchPresenti.TabIndex = 0
        Me.cntSearchPresenti.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.LightCoral
        Me.pnlBottom.Controls.Add(Me.btnTimer)
        Me.pnlBottom.Controls.Add(Me.txtTimer)
        Me.pnlBottom.Controls.Add(Me.FdLabelExt1)
        Me.pnlBottom.Controls.Add(Me.lblAvviso2)
        Me.pnlBottom.Controls.Add(Me.lblAvviso1)
        Me.pnlBottom.Controls.Add(Me.dtpAl)
        Me.pnlBottom.Controls.Add(Me.dtpDal)
        Me.pnlBottom.Controls.Add(Me.lblAl)
        Me.pnlBottom.Controls.Add(Me.lblDal)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 310)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(992, 41)
        Me.pnlBottom.TabIndex = 1
        '
        'btnTimer
        '
        Me.btnTimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTimer.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnTimer.FdTranslate = True
        Me.btnTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimer.Location = New System.Drawing.Point(741, 7)
        Me.btnTimer.Name = "btnTimer"
        Me.btnTimer.Size = New System.Drawing.Size(244, 28)
        Me.btnTimer.TabIndex = 8
        Me.btnTimer.Text = "Avvio timer aggiornamento"
        Me.btnTimer.UseVisualStyleBackColor = True
        '
        'txtTimer
        '
        Me.txtTimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimer.FdDescrizione = ""
        Me.txtTimer.FdMaxLengthManualSet = False
        Me.txtTimer.FdModified = False
        Me.txtTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimer.Location = New System.Drawing.Point(683, 7)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(52, 26)
        Me.txtTimer.TabIndex = 7
        Me.txtTimer.Text = ""
        Me.txtTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FdLabelExt1
        '
        Me.FdLabelExt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FdLabelExt1.FdTranslate = True
        Me.FdLabelExt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FdLabelExt1.Location = New System.Drawing.Point(474, 9)
        Me.FdLabelExt1.Name = "FdLabelExt1"
        Me.FdLabelExt1.Size = New System.Drawing.Size(222, 24)
        Me.FdLabelExt1.TabIndex = 6
        Me.FdLabelExt1.Text = "Aggiorna ogni (secondi)"
        Me.FdLabelExt1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvviso2
        '
        Me.lblAvviso2.FdTranslate = True
        Me.lblAvviso2.Location = New System.Drawing.Point(211, 20)
        Me.lblAvviso2.Name = "lblAvviso2"
        Me.lblAvviso2.Size = New System.Drawing.Size(436, 16)
        Me.lblAvviso2.TabIndex = 5
        Me.lblAvviso2.Text = "( se le date sono diverse visualizza solo chi ha almeno una timbratura nel giorno" &
    ")"
        Me.lblAvviso2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvviso1
        '
        Me.lblAvviso1.FdTranslate = True
        Me.lblAvviso1.Location = New System.Drawing.Point(211, 2)
        Me.lblAvviso1.Name = "lblAvviso1"
        Me.lblAvviso1.Size = New System.Drawing.Size(436, 16)
        Me.lblAvviso1.TabIndex = 4
        Me.lblAvviso1.Text = "( se le date sono uguali visualizza in bianco chi non ha timbrato nel giorno)"
        Me.lblAvviso1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAl
        '
        Me.dtpAl.FdDescrizione = ""
        Me.dtpAl.FdMaxLengthManualSet = False
        Me.dtpAl.FdModified = False
        Me.dtpAl.FdValue = New Date(CType(0, Long))
        Me.dtpAl.Location = New System.Drawing.Point(131, 10)
        Me.dtpAl.Name = "dtpAl"
        Me.dtpAl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpAl.Size = New System.Drawing.Size(72, 20)
        Me.dtpAl.TabIndex = 3
        Me.dtpAl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpDal
        '
        Me.dtpDal.FdDescrizione = ""
        Me.dtpDal.FdMaxLengthManualSet = False
        Me.dtpDal.FdModified = False
        Me.dtpDal.FdValue = New Date(CType(0, Long))
        Me.dtpDal.Location = New System.Drawing.Point(36, 10)
        Me.dtpDal.Name = "dtpDal"
        Me.dtpDal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpDal.Size = New System.Drawing.Size(72, 20)
        Me.dtpDal.TabIndex = 1
        Me.dtpDal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAl
        '
        Me.lblAl.FdTranslate = True
        Me.lblAl.Location = New System.Drawing.Point(114, 10)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAl.Size = New System.Drawing.Size(38, 20)
        Me.lblAl.TabIndex = 2
        Me.lblAl.Text = "Al"
        Me.lblAl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDal
        '
        Me.lblDal.FdTranslate = True
        Me.lblDal.Location = New System.Drawing.Point(7, 9)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDal.Size = New System.Drawing.Size(38, 20)
        Me.lblDal.TabIndex = 0
        Me.lblDal.Text = "Dal"
        Me.lblDal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cntGruppi
        '
        Me.cntGruppi.Dock = System.Windows.Forms.DockStyle.Left
        Me.cntGruppi.FdListViewBackColor = System.Drawing.SystemColors.Window
        Me.cntGruppi.FdListViewBackColorError = System.Drawing.Color.OrangeRed
        Me.cntGruppi.FdSetErrorText = ""
        Me.cntGruppi.FdSetLabel = "Gruppi (definiti sul negozio abituale)"
        Me.cntGruppi.FdShowButtons = Vellelio.Commerce.UI.FdFiltriControlExt.BottoniAVideoEnum.EntrambiBottoni
        Me.cntGruppi.Location = New System.Drawing.Point(0, 0)
        Me.cntGruppi.Name = "cntGruppi"
        Me.cntGruppi.Size = New System.Drawing.Size(192, 310)
        Me.cntGruppi.TabIndex = 2
        '
        'PresentiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 373)
        Me.Controls.Add(Me.cntSearchPresenti)
        Me.Controls.Add(Me.cntGruppi)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdDataSavingMode = Vellelio.UI.FdExtensionBaseForm.DataSavingMode.Manual
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FdShowLogo = False
        Me.Name = "PresentiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Presenze individui"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.cntGruppi, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.cntSearchPresenti, 0)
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
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cntSearchPresenti As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblAl As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDal As Vellelio.UI.FdLabelExt
    Public WithEvents dtpAl As Vellelio.UI.FdDateBoxExt
    Public WithEvents dtpDal As Vellelio.UI.FdDateBoxExt
    Friend WithEvents lblAvviso2 As Vellelio.UI.FdLabelExt
    Friend WithEvents lblAvviso1 As Vellelio.UI.FdLabelExt
    Friend WithEvents btnTimer As Vellelio.UI.FdButtonExt
    Friend WithEvents txtTimer As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents FdLabelExt1 As Vellelio.UI.FdLabelExt
    Friend WithEvents FdButtonExt1 As Vellelio.UI.FdFieldConfigEditorForm
    Friend WithEvents cntGruppi As Vellelio.Commerce.UI.FdFiltriControlExt

End Class
