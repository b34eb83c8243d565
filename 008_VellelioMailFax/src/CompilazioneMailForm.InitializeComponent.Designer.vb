Partial Public Class CompilazioneMailForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CompilazioneMailForm))
        Me.txtOggetto = New Vellelio.UI.FdTextBoxExt
        Me.lblOggetto = New Vellelio.UI.FdLabelExt
        Me.lblTesto = New Vellelio.UI.FdLabelExt
        Me.txtMailMittente = New Vellelio.UI.FdTextBoxExt
        Me.lblMittente = New Vellelio.UI.FdLabelExt
        Me.txtMailBox = New Vellelio.UI.FdTextBoxExt
        Me.lblMailBox = New Vellelio.UI.FdLabelExt
        Me.btnCercaFile = New System.Windows.Forms.Button
        Me.txtAllegato = New Vellelio.UI.FdTextBoxExt
        Me.txtMailPassword = New Vellelio.UI.FdTextBoxExt
        Me.lblSMTPPassword = New Vellelio.UI.FdLabelExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.btnAllega = New Vellelio.UI.FdButtonExt
        Me.txtTo = New Vellelio.UI.FdTextBoxExt
        Me.txtCc = New Vellelio.UI.FdTextBoxExt
        Me.lblCc = New Vellelio.UI.FdLabelExt
        Me.lblTo = New Vellelio.UI.FdLabelExt
        Me.txtBcc = New Vellelio.UI.FdTextBoxExt
        Me.lblBcc = New Vellelio.UI.FdLabelExt
        Me.btnInviaDirettamente = New Vellelio.UI.FdButtonExt
        Me.txtData = New Vellelio.UI.FdDateBoxExt
        Me.txtOra = New Vellelio.UI.FdTimeBoxExt
        Me.lblData = New Vellelio.UI.FdLabelExt
        Me.lblOra = New Vellelio.UI.FdLabelExt
        Me.chkSchedulaInvioMail = New Vellelio.UI.FdCheckBoxExt
        Me.btnCambiaForm = New Vellelio.UI.FdButtonExt
        Me.btnInviaInDifferita = New Vellelio.UI.FdButtonExt
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.lblRigaRossa = New Vellelio.UI.FdLabelExt
        Me.grbImpostazioneDestinatariEAllegati = New Vellelio.UI.FdGroupBoxExt
        Me.btnSceltaDestinatariEAllegatiDaExcel = New Vellelio.UI.FdButtonExt
        Me.grpSelezioneServer = New Vellelio.UI.FdGroupBoxExt
        Me.cmbServer = New System.Windows.Forms.ComboBox
        Me.grpInvioDiretto = New Vellelio.UI.FdGroupBoxExt
        Me.grpInvioInDifferita = New Vellelio.UI.FdGroupBoxExt
        Me.grpSchedulazione = New Vellelio.UI.FdGroupBoxExt
        Me.grpPopup = New Vellelio.UI.FdGroupBoxExt
        Me.lblPopupOggetto = New Vellelio.UI.FdLabelExt
        Me.lblPopupTitolo = New Vellelio.UI.FdLabelExt
        Me.lblPopupTesto = New Vellelio.UI.FdLabelExt
        Me.chkChiusuraManuale = New Vellelio.UI.FdCheckBoxExt
        Me.txtPopupOggetto = New Vellelio.UI.FdTextBoxExt
        Me.txtPopupTesto = New Vellelio.UI.FdTextBoxExt
        Me.cmbPopupColore = New System.Windows.Forms.ComboBox
        Me.txtPopupTitolo = New Vellelio.UI.FdTextBoxExt
        Me.chkVisualizzaPopup = New Vellelio.UI.FdCheckBoxExt
        Me.lblPopupColore = New Vellelio.UI.FdLabelExt
        Me.txtTesto = New Vellelio.UI.FdTextBoxExt
        Me.grbConfigurazione = New Vellelio.UI.FdGroupBoxExt
        Me.txtMailUtente = New Vellelio.UI.FdTextBoxExt
        Me.txtMailAutenticazioneTipo = New Vellelio.UI.FdTextBoxExt
        Me.txtMailServerNome = New Vellelio.UI.FdTextBoxExt
        Me.lblSMTPUtente = New Vellelio.UI.FdLabelExt
        Me.lblSMTPTipoAutenticazione = New Vellelio.UI.FdLabelExt
        Me.lblSMTPNomeServer = New Vellelio.UI.FdLabelExt
        Me.grbDestinatari = New Vellelio.UI.FdGroupBoxExt
        Me.grbEmail = New Vellelio.UI.FdGroupBoxExt
        Me.txtCostanteIndirizzoMail = New Vellelio.UI.FdTextBoxExt
        Me.btnCaricaTestoDaFile = New Vellelio.UI.FdButtonExt
        Me.lblTestoNota = New Vellelio.UI.FdLabelExt
        Me.btnInserisciCostante = New Vellelio.UI.FdButtonExt
        Me.chkCancellaSorgenteAllegati = New Vellelio.UI.FdCheckBoxExt
        Me.lsvAllegati = New System.Windows.Forms.ListView
        Me.grbAllegati = New Vellelio.UI.FdGroupBoxExt
        Me.grbAllegatiEDestinatariDaExcel = New Vellelio.UI.FdGroupBoxExt
        Me.lsvAllegatiEDestinatariDaExcel = New System.Windows.Forms.ListView
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.splSeparatoreOrizzontale = New System.Windows.Forms.Splitter
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.grbImpostazioneDestinatariEAllegati.SuspendLayout()
        Me.grpSelezioneServer.SuspendLayout()
        Me.grpInvioDiretto.SuspendLayout()
        Me.grpInvioInDifferita.SuspendLayout()
        Me.grpSchedulazione.SuspendLayout()
        Me.grpPopup.SuspendLayout()
        Me.grbConfigurazione.SuspendLayout()
        Me.grbDestinatari.SuspendLayout()
        Me.grbEmail.SuspendLayout()
        Me.grbAllegati.SuspendLayout()
        Me.grbAllegatiEDestinatariDaExcel.SuspendLayout()
        Me.pnlMain.SuspendLayout()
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
        'txtOggetto
        '
        Me.txtOggetto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOggetto.FdModified = False
        Me.txtOggetto.Location = New System.Drawing.Point(60, 20)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(620, 20)
        Me.txtOggetto.TabIndex = 1
        Me.txtOggetto.Text = ""
        '
        'lblOggetto
        '
        Me.lblOggetto.FdTranslate = True
        Me.lblOggetto.Location = New System.Drawing.Point(8, 20)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(48, 16)
        Me.lblOggetto.TabIndex = 0
        Me.lblOggetto.Text = "Oggetto"
        Me.lblOggetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTesto
        '
        Me.lblTesto.FdTranslate = True
        Me.lblTesto.Location = New System.Drawing.Point(8, 48)
        Me.lblTesto.Name = "lblTesto"
        Me.lblTesto.Size = New System.Drawing.Size(48, 13)
        Me.lblTesto.TabIndex = 2
        Me.lblTesto.Text = "Testo"
        Me.lblTesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMailMittente
        '
        Me.txtMailMittente.FdModified = False
        Me.txtMailMittente.Location = New System.Drawing.Point(116, 40)
        Me.txtMailMittente.Name = "txtMailMittente"
        Me.txtMailMittente.Size = New System.Drawing.Size(236, 20)
        Me.txtMailMittente.TabIndex = 5
        Me.txtMailMittente.Text = ""
        '
        'lblMittente
        '
        Me.lblMittente.FdTranslate = True
        Me.lblMittente.Location = New System.Drawing.Point(8, 40)
        Me.lblMittente.Name = "lblMittente"
        Me.lblMittente.Size = New System.Drawing.Size(104, 20)
        Me.lblMittente.TabIndex = 4
        Me.lblMittente.Text = "Mittente"
        Me.lblMittente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMailBox
        '
        Me.txtMailBox.FdModified = False
        Me.txtMailBox.Location = New System.Drawing.Point(444, 64)
        Me.txtMailBox.Name = "txtMailBox"
        Me.txtMailBox.Size = New System.Drawing.Size(236, 20)
        Me.txtMailBox.TabIndex = 11
        Me.txtMailBox.Text = ""
        '
        'lblMailBox
        '
        Me.lblMailBox.FdTranslate = True
        Me.lblMailBox.Location = New System.Drawing.Point(384, 64)
        Me.lblMailBox.Name = "lblMailBox"
        Me.lblMailBox.Size = New System.Drawing.Size(56, 20)
        Me.lblMailBox.TabIndex = 10
        Me.lblMailBox.Text = "Mailbox"
        Me.lblMailBox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCercaFile
        '
        Me.btnCercaFile.Image = CType(resources.GetObject("btnCercaFile.Image"), System.Drawing.Image)
        Me.btnCercaFile.Location = New System.Drawing.Point(8, 20)
        Me.btnCercaFile.Name = "btnCercaFile"
        Me.btnCercaFile.Size = New System.Drawing.Size(32, 20)
        Me.btnCercaFile.TabIndex = 5
        '
        'txtAllegato
        '
        Me.txtAllegato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAllegato.FdModified = False
        Me.txtAllegato.Location = New System.Drawing.Point(40, 20)
        Me.txtAllegato.Name = "txtAllegato"
        Me.txtAllegato.Size = New System.Drawing.Size(96, 20)
        Me.txtAllegato.TabIndex = 6
        Me.txtAllegato.Text = ""
        '
        'txtMailPassword
        '
        Me.txtMailPassword.FdModified = False
        Me.txtMailPassword.Location = New System.Drawing.Point(444, 40)
        Me.txtMailPassword.Name = "txtMailPassword"
        Me.txtMailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMailPassword.Size = New System.Drawing.Size(236, 20)
        Me.txtMailPassword.TabIndex = 7
        Me.txtMailPassword.Text = ""
        '
        'lblSMTPPassword
        '
        Me.lblSMTPPassword.FdTranslate = True
        Me.lblSMTPPassword.Location = New System.Drawing.Point(384, 40)
        Me.lblSMTPPassword.Name = "lblSMTPPassword"
        Me.lblSMTPPassword.Size = New System.Drawing.Size(56, 20)
        Me.lblSMTPPassword.TabIndex = 6
        Me.lblSMTPPassword.Text = "Password"
        Me.lblSMTPPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(20, 660)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(284, 44)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnAllega
        '
        Me.btnAllega.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAllega.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAllega.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAllega.FdTranslate = True
        Me.btnAllega.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAllega.Location = New System.Drawing.Point(276, 20)
        Me.btnAllega.Name = "btnAllega"
        Me.btnAllega.Size = New System.Drawing.Size(75, 20)
        Me.btnAllega.TabIndex = 8
        Me.btnAllega.Text = "Allega"
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTo.FdModified = False
        Me.txtTo.Location = New System.Drawing.Point(60, 20)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        Me.txtTo.Size = New System.Drawing.Size(620, 20)
        Me.txtTo.TabIndex = 1
        Me.txtTo.Text = ""
        '
        'txtCc
        '
        Me.txtCc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCc.BackColor = System.Drawing.SystemColors.Control
        Me.txtCc.FdModified = False
        Me.txtCc.Location = New System.Drawing.Point(60, 44)
        Me.txtCc.Name = "txtCc"
        Me.txtCc.ReadOnly = True
        Me.txtCc.Size = New System.Drawing.Size(620, 20)
        Me.txtCc.TabIndex = 3
        Me.txtCc.Text = ""
        '
        'lblCc
        '
        Me.lblCc.FdTranslate = True
        Me.lblCc.Location = New System.Drawing.Point(8, 44)
        Me.lblCc.Name = "lblCc"
        Me.lblCc.Size = New System.Drawing.Size(48, 20)
        Me.lblCc.TabIndex = 2
        Me.lblCc.Text = "Cc"
        Me.lblCc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.FdTranslate = True
        Me.lblTo.Location = New System.Drawing.Point(8, 20)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(48, 20)
        Me.lblTo.TabIndex = 0
        Me.lblTo.Text = "To"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBcc
        '
        Me.txtBcc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBcc.BackColor = System.Drawing.SystemColors.Control
        Me.txtBcc.FdModified = False
        Me.txtBcc.Location = New System.Drawing.Point(60, 68)
        Me.txtBcc.Name = "txtBcc"
        Me.txtBcc.ReadOnly = True
        Me.txtBcc.Size = New System.Drawing.Size(620, 20)
        Me.txtBcc.TabIndex = 5
        Me.txtBcc.Text = ""
        '
        'lblBcc
        '
        Me.lblBcc.FdTranslate = True
        Me.lblBcc.Location = New System.Drawing.Point(8, 68)
        Me.lblBcc.Name = "lblBcc"
        Me.lblBcc.Size = New System.Drawing.Size(48, 20)
        Me.lblBcc.TabIndex = 4
        Me.lblBcc.Text = "Bcc"
        Me.lblBcc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnInviaDirettamente
        '
        Me.btnInviaDirettamente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaDirettamente.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnInviaDirettamente.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInviaDirettamente.FdTranslate = True
        Me.btnInviaDirettamente.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInviaDirettamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaDirettamente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaDirettamente.Location = New System.Drawing.Point(8, 24)
        Me.btnInviaDirettamente.Name = "btnInviaDirettamente"
        Me.btnInviaDirettamente.Size = New System.Drawing.Size(284, 44)
        Me.btnInviaDirettamente.TabIndex = 0
        Me.btnInviaDirettamente.Text = "Invia da questa postazione"
        '
        'txtData
        '
        Me.txtData.Enabled = False
        Me.txtData.FdDescrizione = ""
        Me.txtData.FdMaxLengthManualSet = False
        Me.txtData.FdModified = False
        Me.txtData.FdValue = New Date(CType(0, Long))
        Me.txtData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.Location = New System.Drawing.Point(48, 56)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(84, 20)
        Me.txtData.TabIndex = 2
        Me.txtData.Text = ""
        Me.txtData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOra
        '
        Me.txtOra.Enabled = False
        Me.txtOra.FdDescrizione = ""
        Me.txtOra.FdMaxLengthManualSet = False
        Me.txtOra.FdModified = False
        Me.txtOra.FdValue = New Date(CType(0, Long))
        Me.txtOra.FdVisualizeSeconds = True
        Me.txtOra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOra.Location = New System.Drawing.Point(188, 56)
        Me.txtOra.Name = "txtOra"
        Me.txtOra.Size = New System.Drawing.Size(84, 20)
        Me.txtOra.TabIndex = 4
        Me.txtOra.Text = ""
        Me.txtOra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblData
        '
        Me.lblData.Enabled = False
        Me.lblData.FdTranslate = True
        Me.lblData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.Location = New System.Drawing.Point(12, 56)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(32, 20)
        Me.lblData.TabIndex = 1
        Me.lblData.Text = "Data"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOra
        '
        Me.lblOra.Enabled = False
        Me.lblOra.FdTranslate = True
        Me.lblOra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOra.Location = New System.Drawing.Point(160, 56)
        Me.lblOra.Name = "lblOra"
        Me.lblOra.Size = New System.Drawing.Size(24, 20)
        Me.lblOra.TabIndex = 3
        Me.lblOra.Text = "Ora"
        Me.lblOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSchedulaInvioMail
        '
        Me.chkSchedulaInvioMail.FdTranslate = True
        Me.chkSchedulaInvioMail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSchedulaInvioMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSchedulaInvioMail.Location = New System.Drawing.Point(12, 24)
        Me.chkSchedulaInvioMail.Name = "chkSchedulaInvioMail"
        Me.chkSchedulaInvioMail.Size = New System.Drawing.Size(144, 24)
        Me.chkSchedulaInvioMail.TabIndex = 0
        Me.chkSchedulaInvioMail.Text = "Schedula l'invio della mail"
        '
        'btnCambiaForm
        '
        Me.btnCambiaForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCambiaForm.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCambiaForm.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaForm.FdTranslate = True
        Me.btnCambiaForm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambiaForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiaForm.Location = New System.Drawing.Point(8, 80)
        Me.btnCambiaForm.Name = "btnCambiaForm"
        Me.btnCambiaForm.Size = New System.Drawing.Size(284, 44)
        Me.btnCambiaForm.TabIndex = 3
        Me.btnCambiaForm.Text = "Scelta dei destinatari"
        '
        'btnInviaInDifferita
        '
        Me.btnInviaInDifferita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaInDifferita.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnInviaInDifferita.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInviaInDifferita.FdTranslate = True
        Me.btnInviaInDifferita.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInviaInDifferita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaInDifferita.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaInDifferita.Location = New System.Drawing.Point(8, 288)
        Me.btnInviaInDifferita.Name = "btnInviaInDifferita"
        Me.btnInviaInDifferita.Size = New System.Drawing.Size(284, 44)
        Me.btnInviaInDifferita.TabIndex = 1
        Me.btnInviaInDifferita.Text = "Invia in differita tramite server"
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.lblRigaRossa)
        Me.pnlRight.Controls.Add(Me.grbImpostazioneDestinatariEAllegati)
        Me.pnlRight.Controls.Add(Me.grpSelezioneServer)
        Me.pnlRight.Controls.Add(Me.grpInvioDiretto)
        Me.pnlRight.Controls.Add(Me.grpInvioInDifferita)
        Me.pnlRight.Controls.Add(Me.btnChiudi)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(696, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(320, 717)
        Me.pnlRight.TabIndex = 4
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRigaRossa.FdTranslate = True
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(2, 717)
        Me.lblRigaRossa.TabIndex = 7
        Me.lblRigaRossa.Text = "FdLabelExt1"
        Me.lblRigaRossa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbImpostazioneDestinatariEAllegati
        '
        Me.grbImpostazioneDestinatariEAllegati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbImpostazioneDestinatariEAllegati.Controls.Add(Me.btnCambiaForm)
        Me.grbImpostazioneDestinatariEAllegati.Controls.Add(Me.btnSceltaDestinatariEAllegatiDaExcel)
        Me.grbImpostazioneDestinatariEAllegati.FdTranslate = True
        Me.grbImpostazioneDestinatariEAllegati.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbImpostazioneDestinatariEAllegati.Location = New System.Drawing.Point(12, 516)
        Me.grbImpostazioneDestinatariEAllegati.Name = "grbImpostazioneDestinatariEAllegati"
        Me.grbImpostazioneDestinatariEAllegati.Size = New System.Drawing.Size(300, 132)
        Me.grbImpostazioneDestinatariEAllegati.TabIndex = 6
        Me.grbImpostazioneDestinatariEAllegati.TabStop = False
        Me.grbImpostazioneDestinatariEAllegati.Text = "Impostazione destinatari e allegati"
        '
        'btnSceltaDestinatariEAllegatiDaExcel
        '
        Me.btnSceltaDestinatariEAllegatiDaExcel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSceltaDestinatariEAllegatiDaExcel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSceltaDestinatariEAllegatiDaExcel.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSceltaDestinatariEAllegatiDaExcel.FdTranslate = True
        Me.btnSceltaDestinatariEAllegatiDaExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSceltaDestinatariEAllegatiDaExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSceltaDestinatariEAllegatiDaExcel.Location = New System.Drawing.Point(8, 24)
        Me.btnSceltaDestinatariEAllegatiDaExcel.Name = "btnSceltaDestinatariEAllegatiDaExcel"
        Me.btnSceltaDestinatariEAllegatiDaExcel.Size = New System.Drawing.Size(284, 44)
        Me.btnSceltaDestinatariEAllegatiDaExcel.TabIndex = 3
        Me.btnSceltaDestinatariEAllegatiDaExcel.Text = "  Importazione di destinatari e allegati          da foglio Excel "
        '
        'grpSelezioneServer
        '
        Me.grpSelezioneServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSelezioneServer.Controls.Add(Me.cmbServer)
        Me.grpSelezioneServer.FdTranslate = True
        Me.grpSelezioneServer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSelezioneServer.Location = New System.Drawing.Point(12, 8)
        Me.grpSelezioneServer.Name = "grpSelezioneServer"
        Me.grpSelezioneServer.Size = New System.Drawing.Size(300, 56)
        Me.grpSelezioneServer.TabIndex = 0
        Me.grpSelezioneServer.TabStop = False
        Me.grpSelezioneServer.Text = "Selezione impostazioni di invio"
        '
        'cmbServer
        '
        Me.cmbServer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbServer.Location = New System.Drawing.Point(8, 24)
        Me.cmbServer.Name = "cmbServer"
        Me.cmbServer.Size = New System.Drawing.Size(280, 21)
        Me.cmbServer.TabIndex = 0
        '
        'grpInvioDiretto
        '
        Me.grpInvioDiretto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInvioDiretto.Controls.Add(Me.btnInviaDirettamente)
        Me.grpInvioDiretto.FdTranslate = True
        Me.grpInvioDiretto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInvioDiretto.Location = New System.Drawing.Point(12, 428)
        Me.grpInvioDiretto.Name = "grpInvioDiretto"
        Me.grpInvioDiretto.Size = New System.Drawing.Size(300, 76)
        Me.grpInvioDiretto.TabIndex = 2
        Me.grpInvioDiretto.TabStop = False
        Me.grpInvioDiretto.Text = "Invio diretto"
        '
        'grpInvioInDifferita
        '
        Me.grpInvioInDifferita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInvioInDifferita.Controls.Add(Me.grpSchedulazione)
        Me.grpInvioInDifferita.Controls.Add(Me.grpPopup)
        Me.grpInvioInDifferita.Controls.Add(Me.btnInviaInDifferita)
        Me.grpInvioInDifferita.FdTranslate = True
        Me.grpInvioInDifferita.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInvioInDifferita.Location = New System.Drawing.Point(12, 76)
        Me.grpInvioInDifferita.Name = "grpInvioInDifferita"
        Me.grpInvioInDifferita.Size = New System.Drawing.Size(300, 340)
        Me.grpInvioInDifferita.TabIndex = 1
        Me.grpInvioInDifferita.TabStop = False
        Me.grpInvioInDifferita.Text = "Invio in differita"
        '
        'grpSchedulazione
        '
        Me.grpSchedulazione.Controls.Add(Me.txtOra)
        Me.grpSchedulazione.Controls.Add(Me.lblData)
        Me.grpSchedulazione.Controls.Add(Me.lblOra)
        Me.grpSchedulazione.Controls.Add(Me.chkSchedulaInvioMail)
        Me.grpSchedulazione.Controls.Add(Me.txtData)
        Me.grpSchedulazione.FdTranslate = True
        Me.grpSchedulazione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSchedulazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSchedulazione.Location = New System.Drawing.Point(8, 20)
        Me.grpSchedulazione.Name = "grpSchedulazione"
        Me.grpSchedulazione.Size = New System.Drawing.Size(280, 88)
        Me.grpSchedulazione.TabIndex = 2
        Me.grpSchedulazione.TabStop = False
        Me.grpSchedulazione.Text = "Schedulazione     "
        '
        'grpPopup
        '
        Me.grpPopup.Controls.Add(Me.lblPopupOggetto)
        Me.grpPopup.Controls.Add(Me.lblPopupTitolo)
        Me.grpPopup.Controls.Add(Me.lblPopupTesto)
        Me.grpPopup.Controls.Add(Me.chkChiusuraManuale)
        Me.grpPopup.Controls.Add(Me.txtPopupOggetto)
        Me.grpPopup.Controls.Add(Me.txtPopupTesto)
        Me.grpPopup.Controls.Add(Me.cmbPopupColore)
        Me.grpPopup.Controls.Add(Me.txtPopupTitolo)
        Me.grpPopup.Controls.Add(Me.chkVisualizzaPopup)
        Me.grpPopup.Controls.Add(Me.lblPopupColore)
        Me.grpPopup.FdTranslate = True
        Me.grpPopup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPopup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPopup.Location = New System.Drawing.Point(8, 116)
        Me.grpPopup.Name = "grpPopup"
        Me.grpPopup.Size = New System.Drawing.Size(280, 164)
        Me.grpPopup.TabIndex = 0
        Me.grpPopup.TabStop = False
        Me.grpPopup.Text = "Popup "
        '
        'lblPopupOggetto
        '
        Me.lblPopupOggetto.Enabled = False
        Me.lblPopupOggetto.FdTranslate = True
        Me.lblPopupOggetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopupOggetto.Location = New System.Drawing.Point(12, 80)
        Me.lblPopupOggetto.Name = "lblPopupOggetto"
        Me.lblPopupOggetto.Size = New System.Drawing.Size(48, 20)
        Me.lblPopupOggetto.TabIndex = 3
        Me.lblPopupOggetto.Text = "Oggetto"
        Me.lblPopupOggetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPopupTitolo
        '
        Me.lblPopupTitolo.Enabled = False
        Me.lblPopupTitolo.FdTranslate = True
        Me.lblPopupTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopupTitolo.Location = New System.Drawing.Point(12, 56)
        Me.lblPopupTitolo.Name = "lblPopupTitolo"
        Me.lblPopupTitolo.Size = New System.Drawing.Size(48, 20)
        Me.lblPopupTitolo.TabIndex = 1
        Me.lblPopupTitolo.Text = "Titolo"
        Me.lblPopupTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPopupTesto
        '
        Me.lblPopupTesto.Enabled = False
        Me.lblPopupTesto.FdTranslate = True
        Me.lblPopupTesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopupTesto.Location = New System.Drawing.Point(12, 104)
        Me.lblPopupTesto.Name = "lblPopupTesto"
        Me.lblPopupTesto.Size = New System.Drawing.Size(48, 20)
        Me.lblPopupTesto.TabIndex = 5
        Me.lblPopupTesto.Text = "Testo"
        Me.lblPopupTesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkChiusuraManuale
        '
        Me.chkChiusuraManuale.Enabled = False
        Me.chkChiusuraManuale.FdTranslate = True
        Me.chkChiusuraManuale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkChiusuraManuale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChiusuraManuale.Location = New System.Drawing.Point(168, 128)
        Me.chkChiusuraManuale.Name = "chkChiusuraManuale"
        Me.chkChiusuraManuale.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkChiusuraManuale.TabIndex = 9
        Me.chkChiusuraManuale.Text = "Chiusura manuale"
        '
        'txtPopupOggetto
        '
        Me.txtPopupOggetto.Enabled = False
        Me.txtPopupOggetto.FdModified = False
        Me.txtPopupOggetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPopupOggetto.Location = New System.Drawing.Point(60, 80)
        Me.txtPopupOggetto.Name = "txtPopupOggetto"
        Me.txtPopupOggetto.Size = New System.Drawing.Size(212, 20)
        Me.txtPopupOggetto.TabIndex = 4
        Me.txtPopupOggetto.Text = ""
        '
        'txtPopupTesto
        '
        Me.txtPopupTesto.Enabled = False
        Me.txtPopupTesto.FdModified = False
        Me.txtPopupTesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPopupTesto.Location = New System.Drawing.Point(60, 104)
        Me.txtPopupTesto.Name = "txtPopupTesto"
        Me.txtPopupTesto.Size = New System.Drawing.Size(212, 20)
        Me.txtPopupTesto.TabIndex = 6
        Me.txtPopupTesto.Text = ""
        '
        'cmbPopupColore
        '
        Me.cmbPopupColore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPopupColore.Enabled = False
        Me.cmbPopupColore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPopupColore.Location = New System.Drawing.Point(60, 128)
        Me.cmbPopupColore.Name = "cmbPopupColore"
        Me.cmbPopupColore.Size = New System.Drawing.Size(100, 21)
        Me.cmbPopupColore.TabIndex = 8
        '
        'txtPopupTitolo
        '
        Me.txtPopupTitolo.Enabled = False
        Me.txtPopupTitolo.FdModified = False
        Me.txtPopupTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPopupTitolo.Location = New System.Drawing.Point(60, 56)
        Me.txtPopupTitolo.Name = "txtPopupTitolo"
        Me.txtPopupTitolo.Size = New System.Drawing.Size(212, 20)
        Me.txtPopupTitolo.TabIndex = 2
        Me.txtPopupTitolo.Text = ""
        '
        'chkVisualizzaPopup
        '
        Me.chkVisualizzaPopup.FdTranslate = True
        Me.chkVisualizzaPopup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVisualizzaPopup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVisualizzaPopup.Location = New System.Drawing.Point(12, 24)
        Me.chkVisualizzaPopup.Name = "chkVisualizzaPopup"
        Me.chkVisualizzaPopup.Size = New System.Drawing.Size(160, 24)
        Me.chkVisualizzaPopup.TabIndex = 0
        Me.chkVisualizzaPopup.Text = "Visualizza popup di invio"
        '
        'lblPopupColore
        '
        Me.lblPopupColore.Enabled = False
        Me.lblPopupColore.FdTranslate = True
        Me.lblPopupColore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopupColore.Location = New System.Drawing.Point(12, 128)
        Me.lblPopupColore.Name = "lblPopupColore"
        Me.lblPopupColore.Size = New System.Drawing.Size(48, 20)
        Me.lblPopupColore.TabIndex = 7
        Me.lblPopupColore.Text = "Colore"
        Me.lblPopupColore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTesto
        '
        Me.txtTesto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTesto.FdDescrizioniRichtextRicercaAbilitata = True
        Me.txtTesto.FdModified = False
        Me.txtTesto.FdNomeTabellaDescrizioniUtilizzoDatabase = "VellelioCommerce"
        Me.txtTesto.Location = New System.Drawing.Point(60, 68)
        Me.txtTesto.Multiline = True
        Me.txtTesto.Name = "txtTesto"
        Me.txtTesto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTesto.Size = New System.Drawing.Size(620, 140)
        Me.txtTesto.TabIndex = 3
        Me.txtTesto.Text = ""
        '
        'grbConfigurazione
        '
        Me.grbConfigurazione.Controls.Add(Me.txtMailUtente)
        Me.grbConfigurazione.Controls.Add(Me.txtMailAutenticazioneTipo)
        Me.grbConfigurazione.Controls.Add(Me.txtMailServerNome)
        Me.grbConfigurazione.Controls.Add(Me.txtMailPassword)
        Me.grbConfigurazione.Controls.Add(Me.txtMailBox)
        Me.grbConfigurazione.Controls.Add(Me.txtMailMittente)
        Me.grbConfigurazione.Controls.Add(Me.lblSMTPUtente)
        Me.grbConfigurazione.Controls.Add(Me.lblSMTPTipoAutenticazione)
        Me.grbConfigurazione.Controls.Add(Me.lblSMTPNomeServer)
        Me.grbConfigurazione.Controls.Add(Me.lblMailBox)
        Me.grbConfigurazione.Controls.Add(Me.lblSMTPPassword)
        Me.grbConfigurazione.Controls.Add(Me.lblMittente)
        Me.grbConfigurazione.FdTranslate = True
        Me.grbConfigurazione.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbConfigurazione.Location = New System.Drawing.Point(4, 4)
        Me.grbConfigurazione.Name = "grbConfigurazione"
        Me.grbConfigurazione.Size = New System.Drawing.Size(688, 92)
        Me.grbConfigurazione.TabIndex = 0
        Me.grbConfigurazione.TabStop = False
        Me.grbConfigurazione.Text = "Impostazioni"
        '
        'txtMailUtente
        '
        Me.txtMailUtente.FdModified = False
        Me.txtMailUtente.Location = New System.Drawing.Point(444, 16)
        Me.txtMailUtente.Name = "txtMailUtente"
        Me.txtMailUtente.Size = New System.Drawing.Size(236, 20)
        Me.txtMailUtente.TabIndex = 3
        Me.txtMailUtente.Text = ""
        '
        'txtMailAutenticazioneTipo
        '
        Me.txtMailAutenticazioneTipo.FdModified = False
        Me.txtMailAutenticazioneTipo.Location = New System.Drawing.Point(116, 64)
        Me.txtMailAutenticazioneTipo.Name = "txtMailAutenticazioneTipo"
        Me.txtMailAutenticazioneTipo.Size = New System.Drawing.Size(236, 20)
        Me.txtMailAutenticazioneTipo.TabIndex = 9
        Me.txtMailAutenticazioneTipo.Text = ""
        '
        'txtMailServerNome
        '
        Me.txtMailServerNome.FdModified = False
        Me.txtMailServerNome.Location = New System.Drawing.Point(116, 16)
        Me.txtMailServerNome.Name = "txtMailServerNome"
        Me.txtMailServerNome.Size = New System.Drawing.Size(236, 20)
        Me.txtMailServerNome.TabIndex = 1
        Me.txtMailServerNome.Text = ""
        '
        'lblSMTPUtente
        '
        Me.lblSMTPUtente.FdTranslate = True
        Me.lblSMTPUtente.Location = New System.Drawing.Point(384, 16)
        Me.lblSMTPUtente.Name = "lblSMTPUtente"
        Me.lblSMTPUtente.Size = New System.Drawing.Size(56, 20)
        Me.lblSMTPUtente.TabIndex = 2
        Me.lblSMTPUtente.Text = "Utente"
        Me.lblSMTPUtente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSMTPTipoAutenticazione
        '
        Me.lblSMTPTipoAutenticazione.FdTranslate = True
        Me.lblSMTPTipoAutenticazione.Location = New System.Drawing.Point(8, 64)
        Me.lblSMTPTipoAutenticazione.Name = "lblSMTPTipoAutenticazione"
        Me.lblSMTPTipoAutenticazione.Size = New System.Drawing.Size(104, 20)
        Me.lblSMTPTipoAutenticazione.TabIndex = 8
        Me.lblSMTPTipoAutenticazione.Text = "Tipo autenticazione"
        Me.lblSMTPTipoAutenticazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSMTPNomeServer
        '
        Me.lblSMTPNomeServer.FdTranslate = True
        Me.lblSMTPNomeServer.Location = New System.Drawing.Point(8, 16)
        Me.lblSMTPNomeServer.Name = "lblSMTPNomeServer"
        Me.lblSMTPNomeServer.Size = New System.Drawing.Size(104, 20)
        Me.lblSMTPNomeServer.TabIndex = 0
        Me.lblSMTPNomeServer.Text = "Nome server MAIL"
        Me.lblSMTPNomeServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbDestinatari
        '
        Me.grbDestinatari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDestinatari.Controls.Add(Me.txtBcc)
        Me.grbDestinatari.Controls.Add(Me.txtTo)
        Me.grbDestinatari.Controls.Add(Me.txtCc)
        Me.grbDestinatari.Controls.Add(Me.lblTo)
        Me.grbDestinatari.Controls.Add(Me.lblBcc)
        Me.grbDestinatari.Controls.Add(Me.lblCc)
        Me.grbDestinatari.FdTranslate = True
        Me.grbDestinatari.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbDestinatari.Location = New System.Drawing.Point(4, 100)
        Me.grbDestinatari.Name = "grbDestinatari"
        Me.grbDestinatari.Size = New System.Drawing.Size(688, 96)
        Me.grbDestinatari.TabIndex = 1
        Me.grbDestinatari.TabStop = False
        Me.grbDestinatari.Text = "Destinatari"
        '
        'grbEmail
        '
        Me.grbEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbEmail.Controls.Add(Me.txtCostanteIndirizzoMail)
        Me.grbEmail.Controls.Add(Me.lblOggetto)
        Me.grbEmail.Controls.Add(Me.txtOggetto)
        Me.grbEmail.Controls.Add(Me.txtTesto)
        Me.grbEmail.Controls.Add(Me.lblTesto)
        Me.grbEmail.Controls.Add(Me.btnCaricaTestoDaFile)
        Me.grbEmail.Controls.Add(Me.lblTestoNota)
        Me.grbEmail.Controls.Add(Me.btnInserisciCostante)
        Me.grbEmail.FdTranslate = True
        Me.grbEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbEmail.Location = New System.Drawing.Point(4, 200)
        Me.grbEmail.Name = "grbEmail"
        Me.grbEmail.Size = New System.Drawing.Size(688, 216)
        Me.grbEmail.TabIndex = 3
        Me.grbEmail.TabStop = False
        Me.grbEmail.Text = "Email"
        '
        'txtCostanteIndirizzoMail
        '
        Me.txtCostanteIndirizzoMail.BackColor = System.Drawing.SystemColors.Control
        Me.txtCostanteIndirizzoMail.FdModified = False
        Me.txtCostanteIndirizzoMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostanteIndirizzoMail.Location = New System.Drawing.Point(332, 44)
        Me.txtCostanteIndirizzoMail.Name = "txtCostanteIndirizzoMail"
        Me.txtCostanteIndirizzoMail.ReadOnly = True
        Me.txtCostanteIndirizzoMail.Size = New System.Drawing.Size(80, 20)
        Me.txtCostanteIndirizzoMail.TabIndex = 6
        Me.txtCostanteIndirizzoMail.Text = IndirizzoMailGenerico
        Me.txtCostanteIndirizzoMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCaricaTestoDaFile
        '
        Me.btnCaricaTestoDaFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCaricaTestoDaFile.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCaricaTestoDaFile.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCaricaTestoDaFile.FdTranslate = True
        Me.btnCaricaTestoDaFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCaricaTestoDaFile.Location = New System.Drawing.Point(605, 44)
        Me.btnCaricaTestoDaFile.Name = "btnCaricaTestoDaFile"
        Me.btnCaricaTestoDaFile.Size = New System.Drawing.Size(75, 20)
        Me.btnCaricaTestoDaFile.TabIndex = 8
        Me.btnCaricaTestoDaFile.Text = "Importa testo"
        '
        'lblTestoNota
        '
        Me.lblTestoNota.FdTranslate = True
        Me.lblTestoNota.Location = New System.Drawing.Point(60, 48)
        Me.lblTestoNota.Name = "lblTestoNota"
        Me.lblTestoNota.Size = New System.Drawing.Size(280, 13)
        Me.lblTestoNota.TabIndex = 2
        Me.lblTestoNota.Text = "Per inserire i destinatari nel testo utilizzare la costante:"
        Me.lblTestoNota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnInserisciCostante
        '
        Me.btnInserisciCostante.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnInserisciCostante.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInserisciCostante.FdTranslate = True
        Me.btnInserisciCostante.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInserisciCostante.Location = New System.Drawing.Point(424, 44)
        Me.btnInserisciCostante.Name = "btnInserisciCostante"
        Me.btnInserisciCostante.Size = New System.Drawing.Size(100, 20)
        Me.btnInserisciCostante.TabIndex = 8
        Me.btnInserisciCostante.Text = "Inserisci costante"
        '
        'chkCancellaSorgenteAllegati
        '
        Me.chkCancellaSorgenteAllegati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCancellaSorgenteAllegati.FdTranslate = True
        Me.chkCancellaSorgenteAllegati.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCancellaSorgenteAllegati.Location = New System.Drawing.Point(140, 20)
        Me.chkCancellaSorgenteAllegati.Name = "chkCancellaSorgenteAllegati"
        Me.chkCancellaSorgenteAllegati.Size = New System.Drawing.Size(132, 20)
        Me.chkCancellaSorgenteAllegati.TabIndex = 7
        Me.chkCancellaSorgenteAllegati.Text = "Cancella il file sorgente"
        '
        'lsvAllegati
        '
        Me.lsvAllegati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvAllegati.CheckBoxes = True
        Me.lsvAllegati.FullRowSelect = True
        Me.lsvAllegati.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvAllegati.Location = New System.Drawing.Point(8, 44)
        Me.lsvAllegati.Name = "lsvAllegati"
        Me.lsvAllegati.Size = New System.Drawing.Size(344, 228)
        Me.lsvAllegati.TabIndex = 9
        Me.lsvAllegati.View = System.Windows.Forms.View.Details
        '
        'grbAllegati
        '
        Me.grbAllegati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAllegati.Controls.Add(Me.btnCercaFile)
        Me.grbAllegati.Controls.Add(Me.txtAllegato)
        Me.grbAllegati.Controls.Add(Me.btnAllega)
        Me.grbAllegati.Controls.Add(Me.chkCancellaSorgenteAllegati)
        Me.grbAllegati.Controls.Add(Me.lsvAllegati)
        Me.grbAllegati.FdTranslate = True
        Me.grbAllegati.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAllegati.Location = New System.Drawing.Point(4, 8)
        Me.grbAllegati.Name = "grbAllegati"
        Me.grbAllegati.Size = New System.Drawing.Size(360, 280)
        Me.grbAllegati.TabIndex = 5
        Me.grbAllegati.TabStop = False
        Me.grbAllegati.Text = "Allegati"
        '
        'grbAllegatiEDestinatariDaExcel
        '
        Me.grbAllegatiEDestinatariDaExcel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAllegatiEDestinatariDaExcel.Controls.Add(Me.lsvAllegatiEDestinatariDaExcel)
        Me.grbAllegatiEDestinatariDaExcel.FdTranslate = True
        Me.grbAllegatiEDestinatariDaExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAllegatiEDestinatariDaExcel.Location = New System.Drawing.Point(368, 8)
        Me.grbAllegatiEDestinatariDaExcel.Name = "grbAllegatiEDestinatariDaExcel"
        Me.grbAllegatiEDestinatariDaExcel.Size = New System.Drawing.Size(324, 280)
        Me.grbAllegatiEDestinatariDaExcel.TabIndex = 5
        Me.grbAllegatiEDestinatariDaExcel.TabStop = False
        Me.grbAllegatiEDestinatariDaExcel.Text = "Destinatari e allegati da Excel"
        '
        'lsvAllegatiEDestinatariDaExcel
        '
        Me.lsvAllegatiEDestinatariDaExcel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvAllegatiEDestinatariDaExcel.FullRowSelect = True
        Me.lsvAllegatiEDestinatariDaExcel.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvAllegatiEDestinatariDaExcel.Location = New System.Drawing.Point(8, 20)
        Me.lsvAllegatiEDestinatariDaExcel.Name = "lsvAllegatiEDestinatariDaExcel"
        Me.lsvAllegatiEDestinatariDaExcel.Size = New System.Drawing.Size(308, 252)
        Me.lsvAllegatiEDestinatariDaExcel.TabIndex = 9
        Me.lsvAllegatiEDestinatariDaExcel.View = System.Windows.Forms.View.Details
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.grbEmail)
        Me.pnlMain.Controls.Add(Me.grbDestinatari)
        Me.pnlMain.Controls.Add(Me.grbConfigurazione)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(696, 422)
        Me.pnlMain.TabIndex = 7
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.grbAllegati)
        Me.pnlBottom.Controls.Add(Me.grbAllegatiEDestinatariDaExcel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 425)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(696, 292)
        Me.pnlBottom.TabIndex = 7
        '
        'splSeparatoreOrizzontale
        '
        Me.splSeparatoreOrizzontale.BackColor = System.Drawing.Color.Red
        Me.splSeparatoreOrizzontale.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.splSeparatoreOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splSeparatoreOrizzontale.Location = New System.Drawing.Point(0, 422)
        Me.splSeparatoreOrizzontale.Name = "splSeparatoreOrizzontale"
        Me.splSeparatoreOrizzontale.Size = New System.Drawing.Size(696, 3)
        Me.splSeparatoreOrizzontale.TabIndex = 6
        Me.splSeparatoreOrizzontale.TabStop = False
        '
        'CompilazioneMailForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.splSeparatoreOrizzontale)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlRight)
        Me.FdCloseEnabled = False
        Me.FdShowLogo = False
        Me.Name = "CompilazioneMailForm"
        Me.Text = "Invio Mail (Compilazione)"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlRight, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.splSeparatoreOrizzontale, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.grbImpostazioneDestinatariEAllegati.ResumeLayout(False)
        Me.grpSelezioneServer.ResumeLayout(False)
        Me.grpInvioDiretto.ResumeLayout(False)
        Me.grpInvioInDifferita.ResumeLayout(False)
        Me.grpSchedulazione.ResumeLayout(False)
        Me.grpPopup.ResumeLayout(False)
        Me.grbConfigurazione.ResumeLayout(False)
        Me.grbDestinatari.ResumeLayout(False)
        Me.grbEmail.ResumeLayout(False)
        Me.grbAllegati.ResumeLayout(False)
        Me.grbAllegatiEDestinatariDaExcel.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
