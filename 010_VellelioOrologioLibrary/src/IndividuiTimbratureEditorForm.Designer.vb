<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndividuiTimbratureEditorForm
    Inherits Vellelio.UI.FdEditorBaseForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndividuiTimbratureEditorForm))
        Me.lblIndividuo = New Vellelio.UI.FdLabelExt
        Me.txtIndividuo = New Vellelio.UI.FdIntegerBoxExt
        Me.lblTop = New Vellelio.UI.FdLabelExt
        Me.lblNegozio = New Vellelio.UI.FdLabelExt
        Me.txtNegozio = New Vellelio.UI.FdIntegerBoxExt
        Me.btnSearchNegozio = New Vellelio.UI.FdButtonExt
        Me.txtNegozioDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.btnSearchIndividuo = New Vellelio.UI.FdButtonExt
        Me.txtIndividuoDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.lblData = New Vellelio.UI.FdLabelExt
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.txtTick = New Vellelio.UI.FdDecimalBoxExt
        Me.lblTick = New Vellelio.UI.FdLabelExt
        Me.txtCodiceLettore = New Vellelio.UI.FdTextBoxExt
        Me.cmbEntrataUscita = New Vellelio.UI.FdComboBoxExt
        Me.dtpEstratta = New Vellelio.UI.FdDateBoxExt
        Me.dtpOra = New Vellelio.UI.FdTimeBoxExt
        Me.dtpData = New Vellelio.UI.FdDateBoxExt
        Me.lblEstratta = New Vellelio.UI.FdLabelExt
        Me.lblEntrataUscita = New Vellelio.UI.FdLabelExt
        Me.lblOra = New Vellelio.UI.FdLabelExt
        Me.txtCodiceIButton = New Vellelio.UI.FdTextBoxExt
        Me.btnSearchCodiceIButton = New Vellelio.UI.FdButtonExt
        Me.lblCodiceIButton = New Vellelio.UI.FdLabelExt
        Me.btnSearchCodiceLettore = New Vellelio.UI.FdButtonExt
        Me.lblCodiceLettore = New Vellelio.UI.FdLabelExt
        Me.pnlButtons.SuspendLayout()
        Me.pnlNavigation.SuspendLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.Location = New System.Drawing.Point(0, 196)
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOK.Location = New System.Drawing.Point(800, 3)
        '
        'btnCancel
        '
        Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancel.Location = New System.Drawing.Point(16458, 3)
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(16304, 8)
        '
        'tlbStart
        '
        Me.tlbStart.Size = New System.Drawing.Size(52, 26)
        '
        'tlbFinish
        '
        Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
        '
        'pcbLogo
        '
        Me.pcbLogo.Location = New System.Drawing.Point(3, 734)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 224)
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.TabIndex = 1
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'lblIndividuo
        '
        Me.lblIndividuo.FdTranslate = True
        Me.lblIndividuo.Location = New System.Drawing.Point(10, 9)
        Me.lblIndividuo.Name = "lblIndividuo"
        Me.lblIndividuo.Size = New System.Drawing.Size(96, 16)
        Me.lblIndividuo.TabIndex = 0
        Me.lblIndividuo.Text = "Individuo"
        Me.lblIndividuo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIndividuo
        '
        Me.txtIndividuo.FdDescrizione = ""
        Me.txtIndividuo.FdMaxLengthManualSet = False
        Me.txtIndividuo.FdModified = False
        Me.txtIndividuo.Location = New System.Drawing.Point(132, 8)
        Me.txtIndividuo.Name = "txtIndividuo"
        Me.txtIndividuo.Size = New System.Drawing.Size(65, 20)
        Me.txtIndividuo.TabIndex = 2
        Me.txtIndividuo.Text = ""
        Me.txtIndividuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTop
        '
        Me.lblTop.BackColor = System.Drawing.Color.Red
        Me.lblTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTop.FdTranslate = True
        Me.lblTop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTop.Location = New System.Drawing.Point(0, 0)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(1016, 2)
        Me.lblTop.TabIndex = 10
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNegozio
        '
        Me.lblNegozio.FdTranslate = True
        Me.lblNegozio.Location = New System.Drawing.Point(10, 125)
        Me.lblNegozio.Name = "lblNegozio"
        Me.lblNegozio.Size = New System.Drawing.Size(96, 16)
        Me.lblNegozio.TabIndex = 14
        Me.lblNegozio.Text = "Negozio"
        Me.lblNegozio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNegozio
        '
        Me.txtNegozio.FdDescrizione = ""
        Me.txtNegozio.FdMaxLengthManualSet = False
        Me.txtNegozio.FdModified = False
        Me.txtNegozio.Location = New System.Drawing.Point(132, 124)
        Me.txtNegozio.Name = "txtNegozio"
        Me.txtNegozio.Size = New System.Drawing.Size(65, 20)
        Me.txtNegozio.TabIndex = 16
        Me.txtNegozio.Text = ""
        Me.txtNegozio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSearchNegozio
        '
        Me.btnSearchNegozio.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchNegozio.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchNegozio.FdTranslate = True
        Me.btnSearchNegozio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchNegozio.Image = CType(resources.GetObject("btnSearchNegozio.Image"), System.Drawing.Image)
        Me.btnSearchNegozio.Location = New System.Drawing.Point(105, 122)
        Me.btnSearchNegozio.Name = "btnSearchNegozio"
        Me.btnSearchNegozio.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchNegozio.TabIndex = 15
        Me.btnSearchNegozio.TabStop = False
        '
        'txtNegozioDescrizione
        '
        Me.txtNegozioDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.txtNegozioDescrizione.FdModified = False
        Me.txtNegozioDescrizione.Location = New System.Drawing.Point(199, 124)
        Me.txtNegozioDescrizione.Name = "txtNegozioDescrizione"
        Me.txtNegozioDescrizione.ReadOnly = True
        Me.txtNegozioDescrizione.Size = New System.Drawing.Size(261, 20)
        Me.txtNegozioDescrizione.TabIndex = 17
        Me.txtNegozioDescrizione.TabStop = False
        '
        'btnSearchIndividuo
        '
        Me.btnSearchIndividuo.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchIndividuo.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchIndividuo.FdTranslate = True
        Me.btnSearchIndividuo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchIndividuo.Image = CType(resources.GetObject("btnSearchIndividuo.Image"), System.Drawing.Image)
        Me.btnSearchIndividuo.Location = New System.Drawing.Point(105, 6)
        Me.btnSearchIndividuo.Name = "btnSearchIndividuo"
        Me.btnSearchIndividuo.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchIndividuo.TabIndex = 1
        Me.btnSearchIndividuo.TabStop = False
        '
        'txtIndividuoDescrizione
        '
        Me.txtIndividuoDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.txtIndividuoDescrizione.FdModified = False
        Me.txtIndividuoDescrizione.Location = New System.Drawing.Point(199, 8)
        Me.txtIndividuoDescrizione.Name = "txtIndividuoDescrizione"
        Me.txtIndividuoDescrizione.ReadOnly = True
        Me.txtIndividuoDescrizione.Size = New System.Drawing.Size(261, 20)
        Me.txtIndividuoDescrizione.TabIndex = 3
        Me.txtIndividuoDescrizione.TabStop = False
        '
        'lblData
        '
        Me.lblData.FdTranslate = True
        Me.lblData.Location = New System.Drawing.Point(10, 32)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(96, 16)
        Me.lblData.TabIndex = 4
        Me.lblData.Text = "Data"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtTick)
        Me.pnlMain.Controls.Add(Me.lblTick)
        Me.pnlMain.Controls.Add(Me.txtCodiceLettore)
        Me.pnlMain.Controls.Add(Me.cmbEntrataUscita)
        Me.pnlMain.Controls.Add(Me.dtpEstratta)
        Me.pnlMain.Controls.Add(Me.dtpOra)
        Me.pnlMain.Controls.Add(Me.dtpData)
        Me.pnlMain.Controls.Add(Me.lblEstratta)
        Me.pnlMain.Controls.Add(Me.lblEntrataUscita)
        Me.pnlMain.Controls.Add(Me.lblOra)
        Me.pnlMain.Controls.Add(Me.txtCodiceIButton)
        Me.pnlMain.Controls.Add(Me.btnSearchCodiceIButton)
        Me.pnlMain.Controls.Add(Me.lblCodiceIButton)
        Me.pnlMain.Controls.Add(Me.btnSearchCodiceLettore)
        Me.pnlMain.Controls.Add(Me.lblCodiceLettore)
        Me.pnlMain.Controls.Add(Me.lblData)
        Me.pnlMain.Controls.Add(Me.txtIndividuoDescrizione)
        Me.pnlMain.Controls.Add(Me.btnSearchIndividuo)
        Me.pnlMain.Controls.Add(Me.txtNegozioDescrizione)
        Me.pnlMain.Controls.Add(Me.btnSearchNegozio)
        Me.pnlMain.Controls.Add(Me.txtNegozio)
        Me.pnlMain.Controls.Add(Me.lblNegozio)
        Me.pnlMain.Controls.Add(Me.lblTop)
        Me.pnlMain.Controls.Add(Me.txtIndividuo)
        Me.pnlMain.Controls.Add(Me.lblIndividuo)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 246)
        Me.pnlMain.TabIndex = 0
        '
        'txtTick
        '
        Me.txtTick.FdDescrizione = ""
        Me.txtTick.FdMaxLengthManualSet = False
        Me.txtTick.FdModified = False
        Me.txtTick.Location = New System.Drawing.Point(603, 8)
        Me.txtTick.Name = "txtTick"
        Me.txtTick.Size = New System.Drawing.Size(65, 20)
        Me.txtTick.TabIndex = 23
        Me.txtTick.Text = ""
        Me.txtTick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTick
        '
        Me.lblTick.FdTranslate = True
        Me.lblTick.Location = New System.Drawing.Point(505, 9)
        Me.lblTick.Name = "lblTick"
        Me.lblTick.Size = New System.Drawing.Size(96, 16)
        Me.lblTick.TabIndex = 22
        Me.lblTick.Text = "Tick"
        Me.lblTick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodiceLettore
        '
        Me.txtCodiceLettore.FdModified = False
        Me.txtCodiceLettore.Location = New System.Drawing.Point(132, 76)
        Me.txtCodiceLettore.Name = "txtCodiceLettore"
        Me.txtCodiceLettore.Size = New System.Drawing.Size(328, 20)
        Me.txtCodiceLettore.TabIndex = 10
        '
        'cmbEntrataUscita
        '
        Me.cmbEntrataUscita.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.cmbEntrataUscita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEntrataUscita.Location = New System.Drawing.Point(105, 147)
        Me.cmbEntrataUscita.Name = "cmbEntrataUscita"
        Me.cmbEntrataUscita.Size = New System.Drawing.Size(92, 21)
        Me.cmbEntrataUscita.TabIndex = 19
        '
        'dtpEstratta
        '
        Me.dtpEstratta.FdDescrizione = ""
        Me.dtpEstratta.FdMaxLengthManualSet = False
        Me.dtpEstratta.FdModified = False
        Me.dtpEstratta.FdValue = New Date(CType(0, Long))
        Me.dtpEstratta.Location = New System.Drawing.Point(105, 169)
        Me.dtpEstratta.Name = "dtpEstratta"
        Me.dtpEstratta.Size = New System.Drawing.Size(92, 20)
        Me.dtpEstratta.TabIndex = 21
        Me.dtpEstratta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpOra
        '
        Me.dtpOra.FdDescrizione = ""
        Me.dtpOra.FdMaxLengthManualSet = False
        Me.dtpOra.FdModified = False
        Me.dtpOra.FdValue = New Date(CType(0, Long))
        Me.dtpOra.FdVisualizeSeconds = True
        Me.dtpOra.Location = New System.Drawing.Point(105, 53)
        Me.dtpOra.Name = "dtpOra"
        Me.dtpOra.Size = New System.Drawing.Size(92, 20)
        Me.dtpOra.TabIndex = 7
        Me.dtpOra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpData
        '
        Me.dtpData.FdDescrizione = ""
        Me.dtpData.FdMaxLengthManualSet = False
        Me.dtpData.FdModified = False
        Me.dtpData.FdValue = New Date(CType(0, Long))
        Me.dtpData.Location = New System.Drawing.Point(105, 31)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(92, 20)
        Me.dtpData.TabIndex = 5
        Me.dtpData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEstratta
        '
        Me.lblEstratta.FdTranslate = True
        Me.lblEstratta.Location = New System.Drawing.Point(10, 170)
        Me.lblEstratta.Name = "lblEstratta"
        Me.lblEstratta.Size = New System.Drawing.Size(96, 16)
        Me.lblEstratta.TabIndex = 20
        Me.lblEstratta.Text = "Estratta"
        Me.lblEstratta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntrataUscita
        '
        Me.lblEntrataUscita.FdTranslate = True
        Me.lblEntrataUscita.Location = New System.Drawing.Point(10, 148)
        Me.lblEntrataUscita.Name = "lblEntrataUscita"
        Me.lblEntrataUscita.Size = New System.Drawing.Size(96, 16)
        Me.lblEntrataUscita.TabIndex = 18
        Me.lblEntrataUscita.Text = "Entrata/Uscita"
        Me.lblEntrataUscita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOra
        '
        Me.lblOra.FdTranslate = True
        Me.lblOra.Location = New System.Drawing.Point(10, 54)
        Me.lblOra.Name = "lblOra"
        Me.lblOra.Size = New System.Drawing.Size(96, 16)
        Me.lblOra.TabIndex = 6
        Me.lblOra.Text = "Ora"
        Me.lblOra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodiceIButton
        '
        Me.txtCodiceIButton.FdModified = False
        Me.txtCodiceIButton.Location = New System.Drawing.Point(132, 100)
        Me.txtCodiceIButton.Name = "txtCodiceIButton"
        Me.txtCodiceIButton.Size = New System.Drawing.Size(328, 20)
        Me.txtCodiceIButton.TabIndex = 13
        '
        'btnSearchCodiceIButton
        '
        Me.btnSearchCodiceIButton.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchCodiceIButton.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchCodiceIButton.FdTranslate = True
        Me.btnSearchCodiceIButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchCodiceIButton.Image = CType(resources.GetObject("btnSearchCodiceIButton.Image"), System.Drawing.Image)
        Me.btnSearchCodiceIButton.Location = New System.Drawing.Point(105, 98)
        Me.btnSearchCodiceIButton.Name = "btnSearchCodiceIButton"
        Me.btnSearchCodiceIButton.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchCodiceIButton.TabIndex = 12
        Me.btnSearchCodiceIButton.TabStop = False
        '
        'lblCodiceIButton
        '
        Me.lblCodiceIButton.FdTranslate = True
        Me.lblCodiceIButton.Location = New System.Drawing.Point(10, 101)
        Me.lblCodiceIButton.Name = "lblCodiceIButton"
        Me.lblCodiceIButton.Size = New System.Drawing.Size(96, 16)
        Me.lblCodiceIButton.TabIndex = 11
        Me.lblCodiceIButton.Text = "Codice iButton"
        Me.lblCodiceIButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearchCodiceLettore
        '
        Me.btnSearchCodiceLettore.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchCodiceLettore.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchCodiceLettore.FdTranslate = True
        Me.btnSearchCodiceLettore.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchCodiceLettore.Image = CType(resources.GetObject("btnSearchCodiceLettore.Image"), System.Drawing.Image)
        Me.btnSearchCodiceLettore.Location = New System.Drawing.Point(105, 74)
        Me.btnSearchCodiceLettore.Name = "btnSearchCodiceLettore"
        Me.btnSearchCodiceLettore.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchCodiceLettore.TabIndex = 9
        Me.btnSearchCodiceLettore.TabStop = False
        '
        'lblCodiceLettore
        '
        Me.lblCodiceLettore.FdTranslate = True
        Me.lblCodiceLettore.Location = New System.Drawing.Point(10, 77)
        Me.lblCodiceLettore.Name = "lblCodiceLettore"
        Me.lblCodiceLettore.Size = New System.Drawing.Size(96, 16)
        Me.lblCodiceLettore.TabIndex = 8
        Me.lblCodiceLettore.Text = "Codice Lettore"
        Me.lblCodiceLettore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IndividuiTimbratureEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 246)
        Me.Controls.Add(Me.pnlMain)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "IndividuiTimbratureEditorForm"
        Me.Text = "Timbrature individui"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlButtons, 0)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlNavigation.ResumeLayout(False)
        Me.pnlNavigation.PerformLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblIndividuo As Vellelio.UI.FdLabelExt
    Friend WithEvents txtIndividuo As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents lblTop As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNegozio As Vellelio.UI.FdLabelExt
    Friend WithEvents txtNegozio As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents btnSearchNegozio As Vellelio.UI.FdButtonExt
    Friend WithEvents txtNegozioDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnSearchIndividuo As Vellelio.UI.FdButtonExt
    Friend WithEvents txtIndividuoDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblData As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtCodiceIButton As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnSearchCodiceIButton As Vellelio.UI.FdButtonExt
    Friend WithEvents lblCodiceIButton As Vellelio.UI.FdLabelExt
    Friend WithEvents btnSearchCodiceLettore As Vellelio.UI.FdButtonExt
    Friend WithEvents lblCodiceLettore As Vellelio.UI.FdLabelExt
    Friend WithEvents lblEntrataUscita As Vellelio.UI.FdLabelExt
    Friend WithEvents lblOra As Vellelio.UI.FdLabelExt
    Friend WithEvents lblEstratta As Vellelio.UI.FdLabelExt
    Friend WithEvents dtpData As Vellelio.UI.FdDateBoxExt
    Friend WithEvents cmbEntrataUscita As Vellelio.UI.FdComboBoxExt
    Friend WithEvents dtpEstratta As Vellelio.UI.FdDateBoxExt
    Friend WithEvents dtpOra As Vellelio.UI.FdTimeBoxExt
    Friend WithEvents txtCodiceLettore As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtTick As Vellelio.UI.FdDecimalBoxExt
    Friend WithEvents lblTick As Vellelio.UI.FdLabelExt
End Class
