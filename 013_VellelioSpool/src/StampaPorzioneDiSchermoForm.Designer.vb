Imports Vellelio.UI

Partial Public Class StampaPorzioneDiSchermoForm
    Inherits FdExtensionBaseForm

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblRigaRossaPnlBottomOnTop As FdLabelExt
    Friend WithEvents cntStampeParametrizzateTestataDettaglioControl As StampeParametrizzateTestataDettaglioControl
    Friend WithEvents grbPagina As FdGroupBoxExt
    Friend WithEvents grbImmagine As FdGroupBoxExt
    Public WithEvents rdbNormale As FdRadioButtonExt
    Public WithEvents pcbImmagine As System.Windows.Forms.PictureBox
    Friend WithEvents lblIntestazione As FdLabelExt
    Public WithEvents txtIntestazione As FdTextBoxExt
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Public WithEvents rdbAdattataA4 As FdRadioButtonExt
    Public WithEvents rdbVerticale As FdRadioButtonExt
    Public WithEvents rdbOrizzontale As FdRadioButtonExt

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pcbImmagine = New System.Windows.Forms.PictureBox
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.txtIntestazione = New FdTextBoxExt
        Me.lblIntestazione = New FdLabelExt
        Me.grbImmagine = New FdGroupBoxExt
        Me.rdbAdattataA4 = New FdRadioButtonExt
        Me.rdbNormale = New FdRadioButtonExt
        Me.grbPagina = New FdGroupBoxExt
        Me.rdbOrizzontale = New FdRadioButtonExt
        Me.rdbVerticale = New FdRadioButtonExt
        Me.cntStampeParametrizzateTestataDettaglioControl = New StampeParametrizzateTestataDettaglioControl
        Me.lblRigaRossaPnlBottomOnTop = New FdLabelExt
        Me.btnChiudi = New System.Windows.Forms.Button
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.grbImmagine.SuspendLayout()
        Me.grbPagina.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 368)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 1584
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 1024)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(1912, 22)
        '
        'pnlMain
        '
        Me.pnlMain.AutoScroll = True
        Me.pnlMain.Controls.Add(Me.pcbImmagine)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 622)
        Me.pnlMain.TabIndex = 1
        '
        'pcbImmagine
        '
        Me.pcbImmagine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbImmagine.Location = New System.Drawing.Point(4, 4)
        Me.pcbImmagine.Name = "pcbImmagine"
        Me.pcbImmagine.Size = New System.Drawing.Size(1000, 400)
        Me.pcbImmagine.TabIndex = 0
        Me.pcbImmagine.TabStop = False
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.txtIntestazione)
        Me.pnlBottom.Controls.Add(Me.lblIntestazione)
        Me.pnlBottom.Controls.Add(Me.grbImmagine)
        Me.pnlBottom.Controls.Add(Me.grbPagina)
        Me.pnlBottom.Controls.Add(Me.cntStampeParametrizzateTestataDettaglioControl)
        Me.pnlBottom.Controls.Add(Me.lblRigaRossaPnlBottomOnTop)
        Me.pnlBottom.Controls.Add(Me.btnChiudi)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 622)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 112)
        Me.pnlBottom.TabIndex = 2
        '
        'txtIntestazione
        '
        Me.txtIntestazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIntestazione.FdModified = False
        Me.txtIntestazione.Location = New System.Drawing.Point(580, 8)
        Me.txtIntestazione.Name = "txtIntestazione"
        Me.txtIntestazione.Size = New System.Drawing.Size(432, 20)
        Me.txtIntestazione.TabIndex = 3
        Me.txtIntestazione.Text = ""
        '
        'lblIntestazione
        '
        Me.lblIntestazione.FdTranslate = True
        Me.lblIntestazione.Location = New System.Drawing.Point(440, 12)
        Me.lblIntestazione.Name = "lblIntestazione"
        Me.lblIntestazione.Size = New System.Drawing.Size(140, 16)
        Me.lblIntestazione.TabIndex = 2
        Me.lblIntestazione.Text = "Intestazione dell'immagine"
        Me.lblIntestazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbImmagine
        '
        Me.grbImmagine.Controls.Add(Me.rdbAdattataA4)
        Me.grbImmagine.Controls.Add(Me.rdbNormale)
        Me.grbImmagine.FdTranslate = True
        Me.grbImmagine.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbImmagine.Location = New System.Drawing.Point(440, 36)
        Me.grbImmagine.Name = "grbImmagine"
        Me.grbImmagine.Size = New System.Drawing.Size(108, 76)
        Me.grbImmagine.TabIndex = 4
        Me.grbImmagine.TabStop = False
        Me.grbImmagine.Text = "Immagine"
        '
        'rdbAdattataA4
        '
        Me.rdbAdattataA4.FdTranslate = True
        Me.rdbAdattataA4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbAdattataA4.Location = New System.Drawing.Point(12, 48)
        Me.rdbAdattataA4.Name = "rdbAdattataA4"
        Me.rdbAdattataA4.Size = New System.Drawing.Size(92, 24)
        Me.rdbAdattataA4.TabIndex = 1
        Me.rdbAdattataA4.Text = "Adattata A4"
        '
        'rdbNormale
        '
        Me.rdbNormale.Checked = True
        Me.rdbNormale.FdTranslate = True
        Me.rdbNormale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbNormale.Location = New System.Drawing.Point(12, 20)
        Me.rdbNormale.Name = "rdbNormale"
        Me.rdbNormale.Size = New System.Drawing.Size(76, 24)
        Me.rdbNormale.TabIndex = 0
        Me.rdbNormale.TabStop = True
        Me.rdbNormale.Text = "Normale"
        '
        'grbPagina
        '
        Me.grbPagina.Controls.Add(Me.rdbOrizzontale)
        Me.grbPagina.Controls.Add(Me.rdbVerticale)
        Me.grbPagina.FdTranslate = True
        Me.grbPagina.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbPagina.Location = New System.Drawing.Point(552, 36)
        Me.grbPagina.Name = "grbPagina"
        Me.grbPagina.Size = New System.Drawing.Size(112, 76)
        Me.grbPagina.TabIndex = 5
        Me.grbPagina.TabStop = False
        Me.grbPagina.Text = "Pagina"
        '
        'rdbOrizzontale
        '
        Me.rdbOrizzontale.FdTranslate = True
        Me.rdbOrizzontale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbOrizzontale.Location = New System.Drawing.Point(12, 48)
        Me.rdbOrizzontale.Name = "rdbOrizzontale"
        Me.rdbOrizzontale.Size = New System.Drawing.Size(96, 24)
        Me.rdbOrizzontale.TabIndex = 1
        Me.rdbOrizzontale.Text = "In orizzontale"
        '
        'rdbVerticale
        '
        Me.rdbVerticale.Checked = True
        Me.rdbVerticale.FdTranslate = True
        Me.rdbVerticale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbVerticale.Location = New System.Drawing.Point(12, 20)
        Me.rdbVerticale.Name = "rdbVerticale"
        Me.rdbVerticale.Size = New System.Drawing.Size(96, 24)
        Me.rdbVerticale.TabIndex = 0
        Me.rdbVerticale.TabStop = True
        Me.rdbVerticale.Text = "In verticale"
        '
        'cntStampeParametrizzateTestataDettaglioControl
        '
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedResetNumeroPaginaARotturaDiTestata = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedSaltoPaginaARotturaDiTestata = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedStampaDitta = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedStampaTotaleARotturaDiTestata = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedStampaTotaleGenerale = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedStampaTotaleGeneraleInPaginaAParte = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdCheckedUnReportPerOgniTestata = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailBCC = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailCancellaFileDopoInvio = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailCC = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailDatabaseCommercePerSoggetti = Nothing
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailDestinatario = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailDirectory = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailNomeFile = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailOggetto = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailRichiestaDialog = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolCancellaFilePreesistentiConStessoNome = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolImpostazioniEnabled = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolInvioInDifferitaVisible = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolSelezionaServerEnabled = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolServerSpoolNome = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolSimpleMode = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdInvioMailSpoolVisualizzaMessaggioInvio = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdinvioMailTesto = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdMantieniOrdineTestateComeIlSearch = False
        Me.cntStampeParametrizzateTestataDettaglioControl.FdMessaggioErrore_NessunDettaglioSelezionato = "Il processo di stampa non può proseguire poichè non è stata selezionata alcuna " & _
        "riga nell'elenco"
        Me.cntStampeParametrizzateTestataDettaglioControl.FdMessaggioErrore_TestatePriveDiDettagli = "Non esistono dati da stampare per le voci selezionate in elenco"
        Me.cntStampeParametrizzateTestataDettaglioControl.FdOverrideDisableArchiviaSuSharepoint = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdOverrideDisableExportDatiGrezzi = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdOverrideDisableInvioFax = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdOverrideDisableInvioMail = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdOverrideDisableStampaInDifferita = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdPrefisso = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdSalvaSuFileDirectory = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdSalvaSuFileNomeFile = ""
        Me.cntStampeParametrizzateTestataDettaglioControl.FdSalvaSuFileRichiestaDialog = True
        Me.cntStampeParametrizzateTestataDettaglioControl.FdSpoolImmediatoTipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint
        Me.cntStampeParametrizzateTestataDettaglioControl.FdVisualizationStyle = StampeParametrizzateTestataDettaglioControl.TipoVisualizzazione.Ridotto
        Me.cntStampeParametrizzateTestataDettaglioControl.FdVisualizzatoreInterrompiButtonText = "Interrompi"
        Me.cntStampeParametrizzateTestataDettaglioControl.Location = New System.Drawing.Point(4, 8)
        Me.cntStampeParametrizzateTestataDettaglioControl.Name = "cntStampeParametrizzateTestataDettaglioControl"
        Me.cntStampeParametrizzateTestataDettaglioControl.Size = New System.Drawing.Size(428, 104)
        Me.cntStampeParametrizzateTestataDettaglioControl.TabIndex = 1
        '
        'lblRigaRossaPnlBottomOnTop
        '
        Me.lblRigaRossaPnlBottomOnTop.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaPnlBottomOnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRigaRossaPnlBottomOnTop.FdTranslate = True
        Me.lblRigaRossaPnlBottomOnTop.Location = New System.Drawing.Point(0, 0)
        Me.lblRigaRossaPnlBottomOnTop.Name = "lblRigaRossaPnlBottomOnTop"
        Me.lblRigaRossaPnlBottomOnTop.Size = New System.Drawing.Size(1016, 2)
        Me.lblRigaRossaPnlBottomOnTop.TabIndex = 0
        Me.lblRigaRossaPnlBottomOnTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(904, 80)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(108, 28)
        Me.btnChiudi.TabIndex = 6
        Me.btnChiudi.Text = "Chiudi"
        '
        'StampaPorzioneDiSchermoForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.Name = "StampaPorzioneDiSchermoForm"
        Me.Text = "Stampa porzione di schermo"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.grbImmagine.ResumeLayout(False)
        Me.grbPagina.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
