Option Explicit On
Option Strict On

Partial Class IndagineInformazioniSearchForm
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
  Friend WithEvents lblRigaRossa As Vellelio.UI.FdLabelExt
  Protected WithEvents pnlTop As System.Windows.Forms.Panel
  Public WithEvents cntTestataDettaglio As Vellelio.UI.SearchHeaderDetailControl
  Friend WithEvents chkVisualizzaContatti As Vellelio.UI.FdCheckBoxExt
  Friend WithEvents rdbClienti As Vellelio.UI.FdRadioButtonExt
  Friend WithEvents rdbFornitori As Vellelio.UI.FdRadioButtonExt

  'Richiesto da Progettazione Windows Form
  Private components As System.ComponentModel.IContainer

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.pnlTop = New System.Windows.Forms.Panel
    Me.rdbClienti = New Vellelio.UI.FdRadioButtonExt
    Me.chkVisualizzaContatti = New Vellelio.UI.FdCheckBoxExt
    Me.lblRigaRossa = New Vellelio.UI.FdLabelExt
    Me.rdbFornitori = New Vellelio.UI.FdRadioButtonExt
    Me.cntTestataDettaglio = New Vellelio.UI.SearchHeaderDetailControl
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlTop.SuspendLayout()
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
    'pnlTop
    '
    Me.pnlTop.Controls.Add(Me.rdbClienti)
    Me.pnlTop.Controls.Add(Me.chkVisualizzaContatti)
    Me.pnlTop.Controls.Add(Me.lblRigaRossa)
    Me.pnlTop.Controls.Add(Me.rdbFornitori)
    Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlTop.Location = New System.Drawing.Point(0, 681)
    Me.pnlTop.Name = "pnlTop"
    Me.pnlTop.Size = New System.Drawing.Size(1016, 36)
    Me.pnlTop.TabIndex = 3
    '
    'rdbClienti
    '
    Me.rdbClienti.FdTranslate = True
    Me.rdbClienti.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbClienti.Location = New System.Drawing.Point(16, 8)
    Me.rdbClienti.Name = "rdbClienti"
    Me.rdbClienti.Size = New System.Drawing.Size(76, 24)
    Me.rdbClienti.TabIndex = 4
    Me.rdbClienti.Text = "Clienti"
    '
    'chkVisualizzaContatti
    '
    Me.chkVisualizzaContatti.FdTranslate = True
    Me.chkVisualizzaContatti.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkVisualizzaContatti.Location = New System.Drawing.Point(200, 8)
    Me.chkVisualizzaContatti.Name = "chkVisualizzaContatti"
    Me.chkVisualizzaContatti.Size = New System.Drawing.Size(112, 24)
    Me.chkVisualizzaContatti.TabIndex = 3
    Me.chkVisualizzaContatti.Text = "Visualizza contatti"
    '
    'lblRigaRossa
    '
    Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblRigaRossa.FdTooltipText = ""
    Me.lblRigaRossa.FdTranslate = True
    Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
    Me.lblRigaRossa.Name = "lblRigaRossa"
    Me.lblRigaRossa.Size = New System.Drawing.Size(1016, 2)
    Me.lblRigaRossa.TabIndex = 2
    Me.lblRigaRossa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'rdbFornitori
    '
    Me.rdbFornitori.FdTranslate = True
    Me.rdbFornitori.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbFornitori.Location = New System.Drawing.Point(100, 8)
    Me.rdbFornitori.Name = "rdbFornitori"
    Me.rdbFornitori.Size = New System.Drawing.Size(76, 24)
    Me.rdbFornitori.TabIndex = 4
    Me.rdbFornitori.Text = "Fornitori"
    '
    'cntTestataDettaglio
    '
    Me.cntTestataDettaglio.AdContext = Nothing
    Me.cntTestataDettaglio.AdContextAdditional = Nothing
    Me.cntTestataDettaglio.AdDatabase = Nothing
    Me.cntTestataDettaglio.AdDataset = Nothing
    Me.cntTestataDettaglio.AdDatasetVisualization = Nothing
    Me.cntTestataDettaglio.AdDetailAllowMultiSelect = False
    Me.cntTestataDettaglio.AdDetailDescription = ""
    Me.cntTestataDettaglio.AdDetailDescriptionBackColor = System.Drawing.Color.Transparent
    Me.cntTestataDettaglio.AdDetailDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
    Me.cntTestataDettaglio.AdDetailDescriptionForeColor = System.Drawing.Color.Black
    Me.cntTestataDettaglio.AdDetailMantainManualFilterOnHeaderChange = False
    Me.cntTestataDettaglio.AdDetailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato = True
    Me.cntTestataDettaglio.AdDetailSelectionValuesOnStart = Nothing
    Me.cntTestataDettaglio.AdDetailShowToolBar = True
    Me.cntTestataDettaglio.AdDetailTableName = Nothing
    Me.cntTestataDettaglio.AdDetailVisualizationTableName = ""
    Me.cntTestataDettaglio.AdHeaderAllowMultiSelect = False
    Me.cntTestataDettaglio.AdHeaderDescription = ""
    Me.cntTestataDettaglio.AdHeaderDescriptionBackColor = System.Drawing.Color.Transparent
    Me.cntTestataDettaglio.AdHeaderDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
    Me.cntTestataDettaglio.AdHeaderDescriptionForeColor = System.Drawing.Color.Black
    Me.cntTestataDettaglio.AdHeaderFilterOnStart = Nothing
    Me.cntTestataDettaglio.AdHeaderQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato = True
    Me.cntTestataDettaglio.AdHeaderTableName = Nothing
    Me.cntTestataDettaglio.AdHeaderVisualizationTableName = ""
    Me.cntTestataDettaglio.AdPercentHeaderHeight = 20
    Me.cntTestataDettaglio.AdSQLFilter = Nothing
    Me.cntTestataDettaglio.Dock = System.Windows.Forms.DockStyle.Fill
    Me.cntTestataDettaglio.Location = New System.Drawing.Point(0, 0)
    Me.cntTestataDettaglio.Name = "cntTestataDettaglio"
    Me.cntTestataDettaglio.Size = New System.Drawing.Size(1016, 681)
    Me.cntTestataDettaglio.TabIndex = 5
    Me.cntTestataDettaglio.Visible = False
    '
    'IndagineInformazioniSearchForm
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(1016, 739)
    Me.Controls.Add(Me.cntTestataDettaglio)
    Me.Controls.Add(Me.pnlTop)
    Me.FdShowLogo = False
    Me.Name = "IndagineInformazioniSearchForm"
    Me.ShowInTaskbar = False
    Me.Text = ""
    Me.Controls.SetChildIndex(Me.stbMain, 0)
    Me.Controls.SetChildIndex(Me.pnlTop, 0)
    Me.Controls.SetChildIndex(Me.pcbLogo, 0)
    Me.Controls.SetChildIndex(Me.cntTestataDettaglio, 0)
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlTop.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
