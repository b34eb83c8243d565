Imports Vellelio.UI
Partial Public Class IndividuiEditorForm
  Inherits FdEditorBaseForm

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private components As System.ComponentModel.IContainer

  Friend WithEvents lblIndividuo As FdLabelExt
  Friend WithEvents lblNome As FdLabelExt
  Friend WithEvents pnlMain As System.Windows.Forms.Panel
  Friend WithEvents txtNome As FdTextBoxExt
  Friend WithEvents txtIndividuo As FdIntegerBoxExt
  Friend WithEvents txtNegozioAbituale As FdIntegerBoxExt
  Friend WithEvents lblNegozioAbituale As FdLabelExt
  Friend WithEvents txtCartellino As FdTextBoxExt
  Friend WithEvents lblCartellino As FdLabelExt
  Friend WithEvents txtCognome As FdTextBoxExt
  Friend WithEvents lblCognome As FdLabelExt
  Friend WithEvents txtNegozioAbitualeDescrizione As FdTextBoxExt
  Friend WithEvents btnSearchNegozioAbituale As Vellelio.UI.FdButtonExt
  Friend WithEvents lblTop As Vellelio.UI.FdLabelExt

  ' NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
  ' Può essere modificata in Progettazione Windows Form.  
  ' Non modificarla nell'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndividuiEditorForm))
    Me.lblIndividuo = New Vellelio.UI.FdLabelExt()
    Me.lblNome = New Vellelio.UI.FdLabelExt()
    Me.pnlMain = New System.Windows.Forms.Panel()
    Me.txtNegozioAbitualeDescrizione = New Vellelio.UI.FdTextBoxExt()
    Me.btnSearchNegozioAbituale = New Vellelio.UI.FdButtonExt()
    Me.txtNegozioAbituale = New Vellelio.UI.FdIntegerBoxExt()
    Me.lblNegozioAbituale = New Vellelio.UI.FdLabelExt()
    Me.txtCartellino = New Vellelio.UI.FdTextBoxExt()
    Me.lblCartellino = New Vellelio.UI.FdLabelExt()
    Me.txtCognome = New Vellelio.UI.FdTextBoxExt()
    Me.lblCognome = New Vellelio.UI.FdLabelExt()
    Me.lblTop = New Vellelio.UI.FdLabelExt()
    Me.txtIndividuo = New Vellelio.UI.FdIntegerBoxExt()
    Me.txtNome = New Vellelio.UI.FdTextBoxExt()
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
    Me.pnlButtons.Location = New System.Drawing.Point(0, 134)
    Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
    Me.pnlButtons.TabIndex = 2
    '
    'btnOK
    '
    Me.btnOK.FdButtonType = CType(0, Vellelio.UI.Enums.ButtonType)
    Me.btnOK.Location = New System.Drawing.Point(9098, 3)
    '
    'btnCancel
    '
    Me.btnCancel.FdButtonType = CType(0, Vellelio.UI.Enums.ButtonType)
    Me.btnCancel.Location = New System.Drawing.Point(9178, 3)
    '
    'chkCaricamentoRicorsivo
    '
    Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(9024, 8)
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
    Me.pcbLogo.Location = New System.Drawing.Point(3, 672)
    '
    'stbMain
    '
    Me.stbMain.Location = New System.Drawing.Point(0, 162)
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
    'lblNome
    '
    Me.lblNome.FdTranslate = True
    Me.lblNome.Location = New System.Drawing.Point(10, 33)
    Me.lblNome.Name = "lblNome"
    Me.lblNome.Size = New System.Drawing.Size(96, 16)
    Me.lblNome.TabIndex = 2
    Me.lblNome.Text = "Nome"
    Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlMain
    '
    Me.pnlMain.Controls.Add(Me.txtNegozioAbitualeDescrizione)
    Me.pnlMain.Controls.Add(Me.btnSearchNegozioAbituale)
    Me.pnlMain.Controls.Add(Me.txtNegozioAbituale)
    Me.pnlMain.Controls.Add(Me.lblNegozioAbituale)
    Me.pnlMain.Controls.Add(Me.txtCartellino)
    Me.pnlMain.Controls.Add(Me.lblCartellino)
    Me.pnlMain.Controls.Add(Me.txtCognome)
    Me.pnlMain.Controls.Add(Me.lblCognome)
    Me.pnlMain.Controls.Add(Me.lblTop)
    Me.pnlMain.Controls.Add(Me.txtIndividuo)
    Me.pnlMain.Controls.Add(Me.txtNome)
    Me.pnlMain.Controls.Add(Me.lblIndividuo)
    Me.pnlMain.Controls.Add(Me.lblNome)
    Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlMain.Location = New System.Drawing.Point(0, 0)
    Me.pnlMain.Name = "pnlMain"
    Me.pnlMain.Size = New System.Drawing.Size(1016, 134)
    Me.pnlMain.TabIndex = 0
    '
    'txtNegozioAbitualeDescrizione
    '
    Me.txtNegozioAbitualeDescrizione.FdModified = False
    Me.txtNegozioAbitualeDescrizione.Location = New System.Drawing.Point(199, 103)
    Me.txtNegozioAbitualeDescrizione.Name = "txtNegozioAbitualeDescrizione"
    Me.txtNegozioAbitualeDescrizione.Size = New System.Drawing.Size(261, 20)
    Me.txtNegozioAbitualeDescrizione.TabIndex = 18
    '
    'btnSearchNegozioAbituale
    '
    Me.btnSearchNegozioAbituale.FdButtonType = CType(1, Vellelio.UI.Enums.ButtonType)
    Me.btnSearchNegozioAbituale.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnSearchNegozioAbituale.FdTranslate = True
    Me.btnSearchNegozioAbituale.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.btnSearchNegozioAbituale.Image = CType(resources.GetObject("btnSearchNegozioAbituale.Image"), System.Drawing.Image)
    Me.btnSearchNegozioAbituale.Location = New System.Drawing.Point(106, 101)
    Me.btnSearchNegozioAbituale.Name = "btnSearchNegozioAbituale"
    Me.btnSearchNegozioAbituale.Size = New System.Drawing.Size(24, 23)
    Me.btnSearchNegozioAbituale.TabIndex = 17
    Me.btnSearchNegozioAbituale.TabStop = False
    '
    'txtNegozioAbituale
    '
    Me.txtNegozioAbituale.FdDescrizione = ""
    Me.txtNegozioAbituale.FdMaxLengthManualSet = False
    Me.txtNegozioAbituale.FdModified = False
    Me.txtNegozioAbituale.Location = New System.Drawing.Point(132, 103)
    Me.txtNegozioAbituale.Name = "txtNegozioAbituale"
    Me.txtNegozioAbituale.Size = New System.Drawing.Size(65, 20)
    Me.txtNegozioAbituale.TabIndex = 16
    Me.txtNegozioAbituale.Text = ""
    Me.txtNegozioAbituale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'lblNegozioAbituale
    '
    Me.lblNegozioAbituale.FdTranslate = True
    Me.lblNegozioAbituale.Location = New System.Drawing.Point(10, 104)
    Me.lblNegozioAbituale.Name = "lblNegozioAbituale"
    Me.lblNegozioAbituale.Size = New System.Drawing.Size(96, 16)
    Me.lblNegozioAbituale.TabIndex = 15
    Me.lblNegozioAbituale.Text = "Negozio abituale"
    Me.lblNegozioAbituale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtCartellino
    '
    Me.txtCartellino.FdModified = False
    Me.txtCartellino.Location = New System.Drawing.Point(106, 79)
    Me.txtCartellino.Name = "txtCartellino"
    Me.txtCartellino.Size = New System.Drawing.Size(354, 20)
    Me.txtCartellino.TabIndex = 14
    '
    'lblCartellino
    '
    Me.lblCartellino.FdTranslate = True
    Me.lblCartellino.Location = New System.Drawing.Point(10, 80)
    Me.lblCartellino.Name = "lblCartellino"
    Me.lblCartellino.Size = New System.Drawing.Size(96, 16)
    Me.lblCartellino.TabIndex = 13
    Me.lblCartellino.Text = "Cartellino"
    Me.lblCartellino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtCognome
    '
    Me.txtCognome.FdModified = False
    Me.txtCognome.Location = New System.Drawing.Point(106, 56)
    Me.txtCognome.Name = "txtCognome"
    Me.txtCognome.Size = New System.Drawing.Size(354, 20)
    Me.txtCognome.TabIndex = 12
    '
    'lblCognome
    '
    Me.lblCognome.FdTranslate = True
    Me.lblCognome.Location = New System.Drawing.Point(10, 57)
    Me.lblCognome.Name = "lblCognome"
    Me.lblCognome.Size = New System.Drawing.Size(96, 16)
    Me.lblCognome.TabIndex = 11
    Me.lblCognome.Text = "Cognome"
    Me.lblCognome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
    'txtIndividuo
    '
    Me.txtIndividuo.FdDescrizione = ""
    Me.txtIndividuo.FdMaxLengthManualSet = False
    Me.txtIndividuo.FdModified = False
    Me.txtIndividuo.Location = New System.Drawing.Point(106, 8)
    Me.txtIndividuo.Name = "txtIndividuo"
    Me.txtIndividuo.Size = New System.Drawing.Size(89, 20)
    Me.txtIndividuo.TabIndex = 1
    Me.txtIndividuo.Text = ""
    Me.txtIndividuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtNome
    '
    Me.txtNome.FdModified = False
    Me.txtNome.Location = New System.Drawing.Point(106, 32)
    Me.txtNome.Name = "txtNome"
    Me.txtNome.Size = New System.Drawing.Size(354, 20)
    Me.txtNome.TabIndex = 3
    '
    'IndividuiEditorForm
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(1016, 184)
    Me.Controls.Add(Me.pnlMain)
    Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = "IndividuiEditorForm"
    Me.Text = "Individui"
    Me.WindowState = System.Windows.Forms.FormWindowState.Normal
    Me.Controls.SetChildIndex(Me.pcbLogo, 0)
    Me.Controls.SetChildIndex(Me.stbMain, 0)
    Me.Controls.SetChildIndex(Me.pnlButtons, 0)
    Me.Controls.SetChildIndex(Me.pnlMain, 0)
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

End Class
