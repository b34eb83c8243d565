<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdExportForm
  Inherits FdExtensionBaseForm

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  Friend WithEvents pnlButtons As System.Windows.Forms.Panel
  Friend WithEvents fbdMain As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents grbEsportazione As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents grbEstrazione As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents grbColonne As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents grbRighe As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents lblRighe As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigheSelezionate As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigheNonSelezionate As Vellelio.UI.FdLabelExt
  Friend WithEvents grbFormato As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents grbNomiColonne As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents lblFileName As Vellelio.UI.FdLabelExt
  Friend WithEvents lblPath As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaLeft As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaRight As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaBottom As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaTop As Vellelio.UI.FdLabelExt
  Friend WithEvents btnBrowsePath As Vellelio.UI.FdButtonExt
  Friend WithEvents btnReport As Vellelio.UI.FdButtonExt
  Public WithEvents txtFileName As Vellelio.UI.FdTextBoxExt
  Public WithEvents btnCancel As Vellelio.UI.FdButtonExt
  Public WithEvents btnOK As Vellelio.UI.FdButtonExt
  Public WithEvents txtPath As Vellelio.UI.FdTextBoxExt
  Public WithEvents rdbXml As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbTutteLeRighe As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbSoloRigheSelezionate As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbSoloRigheNonSelezionate As Vellelio.UI.FdRadioButtonExt
  Public WithEvents chkLancioApplicazioneAssociata As Vellelio.UI.FdCheckBoxExt
  Public WithEvents rdbCsv As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbNomiColonne As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbNomiMnemonici As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbCampiUltimaColonna As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbCampiTutti As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbCampiVisibili As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbNomiEntrambi As Vellelio.UI.FdRadioButtonExt
  Public WithEvents chkPuntoDecimale As Vellelio.UI.FdCheckBoxExt
  Public WithEvents rdbExcelVeloce As Vellelio.UI.FdRadioButtonExt
  Public WithEvents rdbExcelFormattato As Vellelio.UI.FdRadioButtonExt
  Public WithEvents chkImponiCalibri11 As Vellelio.UI.FdCheckBoxExt
  Public WithEvents chkVisualizzaGliZeri As Vellelio.UI.FdCheckBoxExt
  Public WithEvents chkEstensioneXML As Vellelio.UI.FdCheckBoxExt
  Public WithEvents chkOrdinamentoColonneDaDatabase As Vellelio.UI.FdCheckBoxExt
  Friend WithEvents btnImpostazioniDiDefault As Vellelio.UI.FdButtonExt

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdExportForm))
    Me.pnlButtons = New System.Windows.Forms.Panel
    Me.btnImpostazioniDiDefault = New Vellelio.UI.FdButtonExt
    Me.btnReport = New Vellelio.UI.FdButtonExt
    Me.btnCancel = New Vellelio.UI.FdButtonExt
    Me.btnOK = New Vellelio.UI.FdButtonExt
    Me.chkLancioApplicazioneAssociata = New Vellelio.UI.FdCheckBoxExt
    Me.chkPuntoDecimale = New Vellelio.UI.FdCheckBoxExt
    Me.btnBrowsePath = New Vellelio.UI.FdButtonExt
    Me.rdbExcelVeloce = New Vellelio.UI.FdRadioButtonExt
    Me.rdbXml = New Vellelio.UI.FdRadioButtonExt
    Me.grbEsportazione = New Vellelio.UI.FdGroupBoxExt
    Me.grbFormato = New Vellelio.UI.FdGroupBoxExt
    Me.chkEstensioneXML = New Vellelio.UI.FdCheckBoxExt
    Me.chkVisualizzaGliZeri = New Vellelio.UI.FdCheckBoxExt
    Me.chkImponiCalibri11 = New Vellelio.UI.FdCheckBoxExt
    Me.rdbExcelFormattato = New Vellelio.UI.FdRadioButtonExt
    Me.rdbCsv = New Vellelio.UI.FdRadioButtonExt
    Me.grbNomiColonne = New Vellelio.UI.FdGroupBoxExt
    Me.chkOrdinamentoColonneDaDatabase = New Vellelio.UI.FdCheckBoxExt
    Me.rdbNomiEntrambi = New Vellelio.UI.FdRadioButtonExt
    Me.rdbNomiColonne = New Vellelio.UI.FdRadioButtonExt
    Me.rdbNomiMnemonici = New Vellelio.UI.FdRadioButtonExt
    Me.grbEstrazione = New Vellelio.UI.FdGroupBoxExt
    Me.grbRighe = New Vellelio.UI.FdGroupBoxExt
    Me.lblRigheNonSelezionate = New Vellelio.UI.FdLabelExt
    Me.lblRigheSelezionate = New Vellelio.UI.FdLabelExt
    Me.lblRighe = New Vellelio.UI.FdLabelExt
    Me.rdbSoloRigheSelezionate = New Vellelio.UI.FdRadioButtonExt
    Me.rdbSoloRigheNonSelezionate = New Vellelio.UI.FdRadioButtonExt
    Me.rdbTutteLeRighe = New Vellelio.UI.FdRadioButtonExt
    Me.grbColonne = New Vellelio.UI.FdGroupBoxExt
    Me.rdbCampiUltimaColonna = New Vellelio.UI.FdRadioButtonExt
    Me.rdbCampiTutti = New Vellelio.UI.FdRadioButtonExt
    Me.rdbCampiVisibili = New Vellelio.UI.FdRadioButtonExt
    Me.lblFileName = New Vellelio.UI.FdLabelExt
    Me.txtFileName = New Vellelio.UI.FdTextBoxExt
    Me.lblPath = New Vellelio.UI.FdLabelExt
    Me.txtPath = New Vellelio.UI.FdTextBoxExt
    Me.fbdMain = New System.Windows.Forms.FolderBrowserDialog
    Me.lblRigaRossaLeft = New Vellelio.UI.FdLabelExt
    Me.lblRigaRossaRight = New Vellelio.UI.FdLabelExt
    Me.lblRigaRossaBottom = New Vellelio.UI.FdLabelExt
    Me.lblRigaRossaTop = New Vellelio.UI.FdLabelExt
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlButtons.SuspendLayout()
    Me.grbEsportazione.SuspendLayout()
    Me.grbFormato.SuspendLayout()
    Me.grbNomiColonne.SuspendLayout()
    Me.grbEstrazione.SuspendLayout()
    Me.grbRighe.SuspendLayout()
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
    Me.stbMain.Location = New System.Drawing.Point(4, 236)
    Me.stbMain.Name = "stbMain"
    Me.stbMain.Size = New System.Drawing.Size(944, 22)
    '
    'stpMainMessage
    '
    Me.stpMainMessage.Width = 616
    '
    'pnlButtons
    '
    Me.pnlButtons.Controls.Add(Me.btnImpostazioniDiDefault)
    Me.pnlButtons.Controls.Add(Me.btnReport)
    Me.pnlButtons.Controls.Add(Me.btnCancel)
    Me.pnlButtons.Controls.Add(Me.btnOK)
    Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlButtons.Location = New System.Drawing.Point(0, 260)
    Me.pnlButtons.Name = "pnlButtons"
    Me.pnlButtons.Size = New System.Drawing.Size(1006, 32)
    Me.pnlButtons.TabIndex = 9
    '
    'btnImpostazioniDiDefault
    '
    Me.btnImpostazioniDiDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnImpostazioniDiDefault.FdButtonType = Enums.ButtonType.Normale
    Me.btnImpostazioniDiDefault.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnImpostazioniDiDefault.FdTranslate = True
    Me.btnImpostazioniDiDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnImpostazioniDiDefault.Location = New System.Drawing.Point(712, 4)
    Me.btnImpostazioniDiDefault.Name = "btnImpostazioniDiDefault"
    Me.btnImpostazioniDiDefault.Size = New System.Drawing.Size(120, 23)
    Me.btnImpostazioniDiDefault.TabIndex = 0
    Me.btnImpostazioniDiDefault.Text = "Impostazioni di default"
    '
    'btnReport
    '
    Me.btnReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnReport.FdButtonType = Enums.ButtonType.Normale
    Me.btnReport.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnReport.FdTranslate = True
    Me.btnReport.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnReport.Location = New System.Drawing.Point(8, 4)
    Me.btnReport.Name = "btnReport"
    Me.btnReport.Size = New System.Drawing.Size(88, 23)
    Me.btnReport.TabIndex = 0
    Me.btnReport.Text = "Report"
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.FdButtonType = Enums.ButtonType.Normale
    Me.btnCancel.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCancel.FdTranslate = True
    Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCancel.Location = New System.Drawing.Point(924, 4)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.TabIndex = 4
    Me.btnCancel.Text = "Annulla"
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.FdButtonType = Enums.ButtonType.Normale
    Me.btnOK.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnOK.FdTranslate = True
    Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnOK.Location = New System.Drawing.Point(840, 4)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.TabIndex = 3
    Me.btnOK.Text = "OK"
    '
    'chkLancioApplicazioneAssociata
    '
    Me.chkLancioApplicazioneAssociata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.chkLancioApplicazioneAssociata.Checked = True
    Me.chkLancioApplicazioneAssociata.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkLancioApplicazioneAssociata.FdTranslate = True
    Me.chkLancioApplicazioneAssociata.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkLancioApplicazioneAssociata.Location = New System.Drawing.Point(748, 232)
    Me.chkLancioApplicazioneAssociata.Name = "chkLancioApplicazioneAssociata"
    Me.chkLancioApplicazioneAssociata.Size = New System.Drawing.Size(220, 20)
    Me.chkLancioApplicazioneAssociata.TabIndex = 2
    Me.chkLancioApplicazioneAssociata.Text = "Lancia l'applicazione associata"
    '
    'chkPuntoDecimale
    '
    Me.chkPuntoDecimale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.chkPuntoDecimale.FdTranslate = True
    Me.chkPuntoDecimale.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkPuntoDecimale.Location = New System.Drawing.Point(748, 204)
    Me.chkPuntoDecimale.Name = "chkPuntoDecimale"
    Me.chkPuntoDecimale.Size = New System.Drawing.Size(220, 20)
    Me.chkPuntoDecimale.TabIndex = 1
    Me.chkPuntoDecimale.Text = "Imponi il punto come separatore decimale"
    '
    'btnBrowsePath
    '
    Me.btnBrowsePath.CausesValidation = False
    Me.btnBrowsePath.FdButtonType = Enums.ButtonType.Normale
    Me.btnBrowsePath.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnBrowsePath.FdTranslate = True
    Me.btnBrowsePath.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.btnBrowsePath.Location = New System.Drawing.Point(704, 232)
    Me.btnBrowsePath.Name = "btnBrowsePath"
    Me.btnBrowsePath.Size = New System.Drawing.Size(28, 20)
    Me.btnBrowsePath.TabIndex = 4
    Me.btnBrowsePath.TabStop = False
    Me.btnBrowsePath.Text = "..."
    '
    'rdbExcelVeloce
    '
    Me.rdbExcelVeloce.FdTranslate = True
    Me.rdbExcelVeloce.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbExcelVeloce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbExcelVeloce.Location = New System.Drawing.Point(12, 104)
    Me.rdbExcelVeloce.Name = "rdbExcelVeloce"
    Me.rdbExcelVeloce.Size = New System.Drawing.Size(160, 24)
    Me.rdbExcelVeloce.TabIndex = 10
    Me.rdbExcelVeloce.Text = ".xls (Excel 2000 e prec.)"
    '
    'rdbXml
    '
    Me.rdbXml.FdTranslate = True
    Me.rdbXml.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbXml.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbXml.Location = New System.Drawing.Point(12, 132)
    Me.rdbXml.Name = "rdbXml"
    Me.rdbXml.Size = New System.Drawing.Size(88, 24)
    Me.rdbXml.TabIndex = 11
    Me.rdbXml.Text = ".xml"
    '
    'grbEsportazione
    '
    Me.grbEsportazione.Controls.Add(Me.grbFormato)
    Me.grbEsportazione.Controls.Add(Me.grbNomiColonne)
    Me.grbEsportazione.FdTranslate = True
    Me.grbEsportazione.Location = New System.Drawing.Point(548, 8)
    Me.grbEsportazione.Name = "grbEsportazione"
    Me.grbEsportazione.Size = New System.Drawing.Size(452, 188)
    Me.grbEsportazione.TabIndex = 8
    Me.grbEsportazione.TabStop = False
    Me.grbEsportazione.Text = "Tipo di esportazione"
    '
    'grbFormato
    '
    Me.grbFormato.Controls.Add(Me.chkEstensioneXML)
    Me.grbFormato.Controls.Add(Me.chkVisualizzaGliZeri)
    Me.grbFormato.Controls.Add(Me.chkImponiCalibri11)
    Me.grbFormato.Controls.Add(Me.rdbExcelFormattato)
    Me.grbFormato.Controls.Add(Me.rdbXml)
    Me.grbFormato.Controls.Add(Me.rdbCsv)
    Me.grbFormato.Controls.Add(Me.rdbExcelVeloce)
    Me.grbFormato.FdTranslate = True
    Me.grbFormato.Location = New System.Drawing.Point(8, 20)
    Me.grbFormato.Name = "grbFormato"
    Me.grbFormato.Size = New System.Drawing.Size(176, 160)
    Me.grbFormato.TabIndex = 13
    Me.grbFormato.TabStop = False
    Me.grbFormato.Text = "Formato"
    '
    'chkEstensioneXML
    '
    Me.chkEstensioneXML.FdTranslate = True
    Me.chkEstensioneXML.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkEstensioneXML.Location = New System.Drawing.Point(36, 80)
    Me.chkEstensioneXML.Name = "chkEstensioneXML"
    Me.chkEstensioneXML.Size = New System.Drawing.Size(136, 20)
    Me.chkEstensioneXML.TabIndex = 16
    Me.chkEstensioneXML.Text = "Estensione Xml"
    '
    'chkVisualizzaGliZeri
    '
    Me.chkVisualizzaGliZeri.Checked = True
    Me.chkVisualizzaGliZeri.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkVisualizzaGliZeri.FdTranslate = True
    Me.chkVisualizzaGliZeri.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkVisualizzaGliZeri.Location = New System.Drawing.Point(36, 60)
    Me.chkVisualizzaGliZeri.Name = "chkVisualizzaGliZeri"
    Me.chkVisualizzaGliZeri.Size = New System.Drawing.Size(136, 20)
    Me.chkVisualizzaGliZeri.TabIndex = 15
    Me.chkVisualizzaGliZeri.Text = "Visualizza gli zero"
    '
    'chkImponiCalibri11
    '
    Me.chkImponiCalibri11.FdTranslate = True
    Me.chkImponiCalibri11.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkImponiCalibri11.Location = New System.Drawing.Point(36, 40)
    Me.chkImponiCalibri11.Name = "chkImponiCalibri11"
    Me.chkImponiCalibri11.Size = New System.Drawing.Size(136, 20)
    Me.chkImponiCalibri11.TabIndex = 14
    Me.chkImponiCalibri11.Text = "Imponi Calibri 11"
    '
    'rdbExcelFormattato
    '
    Me.rdbExcelFormattato.Checked = True
    Me.rdbExcelFormattato.FdTranslate = True
    Me.rdbExcelFormattato.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbExcelFormattato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbExcelFormattato.Location = New System.Drawing.Point(12, 20)
    Me.rdbExcelFormattato.Name = "rdbExcelFormattato"
    Me.rdbExcelFormattato.Size = New System.Drawing.Size(160, 24)
    Me.rdbExcelFormattato.TabIndex = 13
    Me.rdbExcelFormattato.TabStop = True
    Me.rdbExcelFormattato.Text = "Excel formattato"
    '
    'rdbCsv
    '
    Me.rdbCsv.FdTranslate = True
    Me.rdbCsv.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbCsv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbCsv.Location = New System.Drawing.Point(104, 132)
    Me.rdbCsv.Name = "rdbCsv"
    Me.rdbCsv.Size = New System.Drawing.Size(68, 24)
    Me.rdbCsv.TabIndex = 12
    Me.rdbCsv.Text = ".csv"
    '
    'grbNomiColonne
    '
    Me.grbNomiColonne.Controls.Add(Me.chkOrdinamentoColonneDaDatabase)
    Me.grbNomiColonne.Controls.Add(Me.rdbNomiEntrambi)
    Me.grbNomiColonne.Controls.Add(Me.rdbNomiColonne)
    Me.grbNomiColonne.Controls.Add(Me.rdbNomiMnemonici)
    Me.grbNomiColonne.FdTranslate = True
    Me.grbNomiColonne.Location = New System.Drawing.Point(188, 20)
    Me.grbNomiColonne.Name = "grbNomiColonne"
    Me.grbNomiColonne.Size = New System.Drawing.Size(256, 160)
    Me.grbNomiColonne.TabIndex = 20
    Me.grbNomiColonne.TabStop = False
    Me.grbNomiColonne.Text = "Nomi colonne"
    '
    'chkOrdinamentoColonneDaDatabase
    '
    Me.chkOrdinamentoColonneDaDatabase.Enabled = False
    Me.chkOrdinamentoColonneDaDatabase.FdTranslate = True
    Me.chkOrdinamentoColonneDaDatabase.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkOrdinamentoColonneDaDatabase.Location = New System.Drawing.Point(12, 132)
    Me.chkOrdinamentoColonneDaDatabase.Name = "chkOrdinamentoColonneDaDatabase"
    Me.chkOrdinamentoColonneDaDatabase.Size = New System.Drawing.Size(184, 20)
    Me.chkOrdinamentoColonneDaDatabase.TabIndex = 15
    Me.chkOrdinamentoColonneDaDatabase.Text = "Ordinamento colonne da database"
    '
    'rdbNomiEntrambi
    '
    Me.rdbNomiEntrambi.FdTranslate = True
    Me.rdbNomiEntrambi.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbNomiEntrambi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbNomiEntrambi.Location = New System.Drawing.Point(12, 76)
    Me.rdbNomiEntrambi.Name = "rdbNomiEntrambi"
    Me.rdbNomiEntrambi.Size = New System.Drawing.Size(236, 24)
    Me.rdbNomiEntrambi.TabIndex = 12
    Me.rdbNomiEntrambi.Text = "IntestazioniPersonalizzate__Reale"
    '
    'rdbNomiColonne
    '
    Me.rdbNomiColonne.FdTranslate = True
    Me.rdbNomiColonne.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbNomiColonne.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbNomiColonne.Location = New System.Drawing.Point(12, 48)
    Me.rdbNomiColonne.Name = "rdbNomiColonne"
    Me.rdbNomiColonne.Size = New System.Drawing.Size(184, 24)
    Me.rdbNomiColonne.TabIndex = 10
    Me.rdbNomiColonne.Text = "Reali"
    '
    'rdbNomiMnemonici
    '
    Me.rdbNomiMnemonici.Checked = True
    Me.rdbNomiMnemonici.FdTranslate = True
    Me.rdbNomiMnemonici.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbNomiMnemonici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbNomiMnemonici.Location = New System.Drawing.Point(12, 20)
    Me.rdbNomiMnemonici.Name = "rdbNomiMnemonici"
    Me.rdbNomiMnemonici.Size = New System.Drawing.Size(184, 24)
    Me.rdbNomiMnemonici.TabIndex = 11
    Me.rdbNomiMnemonici.TabStop = True
    Me.rdbNomiMnemonici.Text = "Intestazioni Personalizzate"
    '
    'grbEstrazione
    '
    Me.grbEstrazione.Controls.Add(Me.grbRighe)
    Me.grbEstrazione.Controls.Add(Me.grbColonne)
    Me.grbEstrazione.FdTranslate = True
    Me.grbEstrazione.Location = New System.Drawing.Point(8, 8)
    Me.grbEstrazione.Name = "grbEstrazione"
    Me.grbEstrazione.Size = New System.Drawing.Size(532, 188)
    Me.grbEstrazione.TabIndex = 7
    Me.grbEstrazione.TabStop = False
    Me.grbEstrazione.Text = "Tipo di estrazione"
    '
    'grbRighe
    '
    Me.grbRighe.Controls.Add(Me.lblRigheNonSelezionate)
    Me.grbRighe.Controls.Add(Me.lblRigheSelezionate)
    Me.grbRighe.Controls.Add(Me.lblRighe)
    Me.grbRighe.Controls.Add(Me.rdbSoloRigheSelezionate)
    Me.grbRighe.Controls.Add(Me.rdbSoloRigheNonSelezionate)
    Me.grbRighe.Controls.Add(Me.rdbTutteLeRighe)
    Me.grbRighe.FdTranslate = True
    Me.grbRighe.Location = New System.Drawing.Point(236, 20)
    Me.grbRighe.Name = "grbRighe"
    Me.grbRighe.Size = New System.Drawing.Size(288, 160)
    Me.grbRighe.TabIndex = 7
    Me.grbRighe.TabStop = False
    Me.grbRighe.Text = "Righe"
    '
    'lblRigheNonSelezionate
    '
    Me.lblRigheNonSelezionate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblRigheNonSelezionate.FdTranslate = False
    Me.lblRigheNonSelezionate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblRigheNonSelezionate.Location = New System.Drawing.Point(8, 76)
    Me.lblRigheNonSelezionate.Name = "lblRigheNonSelezionate"
    Me.lblRigheNonSelezionate.Size = New System.Drawing.Size(68, 20)
    Me.lblRigheNonSelezionate.TabIndex = 8
    Me.lblRigheNonSelezionate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblRigheSelezionate
    '
    Me.lblRigheSelezionate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblRigheSelezionate.FdTranslate = False
    Me.lblRigheSelezionate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblRigheSelezionate.Location = New System.Drawing.Point(8, 48)
    Me.lblRigheSelezionate.Name = "lblRigheSelezionate"
    Me.lblRigheSelezionate.Size = New System.Drawing.Size(68, 20)
    Me.lblRigheSelezionate.TabIndex = 7
    Me.lblRigheSelezionate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblRighe
    '
    Me.lblRighe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblRighe.FdTranslate = False
    Me.lblRighe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblRighe.Location = New System.Drawing.Point(8, 20)
    Me.lblRighe.Name = "lblRighe"
    Me.lblRighe.Size = New System.Drawing.Size(68, 20)
    Me.lblRighe.TabIndex = 6
    Me.lblRighe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'rdbSoloRigheSelezionate
    '
    Me.rdbSoloRigheSelezionate.FdTranslate = True
    Me.rdbSoloRigheSelezionate.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbSoloRigheSelezionate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbSoloRigheSelezionate.Location = New System.Drawing.Point(84, 48)
    Me.rdbSoloRigheSelezionate.Name = "rdbSoloRigheSelezionate"
    Me.rdbSoloRigheSelezionate.Size = New System.Drawing.Size(200, 24)
    Me.rdbSoloRigheSelezionate.TabIndex = 4
    Me.rdbSoloRigheSelezionate.Text = "Solo le righe selezionate"
    '
    'rdbSoloRigheNonSelezionate
    '
    Me.rdbSoloRigheNonSelezionate.FdTranslate = True
    Me.rdbSoloRigheNonSelezionate.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbSoloRigheNonSelezionate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbSoloRigheNonSelezionate.Location = New System.Drawing.Point(84, 76)
    Me.rdbSoloRigheNonSelezionate.Name = "rdbSoloRigheNonSelezionate"
    Me.rdbSoloRigheNonSelezionate.Size = New System.Drawing.Size(200, 24)
    Me.rdbSoloRigheNonSelezionate.TabIndex = 5
    Me.rdbSoloRigheNonSelezionate.Text = "Solo le righe non selezionate"
    '
    'rdbTutteLeRighe
    '
    Me.rdbTutteLeRighe.Checked = True
    Me.rdbTutteLeRighe.FdTranslate = True
    Me.rdbTutteLeRighe.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbTutteLeRighe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbTutteLeRighe.Location = New System.Drawing.Point(84, 20)
    Me.rdbTutteLeRighe.Name = "rdbTutteLeRighe"
    Me.rdbTutteLeRighe.Size = New System.Drawing.Size(200, 24)
    Me.rdbTutteLeRighe.TabIndex = 3
    Me.rdbTutteLeRighe.TabStop = True
    Me.rdbTutteLeRighe.Text = "Tutte le righe"
    '
    'grbColonne
    '
    Me.grbColonne.Controls.Add(Me.rdbCampiUltimaColonna)
    Me.grbColonne.Controls.Add(Me.rdbCampiTutti)
    Me.grbColonne.Controls.Add(Me.rdbCampiVisibili)
    Me.grbColonne.FdTranslate = True
    Me.grbColonne.Location = New System.Drawing.Point(8, 20)
    Me.grbColonne.Name = "grbColonne"
    Me.grbColonne.Size = New System.Drawing.Size(220, 160)
    Me.grbColonne.TabIndex = 6
    Me.grbColonne.TabStop = False
    Me.grbColonne.Text = "Colonne"
    '
    'rdbCampiUltimaColonna
    '
    Me.rdbCampiUltimaColonna.FdTranslate = True
    Me.rdbCampiUltimaColonna.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbCampiUltimaColonna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbCampiUltimaColonna.Location = New System.Drawing.Point(12, 76)
    Me.rdbCampiUltimaColonna.Name = "rdbCampiUltimaColonna"
    Me.rdbCampiUltimaColonna.Size = New System.Drawing.Size(204, 24)
    Me.rdbCampiUltimaColonna.TabIndex = 2
    Me.rdbCampiUltimaColonna.Text = "Solo l'ultima colonna cliccata"
    '
    'rdbCampiTutti
    '
    Me.rdbCampiTutti.FdTranslate = True
    Me.rdbCampiTutti.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbCampiTutti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbCampiTutti.Location = New System.Drawing.Point(12, 48)
    Me.rdbCampiTutti.Name = "rdbCampiTutti"
    Me.rdbCampiTutti.Size = New System.Drawing.Size(204, 24)
    Me.rdbCampiTutti.TabIndex = 1
    Me.rdbCampiTutti.Text = "Tutti i campi del record"
    '
    'rdbCampiVisibili
    '
    Me.rdbCampiVisibili.Checked = True
    Me.rdbCampiVisibili.FdTranslate = True
    Me.rdbCampiVisibili.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.rdbCampiVisibili.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rdbCampiVisibili.Location = New System.Drawing.Point(12, 20)
    Me.rdbCampiVisibili.Name = "rdbCampiVisibili"
    Me.rdbCampiVisibili.Size = New System.Drawing.Size(204, 24)
    Me.rdbCampiVisibili.TabIndex = 0
    Me.rdbCampiVisibili.TabStop = True
    Me.rdbCampiVisibili.Text = "Solo i campi visibili"
    '
    'lblFileName
    '
    Me.lblFileName.FdTranslate = True
    Me.lblFileName.Location = New System.Drawing.Point(8, 208)
    Me.lblFileName.Name = "lblFileName"
    Me.lblFileName.Size = New System.Drawing.Size(244, 16)
    Me.lblFileName.TabIndex = 0
    Me.lblFileName.Text = "Nome del file (senza estensione)"
    Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtFileName
    '
    Me.txtFileName.FdModified = False
    Me.txtFileName.Location = New System.Drawing.Point(184, 204)
    Me.txtFileName.Name = "txtFileName"
    Me.txtFileName.Size = New System.Drawing.Size(548, 20)
    Me.txtFileName.TabIndex = 1
    Me.txtFileName.Text = "Temp"
    '
    'lblPath
    '
    Me.lblPath.FdTranslate = True
    Me.lblPath.Location = New System.Drawing.Point(8, 236)
    Me.lblPath.Name = "lblPath"
    Me.lblPath.Size = New System.Drawing.Size(236, 16)
    Me.lblPath.TabIndex = 2
    Me.lblPath.Text = "Directory dove archiviare il file"
    Me.lblPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtPath
    '
    Me.txtPath.FdModified = False
    Me.txtPath.Location = New System.Drawing.Point(184, 232)
    Me.txtPath.Name = "txtPath"
    Me.txtPath.Size = New System.Drawing.Size(520, 20)
    Me.txtPath.TabIndex = 3
    Me.txtPath.Text = ""
    '
    'lblRigaRossaLeft
    '
    Me.lblRigaRossaLeft.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblRigaRossaLeft.FdTranslate = True
    Me.lblRigaRossaLeft.Location = New System.Drawing.Point(0, 3)
    Me.lblRigaRossaLeft.Name = "lblRigaRossaLeft"
    Me.lblRigaRossaLeft.Size = New System.Drawing.Size(3, 254)
    Me.lblRigaRossaLeft.TabIndex = 5
    Me.lblRigaRossaLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaRight
    '
    Me.lblRigaRossaRight.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.lblRigaRossaRight.FdTranslate = True
    Me.lblRigaRossaRight.Location = New System.Drawing.Point(1003, 3)
    Me.lblRigaRossaRight.Name = "lblRigaRossaRight"
    Me.lblRigaRossaRight.Size = New System.Drawing.Size(3, 254)
    Me.lblRigaRossaRight.TabIndex = 22
    Me.lblRigaRossaRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaBottom
    '
    Me.lblRigaRossaBottom.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.lblRigaRossaBottom.FdTranslate = True
    Me.lblRigaRossaBottom.Location = New System.Drawing.Point(0, 257)
    Me.lblRigaRossaBottom.Name = "lblRigaRossaBottom"
    Me.lblRigaRossaBottom.Size = New System.Drawing.Size(1006, 3)
    Me.lblRigaRossaBottom.TabIndex = 9
    Me.lblRigaRossaBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaTop
    '
    Me.lblRigaRossaTop.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblRigaRossaTop.FdTranslate = True
    Me.lblRigaRossaTop.Location = New System.Drawing.Point(0, 0)
    Me.lblRigaRossaTop.Name = "lblRigaRossaTop"
    Me.lblRigaRossaTop.Size = New System.Drawing.Size(1006, 3)
    Me.lblRigaRossaTop.TabIndex = 6
    Me.lblRigaRossaTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'FdExportForm
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(1006, 292)
    Me.ControlBox = False
    Me.Controls.Add(Me.lblRigaRossaLeft)
    Me.Controls.Add(Me.lblRigaRossaRight)
    Me.Controls.Add(Me.lblRigaRossaBottom)
    Me.Controls.Add(Me.lblRigaRossaTop)
    Me.Controls.Add(Me.txtPath)
    Me.Controls.Add(Me.txtFileName)
    Me.Controls.Add(Me.lblPath)
    Me.Controls.Add(Me.lblFileName)
    Me.Controls.Add(Me.grbEstrazione)
    Me.Controls.Add(Me.grbEsportazione)
    Me.Controls.Add(Me.pnlButtons)
    Me.Controls.Add(Me.btnBrowsePath)
    Me.Controls.Add(Me.chkPuntoDecimale)
    Me.Controls.Add(Me.chkLancioApplicazioneAssociata)
    Me.FdShowLogo = False
    Me.FdShowStatusBar = False
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "FdExportForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Esportazione dati selezionati"
    Me.WindowState = System.Windows.Forms.FormWindowState.Normal
    Me.Controls.SetChildIndex(Me.chkLancioApplicazioneAssociata, 0)
    Me.Controls.SetChildIndex(Me.chkPuntoDecimale, 0)
    Me.Controls.SetChildIndex(Me.btnBrowsePath, 0)
    Me.Controls.SetChildIndex(Me.pnlButtons, 0)
    Me.Controls.SetChildIndex(Me.grbEsportazione, 0)
    Me.Controls.SetChildIndex(Me.grbEstrazione, 0)
    Me.Controls.SetChildIndex(Me.lblFileName, 0)
    Me.Controls.SetChildIndex(Me.lblPath, 0)
    Me.Controls.SetChildIndex(Me.txtFileName, 0)
    Me.Controls.SetChildIndex(Me.txtPath, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaTop, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaBottom, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaRight, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaLeft, 0)
    Me.Controls.SetChildIndex(Me.stbMain, 0)
    Me.Controls.SetChildIndex(Me.pcbLogo, 0)
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlButtons.ResumeLayout(False)
    Me.grbEsportazione.ResumeLayout(False)
    Me.grbFormato.ResumeLayout(False)
    Me.grbNomiColonne.ResumeLayout(False)
    Me.grbEstrazione.ResumeLayout(False)
    Me.grbRighe.ResumeLayout(False)
    Me.grbColonne.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub


End Class
