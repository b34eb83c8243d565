Namespace Info

    Partial Class SoggettiInformazioniEditorBaseForm
        Inherits Vellelio.UI.FdEditorBaseForm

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

        Friend WithEvents lblNote As Vellelio.UI.FdLabelExt
        Friend WithEvents lblDato As Vellelio.UI.FdLabelExt
        Friend WithEvents txtNote As Vellelio.UI.FdTextBoxExt
        Friend WithEvents txtContatto As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents lblContatto As Vellelio.UI.FdLabelExt
        Friend WithEvents txtConto As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents lblConto As Vellelio.UI.FdLabelExt
        Friend WithEvents txtProgressivo As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents lblProgressivo As Vellelio.UI.FdLabelExt
        Friend WithEvents lblTipo As Vellelio.UI.FdLabelExt
        Friend WithEvents cmbDettaglioTipoRecord As System.Windows.Forms.ComboBox
        Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
        Friend WithEvents btnBrowsePath As Vellelio.UI.FdButtonExt
        Friend WithEvents txtRagSoc As Vellelio.UI.FdTextBoxExt
        Friend WithEvents lblSequenza As Vellelio.UI.FdLabelExt
        Friend WithEvents txtSequenza As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
        Friend WithEvents pnlFoto As System.Windows.Forms.Panel
        Friend WithEvents chkAttivo As Vellelio.UI.FdCheckBoxExt
        Friend WithEvents dtpDatoData As Vellelio.UI.FdDateBoxExt
        Friend WithEvents dtpDatoDataOra As Vellelio.UI.FdTimeBoxExt
        Friend WithEvents chkDatoBool As Vellelio.UI.FdCheckBoxExt
        Friend WithEvents txtDatoNumeric As Vellelio.UI.FdDecimalBoxExt
        Friend WithEvents lblDatoDataOra As Vellelio.UI.FdLabelExt
        Friend WithEvents txtDatoString As Vellelio.UI.FdTextBoxExt
        Friend WithEvents txtDatoInteger As Vellelio.UI.FdIntegerBoxExt
        Friend WithEvents btnRT As Vellelio.UI.FdButtonExt

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lblNote = New Vellelio.UI.FdLabelExt
            Me.lblDato = New Vellelio.UI.FdLabelExt
            Me.txtNote = New Vellelio.UI.FdTextBoxExt
            Me.txtDatoString = New Vellelio.UI.FdTextBoxExt
            Me.txtContatto = New Vellelio.UI.FdIntegerBoxExt
            Me.lblContatto = New Vellelio.UI.FdLabelExt
            Me.txtConto = New Vellelio.UI.FdIntegerBoxExt
            Me.lblConto = New Vellelio.UI.FdLabelExt
            Me.txtProgressivo = New Vellelio.UI.FdIntegerBoxExt
            Me.lblProgressivo = New Vellelio.UI.FdLabelExt
            Me.cmbDettaglioTipoRecord = New System.Windows.Forms.ComboBox
            Me.lblTipo = New Vellelio.UI.FdLabelExt
            Me.txtRagSoc = New Vellelio.UI.FdTextBoxExt
            Me.btnVisualizza = New Vellelio.UI.FdButtonExt
            Me.btnBrowsePath = New Vellelio.UI.FdButtonExt
            Me.lblSequenza = New Vellelio.UI.FdLabelExt
            Me.txtSequenza = New Vellelio.UI.FdIntegerBoxExt
            Me.pnlFoto = New System.Windows.Forms.Panel
            Me.pcbFoto = New System.Windows.Forms.PictureBox
            Me.chkAttivo = New Vellelio.UI.FdCheckBoxExt
            Me.dtpDatoData = New Vellelio.UI.FdDateBoxExt
            Me.dtpDatoDataOra = New Vellelio.UI.FdTimeBoxExt
            Me.chkDatoBool = New Vellelio.UI.FdCheckBoxExt
            Me.txtDatoNumeric = New Vellelio.UI.FdDecimalBoxExt
            Me.lblDatoDataOra = New Vellelio.UI.FdLabelExt
            Me.txtDatoInteger = New Vellelio.UI.FdIntegerBoxExt
            Me.btnRT = New Vellelio.UI.FdButtonExt
            Me.pnlNavigation.SuspendLayout()
            Me.pnlButtons.SuspendLayout()
            CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.pnlFoto.SuspendLayout()
            Me.SuspendLayout()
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
            'pnlButtons
            '
            Me.pnlButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.None
            Me.pnlButtons.Location = New System.Drawing.Point(0, 691)
            Me.pnlButtons.Name = "pnlButtons"
            Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
            Me.pnlButtons.TabIndex = 18
            '
            'btnCancel
            '
            Me.btnCancel.Location = New System.Drawing.Point(938, 3)
            Me.btnCancel.Name = "btnCancel"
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
            'lblRecord
            '
            Me.lblRecord.Name = "lblRecord"
            '
            'chkCaricamentoRicorsivo
            '
            Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(784, 8)
            Me.chkCaricamentoRicorsivo.Name = "chkCaricamentoRicorsivo"
            '
            'txtRecord
            '
            Me.txtRecord.Name = "txtRecord"
            '
            'chkAggiorna
            '
            Me.chkAggiorna.Name = "chkAggiorna"
            '
            'pcbLogo
            '
            Me.pcbLogo.Name = "pcbLogo"
            '
            'stbMain
            '
            Me.stbMain.Location = New System.Drawing.Point(0, 719)
            Me.stbMain.Name = "stbMain"
            Me.stbMain.Size = New System.Drawing.Size(1016, 22)
            '
            'stpMainMessage
            '
            Me.stpMainMessage.Width = 688
            '
            'lblNote
            '
            Me.lblNote.FdTranslate = True
            Me.lblNote.Location = New System.Drawing.Point(516, 6)
            Me.lblNote.Name = "lblNote"
            Me.lblNote.Size = New System.Drawing.Size(88, 16)
            Me.lblNote.TabIndex = 14
            Me.lblNote.Text = "Nota"
            Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lblDato
            '
            Me.lblDato.FdTranslate = True
            Me.lblDato.Location = New System.Drawing.Point(4, 80)
            Me.lblDato.Name = "lblDato"
            Me.lblDato.Size = New System.Drawing.Size(136, 16)
            Me.lblDato.TabIndex = 16
            Me.lblDato.Text = "Informazione"
            Me.lblDato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'txtNote
            '
            Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.txtNote.FdModified = False
            Me.txtNote.Location = New System.Drawing.Point(568, 4)
            Me.txtNote.Multiline = True
            Me.txtNote.Name = "txtNote"
            Me.txtNote.Size = New System.Drawing.Size(444, 72)
            Me.txtNote.TabIndex = 15
            Me.txtNote.Text = ""
            '
            'txtDatoString
            '
            Me.txtDatoString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.txtDatoString.FdModified = False
            Me.txtDatoString.Location = New System.Drawing.Point(76, 79)
            Me.txtDatoString.Multiline = True
            Me.txtDatoString.Name = "txtDatoString"
            Me.txtDatoString.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.txtDatoString.Size = New System.Drawing.Size(936, 608)
            Me.txtDatoString.TabIndex = 17
            Me.txtDatoString.Text = ""
            '
            'txtContatto
            '
            Me.txtContatto.FdDescrizione = ""
            Me.txtContatto.FdMaxLengthManualSet = False
            Me.txtContatto.FdModified = False
            Me.txtContatto.Location = New System.Drawing.Point(76, 28)
            Me.txtContatto.Name = "txtContatto"
            Me.txtContatto.Size = New System.Drawing.Size(80, 20)
            Me.txtContatto.TabIndex = 5
            Me.txtContatto.Text = ""
            Me.txtContatto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'lblContatto
            '
            Me.lblContatto.FdTranslate = True
            Me.lblContatto.Location = New System.Drawing.Point(4, 30)
            Me.lblContatto.Name = "lblContatto"
            Me.lblContatto.Size = New System.Drawing.Size(136, 16)
            Me.lblContatto.TabIndex = 4
            Me.lblContatto.Text = "Contatto"
            Me.lblContatto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'txtConto
            '
            Me.txtConto.FdDescrizione = ""
            Me.txtConto.FdMaxLengthManualSet = False
            Me.txtConto.FdModified = False
            Me.txtConto.Location = New System.Drawing.Point(76, 4)
            Me.txtConto.Name = "txtConto"
            Me.txtConto.Size = New System.Drawing.Size(80, 20)
            Me.txtConto.TabIndex = 2
            Me.txtConto.Text = ""
            Me.txtConto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'lblConto
            '
            Me.lblConto.FdTranslate = True
            Me.lblConto.Location = New System.Drawing.Point(4, 6)
            Me.lblConto.Name = "lblConto"
            Me.lblConto.Size = New System.Drawing.Size(136, 16)
            Me.lblConto.TabIndex = 1
            Me.lblConto.Text = "Conto"
            Me.lblConto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'txtProgressivo
            '
            Me.txtProgressivo.FdDescrizione = ""
            Me.txtProgressivo.FdMaxLengthManualSet = False
            Me.txtProgressivo.FdModified = False
            Me.txtProgressivo.Location = New System.Drawing.Point(236, 28)
            Me.txtProgressivo.Name = "txtProgressivo"
            Me.txtProgressivo.Size = New System.Drawing.Size(80, 20)
            Me.txtProgressivo.TabIndex = 7
            Me.txtProgressivo.Text = ""
            Me.txtProgressivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'lblProgressivo
            '
            Me.lblProgressivo.FdTranslate = True
            Me.lblProgressivo.Location = New System.Drawing.Point(160, 30)
            Me.lblProgressivo.Name = "lblProgressivo"
            Me.lblProgressivo.Size = New System.Drawing.Size(124, 16)
            Me.lblProgressivo.TabIndex = 6
            Me.lblProgressivo.Text = "Progressivo"
            Me.lblProgressivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'cmbDettaglioTipoRecord
            '
            Me.cmbDettaglioTipoRecord.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbDettaglioTipoRecord.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbDettaglioTipoRecord.Location = New System.Drawing.Point(76, 52)
            Me.cmbDettaglioTipoRecord.MaxDropDownItems = 40
            Me.cmbDettaglioTipoRecord.Name = "cmbDettaglioTipoRecord"
            Me.cmbDettaglioTipoRecord.Size = New System.Drawing.Size(240, 22)
            Me.cmbDettaglioTipoRecord.TabIndex = 11
            '
            'lblTipo
            '
            Me.lblTipo.FdTranslate = True
            Me.lblTipo.Location = New System.Drawing.Point(4, 54)
            Me.lblTipo.Name = "lblTipo"
            Me.lblTipo.Size = New System.Drawing.Size(136, 16)
            Me.lblTipo.TabIndex = 10
            Me.lblTipo.Text = "Tipo"
            Me.lblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'txtRagSoc
            '
            Me.txtRagSoc.FdModified = False
            Me.txtRagSoc.Location = New System.Drawing.Point(160, 4)
            Me.txtRagSoc.Name = "txtRagSoc"
            Me.txtRagSoc.Size = New System.Drawing.Size(308, 20)
            Me.txtRagSoc.TabIndex = 3
            Me.txtRagSoc.Text = ""
            '
            'btnVisualizza
            '
            Me.btnVisualizza.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
            Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
            Me.btnVisualizza.FdTranslate = True
            Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.btnVisualizza.Location = New System.Drawing.Point(376, 52)
            Me.btnVisualizza.Name = "btnVisualizza"
            Me.btnVisualizza.Size = New System.Drawing.Size(188, 23)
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
            Me.btnBrowsePath.Location = New System.Drawing.Point(320, 52)
            Me.btnBrowsePath.Name = "btnBrowsePath"
            Me.btnBrowsePath.Size = New System.Drawing.Size(28, 23)
            Me.btnBrowsePath.TabIndex = 12
            Me.btnBrowsePath.Text = "..."
            Me.btnBrowsePath.Visible = False
            '
            'lblSequenza
            '
            Me.lblSequenza.FdTranslate = True
            Me.lblSequenza.Location = New System.Drawing.Point(320, 30)
            Me.lblSequenza.Name = "lblSequenza"
            Me.lblSequenza.Size = New System.Drawing.Size(116, 16)
            Me.lblSequenza.TabIndex = 8
            Me.lblSequenza.Text = "Sequenza"
            Me.lblSequenza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'txtSequenza
            '
            Me.txtSequenza.FdDescrizione = ""
            Me.txtSequenza.FdMaxLengthManualSet = False
            Me.txtSequenza.FdModified = False
            Me.txtSequenza.Location = New System.Drawing.Point(376, 28)
            Me.txtSequenza.Name = "txtSequenza"
            Me.txtSequenza.Size = New System.Drawing.Size(92, 20)
            Me.txtSequenza.TabIndex = 9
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
            Me.pnlFoto.Location = New System.Drawing.Point(4, 100)
            Me.pnlFoto.Name = "pnlFoto"
            Me.pnlFoto.Size = New System.Drawing.Size(1008, 588)
            Me.pnlFoto.TabIndex = 19
            '
            'pcbFoto
            '
            Me.pcbFoto.Location = New System.Drawing.Point(0, 0)
            Me.pcbFoto.Name = "pcbFoto"
            Me.pcbFoto.Size = New System.Drawing.Size(800, 600)
            Me.pcbFoto.TabIndex = 200
            Me.pcbFoto.TabStop = False
            Me.pcbFoto.Visible = False
            '
            'chkAttivo
            '
            Me.chkAttivo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.chkAttivo.FdTranslate = True
            Me.chkAttivo.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.chkAttivo.Location = New System.Drawing.Point(516, 28)
            Me.chkAttivo.Name = "chkAttivo"
            Me.chkAttivo.Size = New System.Drawing.Size(48, 20)
            Me.chkAttivo.TabIndex = 20
            Me.chkAttivo.Text = "Attivo"
            '
            'dtpDatoData
            '
            Me.dtpDatoData.FdDescrizione = ""
            Me.dtpDatoData.FdMaxLengthManualSet = True
            Me.dtpDatoData.FdModified = False
            Me.dtpDatoData.FdValue = New Date(CType(0, Long))
            Me.dtpDatoData.Location = New System.Drawing.Point(652, 78)
            Me.dtpDatoData.Name = "dtpDatoData"
            Me.dtpDatoData.TabIndex = 25
            Me.dtpDatoData.Text = ""
            Me.dtpDatoData.Visible = False
            '
            'dtpDatoDataOra
            '
            Me.dtpDatoDataOra.FdDescrizione = ""
            Me.dtpDatoDataOra.FdMaxLengthManualSet = True
            Me.dtpDatoDataOra.FdModified = False
            Me.dtpDatoDataOra.FdValue = New Date(CType(0, Long))
            Me.dtpDatoDataOra.FdVisualizeSeconds = True
            Me.dtpDatoDataOra.Location = New System.Drawing.Point(784, 78)
            Me.dtpDatoDataOra.Name = "dtpDatoDataOra"
            Me.dtpDatoDataOra.TabIndex = 27
            Me.dtpDatoDataOra.Text = ""
            Me.dtpDatoDataOra.Visible = False
            '
            'chkDatoBool
            '
            Me.chkDatoBool.FdTranslate = True
            Me.chkDatoBool.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.chkDatoBool.Location = New System.Drawing.Point(556, 76)
            Me.chkDatoBool.Name = "chkDatoBool"
            Me.chkDatoBool.Size = New System.Drawing.Size(96, 24)
            Me.chkDatoBool.TabIndex = 24
            Me.chkDatoBool.Text = "Vero"
            Me.chkDatoBool.Visible = False
            '
            'txtDatoNumeric
            '
            Me.txtDatoNumeric.FdDescrizione = ""
            Me.txtDatoNumeric.FdMaxLengthManualSet = False
            Me.txtDatoNumeric.FdModified = False
            Me.txtDatoNumeric.Location = New System.Drawing.Point(440, 78)
            Me.txtDatoNumeric.Name = "txtDatoNumeric"
            Me.txtDatoNumeric.Size = New System.Drawing.Size(112, 20)
            Me.txtDatoNumeric.TabIndex = 23
            Me.txtDatoNumeric.Text = ""
            Me.txtDatoNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtDatoNumeric.Visible = False
            '
            'lblDatoDataOra
            '
            Me.lblDatoDataOra.FdTranslate = True
            Me.lblDatoDataOra.Location = New System.Drawing.Point(756, 80)
            Me.lblDatoDataOra.Name = "lblDatoDataOra"
            Me.lblDatoDataOra.Size = New System.Drawing.Size(28, 16)
            Me.lblDatoDataOra.TabIndex = 26
            Me.lblDatoDataOra.Text = "Ora"
            Me.lblDatoDataOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.lblDatoDataOra.Visible = False
            '
            'txtDatoInteger
            '
            Me.txtDatoInteger.FdDescrizione = ""
            Me.txtDatoInteger.FdMaxLengthManualSet = False
            Me.txtDatoInteger.FdModified = False
            Me.txtDatoInteger.Location = New System.Drawing.Point(320, 78)
            Me.txtDatoInteger.Name = "txtDatoInteger"
            Me.txtDatoInteger.Size = New System.Drawing.Size(112, 20)
            Me.txtDatoInteger.TabIndex = 28
            Me.txtDatoInteger.Text = ""
            Me.txtDatoInteger.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtDatoInteger.Visible = False
            '
            'btnRT
            '
            Me.btnRT.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
            Me.btnRT.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
            Me.btnRT.FdTranslate = True
            Me.btnRT.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.btnRT.Location = New System.Drawing.Point(472, 4)
            Me.btnRT.Name = "btnRT"
            Me.btnRT.Size = New System.Drawing.Size(40, 23)
            Me.btnRT.TabIndex = 29
            Me.btnRT.Text = "RT"
            '
            'SoggettiInformazioniEditorBaseForm
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(1016, 741)
            Me.Controls.Add(Me.btnRT)
            Me.Controls.Add(Me.txtDatoInteger)
            Me.Controls.Add(Me.dtpDatoData)
            Me.Controls.Add(Me.dtpDatoDataOra)
            Me.Controls.Add(Me.chkDatoBool)
            Me.Controls.Add(Me.txtDatoNumeric)
            Me.Controls.Add(Me.lblDatoDataOra)
            Me.Controls.Add(Me.chkAttivo)
            Me.Controls.Add(Me.pnlFoto)
            Me.Controls.Add(Me.btnBrowsePath)
            Me.Controls.Add(Me.txtProgressivo)
            Me.Controls.Add(Me.btnVisualizza)
            Me.Controls.Add(Me.txtRagSoc)
            Me.Controls.Add(Me.cmbDettaglioTipoRecord)
            Me.Controls.Add(Me.txtContatto)
            Me.Controls.Add(Me.txtConto)
            Me.Controls.Add(Me.txtNote)
            Me.Controls.Add(Me.txtSequenza)
            Me.Controls.Add(Me.txtDatoString)
            Me.Controls.Add(Me.lblNote)
            Me.Controls.Add(Me.lblProgressivo)
            Me.Controls.Add(Me.lblSequenza)
            Me.Controls.Add(Me.lblTipo)
            Me.Controls.Add(Me.lblContatto)
            Me.Controls.Add(Me.lblConto)
            Me.Controls.Add(Me.lblDato)
            Me.FdShowLogo = False
            Me.Name = "SoggettiInformazioniEditorBaseForm"
            Me.Text = "Informazioni Soggetti"
            Me.Controls.SetChildIndex(Me.lblDato, 0)
            Me.Controls.SetChildIndex(Me.lblConto, 0)
            Me.Controls.SetChildIndex(Me.lblContatto, 0)
            Me.Controls.SetChildIndex(Me.lblTipo, 0)
            Me.Controls.SetChildIndex(Me.lblSequenza, 0)
            Me.Controls.SetChildIndex(Me.lblProgressivo, 0)
            Me.Controls.SetChildIndex(Me.lblNote, 0)
            Me.Controls.SetChildIndex(Me.pcbLogo, 0)
            Me.Controls.SetChildIndex(Me.txtDatoString, 0)
            Me.Controls.SetChildIndex(Me.txtSequenza, 0)
            Me.Controls.SetChildIndex(Me.txtNote, 0)
            Me.Controls.SetChildIndex(Me.txtConto, 0)
            Me.Controls.SetChildIndex(Me.txtContatto, 0)
            Me.Controls.SetChildIndex(Me.cmbDettaglioTipoRecord, 0)
            Me.Controls.SetChildIndex(Me.stbMain, 0)
            Me.Controls.SetChildIndex(Me.pnlButtons, 0)
            Me.Controls.SetChildIndex(Me.txtRagSoc, 0)
            Me.Controls.SetChildIndex(Me.btnVisualizza, 0)
            Me.Controls.SetChildIndex(Me.txtProgressivo, 0)
            Me.Controls.SetChildIndex(Me.btnBrowsePath, 0)
            Me.Controls.SetChildIndex(Me.pnlFoto, 0)
            Me.Controls.SetChildIndex(Me.chkAttivo, 0)
            Me.Controls.SetChildIndex(Me.lblDatoDataOra, 0)
            Me.Controls.SetChildIndex(Me.txtDatoNumeric, 0)
            Me.Controls.SetChildIndex(Me.chkDatoBool, 0)
            Me.Controls.SetChildIndex(Me.dtpDatoDataOra, 0)
            Me.Controls.SetChildIndex(Me.dtpDatoData, 0)
            Me.Controls.SetChildIndex(Me.txtDatoInteger, 0)
            Me.Controls.SetChildIndex(Me.btnRT, 0)
            Me.pnlNavigation.ResumeLayout(False)
            Me.pnlButtons.ResumeLayout(False)
            CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
            Me.pnlFoto.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
