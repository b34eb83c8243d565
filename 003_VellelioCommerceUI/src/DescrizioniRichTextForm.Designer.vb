Imports Vellelio.Spool
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class DescrizioniRichTextForm
	Inherits Vellelio.UI.FdExtensionBaseForm

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlSinistra As System.Windows.Forms.Panel
    Friend WithEvents pnlDestra As System.Windows.Forms.Panel
    Friend WithEvents pnlCrystal As System.Windows.Forms.Panel
    Friend WithEvents pnlWordpad As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents grbAnteprima As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents cntSpoolPrint As Vellelio.Spool.SpoolPrintControl
    Friend WithEvents lblStampante As Vellelio.UI.FdLabelExt
    Friend WithEvents btnAggiornaAnteprima As Vellelio.UI.FdButtonExt
    Friend WithEvents crvAnteprima As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents lblRigaRossaOrizzontale As System.Windows.Forms.Label
    Friend WithEvents lblDescrizioneRichText As Vellelio.UI.FdLabelExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Friend WithEvents txtDescrizioneRichText As System.Windows.Forms.RichTextBox

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.lblRigaRossaOrizzontale = New System.Windows.Forms.Label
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
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.btnConferma = New Vellelio.UI.FdButtonExt
        Me.lblDescrizioneRichText = New Vellelio.UI.FdLabelExt
        Me.txtDescrizioneRichText = New System.Windows.Forms.RichTextBox
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.pnlDestra.SuspendLayout()
        Me.pnlCrystal.SuspendLayout()
        Me.grbAnteprima.SuspendLayout()
        Me.pnlSinistra.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 1125)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblRigaRossaOrizzontale)
        Me.pnlMain.Controls.Add(Me.pnlDestra)
        Me.pnlMain.Controls.Add(Me.pnlSinistra)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 734)
        Me.pnlMain.TabIndex = 2
        '
        'lblRigaRossaOrizzontale
        '
        Me.lblRigaRossaOrizzontale.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaOrizzontale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRigaRossaOrizzontale.Location = New System.Drawing.Point(0, 702)
        Me.lblRigaRossaOrizzontale.Name = "lblRigaRossaOrizzontale"
        Me.lblRigaRossaOrizzontale.Size = New System.Drawing.Size(1016, 2)
        Me.lblRigaRossaOrizzontale.TabIndex = 2
        '
        'pnlDestra
        '
        Me.pnlDestra.Controls.Add(Me.Splitter1)
        Me.pnlDestra.Controls.Add(Me.pnlWordpad)
        Me.pnlDestra.Controls.Add(Me.pnlCrystal)
        Me.pnlDestra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDestra.Location = New System.Drawing.Point(0, 0)
        Me.pnlDestra.Name = "pnlDestra"
        Me.pnlDestra.Size = New System.Drawing.Size(1016, 704)
        Me.pnlDestra.TabIndex = 1
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Red
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 320)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1016, 3)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'pnlWordpad
        '
        Me.pnlWordpad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWordpad.Location = New System.Drawing.Point(0, 320)
        Me.pnlWordpad.Name = "pnlWordpad"
        Me.pnlWordpad.Size = New System.Drawing.Size(1016, 384)
        Me.pnlWordpad.TabIndex = 1
        '
        'pnlCrystal
        '
        Me.pnlCrystal.Controls.Add(Me.grbAnteprima)
        Me.pnlCrystal.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCrystal.Location = New System.Drawing.Point(0, 0)
        Me.pnlCrystal.Name = "pnlCrystal"
        Me.pnlCrystal.Size = New System.Drawing.Size(1016, 320)
        Me.pnlCrystal.TabIndex = 0
        '
        'grbAnteprima
        '
        Me.grbAnteprima.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.grbAnteprima.Controls.Add(Me.cntSpoolPrint)
        Me.grbAnteprima.Controls.Add(Me.lblStampante)
        Me.grbAnteprima.Controls.Add(Me.btnAggiornaAnteprima)
        Me.grbAnteprima.Controls.Add(Me.crvAnteprima)
        Me.grbAnteprima.FdTranslate = True
        Me.grbAnteprima.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAnteprima.Location = New System.Drawing.Point(0, 0)
        Me.grbAnteprima.Name = "grbAnteprima"
        Me.grbAnteprima.Size = New System.Drawing.Size(1016, 320)
        Me.grbAnteprima.TabIndex = 15
        Me.grbAnteprima.TabStop = False
        Me.grbAnteprima.Text = "Anteprima di stampa della descrizione formattata"
        '
        'cntSpoolPrint
        '
        Me.cntSpoolPrint.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cntSpoolPrint.FdPrinterToSetDefaultCategoria = ""
        Me.cntSpoolPrint.FdPrinterToSetDefaultDatabase = Nothing
        Me.cntSpoolPrint.FdPrinterToSetDefaultDeposito = -1
        Me.cntSpoolPrint.FdPrinterToSetDefaultParametro = ""
        Me.cntSpoolPrint.FdPrinterToSetDefaultPostazione = ""
        Me.cntSpoolPrint.FdPrinterToSetDefaultTableParametriName = ""
        Me.cntSpoolPrint.FdShowCopies = False
        Me.cntSpoolPrint.Location = New System.Drawing.Point(568, 20)
        Me.cntSpoolPrint.Name = "cntSpoolPrint"
        Me.cntSpoolPrint.Size = New System.Drawing.Size(248, 22)
        Me.cntSpoolPrint.TabIndex = 0
        '
        'lblStampante
        '
        Me.lblStampante.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblStampante.FdTranslate = True
        Me.lblStampante.Location = New System.Drawing.Point(508, 20)
        Me.lblStampante.Name = "lblStampante"
        Me.lblStampante.Size = New System.Drawing.Size(60, 24)
        Me.lblStampante.TabIndex = 8
        Me.lblStampante.Text = "Stampante"
        Me.lblStampante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAggiornaAnteprima
        '
        Me.btnAggiornaAnteprima.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnAggiornaAnteprima.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAggiornaAnteprima.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAggiornaAnteprima.FdTranslate = True
        Me.btnAggiornaAnteprima.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAggiornaAnteprima.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaAnteprima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiornaAnteprima.Location = New System.Drawing.Point(824, 18)
        Me.btnAggiornaAnteprima.Name = "btnAggiornaAnteprima"
        Me.btnAggiornaAnteprima.Size = New System.Drawing.Size(188, 24)
        Me.btnAggiornaAnteprima.TabIndex = 1
        Me.btnAggiornaAnteprima.Text = "Aggiorna anteprima"
        '
        'crvAnteprima
        '
        Me.crvAnteprima.ActiveViewIndex = -1
        Me.crvAnteprima.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.crvAnteprima.DisplayBackgroundEdge = False
        Me.crvAnteprima.ShowGroupTreeButton = False
        Me.crvAnteprima.Location = New System.Drawing.Point(8, 20)
        Me.crvAnteprima.Name = "crvAnteprima"
        Me.crvAnteprima.ReportSource = Nothing
        Me.crvAnteprima.ShowCloseButton = False
        Me.crvAnteprima.ShowGroupTreeButton = False
        Me.crvAnteprima.ShowTextSearchButton = False
        Me.crvAnteprima.Size = New System.Drawing.Size(1004, 292)
        Me.crvAnteprima.TabIndex = 15
        '
        'pnlSinistra
        '
        Me.pnlSinistra.Controls.Add(Me.txtDescrizioneRichText)
        Me.pnlSinistra.Controls.Add(Me.btnAnnulla)
        Me.pnlSinistra.Controls.Add(Me.btnConferma)
        Me.pnlSinistra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSinistra.Location = New System.Drawing.Point(0, 704)
        Me.pnlSinistra.Name = "pnlSinistra"
        Me.pnlSinistra.Size = New System.Drawing.Size(1016, 30)
        Me.pnlSinistra.TabIndex = 0
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(912, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 24)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnConferma.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnConferma.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTranslate = True
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(804, 4)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(100, 24)
        Me.btnConferma.TabIndex = 3
        Me.btnConferma.Text = "Conferma"
        '
        'lblDescrizioneRichText
        '
        Me.lblDescrizioneRichText.FdTranslate = True
        Me.lblDescrizioneRichText.Location = New System.Drawing.Point(316, 8)
        Me.lblDescrizioneRichText.Name = "lblDescrizioneRichText"
        Me.lblDescrizioneRichText.Size = New System.Drawing.Size(184, 16)
        Me.lblDescrizioneRichText.TabIndex = 14
        Me.lblDescrizioneRichText.Text = "Descrizione RichText (invisibile)"
        Me.lblDescrizioneRichText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescrizioneRichText
        '
        Me.txtDescrizioneRichText.Location = New System.Drawing.Point(4, 4)
        Me.txtDescrizioneRichText.Name = "txtDescrizioneRichText"
        Me.txtDescrizioneRichText.Size = New System.Drawing.Size(788, 20)
        Me.txtDescrizioneRichText.TabIndex = 4
        Me.txtDescrizioneRichText.Text = ""
        Me.txtDescrizioneRichText.Visible = False
        '
        'DescrizioniRichTextForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.pnlMain)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.Name = "DescrizioniRichTextForm"
        Me.Text = "Editazione descrizioni rich text"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlDestra.ResumeLayout(False)
        Me.pnlCrystal.ResumeLayout(False)
        Me.grbAnteprima.ResumeLayout(False)
        Me.pnlSinistra.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
