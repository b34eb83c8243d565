Namespace Info

	Partial Public Class ArticoliInformazioniEditorBaseForm
		Inherits Vellelio.UI.FdEditorBaseForm

#Region " Dispose "

		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

#End Region

#Region " Windows Form Designer generated code "

		'Richiesto da Progettazione Windows Form
		Private components As System.ComponentModel.IContainer

        Friend WithEvents lblNote As Vellelio.UI.FdLabelExt
        Friend WithEvents lblDato As Vellelio.UI.FdLabelExt
        Friend WithEvents txtNote As Vellelio.UI.FdTextBoxExt
        Friend WithEvents txtProgressivo As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents lblProgressivo As Vellelio.UI.FdLabelExt
        Friend WithEvents lblTipo As Vellelio.UI.FdLabelExt
        Friend WithEvents cmbDettaglioTipoRecord As System.Windows.Forms.ComboBox
        Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
        Friend WithEvents btnBrowsePath As Vellelio.UI.FdButtonExt
        Friend WithEvents lblArticolo As Vellelio.UI.FdLabelExt
        Friend WithEvents lblProduttore As Vellelio.UI.FdLabelExt
        Friend WithEvents txtProduttore As Vellelio.UI.FdTextBoxExt
        Friend WithEvents txtArticolo As Vellelio.UI.FdTextBoxExt
        Friend WithEvents lblSequenza As Vellelio.UI.FdLabelExt
        Friend WithEvents txtSequenza As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents pnlFoto As System.Windows.Forms.Panel
        Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
        Friend WithEvents chkAttivo As Vellelio.UI.FdCheckBoxExt
        Friend WithEvents txtDatoString As Vellelio.UI.FdTextBoxExt
        Friend WithEvents txtDatoNumeric As Vellelio.UI.FdDecimalBoxExt
        Friend WithEvents chkDatoBool As Vellelio.UI.FdCheckBoxExt
        Friend WithEvents dtpDatoDataOra As Vellelio.UI.FdTimeBoxExt
        Friend WithEvents dtpDatoData As Vellelio.UI.FdDateBoxExt
        Friend WithEvents lblDatoDataOra As Vellelio.UI.FdLabelExt
        Friend WithEvents txtDatoInteger As Vellelio.UI.FdIntegerBoxExt

		'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
		<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
			Me.lblNote = New Vellelio.UI.FdLabelExt
			Me.lblDato = New Vellelio.UI.FdLabelExt
			Me.txtNote = New Vellelio.UI.FdTextBoxExt
			Me.txtDatoString = New Vellelio.UI.FdTextBoxExt
			Me.lblArticolo = New Vellelio.UI.FdLabelExt
			Me.lblProduttore = New Vellelio.UI.FdLabelExt
			Me.txtProgressivo = New Vellelio.UI.FdIntegerBoxExt
			Me.lblProgressivo = New Vellelio.UI.FdLabelExt
			Me.cmbDettaglioTipoRecord = New System.Windows.Forms.ComboBox
			Me.lblTipo = New Vellelio.UI.FdLabelExt
			Me.btnVisualizza = New Vellelio.UI.FdButtonExt
			Me.btnBrowsePath = New Vellelio.UI.FdButtonExt
			Me.txtProduttore = New Vellelio.UI.FdTextBoxExt
			Me.txtArticolo = New Vellelio.UI.FdTextBoxExt
			Me.lblSequenza = New Vellelio.UI.FdLabelExt
			Me.txtSequenza = New Vellelio.UI.FdIntegerBoxExt
			Me.pnlFoto = New System.Windows.Forms.Panel
			Me.pcbFoto = New System.Windows.Forms.PictureBox
			Me.chkAttivo = New Vellelio.UI.FdCheckBoxExt
			Me.txtDatoNumeric = New Vellelio.UI.FdDecimalBoxExt
			Me.chkDatoBool = New Vellelio.UI.FdCheckBoxExt
			Me.dtpDatoDataOra = New Vellelio.UI.FdTimeBoxExt
			Me.dtpDatoData = New Vellelio.UI.FdDateBoxExt
			Me.lblDatoDataOra = New Vellelio.UI.FdLabelExt
			Me.txtDatoInteger = New Vellelio.UI.FdIntegerBoxExt
			Me.pnlButtons.SuspendLayout()
			Me.pnlNavigation.SuspendLayout()
			CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.pnlFoto.SuspendLayout()
			Me.SuspendLayout()
			'
			'btnOK
			'
			Me.btnOK.Location = New System.Drawing.Point(858, 3)
			Me.btnOK.Name = "btnOK"
			'
			'pnlButtons
			'
			Me.pnlButtons.Location = New System.Drawing.Point(0, 691)
			Me.pnlButtons.Name = "pnlButtons"
			Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
			Me.pnlButtons.TabIndex = 17
			'
			'btnCancel
			'
			Me.btnCancel.Location = New System.Drawing.Point(938, 3)
			Me.btnCancel.Name = "btnCancel"
			'
			'chkCaricamentoRicorsivo
			'
			Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(784, 8)
			Me.chkCaricamentoRicorsivo.Name = "chkCaricamentoRicorsivo"
			'
			'chkAggiorna
			'
			Me.chkAggiorna.Name = "chkAggiorna"
			'
			'tlbFinish
			'
			Me.tlbFinish.Name = "tlbFinish"
			Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
			'
			'tlbStart
			'
			Me.tlbStart.Name = "tlbStart"
			Me.tlbStart.Size = New System.Drawing.Size(52, 26)
			'
			'lblOf
			'
			Me.lblOf.Name = "lblOf"
			'
			'pnlNavigation
			'
			Me.pnlNavigation.Name = "pnlNavigation"
			'
			'txtRecord
			'
			Me.txtRecord.Name = "txtRecord"
			'
			'lblRecord
			'
			Me.lblRecord.Name = "lblRecord"
			'
			'stpMainMessage
			'
			Me.stpMainMessage.Width = 688
			'
			'stbMain
			'
			Me.stbMain.Location = New System.Drawing.Point(0, 719)
			Me.stbMain.Name = "stbMain"
			Me.stbMain.Size = New System.Drawing.Size(1016, 22)
			Me.stbMain.TabIndex = 16
			'
			'pcbLogo
			'
			Me.pcbLogo.Name = "pcbLogo"
			'
			'lblNote
			'
			Me.lblNote.FdTranslate = True
			Me.lblNote.Location = New System.Drawing.Point(316, 6)
			Me.lblNote.Name = "lblNote"
			Me.lblNote.Size = New System.Drawing.Size(96, 16)
			Me.lblNote.TabIndex = 10
			Me.lblNote.Text = "Nota"
			Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'lblDato
			'
			Me.lblDato.FdTranslate = True
			Me.lblDato.Location = New System.Drawing.Point(4, 104)
			Me.lblDato.Name = "lblDato"
			Me.lblDato.Size = New System.Drawing.Size(144, 16)
			Me.lblDato.TabIndex = 15
			Me.lblDato.Text = "Informazione"
			Me.lblDato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'txtNote
			'
			Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
			Me.txtNote.FdModified = False
			Me.txtNote.Location = New System.Drawing.Point(356, 4)
			Me.txtNote.Multiline = True
			Me.txtNote.Name = "txtNote"
			Me.txtNote.Size = New System.Drawing.Size(656, 64)
			Me.txtNote.TabIndex = 11
			Me.txtNote.Text = ""
			'
			'txtDatoString
			'
			Me.txtDatoString.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			  Or System.Windows.Forms.AnchorStyles.Left) _
			  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
			Me.txtDatoString.FdModified = False
			Me.txtDatoString.Location = New System.Drawing.Point(76, 103)
			Me.txtDatoString.Multiline = True
			Me.txtDatoString.Name = "txtDatoString"
			Me.txtDatoString.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
			Me.txtDatoString.Size = New System.Drawing.Size(936, 584)
			Me.txtDatoString.TabIndex = 16
			Me.txtDatoString.Text = ""
			'
			'lblArticolo
			'
			Me.lblArticolo.FdTranslate = True
			Me.lblArticolo.Location = New System.Drawing.Point(4, 30)
			Me.lblArticolo.Name = "lblArticolo"
			Me.lblArticolo.Size = New System.Drawing.Size(144, 16)
			Me.lblArticolo.TabIndex = 2
			Me.lblArticolo.Text = "Articolo"
			Me.lblArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'lblProduttore
			'
			Me.lblProduttore.FdTranslate = True
			Me.lblProduttore.Location = New System.Drawing.Point(4, 6)
			Me.lblProduttore.Name = "lblProduttore"
			Me.lblProduttore.Size = New System.Drawing.Size(144, 16)
			Me.lblProduttore.TabIndex = 0
			Me.lblProduttore.Text = "Produttore"
			Me.lblProduttore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'txtProgressivo
			'
			Me.txtProgressivo.FdDescrizione = ""
			Me.txtProgressivo.FdMaxLengthManualSet = False
			Me.txtProgressivo.FdModified = False
			Me.txtProgressivo.Location = New System.Drawing.Point(76, 52)
			Me.txtProgressivo.Name = "txtProgressivo"
			Me.txtProgressivo.Size = New System.Drawing.Size(88, 20)
			Me.txtProgressivo.TabIndex = 5
			Me.txtProgressivo.Text = ""
			Me.txtProgressivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
			'
			'lblProgressivo
			'
			Me.lblProgressivo.FdTranslate = True
			Me.lblProgressivo.Location = New System.Drawing.Point(4, 54)
			Me.lblProgressivo.Name = "lblProgressivo"
			Me.lblProgressivo.Size = New System.Drawing.Size(144, 16)
			Me.lblProgressivo.TabIndex = 4
			Me.lblProgressivo.Text = "Progressivo"
			Me.lblProgressivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'cmbDettaglioTipoRecord
			'
			Me.cmbDettaglioTipoRecord.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			Me.cmbDettaglioTipoRecord.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.cmbDettaglioTipoRecord.Location = New System.Drawing.Point(76, 76)
			Me.cmbDettaglioTipoRecord.MaxDropDownItems = 30
			Me.cmbDettaglioTipoRecord.Name = "cmbDettaglioTipoRecord"
			Me.cmbDettaglioTipoRecord.Size = New System.Drawing.Size(236, 22)
			Me.cmbDettaglioTipoRecord.TabIndex = 9
			'
			'lblTipo
			'
			Me.lblTipo.FdTranslate = True
			Me.lblTipo.Location = New System.Drawing.Point(4, 78)
			Me.lblTipo.Name = "lblTipo"
			Me.lblTipo.Size = New System.Drawing.Size(144, 16)
			Me.lblTipo.TabIndex = 8
			Me.lblTipo.Text = "Tipo"
			Me.lblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'btnVisualizza
			'
			Me.btnVisualizza.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
			Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
			Me.btnVisualizza.FdTranslate = True
			Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.System
			Me.btnVisualizza.Location = New System.Drawing.Point(356, 74)
			Me.btnVisualizza.Name = "btnVisualizza"
			Me.btnVisualizza.Size = New System.Drawing.Size(232, 23)
			Me.btnVisualizza.TabIndex = 13
			Me.btnVisualizza.Text = "Esegui applicazione associata"
			Me.btnVisualizza.Visible = False
			'
			'btnBrowsePath
			'
			Me.btnBrowsePath.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
			Me.btnBrowsePath.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
			Me.btnBrowsePath.FdTranslate = True
			Me.btnBrowsePath.FlatStyle = System.Windows.Forms.FlatStyle.System
			Me.btnBrowsePath.Location = New System.Drawing.Point(316, 74)
			Me.btnBrowsePath.Name = "btnBrowsePath"
			Me.btnBrowsePath.Size = New System.Drawing.Size(28, 23)
			Me.btnBrowsePath.TabIndex = 12
			Me.btnBrowsePath.Text = "..."
			Me.btnBrowsePath.Visible = False
			'
			'txtProduttore
			'
			Me.txtProduttore.FdModified = False
			Me.txtProduttore.Location = New System.Drawing.Point(76, 4)
			Me.txtProduttore.Name = "txtProduttore"
			Me.txtProduttore.Size = New System.Drawing.Size(236, 20)
			Me.txtProduttore.TabIndex = 1
			Me.txtProduttore.Text = ""
			'
			'txtArticolo
			'
			Me.txtArticolo.FdModified = False
			Me.txtArticolo.Location = New System.Drawing.Point(76, 28)
			Me.txtArticolo.Name = "txtArticolo"
			Me.txtArticolo.Size = New System.Drawing.Size(236, 20)
			Me.txtArticolo.TabIndex = 3
			Me.txtArticolo.Text = ""
			'
			'lblSequenza
			'
			Me.lblSequenza.FdTranslate = True
			Me.lblSequenza.Location = New System.Drawing.Point(180, 54)
			Me.lblSequenza.Name = "lblSequenza"
			Me.lblSequenza.Size = New System.Drawing.Size(120, 16)
			Me.lblSequenza.TabIndex = 6
			Me.lblSequenza.Text = "Sequenza"
			Me.lblSequenza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			'
			'txtSequenza
			'
			Me.txtSequenza.FdDescrizione = ""
			Me.txtSequenza.FdMaxLengthManualSet = False
			Me.txtSequenza.FdModified = False
			Me.txtSequenza.Location = New System.Drawing.Point(248, 52)
			Me.txtSequenza.Name = "txtSequenza"
			Me.txtSequenza.Size = New System.Drawing.Size(64, 20)
			Me.txtSequenza.TabIndex = 7
			Me.txtSequenza.Text = ""
			Me.txtSequenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
			'
			'pnlFoto
			'
			Me.pnlFoto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			  Or System.Windows.Forms.AnchorStyles.Left) _
			  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
			Me.pnlFoto.AutoScroll = True
			Me.pnlFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
			Me.pnlFoto.Controls.Add(Me.pcbFoto)
			Me.pnlFoto.Location = New System.Drawing.Point(4, 124)
			Me.pnlFoto.Name = "pnlFoto"
			Me.pnlFoto.Size = New System.Drawing.Size(1008, 564)
			Me.pnlFoto.TabIndex = 17
			'
			'pcbFoto
			'
			Me.pcbFoto.Location = New System.Drawing.Point(0, 0)
			Me.pcbFoto.Name = "pcbFoto"
			Me.pcbFoto.Size = New System.Drawing.Size(704, 460)
			Me.pcbFoto.TabIndex = 200
			Me.pcbFoto.TabStop = False
			Me.pcbFoto.Visible = False
			'
			'chkAttivo
			'
			Me.chkAttivo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
			Me.chkAttivo.FdTranslate = True
			Me.chkAttivo.FlatStyle = System.Windows.Forms.FlatStyle.System
			Me.chkAttivo.Location = New System.Drawing.Point(604, 76)
			Me.chkAttivo.Name = "chkAttivo"
			Me.chkAttivo.Size = New System.Drawing.Size(100, 20)
			Me.chkAttivo.TabIndex = 14
			Me.chkAttivo.Text = "Attivo"
			'
			'txtDatoNumeric
			'
			Me.txtDatoNumeric.FdDescrizione = ""
			Me.txtDatoNumeric.FdMaxLengthManualSet = False
			Me.txtDatoNumeric.FdModified = False
			Me.txtDatoNumeric.Location = New System.Drawing.Point(316, 102)
			Me.txtDatoNumeric.Name = "txtDatoNumeric"
			Me.txtDatoNumeric.Size = New System.Drawing.Size(112, 20)
			Me.txtDatoNumeric.TabIndex = 18
			Me.txtDatoNumeric.Text = ""
			Me.txtDatoNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
			Me.txtDatoNumeric.Visible = False
			'
			'chkDatoBool
			'
			Me.chkDatoBool.FdTranslate = True
			Me.chkDatoBool.FlatStyle = System.Windows.Forms.FlatStyle.System
			Me.chkDatoBool.Location = New System.Drawing.Point(432, 100)
			Me.chkDatoBool.Name = "chkDatoBool"
			Me.chkDatoBool.Size = New System.Drawing.Size(92, 24)
			Me.chkDatoBool.TabIndex = 19
			Me.chkDatoBool.Text = "Vero"
			Me.chkDatoBool.Visible = False
			'
			'dtpDatoDataOra
			'
			Me.dtpDatoDataOra.FdDescrizione = ""
			Me.dtpDatoDataOra.FdMaxLengthManualSet = True
			Me.dtpDatoDataOra.FdModified = False
			Me.dtpDatoDataOra.FdValue = New Date(CType(0, Long))
			Me.dtpDatoDataOra.FdVisualizeSeconds = True
			Me.dtpDatoDataOra.Location = New System.Drawing.Point(660, 102)
			Me.dtpDatoDataOra.Name = "dtpDatoDataOra"
			Me.dtpDatoDataOra.TabIndex = 22
			Me.dtpDatoDataOra.Text = ""
			Me.dtpDatoDataOra.Visible = False
			'
			'dtpDatoData
			'
			Me.dtpDatoData.FdDescrizione = ""
			Me.dtpDatoData.FdMaxLengthManualSet = True
			Me.dtpDatoData.FdModified = False
			Me.dtpDatoData.FdValue = New Date(CType(0, Long))
			Me.dtpDatoData.Location = New System.Drawing.Point(528, 102)
			Me.dtpDatoData.Name = "dtpDatoData"
			Me.dtpDatoData.TabIndex = 20
			Me.dtpDatoData.Text = ""
			Me.dtpDatoData.Visible = False
			'
			'lblDatoDataOra
			'
			Me.lblDatoDataOra.FdTranslate = True
			Me.lblDatoDataOra.Location = New System.Drawing.Point(632, 104)
			Me.lblDatoDataOra.Name = "lblDatoDataOra"
			Me.lblDatoDataOra.Size = New System.Drawing.Size(76, 16)
			Me.lblDatoDataOra.TabIndex = 21
			Me.lblDatoDataOra.Text = "Ora"
			Me.lblDatoDataOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
			Me.lblDatoDataOra.Visible = False
			'
			'txtDatoInteger
			'
			Me.txtDatoInteger.FdDescrizione = ""
			Me.txtDatoInteger.FdMaxLengthManualSet = False
			Me.txtDatoInteger.FdModified = False
			Me.txtDatoInteger.Location = New System.Drawing.Point(200, 102)
			Me.txtDatoInteger.Name = "txtDatoInteger"
			Me.txtDatoInteger.Size = New System.Drawing.Size(112, 20)
			Me.txtDatoInteger.TabIndex = 23
			Me.txtDatoInteger.Text = ""
			Me.txtDatoInteger.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
			Me.txtDatoInteger.Visible = False
			'
			'ArticoliInformazioniEditorBaseForm
			'
			Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
			Me.ClientSize = New System.Drawing.Size(1016, 741)
			Me.Controls.Add(Me.txtDatoInteger)
			Me.Controls.Add(Me.dtpDatoData)
			Me.Controls.Add(Me.dtpDatoDataOra)
			Me.Controls.Add(Me.chkDatoBool)
			Me.Controls.Add(Me.txtDatoNumeric)
			Me.Controls.Add(Me.chkAttivo)
			Me.Controls.Add(Me.pnlFoto)
			Me.Controls.Add(Me.txtSequenza)
			Me.Controls.Add(Me.txtProduttore)
			Me.Controls.Add(Me.txtProgressivo)
			Me.Controls.Add(Me.txtNote)
			Me.Controls.Add(Me.btnBrowsePath)
			Me.Controls.Add(Me.btnVisualizza)
			Me.Controls.Add(Me.cmbDettaglioTipoRecord)
			Me.Controls.Add(Me.lblNote)
			Me.Controls.Add(Me.txtArticolo)
			Me.Controls.Add(Me.lblDatoDataOra)
			Me.Controls.Add(Me.txtDatoString)
			Me.Controls.Add(Me.lblTipo)
			Me.Controls.Add(Me.lblProgressivo)
			Me.Controls.Add(Me.lblArticolo)
			Me.Controls.Add(Me.lblProduttore)
			Me.Controls.Add(Me.lblDato)
			Me.Controls.Add(Me.lblSequenza)
			Me.FdShowLogo = False
			Me.Name = "ArticoliInformazioniEditorBaseForm"
			Me.Text = "Informazioni Articoli"
			Me.Controls.SetChildIndex(Me.lblSequenza, 0)
			Me.Controls.SetChildIndex(Me.lblDato, 0)
			Me.Controls.SetChildIndex(Me.lblProduttore, 0)
			Me.Controls.SetChildIndex(Me.lblArticolo, 0)
			Me.Controls.SetChildIndex(Me.lblProgressivo, 0)
			Me.Controls.SetChildIndex(Me.lblTipo, 0)
			Me.Controls.SetChildIndex(Me.pcbLogo, 0)
			Me.Controls.SetChildIndex(Me.txtDatoString, 0)
			Me.Controls.SetChildIndex(Me.lblDatoDataOra, 0)
			Me.Controls.SetChildIndex(Me.txtArticolo, 0)
			Me.Controls.SetChildIndex(Me.lblNote, 0)
			Me.Controls.SetChildIndex(Me.cmbDettaglioTipoRecord, 0)
			Me.Controls.SetChildIndex(Me.btnVisualizza, 0)
			Me.Controls.SetChildIndex(Me.btnBrowsePath, 0)
			Me.Controls.SetChildIndex(Me.txtNote, 0)
			Me.Controls.SetChildIndex(Me.txtProgressivo, 0)
			Me.Controls.SetChildIndex(Me.txtProduttore, 0)
			Me.Controls.SetChildIndex(Me.stbMain, 0)
			Me.Controls.SetChildIndex(Me.pnlButtons, 0)
			Me.Controls.SetChildIndex(Me.txtSequenza, 0)
			Me.Controls.SetChildIndex(Me.pnlFoto, 0)
			Me.Controls.SetChildIndex(Me.chkAttivo, 0)
			Me.Controls.SetChildIndex(Me.txtDatoNumeric, 0)
			Me.Controls.SetChildIndex(Me.chkDatoBool, 0)
			Me.Controls.SetChildIndex(Me.dtpDatoDataOra, 0)
			Me.Controls.SetChildIndex(Me.dtpDatoData, 0)
			Me.Controls.SetChildIndex(Me.txtDatoInteger, 0)
			Me.pnlButtons.ResumeLayout(False)
			Me.pnlNavigation.ResumeLayout(False)
			CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
			Me.pnlFoto.ResumeLayout(False)
			Me.ResumeLayout(False)

		End Sub

#End Region

	End Class

End Namespace
