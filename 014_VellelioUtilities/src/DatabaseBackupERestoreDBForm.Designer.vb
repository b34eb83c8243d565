Imports Vellelio.UI

Partial Class DatabaseBackupERestoreDBForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnBackup As Vellelio.UI.FdButtonExt
    Friend WithEvents btnRestore As Vellelio.UI.FdButtonExt
    Friend WithEvents txtDataEOra As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtDimensione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents chkCompatta As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents lsbFilesIni As System.Windows.Forms.ListBox
    Friend WithEvents btnEseguiConnessioni As Vellelio.UI.FdButtonExt
    Friend WithEvents lblProcedureDiRestore As Vellelio.UI.FdLabelExt
    Friend WithEvents txtNomeFile As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lbldescrizione As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDimensione As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDataEOra As Vellelio.UI.FdLabelExt
    Friend WithEvents txtPathBackup As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblNomeFile As Vellelio.UI.FdLabelExt
    Friend WithEvents lblPathBackup As Vellelio.UI.FdLabelExt
    Friend WithEvents txtPathRestore As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblPathRestore As Vellelio.UI.FdLabelExt
    Friend WithEvents grpBackup As System.Windows.Forms.GroupBox
    Friend WithEvents grpRestore As System.Windows.Forms.GroupBox
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlCenter As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAggiorna As Vellelio.UI.FdButtonExt
    Friend WithEvents btnCambiaVisualizzazione As Vellelio.UI.FdButtonExt
    Friend WithEvents chkEseguiBackup As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents chkNonEseguireXcopy As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents cntMain As Vellelio.DBComparer.DatabaseComparerControl
    Friend WithEvents grpConnessioneVPN As System.Windows.Forms.GroupBox
    Friend WithEvents lblNomeConnessioneVPN As Vellelio.UI.FdLabelExt
    Friend WithEvents chkUtilizzaVPN As System.Windows.Forms.CheckBox
    Friend WithEvents txtNomeConnessioneVPN As Vellelio.UI.FdTextBoxExt
    Friend WithEvents pnlVPN As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnBackup = New Vellelio.UI.FdButtonExt
        Me.btnRestore = New Vellelio.UI.FdButtonExt
        Me.cntMain = New Vellelio.DBComparer.DatabaseComparerControl
        Me.lbldescrizione = New Vellelio.UI.FdLabelExt
        Me.lblDimensione = New Vellelio.UI.FdLabelExt
        Me.txtDataEOra = New Vellelio.UI.FdTextBoxExt
        Me.txtDimensione = New Vellelio.UI.FdTextBoxExt
        Me.lblDataEOra = New Vellelio.UI.FdLabelExt
        Me.chkCompatta = New Vellelio.UI.FdCheckBoxExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.lsbFilesIni = New System.Windows.Forms.ListBox
        Me.btnEseguiConnessioni = New Vellelio.UI.FdButtonExt
        Me.lblProcedureDiRestore = New Vellelio.UI.FdLabelExt
        Me.txtPathBackup = New Vellelio.UI.FdTextBoxExt
        Me.lblNomeFile = New Vellelio.UI.FdLabelExt
        Me.txtNomeFile = New Vellelio.UI.FdTextBoxExt
        Me.lblPathBackup = New Vellelio.UI.FdLabelExt
        Me.txtPathRestore = New Vellelio.UI.FdTextBoxExt
        Me.lblPathRestore = New Vellelio.UI.FdLabelExt
        Me.grpBackup = New System.Windows.Forms.GroupBox
        Me.grpRestore = New System.Windows.Forms.GroupBox
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.grpConnessioneVPN = New System.Windows.Forms.GroupBox
        Me.lblNomeConnessioneVPN = New Vellelio.UI.FdLabelExt
        Me.chkUtilizzaVPN = New System.Windows.Forms.CheckBox
        Me.txtNomeConnessioneVPN = New Vellelio.UI.FdTextBoxExt
        Me.pnlCenter = New System.Windows.Forms.Panel
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlVPN = New System.Windows.Forms.Panel
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.chkNonEseguireXcopy = New Vellelio.UI.FdCheckBoxExt
        Me.chkEseguiBackup = New Vellelio.UI.FdCheckBoxExt
        Me.btnAggiorna = New Vellelio.UI.FdButtonExt
        Me.btnCambiaVisualizzazione = New Vellelio.UI.FdButtonExt
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBackup.SuspendLayout()
        Me.grpRestore.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.grpConnessioneVPN.SuspendLayout()
        Me.pnlCenter.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlVPN.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 680)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.TabIndex = 3
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 646)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'btnBackup
        '
        Me.btnBackup.Enabled = False
        Me.btnBackup.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnBackup.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnBackup.FdTooltipText = ""
        Me.btnBackup.FdTranslate = True
        Me.btnBackup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackup.Location = New System.Drawing.Point(16, 160)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(448, 36)
        Me.btnBackup.TabIndex = 10
        Me.btnBackup.Text = "Backup del database SORGENTE"
        '
        'btnRestore
        '
        Me.btnRestore.Enabled = False
        Me.btnRestore.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnRestore.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnRestore.FdTooltipText = ""
        Me.btnRestore.FdTranslate = True
        Me.btnRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestore.Location = New System.Drawing.Point(16, 44)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(448, 36)
        Me.btnRestore.TabIndex = 2
        Me.btnRestore.Text = "Restore del database SORGENTE sul database di DESTINAZIONE"
        '
        'cntMain
        '
        Me.cntMain.AdInitializeOnLoad = True
        Me.cntMain.AdSilentMode = False
        Me.cntMain.DockPadding.All = 1
        Me.cntMain.Location = New System.Drawing.Point(8, 48)
        Me.cntMain.Name = "cntMain"
        Me.cntMain.Size = New System.Drawing.Size(476, 392)
        Me.cntMain.TabIndex = 1
        '
        'lbldescrizione
        '
        Me.lbldescrizione.FdTooltipText = ""
        Me.lbldescrizione.FdTranslate = True
        Me.lbldescrizione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbldescrizione.Location = New System.Drawing.Point(16, 24)
        Me.lbldescrizione.Name = "lbldescrizione"
        Me.lbldescrizione.Size = New System.Drawing.Size(300, 16)
        Me.lbldescrizione.TabIndex = 0
        Me.lbldescrizione.Text = "Caratteristiche dell'ultimo database 'SORGENTE' salvato:"
        Me.lbldescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDimensione
        '
        Me.lblDimensione.FdTooltipText = ""
        Me.lblDimensione.FdTranslate = True
        Me.lblDimensione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblDimensione.Location = New System.Drawing.Point(16, 108)
        Me.lblDimensione.Name = "lblDimensione"
        Me.lblDimensione.Size = New System.Drawing.Size(68, 16)
        Me.lblDimensione.TabIndex = 5
        Me.lblDimensione.Text = "Dimensione:"
        Me.lblDimensione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataEOra
        '
        Me.txtDataEOra.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataEOra.FdCaratteriAccettatiElenco = ""
        Me.txtDataEOra.FdDescrizione = ""
        Me.txtDataEOra.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtDataEOra.FdMaxLengthManualSet = False
        Me.txtDataEOra.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtDataEOra.Location = New System.Drawing.Point(84, 132)
        Me.txtDataEOra.Name = "txtDataEOra"
        Me.txtDataEOra.ReadOnly = True
        Me.txtDataEOra.Size = New System.Drawing.Size(380, 20)
        Me.txtDataEOra.TabIndex = 8
        Me.txtDataEOra.Text = ""
        '
        'txtDimensione
        '
        Me.txtDimensione.BackColor = System.Drawing.SystemColors.Control
        Me.txtDimensione.FdCaratteriAccettatiElenco = ""
        Me.txtDimensione.FdDescrizione = ""
        Me.txtDimensione.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtDimensione.FdMaxLengthManualSet = False
        Me.txtDimensione.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtDimensione.Location = New System.Drawing.Point(84, 104)
        Me.txtDimensione.Name = "txtDimensione"
        Me.txtDimensione.ReadOnly = True
        Me.txtDimensione.Size = New System.Drawing.Size(380, 20)
        Me.txtDimensione.TabIndex = 6
        Me.txtDimensione.Text = ""
        '
        'lblDataEOra
        '
        Me.lblDataEOra.FdTooltipText = ""
        Me.lblDataEOra.FdTranslate = True
        Me.lblDataEOra.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblDataEOra.Location = New System.Drawing.Point(16, 136)
        Me.lblDataEOra.Name = "lblDataEOra"
        Me.lblDataEOra.Size = New System.Drawing.Size(68, 16)
        Me.lblDataEOra.TabIndex = 7
        Me.lblDataEOra.Text = "Data e ora:"
        Me.lblDataEOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCompatta
        '
        Me.chkCompatta.FdTranslate = True
        Me.chkCompatta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCompatta.Location = New System.Drawing.Point(184, 4)
        Me.chkCompatta.Name = "chkCompatta"
        Me.chkCompatta.Size = New System.Drawing.Size(128, 20)
        Me.chkCompatta.TabIndex = 9
        Me.chkCompatta.Text = "Compatta il database"
        '
        'btnChiudi
        '
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTooltipText = ""
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(852, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(156, 23)
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Chiudi"
        '
        'lsbFilesIni
        '
        Me.lsbFilesIni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lsbFilesIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbFilesIni.Location = New System.Drawing.Point(8, 28)
        Me.lsbFilesIni.Name = "lsbFilesIni"
        Me.lsbFilesIni.Size = New System.Drawing.Size(1000, 264)
        Me.lsbFilesIni.TabIndex = 0
        '
        'btnEseguiConnessioni
        '
        Me.btnEseguiConnessioni.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnEseguiConnessioni.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnEseguiConnessioni.FdTooltipText = ""
        Me.btnEseguiConnessioni.FdTranslate = True
        Me.btnEseguiConnessioni.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEseguiConnessioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEseguiConnessioni.Location = New System.Drawing.Point(8, 4)
        Me.btnEseguiConnessioni.Name = "btnEseguiConnessioni"
        Me.btnEseguiConnessioni.Size = New System.Drawing.Size(1000, 36)
        Me.btnEseguiConnessioni.TabIndex = 0
        Me.btnEseguiConnessioni.Text = "Esegui le connessioni ai database"
        '
        'lblProcedureDiRestore
        '
        Me.lblProcedureDiRestore.FdTooltipText = ""
        Me.lblProcedureDiRestore.FdTranslate = True
        Me.lblProcedureDiRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblProcedureDiRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProcedureDiRestore.Location = New System.Drawing.Point(12, 8)
        Me.lblProcedureDiRestore.Name = "lblProcedureDiRestore"
        Me.lblProcedureDiRestore.Size = New System.Drawing.Size(1000, 16)
        Me.lblProcedureDiRestore.TabIndex = 1
        Me.lblProcedureDiRestore.Text = "Seleziona la procedura di aggiornamento da eseguire"
        Me.lblProcedureDiRestore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPathBackup
        '
        Me.txtPathBackup.BackColor = System.Drawing.SystemColors.Control
        Me.txtPathBackup.FdCaratteriAccettatiElenco = ""
        Me.txtPathBackup.FdDescrizione = ""
        Me.txtPathBackup.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtPathBackup.FdMaxLengthManualSet = False
        Me.txtPathBackup.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtPathBackup.Location = New System.Drawing.Point(84, 48)
        Me.txtPathBackup.Name = "txtPathBackup"
        Me.txtPathBackup.ReadOnly = True
        Me.txtPathBackup.Size = New System.Drawing.Size(380, 20)
        Me.txtPathBackup.TabIndex = 2
        Me.txtPathBackup.Text = ""
        '
        'lblNomeFile
        '
        Me.lblNomeFile.FdTooltipText = ""
        Me.lblNomeFile.FdTranslate = True
        Me.lblNomeFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblNomeFile.Location = New System.Drawing.Point(16, 80)
        Me.lblNomeFile.Name = "lblNomeFile"
        Me.lblNomeFile.Size = New System.Drawing.Size(68, 16)
        Me.lblNomeFile.TabIndex = 3
        Me.lblNomeFile.Text = "Nome file:"
        Me.lblNomeFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeFile
        '
        Me.txtNomeFile.BackColor = System.Drawing.SystemColors.Control
        Me.txtNomeFile.FdCaratteriAccettatiElenco = ""
        Me.txtNomeFile.FdDescrizione = ""
        Me.txtNomeFile.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtNomeFile.FdMaxLengthManualSet = False
        Me.txtNomeFile.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtNomeFile.Location = New System.Drawing.Point(84, 76)
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.ReadOnly = True
        Me.txtNomeFile.Size = New System.Drawing.Size(380, 20)
        Me.txtNomeFile.TabIndex = 4
        Me.txtNomeFile.Text = ""
        '
        'lblPathBackup
        '
        Me.lblPathBackup.FdTooltipText = ""
        Me.lblPathBackup.FdTranslate = True
        Me.lblPathBackup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblPathBackup.Location = New System.Drawing.Point(16, 52)
        Me.lblPathBackup.Name = "lblPathBackup"
        Me.lblPathBackup.Size = New System.Drawing.Size(68, 16)
        Me.lblPathBackup.TabIndex = 1
        Me.lblPathBackup.Text = "Path backup:"
        Me.lblPathBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPathRestore
        '
        Me.txtPathRestore.BackColor = System.Drawing.SystemColors.Control
        Me.txtPathRestore.FdCaratteriAccettatiElenco = ""
        Me.txtPathRestore.FdDescrizione = ""
        Me.txtPathRestore.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtPathRestore.FdMaxLengthManualSet = False
        Me.txtPathRestore.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtPathRestore.Location = New System.Drawing.Point(84, 16)
        Me.txtPathRestore.Name = "txtPathRestore"
        Me.txtPathRestore.ReadOnly = True
        Me.txtPathRestore.Size = New System.Drawing.Size(380, 20)
        Me.txtPathRestore.TabIndex = 1
        Me.txtPathRestore.Text = ""
        '
        'lblPathRestore
        '
        Me.lblPathRestore.FdTooltipText = ""
        Me.lblPathRestore.FdTranslate = True
        Me.lblPathRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblPathRestore.Location = New System.Drawing.Point(16, 20)
        Me.lblPathRestore.Name = "lblPathRestore"
        Me.lblPathRestore.Size = New System.Drawing.Size(68, 16)
        Me.lblPathRestore.TabIndex = 0
        Me.lblPathRestore.Text = "Path restore:"
        Me.lblPathRestore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpBackup
        '
        Me.grpBackup.Controls.Add(Me.lblDataEOra)
        Me.grpBackup.Controls.Add(Me.txtDimensione)
        Me.grpBackup.Controls.Add(Me.txtDataEOra)
        Me.grpBackup.Controls.Add(Me.lblDimensione)
        Me.grpBackup.Controls.Add(Me.lbldescrizione)
        Me.grpBackup.Controls.Add(Me.lblPathBackup)
        Me.grpBackup.Controls.Add(Me.txtNomeFile)
        Me.grpBackup.Controls.Add(Me.lblNomeFile)
        Me.grpBackup.Controls.Add(Me.txtPathBackup)
        Me.grpBackup.Controls.Add(Me.btnBackup)
        Me.grpBackup.Location = New System.Drawing.Point(532, 44)
        Me.grpBackup.Name = "grpBackup"
        Me.grpBackup.Size = New System.Drawing.Size(476, 208)
        Me.grpBackup.TabIndex = 2
        Me.grpBackup.TabStop = False
        Me.grpBackup.Text = "Backup"
        '
        'grpRestore
        '
        Me.grpRestore.Controls.Add(Me.lblPathRestore)
        Me.grpRestore.Controls.Add(Me.txtPathRestore)
        Me.grpRestore.Controls.Add(Me.btnRestore)
        Me.grpRestore.Location = New System.Drawing.Point(532, 348)
        Me.grpRestore.Name = "grpRestore"
        Me.grpRestore.Size = New System.Drawing.Size(476, 92)
        Me.grpRestore.TabIndex = 3
        Me.grpRestore.TabStop = False
        Me.grpRestore.Text = "Restore"
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lsbFilesIni)
        Me.pnlTop.Controls.Add(Me.lblProcedureDiRestore)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop.Location = New System.Drawing.Point(0, 76)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1108, 92)
        Me.pnlTop.TabIndex = 0
        '
        'grpConnessioneVPN
        '
        Me.grpConnessioneVPN.Controls.Add(Me.lblNomeConnessioneVPN)
        Me.grpConnessioneVPN.Controls.Add(Me.chkUtilizzaVPN)
        Me.grpConnessioneVPN.Controls.Add(Me.txtNomeConnessioneVPN)
        Me.grpConnessioneVPN.Location = New System.Drawing.Point(8, 4)
        Me.grpConnessioneVPN.Name = "grpConnessioneVPN"
        Me.grpConnessioneVPN.Size = New System.Drawing.Size(476, 72)
        Me.grpConnessioneVPN.TabIndex = 13
        Me.grpConnessioneVPN.TabStop = False
        Me.grpConnessioneVPN.Text = "Connessione VPN"
        '
        'lblNomeConnessioneVPN
        '
        Me.lblNomeConnessioneVPN.FdTooltipText = ""
        Me.lblNomeConnessioneVPN.FdTranslate = True
        Me.lblNomeConnessioneVPN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblNomeConnessioneVPN.Location = New System.Drawing.Point(12, 24)
        Me.lblNomeConnessioneVPN.Name = "lblNomeConnessioneVPN"
        Me.lblNomeConnessioneVPN.Size = New System.Drawing.Size(116, 16)
        Me.lblNomeConnessioneVPN.TabIndex = 0
        Me.lblNomeConnessioneVPN.Text = "Nome Connessione"
        Me.lblNomeConnessioneVPN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUtilizzaVPN
        '
        Me.chkUtilizzaVPN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUtilizzaVPN.Checked = True
        Me.chkUtilizzaVPN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUtilizzaVPN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUtilizzaVPN.Location = New System.Drawing.Point(12, 44)
        Me.chkUtilizzaVPN.Name = "chkUtilizzaVPN"
        Me.chkUtilizzaVPN.Size = New System.Drawing.Size(452, 24)
        Me.chkUtilizzaVPN.TabIndex = 2
        Me.chkUtilizzaVPN.Text = "Esegui connessione e disconnessione"
        '
        'txtNomeConnessioneVPN
        '
        Me.txtNomeConnessioneVPN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeConnessioneVPN.FdCaratteriAccettatiElenco = ""
        Me.txtNomeConnessioneVPN.FdDescrizione = ""
        Me.txtNomeConnessioneVPN.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtNomeConnessioneVPN.FdMaxLengthManualSet = False
        Me.txtNomeConnessioneVPN.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtNomeConnessioneVPN.Location = New System.Drawing.Point(136, 20)
        Me.txtNomeConnessioneVPN.Name = "txtNomeConnessioneVPN"
        Me.txtNomeConnessioneVPN.Size = New System.Drawing.Size(328, 20)
        Me.txtNomeConnessioneVPN.TabIndex = 1
        Me.txtNomeConnessioneVPN.Text = "NomeVPN"
        '
        'pnlCenter
        '
        Me.pnlCenter.Controls.Add(Me.cntMain)
        Me.pnlCenter.Controls.Add(Me.grpBackup)
        Me.pnlCenter.Controls.Add(Me.grpRestore)
        Me.pnlCenter.Controls.Add(Me.btnEseguiConnessioni)
        Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCenter.Location = New System.Drawing.Point(0, 168)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(1108, 444)
        Me.pnlCenter.TabIndex = 1
        Me.pnlCenter.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.pnlMain.Controls.Add(Me.pnlTop)
        Me.pnlMain.Controls.Add(Me.pnlVPN)
        Me.pnlMain.Controls.Add(Me.pnlCenter)
        Me.pnlMain.Controls.Add(Me.pnlBottom)
        Me.pnlMain.Location = New System.Drawing.Point(2, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1108, 696)
        Me.pnlMain.TabIndex = 14
        '
        'pnlVPN
        '
        Me.pnlVPN.Controls.Add(Me.grpConnessioneVPN)
        Me.pnlVPN.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlVPN.Location = New System.Drawing.Point(0, 0)
        Me.pnlVPN.Name = "pnlVPN"
        Me.pnlVPN.Size = New System.Drawing.Size(1108, 76)
        Me.pnlVPN.TabIndex = 14
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.chkNonEseguireXcopy)
        Me.pnlBottom.Controls.Add(Me.chkEseguiBackup)
        Me.pnlBottom.Controls.Add(Me.btnChiudi)
        Me.pnlBottom.Controls.Add(Me.btnAggiorna)
        Me.pnlBottom.Controls.Add(Me.btnCambiaVisualizzazione)
        Me.pnlBottom.Controls.Add(Me.chkCompatta)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 612)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1108, 84)
        Me.pnlBottom.TabIndex = 2
        '
        'chkNonEseguireXcopy
        '
        Me.chkNonEseguireXcopy.FdTranslate = True
        Me.chkNonEseguireXcopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNonEseguireXcopy.Location = New System.Drawing.Point(8, 4)
        Me.chkNonEseguireXcopy.Name = "chkNonEseguireXcopy"
        Me.chkNonEseguireXcopy.Size = New System.Drawing.Size(164, 20)
        Me.chkNonEseguireXcopy.TabIndex = 3
        Me.chkNonEseguireXcopy.Text = "Utilizza il backup in locale"
        '
        'chkEseguiBackup
        '
        Me.chkEseguiBackup.Enabled = False
        Me.chkEseguiBackup.FdTranslate = True
        Me.chkEseguiBackup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEseguiBackup.Location = New System.Drawing.Point(324, 4)
        Me.chkEseguiBackup.Name = "chkEseguiBackup"
        Me.chkEseguiBackup.Size = New System.Drawing.Size(164, 20)
        Me.chkEseguiBackup.TabIndex = 2
        Me.chkEseguiBackup.Text = "Esegui backup in automatico"
        Me.chkEseguiBackup.Visible = False
        '
        'btnAggiorna
        '
        Me.btnAggiorna.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAggiorna.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAggiorna.FdTooltipText = ""
        Me.btnAggiorna.FdTranslate = True
        Me.btnAggiorna.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAggiorna.Location = New System.Drawing.Point(8, 28)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(156, 23)
        Me.btnAggiorna.TabIndex = 0
        Me.btnAggiorna.Text = "Aggiorna"
        '
        'btnCambiaVisualizzazione
        '
        Me.btnCambiaVisualizzazione.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCambiaVisualizzazione.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaVisualizzazione.FdTooltipText = ""
        Me.btnCambiaVisualizzazione.FdTranslate = True
        Me.btnCambiaVisualizzazione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambiaVisualizzazione.Location = New System.Drawing.Point(8, 56)
        Me.btnCambiaVisualizzazione.Name = "btnCambiaVisualizzazione"
        Me.btnCambiaVisualizzazione.Size = New System.Drawing.Size(156, 23)
        Me.btnCambiaVisualizzazione.TabIndex = 0
        Me.btnCambiaVisualizzazione.Text = "Cambia visualizzazione"
        '
        'DatabaseBackupERestoreDBForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 702)
        Me.Controls.Add(Me.pnlMain)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.Name = "BackupERestoreDBForm"
        Me.Opacity = 0.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiornamento ambiente Vellelio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBackup.ResumeLayout(False)
        Me.grpRestore.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.grpConnessioneVPN.ResumeLayout(False)
        Me.pnlCenter.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlVPN.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
