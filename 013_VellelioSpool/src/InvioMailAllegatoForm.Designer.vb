<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvioMailAllegatoForm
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form. 
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura è necessaria per Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    Friend WithEvents lblOggetto As Vellelio.UI.FdLabelExt
    Friend WithEvents lblTesto As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNomeFile As Vellelio.UI.FdLabelExt
    Friend WithEvents txtNomeFile As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtDirectory As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblDirectory As Vellelio.UI.FdLabelExt
    Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnBrowse As Vellelio.UI.FdButtonExt
    Friend WithEvents chkCancellaFileDopoInvio As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents lblEstensione As Vellelio.UI.FdLabelExt
    Friend WithEvents lblCC As Vellelio.UI.FdLabelExt
    Friend WithEvents lblBCC As Vellelio.UI.FdLabelExt
    Friend WithEvents lblMessaggio As Vellelio.UI.FdLabelExt
    Friend WithEvents lblLineaSeparazione As System.Windows.Forms.Label
    Friend WithEvents btnClienti As Vellelio.UI.FdButtonExt
    Friend WithEvents btnFornitori As Vellelio.UI.FdButtonExt
    Friend WithEvents grbIndagineSoggetti As System.Windows.Forms.GroupBox
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlIndirizzi As System.Windows.Forms.Panel
    Friend WithEvents pnlIndagineSoggetti As System.Windows.Forms.Panel
    Friend WithEvents lblTO As Vellelio.UI.FdLabelExt
    Public WithEvents txtTesto As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtOggetto As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtCC As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtBCC As Vellelio.UI.FdTextBoxExt
    Public WithEvents txtTO As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnOutlook As Vellelio.UI.FdButtonExt
    Friend WithEvents txtCostanteIndirizzoMail As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnInserisciCostante As Vellelio.UI.FdButtonExt

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(InvioMailAllegatoForm))
        Me.txtOggetto = New Vellelio.UI.FdTextBoxExt
        Me.lblOggetto = New Vellelio.UI.FdLabelExt
        Me.txtTesto = New Vellelio.UI.FdTextBoxExt
        Me.lblTesto = New Vellelio.UI.FdLabelExt
        Me.lblNomeFile = New Vellelio.UI.FdLabelExt
        Me.txtNomeFile = New Vellelio.UI.FdTextBoxExt
        Me.txtDirectory = New Vellelio.UI.FdTextBoxExt
        Me.lblDirectory = New Vellelio.UI.FdLabelExt
        Me.btnConferma = New Vellelio.UI.FdButtonExt
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.btnBrowse = New Vellelio.UI.FdButtonExt
        Me.chkCancellaFileDopoInvio = New Vellelio.UI.FdCheckBoxExt
        Me.lblEstensione = New Vellelio.UI.FdLabelExt
        Me.pnlIndirizzi = New System.Windows.Forms.Panel
        Me.lblMessaggio = New Vellelio.UI.FdLabelExt
        Me.txtTO = New Vellelio.UI.FdTextBoxExt
        Me.lblTO = New Vellelio.UI.FdLabelExt
        Me.txtCC = New Vellelio.UI.FdTextBoxExt
        Me.txtBCC = New Vellelio.UI.FdTextBoxExt
        Me.lblCC = New Vellelio.UI.FdLabelExt
        Me.lblBCC = New Vellelio.UI.FdLabelExt
        Me.lblLineaSeparazione = New System.Windows.Forms.Label
        Me.grbIndagineSoggetti = New System.Windows.Forms.GroupBox
        Me.btnClienti = New Vellelio.UI.FdButtonExt
        Me.btnFornitori = New Vellelio.UI.FdButtonExt
        Me.btnOutlook = New Vellelio.UI.FdButtonExt
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.pnlIndagineSoggetti = New System.Windows.Forms.Panel
        Me.txtCostanteIndirizzoMail = New Vellelio.UI.FdTextBoxExt
        Me.btnInserisciCostante = New Vellelio.UI.FdButtonExt
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIndirizzi.SuspendLayout()
        Me.grbIndagineSoggetti.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlIndagineSoggetti.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 973)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 304
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 376)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(632, 22)
        '
        'txtOggetto
        '
        Me.txtOggetto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOggetto.FdModified = False
        Me.txtOggetto.Location = New System.Drawing.Point(12, 124)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(568, 20)
        Me.txtOggetto.TabIndex = 8
        Me.txtOggetto.Text = ""
        '
        'lblOggetto
        '
        Me.lblOggetto.FdTranslate = True
        Me.lblOggetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOggetto.Location = New System.Drawing.Point(12, 104)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(52, 16)
        Me.lblOggetto.TabIndex = 7
        Me.lblOggetto.Text = "Oggetto"
        Me.lblOggetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTesto
        '
        Me.txtTesto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTesto.FdModified = False
        Me.txtTesto.Location = New System.Drawing.Point(12, 172)
        Me.txtTesto.Multiline = True
        Me.txtTesto.Name = "txtTesto"
        Me.txtTesto.Size = New System.Drawing.Size(568, 108)
        Me.txtTesto.TabIndex = 10
        Me.txtTesto.Text = ""
        '
        'lblTesto
        '
        Me.lblTesto.FdTranslate = True
        Me.lblTesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTesto.Location = New System.Drawing.Point(12, 152)
        Me.lblTesto.Name = "lblTesto"
        Me.lblTesto.Size = New System.Drawing.Size(316, 16)
        Me.lblTesto.TabIndex = 9
        Me.lblTesto.Text = "Testo - per inserire i destinatari nel testo utilizzare la costante:"
        Me.lblTesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeFile
        '
        Me.lblNomeFile.FdTranslate = True
        Me.lblNomeFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeFile.Location = New System.Drawing.Point(12, 8)
        Me.lblNomeFile.Name = "lblNomeFile"
        Me.lblNomeFile.Size = New System.Drawing.Size(52, 16)
        Me.lblNomeFile.TabIndex = 0
        Me.lblNomeFile.Text = "Nome file"
        Me.lblNomeFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeFile
        '
        Me.txtNomeFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeFile.FdModified = False
        Me.txtNomeFile.Location = New System.Drawing.Point(12, 28)
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.Size = New System.Drawing.Size(388, 20)
        Me.txtNomeFile.TabIndex = 1
        Me.txtNomeFile.Text = ""
        '
        'txtDirectory
        '
        Me.txtDirectory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDirectory.FdModified = False
        Me.txtDirectory.Location = New System.Drawing.Point(12, 76)
        Me.txtDirectory.Name = "txtDirectory"
        Me.txtDirectory.Size = New System.Drawing.Size(512, 20)
        Me.txtDirectory.TabIndex = 5
        Me.txtDirectory.Text = ""
        '
        'lblDirectory
        '
        Me.lblDirectory.FdTranslate = True
        Me.lblDirectory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectory.Location = New System.Drawing.Point(12, 56)
        Me.lblDirectory.Name = "lblDirectory"
        Me.lblDirectory.Size = New System.Drawing.Size(244, 16)
        Me.lblDirectory.TabIndex = 4
        Me.lblDirectory.Text = "Directory di salvataggio del file temporaneo"
        Me.lblDirectory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnConferma.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTranslate = True
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.Location = New System.Drawing.Point(12, 289)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(272, 24)
        Me.btnConferma.TabIndex = 11
        Me.btnConferma.Text = "Conferma"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(308, 289)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(272, 24)
        Me.btnAnnulla.TabIndex = 12
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnBrowse.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnBrowse.FdTranslate = True
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Location = New System.Drawing.Point(528, 76)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(52, 20)
        Me.btnBrowse.TabIndex = 6
        Me.btnBrowse.Text = "..."
        '
        'chkCancellaFileDopoInvio
        '
        Me.chkCancellaFileDopoInvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCancellaFileDopoInvio.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCancellaFileDopoInvio.FdTranslate = True
        Me.chkCancellaFileDopoInvio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCancellaFileDopoInvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCancellaFileDopoInvio.Location = New System.Drawing.Point(448, 28)
        Me.chkCancellaFileDopoInvio.Name = "chkCancellaFileDopoInvio"
        Me.chkCancellaFileDopoInvio.Size = New System.Drawing.Size(132, 20)
        Me.chkCancellaFileDopoInvio.TabIndex = 3
        Me.chkCancellaFileDopoInvio.Text = "Cancella file dopo invio"
        '
        'lblEstensione
        '
        Me.lblEstensione.FdTranslate = True
        Me.lblEstensione.Location = New System.Drawing.Point(404, 28)
        Me.lblEstensione.Name = "lblEstensione"
        Me.lblEstensione.Size = New System.Drawing.Size(28, 20)
        Me.lblEstensione.TabIndex = 2
        Me.lblEstensione.Text = ".pdf"
        Me.lblEstensione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlIndirizzi
        '
        Me.pnlIndirizzi.Controls.Add(Me.lblMessaggio)
        Me.pnlIndirizzi.Controls.Add(Me.txtTO)
        Me.pnlIndirizzi.Controls.Add(Me.lblTO)
        Me.pnlIndirizzi.Controls.Add(Me.txtCC)
        Me.pnlIndirizzi.Controls.Add(Me.txtBCC)
        Me.pnlIndirizzi.Controls.Add(Me.lblCC)
        Me.pnlIndirizzi.Controls.Add(Me.lblBCC)
        Me.pnlIndirizzi.Controls.Add(Me.lblLineaSeparazione)
        Me.pnlIndirizzi.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIndirizzi.Location = New System.Drawing.Point(0, 68)
        Me.pnlIndirizzi.Name = "pnlIndirizzi"
        Me.pnlIndirizzi.Size = New System.Drawing.Size(592, 168)
        Me.pnlIndirizzi.TabIndex = 1
        '
        'lblMessaggio
        '
        Me.lblMessaggio.FdTranslate = True
        Me.lblMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessaggio.Location = New System.Drawing.Point(12, 144)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(276, 20)
        Me.lblMessaggio.TabIndex = 6
        Me.lblMessaggio.Text = "NOTA: Inserire gli indirizzi separati dal carattere ' ; '"
        Me.lblMessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTO
        '
        Me.txtTO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTO.FdModified = False
        Me.txtTO.Location = New System.Drawing.Point(12, 20)
        Me.txtTO.Name = "txtTO"
        Me.txtTO.Size = New System.Drawing.Size(568, 20)
        Me.txtTO.TabIndex = 1
        Me.txtTO.Text = ""
        '
        'lblTO
        '
        Me.lblTO.FdTranslate = True
        Me.lblTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTO.Location = New System.Drawing.Point(12, 0)
        Me.lblTO.Name = "lblTO"
        Me.lblTO.Size = New System.Drawing.Size(192, 16)
        Me.lblTO.TabIndex = 0
        Me.lblTO.Text = "TO"
        Me.lblTO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCC
        '
        Me.txtCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCC.FdModified = False
        Me.txtCC.Location = New System.Drawing.Point(12, 68)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(568, 20)
        Me.txtCC.TabIndex = 3
        Me.txtCC.Text = ""
        '
        'txtBCC
        '
        Me.txtBCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBCC.FdModified = False
        Me.txtBCC.Location = New System.Drawing.Point(12, 116)
        Me.txtBCC.Name = "txtBCC"
        Me.txtBCC.Size = New System.Drawing.Size(568, 20)
        Me.txtBCC.TabIndex = 5
        Me.txtBCC.Text = ""
        '
        'lblCC
        '
        Me.lblCC.FdTranslate = True
        Me.lblCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCC.Location = New System.Drawing.Point(12, 48)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(192, 16)
        Me.lblCC.TabIndex = 2
        Me.lblCC.Text = "CC"
        Me.lblCC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBCC
        '
        Me.lblBCC.FdTranslate = True
        Me.lblBCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBCC.Location = New System.Drawing.Point(12, 96)
        Me.lblBCC.Name = "lblBCC"
        Me.lblBCC.Size = New System.Drawing.Size(192, 16)
        Me.lblBCC.TabIndex = 4
        Me.lblBCC.Text = "BCC"
        Me.lblBCC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLineaSeparazione
        '
        Me.lblLineaSeparazione.BackColor = System.Drawing.SystemColors.ControlText
        Me.lblLineaSeparazione.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLineaSeparazione.Location = New System.Drawing.Point(0, 166)
        Me.lblLineaSeparazione.Name = "lblLineaSeparazione"
        Me.lblLineaSeparazione.Size = New System.Drawing.Size(592, 2)
        Me.lblLineaSeparazione.TabIndex = 7
        '
        'grbIndagineSoggetti
        '
        Me.grbIndagineSoggetti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbIndagineSoggetti.Controls.Add(Me.btnClienti)
        Me.grbIndagineSoggetti.Controls.Add(Me.btnFornitori)
        Me.grbIndagineSoggetti.Controls.Add(Me.btnOutlook)
        Me.grbIndagineSoggetti.Location = New System.Drawing.Point(12, 8)
        Me.grbIndagineSoggetti.Name = "grbIndagineSoggetti"
        Me.grbIndagineSoggetti.Size = New System.Drawing.Size(568, 52)
        Me.grbIndagineSoggetti.TabIndex = 0
        Me.grbIndagineSoggetti.TabStop = False
        Me.grbIndagineSoggetti.Text = "Importazione indirizzi"
        '
        'btnClienti
        '
        Me.btnClienti.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnClienti.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnClienti.FdTranslate = True
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClienti.Location = New System.Drawing.Point(12, 20)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(176, 24)
        Me.btnClienti.TabIndex = 0
        Me.btnClienti.Text = "Clienti"
        '
        'btnFornitori
        '
        Me.btnFornitori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFornitori.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnFornitori.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnFornitori.FdTranslate = True
        Me.btnFornitori.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFornitori.Location = New System.Drawing.Point(196, 20)
        Me.btnFornitori.Name = "btnFornitori"
        Me.btnFornitori.Size = New System.Drawing.Size(176, 24)
        Me.btnFornitori.TabIndex = 1
        Me.btnFornitori.Text = "Fornitori"
        '
        'btnOutlook
        '
        Me.btnOutlook.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOutlook.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOutlook.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOutlook.FdTranslate = True
        Me.btnOutlook.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOutlook.Location = New System.Drawing.Point(380, 20)
        Me.btnOutlook.Name = "btnOutlook"
        Me.btnOutlook.Size = New System.Drawing.Size(176, 24)
        Me.btnOutlook.TabIndex = 2
        Me.btnOutlook.Text = "Outlook"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.txtCostanteIndirizzoMail)
        Me.pnlBottom.Controls.Add(Me.lblTesto)
        Me.pnlBottom.Controls.Add(Me.btnInserisciCostante)
        Me.pnlBottom.Controls.Add(Me.btnConferma)
        Me.pnlBottom.Controls.Add(Me.txtTesto)
        Me.pnlBottom.Controls.Add(Me.btnAnnulla)
        Me.pnlBottom.Controls.Add(Me.btnBrowse)
        Me.pnlBottom.Controls.Add(Me.txtOggetto)
        Me.pnlBottom.Controls.Add(Me.chkCancellaFileDopoInvio)
        Me.pnlBottom.Controls.Add(Me.txtNomeFile)
        Me.pnlBottom.Controls.Add(Me.txtDirectory)
        Me.pnlBottom.Controls.Add(Me.lblEstensione)
        Me.pnlBottom.Controls.Add(Me.lblNomeFile)
        Me.pnlBottom.Controls.Add(Me.lblOggetto)
        Me.pnlBottom.Controls.Add(Me.lblDirectory)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBottom.Location = New System.Drawing.Point(0, 236)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(592, 323)
        Me.pnlBottom.TabIndex = 2
        '
        'pnlIndagineSoggetti
        '
        Me.pnlIndagineSoggetti.Controls.Add(Me.grbIndagineSoggetti)
        Me.pnlIndagineSoggetti.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIndagineSoggetti.Location = New System.Drawing.Point(0, 0)
        Me.pnlIndagineSoggetti.Name = "pnlIndagineSoggetti"
        Me.pnlIndagineSoggetti.Size = New System.Drawing.Size(592, 68)
        Me.pnlIndagineSoggetti.TabIndex = 0
        '
        'txtCostanteIndirizzoMail
        '
        Me.txtCostanteIndirizzoMail.BackColor = System.Drawing.SystemColors.Control
        Me.txtCostanteIndirizzoMail.FdModified = False
        Me.txtCostanteIndirizzoMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostanteIndirizzoMail.Location = New System.Drawing.Point(320, 148)
        Me.txtCostanteIndirizzoMail.Name = "txtCostanteIndirizzoMail"
        Me.txtCostanteIndirizzoMail.ReadOnly = True
        Me.txtCostanteIndirizzoMail.Size = New System.Drawing.Size(80, 20)
        Me.txtCostanteIndirizzoMail.TabIndex = 14
        Me.txtCostanteIndirizzoMail.Text = "@indirizzoMail"
        Me.txtCostanteIndirizzoMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnInserisciCostante
        '
        Me.btnInserisciCostante.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnInserisciCostante.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInserisciCostante.FdTranslate = True
        Me.btnInserisciCostante.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInserisciCostante.Location = New System.Drawing.Point(412, 148)
        Me.btnInserisciCostante.Name = "btnInserisciCostante"
        Me.btnInserisciCostante.Size = New System.Drawing.Size(100, 20)
        Me.btnInserisciCostante.TabIndex = 15
        Me.btnInserisciCostante.Text = "Inserisci costante"
        '
        'InvioMailAllegatoForm
        '
        Me.AcceptButton = Me.btnConferma
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 559)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlIndirizzi)
        Me.Controls.Add(Me.pnlIndagineSoggetti)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 572)
        Me.Name = "InvioMailAllegatoForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invio mail da gestore predefinito"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pnlIndagineSoggetti, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.pnlIndirizzi, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIndirizzi.ResumeLayout(False)
        Me.grbIndagineSoggetti.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlIndagineSoggetti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
