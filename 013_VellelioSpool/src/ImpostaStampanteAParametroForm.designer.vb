<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpostaStampanteAParametroForm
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

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	Friend WithEvents cmbPrinters As Vellelio.Spool.ComboBoxPrinters
	Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
	Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
	Friend WithEvents lblQuestion As Vellelio.UI.FdLabelExt
	Friend WithEvents lblPostazione As Vellelio.UI.FdLabelExt
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.cmbPrinters = New Vellelio.Spool.ComboBoxPrinters()
		Me.lblQuestion = New Vellelio.UI.FdLabelExt()
		Me.btnConferma = New Vellelio.UI.FdButtonExt()
		Me.btnAnnulla = New Vellelio.UI.FdButtonExt()
		Me.lblPostazione = New Vellelio.UI.FdLabelExt()
		CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'stpMainMessage
		'
		Me.stpMainMessage.Width = 132
		'
		'stbMain
		'
		Me.stbMain.Location = New System.Drawing.Point(0, 133)
		Me.stbMain.Name = "stbMain"
		Me.stbMain.Size = New System.Drawing.Size(460, 22)
		'
		'pcbLogo
		'
		Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
		Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pcbLogo.Location = New System.Drawing.Point(3, 65)
		Me.pcbLogo.Name = "pcbLogo"
		'
		'cmbPrinters
		'
		Me.cmbPrinters.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbPrinters.DisplayMember = "Name"
		Me.cmbPrinters.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.cmbPrinters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPrinters.FdPrinterToSetDefaultCategoria = ""
		Me.cmbPrinters.FdPrinterToSetDefaultDatabase = Nothing
		Me.cmbPrinters.FdPrinterToSetDefaultDeposito = -1
		Me.cmbPrinters.FdPrinterToSetDefaultParametro = ""
		Me.cmbPrinters.FdPrinterToSetDefaultTableParametriName = Nothing
		Me.cmbPrinters.FdPrinterToSetDefaultPostazione = ""
		Me.cmbPrinters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbPrinters.Location = New System.Drawing.Point(8, 56)
		Me.cmbPrinters.MaxDropDownItems = 20
		Me.cmbPrinters.Name = "cmbPrinters"
		Me.cmbPrinters.Size = New System.Drawing.Size(488, 22)
		Me.cmbPrinters.TabIndex = 2
		Me.cmbPrinters.ValueMember = "Name"
		'
		'lblQuestion
		'
		Me.lblQuestion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblQuestion.FdTranslate = True
		Me.lblQuestion.Location = New System.Drawing.Point(8, 8)
		Me.lblQuestion.Name = "lblQuestion"
		Me.lblQuestion.Size = New System.Drawing.Size(488, 16)
		Me.lblQuestion.TabIndex = 3
		Me.lblQuestion.Text = "Seleziona la stampante da impostare come predefinita per i programmi Vellelio per la " & _
			"postazione:"
		Me.lblQuestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.btnConferma.Location = New System.Drawing.Point(8, 88)
		Me.btnConferma.Name = "btnConferma"
		Me.btnConferma.Size = New System.Drawing.Size(236, 24)
		Me.btnConferma.TabIndex = 13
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
		Me.btnAnnulla.Location = New System.Drawing.Point(260, 88)
		Me.btnAnnulla.Name = "btnAnnulla"
		Me.btnAnnulla.Size = New System.Drawing.Size(236, 24)
		Me.btnAnnulla.TabIndex = 14
		Me.btnAnnulla.Text = "Annulla"
		'
		'lblPostazione
		'
		Me.lblPostazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblPostazione.FdTranslate = True
		Me.lblPostazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPostazione.Location = New System.Drawing.Point(8, 28)
		Me.lblPostazione.Name = "lblPostazione"
		Me.lblPostazione.Size = New System.Drawing.Size(488, 16)
		Me.lblPostazione.TabIndex = 3
		Me.lblPostazione.Text = "Postazione"
		Me.lblPostazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ImpostaStampanteAParametroForm
		'
		Me.AcceptButton = Me.btnConferma
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.btnAnnulla
		Me.ClientSize = New System.Drawing.Size(504, 119)
		Me.ControlBox = False
		Me.Controls.Add(Me.btnConferma)
		Me.Controls.Add(Me.btnAnnulla)
		Me.Controls.Add(Me.lblQuestion)
		Me.Controls.Add(Me.cmbPrinters)
		Me.Controls.Add(Me.lblPostazione)
		Me.FdShowLogo = False
		Me.FdShowStatusBar = False
		Me.Name = "ImpostaStampanteAParametroForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Imposta stampante predefinita Vellelio"
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Controls.SetChildIndex(Me.lblPostazione, 0)
		Me.Controls.SetChildIndex(Me.stbMain, 0)
		Me.Controls.SetChildIndex(Me.pcbLogo, 0)
		Me.Controls.SetChildIndex(Me.cmbPrinters, 0)
		Me.Controls.SetChildIndex(Me.lblQuestion, 0)
		Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
		Me.Controls.SetChildIndex(Me.btnConferma, 0)
		CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
