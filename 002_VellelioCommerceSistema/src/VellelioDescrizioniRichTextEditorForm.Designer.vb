Partial Class VellelioDescrizioniRichTextEditorForm
    Inherits Vellelio.UI.FdEditorBaseForm

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlSinistra As System.Windows.Forms.Panel
    Friend WithEvents pnlDestra As System.Windows.Forms.Panel
    Friend WithEvents pnlCrystal As System.Windows.Forms.Panel
    Friend WithEvents pnlWordpad As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

    Friend WithEvents lblSequenza As Vellelio.UI.FdLabelExt
    Friend WithEvents txtSequenza As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents lblDeposito As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNome As Vellelio.UI.FdLabelExt
    Friend WithEvents lblCategoria As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents txtNome As Vellelio.UI.FdTextBoxExt
    Friend WithEvents cmbPostazione As System.Windows.Forms.ComboBox
    Friend WithEvents lblPostazione As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbDeposito As System.Windows.Forms.ComboBox
    Friend WithEvents txtDescrizioneRichText As System.Windows.Forms.RichTextBox
    Friend WithEvents lblDescrizioneRichText As Vellelio.UI.FdLabelExt
    Friend WithEvents grbPulsantiDiProvaInvisibili As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents btnApriWordPad As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAggiornaEditor As Vellelio.UI.FdButtonExt
    Friend WithEvents btnInverti As System.Windows.Forms.Button
    Friend WithEvents grbAnteprima As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents cntSpoolPrint As Vellelio.Spool.SpoolPrintControl
    Friend WithEvents lblStampante As Vellelio.UI.FdLabelExt
    Friend WithEvents btnAggiornaAnteprima As Vellelio.UI.FdButtonExt
    Friend WithEvents crvAnteprima As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents lblRigaRossaVerticale As System.Windows.Forms.Label
    Friend WithEvents grbCampiChiave As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents btnProvaInvio As Vellelio.UI.FdButtonExt
    Friend WithEvents lblRigaRossaOrizzontale As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlDestra = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.pnlWordpad = New System.Windows.Forms.Panel
        Me.pnlCrystal = New System.Windows.Forms.Panel
        Me.grbAnteprima = New Vellelio.UI.FdGroupBoxExt
        Me.cntSpoolPrint = New Vellelio.Spool.SpoolPrintControl
        Me.lblStampante = New Vellelio.UI.FdLabelExt
        Me.btnAggiornaAnteprima = New Vellelio.UI.FdButtonExt
        Me.crvAnteprima = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.pnlSinistra = New System.Windows.Forms.Panel
        Me.lblRigaRossaVerticale = New System.Windows.Forms.Label
        Me.grbCampiChiave = New Vellelio.UI.FdGroupBoxExt
        Me.lblSequenza = New Vellelio.UI.FdLabelExt
        Me.txtSequenza = New Vellelio.UI.FdIntegerBoxExt
        Me.lblDeposito = New Vellelio.UI.FdLabelExt
        Me.lblNome = New Vellelio.UI.FdLabelExt
        Me.lblCategoria = New Vellelio.UI.FdLabelExt
        Me.cmbCategoria = New System.Windows.Forms.ComboBox
        Me.txtNome = New Vellelio.UI.FdTextBoxExt
        Me.cmbPostazione = New System.Windows.Forms.ComboBox
        Me.lblPostazione = New Vellelio.UI.FdLabelExt
        Me.cmbDeposito = New System.Windows.Forms.ComboBox
        Me.txtDescrizioneRichText = New System.Windows.Forms.RichTextBox
        Me.lblDescrizioneRichText = New Vellelio.UI.FdLabelExt
        Me.grbPulsantiDiProvaInvisibili = New Vellelio.UI.FdGroupBoxExt
        Me.btnApriWordPad = New Vellelio.UI.FdButtonExt
        Me.btnProvaInvio = New Vellelio.UI.FdButtonExt
        Me.btnAggiornaEditor = New Vellelio.UI.FdButtonExt
        Me.btnInverti = New System.Windows.Forms.Button
        Me.lblRigaRossaOrizzontale = New System.Windows.Forms.Label
        Me.pnlNavigation.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.pnlDestra.SuspendLayout()
        Me.pnlCrystal.SuspendLayout()
        Me.grbAnteprima.SuspendLayout()
        Me.pnlSinistra.SuspendLayout()
        Me.grbCampiChiave.SuspendLayout()
        Me.grbPulsantiDiProvaInvisibili.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkAggiorna
        '
        Me.chkAggiorna.Name = "chkAggiorna"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(858, 3)
        Me.btnOK.Name = "btnOK"
        '
        'pnlNavigation
        '
        Me.pnlNavigation.Name = "pnlNavigation"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(938, 3)
        Me.btnCancel.Name = "btnCancel"
        '
        'txtRecord
        '
        Me.txtRecord.Name = "txtRecord"
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(784, 8)
        Me.chkCaricamentoRicorsivo.Name = "chkCaricamentoRicorsivo"
        '
        'lblRecord
        '
        Me.lblRecord.Name = "lblRecord"
        '
        'lblOf
        '
        Me.lblOf.Name = "lblOf"
        '
        'tlbStart
        '
        Me.tlbStart.Name = "tlbStart"
        Me.tlbStart.Size = New System.Drawing.Size(52, 26)
        '
        'tlbFinish
        '
        Me.tlbFinish.Name = "tlbFinish"
        Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
        '
        'pnlButtons
        '
        Me.pnlButtons.Location = New System.Drawing.Point(0, 684)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        '
        'pcbLogo
        '
        Me.pcbLogo.Location = New System.Drawing.Point(3, 1125)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 712)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblRigaRossaOrizzontale)
        Me.pnlMain.Controls.Add(Me.pnlDestra)
        Me.pnlMain.Controls.Add(Me.pnlSinistra)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 684)
        Me.pnlMain.TabIndex = 2
        '
        'pnlDestra
        '
        Me.pnlDestra.Controls.Add(Me.Splitter1)
        Me.pnlDestra.Controls.Add(Me.pnlWordpad)
        Me.pnlDestra.Controls.Add(Me.pnlCrystal)
        Me.pnlDestra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDestra.Location = New System.Drawing.Point(216, 0)
        Me.pnlDestra.Name = "pnlDestra"
        Me.pnlDestra.Size = New System.Drawing.Size(800, 684)
        Me.pnlDestra.TabIndex = 1
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Red
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 320)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(800, 3)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'pnlWordpad
        '
        Me.pnlWordpad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWordpad.Location = New System.Drawing.Point(0, 320)
        Me.pnlWordpad.Name = "pnlWordpad"
        Me.pnlWordpad.Size = New System.Drawing.Size(800, 364)
        Me.pnlWordpad.TabIndex = 1
        '
        'pnlCrystal
        '
        Me.pnlCrystal.Controls.Add(Me.grbAnteprima)
        Me.pnlCrystal.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCrystal.Location = New System.Drawing.Point(0, 0)
        Me.pnlCrystal.Name = "pnlCrystal"
        Me.pnlCrystal.Size = New System.Drawing.Size(800, 320)
        Me.pnlCrystal.TabIndex = 0
        '
        'grbAnteprima
        '
        Me.grbAnteprima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAnteprima.Controls.Add(Me.cntSpoolPrint)
        Me.grbAnteprima.Controls.Add(Me.lblStampante)
        Me.grbAnteprima.Controls.Add(Me.btnAggiornaAnteprima)
        Me.grbAnteprima.Controls.Add(Me.crvAnteprima)
        Me.grbAnteprima.FdTranslate = True
        Me.grbAnteprima.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAnteprima.Location = New System.Drawing.Point(0, 0)
        Me.grbAnteprima.Name = "grbAnteprima"
        Me.grbAnteprima.Size = New System.Drawing.Size(800, 320)
        Me.grbAnteprima.TabIndex = 15
        Me.grbAnteprima.TabStop = False
        Me.grbAnteprima.Text = "Anteprima di stampa della descrizione formattata"
        '
        'cntSpoolPrint
        '
        Me.cntSpoolPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntSpoolPrint.FdShowCopies = False
        Me.cntSpoolPrint.Location = New System.Drawing.Point(352, 20)
        Me.cntSpoolPrint.Name = "cntSpoolPrint"
        Me.cntSpoolPrint.Size = New System.Drawing.Size(248, 22)
        Me.cntSpoolPrint.TabIndex = 0
        '
        'lblStampante
        '
        Me.lblStampante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStampante.FdTranslate = True
        Me.lblStampante.Location = New System.Drawing.Point(292, 20)
        Me.lblStampante.Name = "lblStampante"
        Me.lblStampante.Size = New System.Drawing.Size(60, 24)
        Me.lblStampante.TabIndex = 8
        Me.lblStampante.Text = "Stampante"
        Me.lblStampante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAggiornaAnteprima
        '
        Me.btnAggiornaAnteprima.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiornaAnteprima.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAggiornaAnteprima.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAggiornaAnteprima.FdTranslate = True
        Me.btnAggiornaAnteprima.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAggiornaAnteprima.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaAnteprima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiornaAnteprima.Location = New System.Drawing.Point(608, 18)
        Me.btnAggiornaAnteprima.Name = "btnAggiornaAnteprima"
        Me.btnAggiornaAnteprima.Size = New System.Drawing.Size(188, 24)
        Me.btnAggiornaAnteprima.TabIndex = 1
        Me.btnAggiornaAnteprima.Text = "Aggiorna anteprima"
        '
        'crvAnteprima
        '
        Me.crvAnteprima.ActiveViewIndex = -1
        Me.crvAnteprima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.crvAnteprima.DisplayBackgroundEdge = False
        Me.crvAnteprima.ShowGroupTreeButton = False
        Me.crvAnteprima.Location = New System.Drawing.Point(8, 20)
        Me.crvAnteprima.Name = "crvAnteprima"
        Me.crvAnteprima.ReportSource = Nothing
        Me.crvAnteprima.ShowCloseButton = False
        Me.crvAnteprima.ShowGroupTreeButton = False
        Me.crvAnteprima.ShowTextSearchButton = False
        Me.crvAnteprima.Size = New System.Drawing.Size(788, 292)
        Me.crvAnteprima.TabIndex = 15
        '
        'pnlSinistra
        '
        Me.pnlSinistra.Controls.Add(Me.lblRigaRossaVerticale)
        Me.pnlSinistra.Controls.Add(Me.grbCampiChiave)
        Me.pnlSinistra.Controls.Add(Me.grbPulsantiDiProvaInvisibili)
        Me.pnlSinistra.Controls.Add(Me.btnInverti)
        Me.pnlSinistra.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSinistra.Location = New System.Drawing.Point(0, 0)
        Me.pnlSinistra.Name = "pnlSinistra"
        Me.pnlSinistra.Size = New System.Drawing.Size(216, 684)
        Me.pnlSinistra.TabIndex = 0
        '
        'lblRigaRossaVerticale
        '
        Me.lblRigaRossaVerticale.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaVerticale.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRigaRossaVerticale.Location = New System.Drawing.Point(214, 0)
        Me.lblRigaRossaVerticale.Name = "lblRigaRossaVerticale"
        Me.lblRigaRossaVerticale.Size = New System.Drawing.Size(2, 684)
        Me.lblRigaRossaVerticale.TabIndex = 20
        '
        'grbCampiChiave
        '
        Me.grbCampiChiave.Controls.Add(Me.lblSequenza)
        Me.grbCampiChiave.Controls.Add(Me.txtSequenza)
        Me.grbCampiChiave.Controls.Add(Me.lblDeposito)
        Me.grbCampiChiave.Controls.Add(Me.lblNome)
        Me.grbCampiChiave.Controls.Add(Me.lblCategoria)
        Me.grbCampiChiave.Controls.Add(Me.cmbCategoria)
        Me.grbCampiChiave.Controls.Add(Me.txtNome)
        Me.grbCampiChiave.Controls.Add(Me.cmbPostazione)
        Me.grbCampiChiave.Controls.Add(Me.lblPostazione)
        Me.grbCampiChiave.Controls.Add(Me.cmbDeposito)
        Me.grbCampiChiave.Controls.Add(Me.txtDescrizioneRichText)
        Me.grbCampiChiave.Controls.Add(Me.lblDescrizioneRichText)
        Me.grbCampiChiave.FdTranslate = True
        Me.grbCampiChiave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbCampiChiave.Location = New System.Drawing.Point(0, 4)
        Me.grbCampiChiave.Name = "grbCampiChiave"
        Me.grbCampiChiave.Size = New System.Drawing.Size(212, 276)
        Me.grbCampiChiave.TabIndex = 19
        Me.grbCampiChiave.TabStop = False
        Me.grbCampiChiave.Text = "Campi chiave"
        '
        'lblSequenza
        '
        Me.lblSequenza.FdTranslate = True
        Me.lblSequenza.Location = New System.Drawing.Point(8, 192)
        Me.lblSequenza.Name = "lblSequenza"
        Me.lblSequenza.Size = New System.Drawing.Size(60, 16)
        Me.lblSequenza.TabIndex = 8
        Me.lblSequenza.Text = "Sequenza"
        Me.lblSequenza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSequenza
        '
        Me.txtSequenza.FdDescrizione = ""
        Me.txtSequenza.FdMaxLengthManualSet = False
        Me.txtSequenza.FdModified = False
        Me.txtSequenza.Location = New System.Drawing.Point(8, 208)
        Me.txtSequenza.Name = "txtSequenza"
        Me.txtSequenza.Size = New System.Drawing.Size(60, 20)
        Me.txtSequenza.TabIndex = 9
        Me.txtSequenza.Text = ""
        Me.txtSequenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDeposito
        '
        Me.lblDeposito.FdTranslate = True
        Me.lblDeposito.Location = New System.Drawing.Point(8, 104)
        Me.lblDeposito.Name = "lblDeposito"
        Me.lblDeposito.Size = New System.Drawing.Size(56, 16)
        Me.lblDeposito.TabIndex = 4
        Me.lblDeposito.Text = "Deposito"
        Me.lblDeposito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNome
        '
        Me.lblNome.FdTranslate = True
        Me.lblNome.Location = New System.Drawing.Point(8, 64)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(60, 16)
        Me.lblNome.TabIndex = 2
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCategoria
        '
        Me.lblCategoria.FdTranslate = True
        Me.lblCategoria.Location = New System.Drawing.Point(8, 20)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(60, 16)
        Me.lblCategoria.TabIndex = 0
        Me.lblCategoria.Text = "Categoria"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCategoria
        '
        Me.cmbCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoria.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoria.Location = New System.Drawing.Point(8, 36)
        Me.cmbCategoria.MaxDropDownItems = 40
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(200, 22)
        Me.cmbCategoria.TabIndex = 1
        '
        'txtNome
        '
        Me.txtNome.FdModified = False
        Me.txtNome.Location = New System.Drawing.Point(8, 80)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(200, 20)
        Me.txtNome.TabIndex = 3
        Me.txtNome.Text = ""
        '
        'cmbPostazione
        '
        Me.cmbPostazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPostazione.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPostazione.Location = New System.Drawing.Point(8, 164)
        Me.cmbPostazione.MaxDropDownItems = 40
        Me.cmbPostazione.Name = "cmbPostazione"
        Me.cmbPostazione.Size = New System.Drawing.Size(200, 22)
        Me.cmbPostazione.TabIndex = 7
        '
        'lblPostazione
        '
        Me.lblPostazione.FdTranslate = True
        Me.lblPostazione.Location = New System.Drawing.Point(8, 148)
        Me.lblPostazione.Name = "lblPostazione"
        Me.lblPostazione.Size = New System.Drawing.Size(60, 16)
        Me.lblPostazione.TabIndex = 6
        Me.lblPostazione.Text = "Postazione"
        Me.lblPostazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDeposito
        '
        Me.cmbDeposito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeposito.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDeposito.Location = New System.Drawing.Point(8, 120)
        Me.cmbDeposito.MaxDropDownItems = 40
        Me.cmbDeposito.Name = "cmbDeposito"
        Me.cmbDeposito.Size = New System.Drawing.Size(200, 22)
        Me.cmbDeposito.TabIndex = 5
        '
        'txtDescrizioneRichText
        '
        Me.txtDescrizioneRichText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizioneRichText.Location = New System.Drawing.Point(8, 248)
        Me.txtDescrizioneRichText.Name = "txtDescrizioneRichText"
        Me.txtDescrizioneRichText.Size = New System.Drawing.Size(200, 20)
        Me.txtDescrizioneRichText.TabIndex = 13
        Me.txtDescrizioneRichText.Text = ""
        '
        'lblDescrizioneRichText
        '
        Me.lblDescrizioneRichText.FdTranslate = True
        Me.lblDescrizioneRichText.Location = New System.Drawing.Point(8, 232)
        Me.lblDescrizioneRichText.Name = "lblDescrizioneRichText"
        Me.lblDescrizioneRichText.Size = New System.Drawing.Size(184, 16)
        Me.lblDescrizioneRichText.TabIndex = 8
        Me.lblDescrizioneRichText.Text = "Descrizione RichText (invisibile)"
        Me.lblDescrizioneRichText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbPulsantiDiProvaInvisibili
        '
        Me.grbPulsantiDiProvaInvisibili.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbPulsantiDiProvaInvisibili.Controls.Add(Me.btnApriWordPad)
        Me.grbPulsantiDiProvaInvisibili.Controls.Add(Me.btnProvaInvio)
        Me.grbPulsantiDiProvaInvisibili.Controls.Add(Me.btnAggiornaEditor)
        Me.grbPulsantiDiProvaInvisibili.FdTranslate = True
        Me.grbPulsantiDiProvaInvisibili.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbPulsantiDiProvaInvisibili.Location = New System.Drawing.Point(4, 576)
        Me.grbPulsantiDiProvaInvisibili.Name = "grbPulsantiDiProvaInvisibili"
        Me.grbPulsantiDiProvaInvisibili.Size = New System.Drawing.Size(208, 100)
        Me.grbPulsantiDiProvaInvisibili.TabIndex = 18
        Me.grbPulsantiDiProvaInvisibili.TabStop = False
        Me.grbPulsantiDiProvaInvisibili.Text = "Pulsanti di prova invisibili"
        Me.grbPulsantiDiProvaInvisibili.Visible = False
        '
        'btnApriWordPad
        '
        Me.btnApriWordPad.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnApriWordPad.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnApriWordPad.FdTranslate = True
        Me.btnApriWordPad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApriWordPad.Location = New System.Drawing.Point(4, 72)
        Me.btnApriWordPad.Name = "btnApriWordPad"
        Me.btnApriWordPad.Size = New System.Drawing.Size(196, 20)
        Me.btnApriWordPad.TabIndex = 11
        Me.btnApriWordPad.Text = "Apri Word Pad"
        Me.btnApriWordPad.Visible = False
        '
        'btnProvaInvio
        '
        Me.btnProvaInvio.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnProvaInvio.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnProvaInvio.FdTranslate = True
        Me.btnProvaInvio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnProvaInvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProvaInvio.Location = New System.Drawing.Point(4, 44)
        Me.btnProvaInvio.Name = "btnProvaInvio"
        Me.btnProvaInvio.Size = New System.Drawing.Size(196, 20)
        Me.btnProvaInvio.TabIndex = 12
        Me.btnProvaInvio.Text = "Prova Invio testo"
        '
        'btnAggiornaEditor
        '
        Me.btnAggiornaEditor.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAggiornaEditor.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAggiornaEditor.FdTranslate = True
        Me.btnAggiornaEditor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAggiornaEditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaEditor.Location = New System.Drawing.Point(4, 16)
        Me.btnAggiornaEditor.Name = "btnAggiornaEditor"
        Me.btnAggiornaEditor.Size = New System.Drawing.Size(196, 20)
        Me.btnAggiornaEditor.TabIndex = 10
        Me.btnAggiornaEditor.Text = "Aggiorna editor"
        Me.btnAggiornaEditor.Visible = False
        '
        'btnInverti
        '
        Me.btnInverti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInverti.Location = New System.Drawing.Point(4, 284)
        Me.btnInverti.Name = "btnInverti"
        Me.btnInverti.Size = New System.Drawing.Size(204, 40)
        Me.btnInverti.TabIndex = 0
        Me.btnInverti.Text = "Inverti Orizzontale/Verticale"
        '
        'lblRigaRossaOrizzontale
        '
        Me.lblRigaRossaOrizzontale.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRigaRossaOrizzontale.Location = New System.Drawing.Point(216, 682)
        Me.lblRigaRossaOrizzontale.Name = "lblRigaRossaOrizzontale"
        Me.lblRigaRossaOrizzontale.Size = New System.Drawing.Size(800, 2)
        Me.lblRigaRossaOrizzontale.TabIndex = 2
        '
        'VellelioDescrizioniRichTextEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.pnlMain)
        Me.MinimumSize = New System.Drawing.Size(0, 0)
        Me.Name = "VellelioDescrizioniRichTextEditorForm"
        Me.Text = "Form1"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlButtons, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.pnlNavigation.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlDestra.ResumeLayout(False)
        Me.pnlCrystal.ResumeLayout(False)
        Me.grbAnteprima.ResumeLayout(False)
        Me.pnlSinistra.ResumeLayout(False)
        Me.grbCampiChiave.ResumeLayout(False)
        Me.grbPulsantiDiProvaInvisibili.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
