Partial Class FdExportConfigurationInfoForm
  Inherits Vellelio.UI.FdExtensionBaseForm

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
  'Può essere modificata in Progettazione Windows Form. 
  'Non modificarla mediante l'editor del codice.
  Friend WithEvents pnlButtons As System.Windows.Forms.Panel
  Friend WithEvents btnCancel As Vellelio.UI.FdButtonExt
  Friend WithEvents btnOK As Vellelio.UI.FdButtonExt
  Friend WithEvents txtFileName As Vellelio.UI.FdTextBoxExt
  Friend WithEvents txtPath As Vellelio.UI.FdTextBoxExt
  Friend WithEvents fbdMain As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents chkLancioApplicazioneAssociata As Vellelio.UI.FdCheckBoxExt
  Friend WithEvents lblFileName As Vellelio.UI.FdLabelExt
  Friend WithEvents lblPath As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaLeft As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaRight As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaBottom As Vellelio.UI.FdLabelExt
  Friend WithEvents lblRigaRossaTop As Vellelio.UI.FdLabelExt
  Friend WithEvents btnBrowsePath As Vellelio.UI.FdButtonExt
  Friend WithEvents chkExcel2000EPrecedenti As Vellelio.UI.FdCheckBoxExt
  Friend WithEvents chkImponiIlPunto As Vellelio.UI.FdCheckBoxExt
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdExportConfigurationInfoForm))
    Me.pnlButtons = New System.Windows.Forms.Panel()
    Me.btnCancel = New Vellelio.UI.FdButtonExt()
    Me.btnOK = New Vellelio.UI.FdButtonExt()
    Me.chkLancioApplicazioneAssociata = New Vellelio.UI.FdCheckBoxExt()
    Me.lblFileName = New Vellelio.UI.FdLabelExt()
    Me.txtFileName = New Vellelio.UI.FdTextBoxExt()
    Me.lblPath = New Vellelio.UI.FdLabelExt()
    Me.txtPath = New Vellelio.UI.FdTextBoxExt()
    Me.fbdMain = New System.Windows.Forms.FolderBrowserDialog()
    Me.lblRigaRossaLeft = New Vellelio.UI.FdLabelExt()
    Me.lblRigaRossaRight = New Vellelio.UI.FdLabelExt()
    Me.lblRigaRossaBottom = New Vellelio.UI.FdLabelExt()
    Me.lblRigaRossaTop = New Vellelio.UI.FdLabelExt()
    Me.btnBrowsePath = New Vellelio.UI.FdButtonExt()
    Me.chkExcel2000EPrecedenti = New Vellelio.UI.FdCheckBoxExt()
    Me.chkImponiIlPunto = New Vellelio.UI.FdCheckBoxExt()
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlButtons.SuspendLayout()
    Me.SuspendLayout()
    '
    'pcbLogo
    '
    Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
    Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pcbLogo.Name = "pcbLogo"
    '
    'stpMainMessage
    '
    Me.stpMainMessage.Width = 452
    '
    'stbMain
    '
    Me.stbMain.Location = New System.Drawing.Point(4, 120)
    Me.stbMain.Name = "stbMain"
    Me.stbMain.Size = New System.Drawing.Size(780, 22)
    '
    'pnlButtons
    '
    Me.pnlButtons.Controls.Add(Me.btnCancel)
    Me.pnlButtons.Controls.Add(Me.btnOK)
    Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlButtons.Location = New System.Drawing.Point(0, 144)
    Me.pnlButtons.Name = "pnlButtons"
    Me.pnlButtons.Size = New System.Drawing.Size(786, 32)
    Me.pnlButtons.TabIndex = 9
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnCancel.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCancel.FdTranslate = True
    Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCancel.Location = New System.Drawing.Point(704, 4)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.TabIndex = 3
    Me.btnCancel.Text = "Annulla"
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnOK.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnOK.FdTranslate = True
    Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnOK.Location = New System.Drawing.Point(624, 4)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.TabIndex = 1
    Me.btnOK.Text = "OK"
    '
    'chkLancioApplicazioneAssociata
    '
    Me.chkLancioApplicazioneAssociata.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkLancioApplicazioneAssociata.Checked = True
    Me.chkLancioApplicazioneAssociata.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkLancioApplicazioneAssociata.FdTranslate = True
    Me.chkLancioApplicazioneAssociata.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkLancioApplicazioneAssociata.Location = New System.Drawing.Point(12, 60)
    Me.chkLancioApplicazioneAssociata.Name = "chkLancioApplicazioneAssociata"
    Me.chkLancioApplicazioneAssociata.Size = New System.Drawing.Size(216, 24)
    Me.chkLancioApplicazioneAssociata.TabIndex = 4
    Me.chkLancioApplicazioneAssociata.Text = "Lancia l'applicazione associata"
    '
    'lblFileName
    '
    Me.lblFileName.FdTranslate = True
    Me.lblFileName.Location = New System.Drawing.Point(12, 12)
    Me.lblFileName.Name = "lblFileName"
    Me.lblFileName.Size = New System.Drawing.Size(256, 16)
    Me.lblFileName.TabIndex = 14
    Me.lblFileName.Text = "Nome del file (senza estensione)"
    Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtFileName
    '
    Me.txtFileName.FdModified = False
    Me.txtFileName.Location = New System.Drawing.Point(216, 8)
    Me.txtFileName.Name = "txtFileName"
    Me.txtFileName.Size = New System.Drawing.Size(560, 20)
    Me.txtFileName.TabIndex = 15
    Me.txtFileName.Text = ""
    '
    'lblPath
    '
    Me.lblPath.FdTranslate = True
    Me.lblPath.Location = New System.Drawing.Point(12, 36)
    Me.lblPath.Name = "lblPath"
    Me.lblPath.Size = New System.Drawing.Size(244, 16)
    Me.lblPath.TabIndex = 16
    Me.lblPath.Text = "Directory dove archiviare il file"
    Me.lblPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtPath
    '
    Me.txtPath.FdModified = False
    Me.txtPath.Location = New System.Drawing.Point(216, 32)
    Me.txtPath.Name = "txtPath"
    Me.txtPath.Size = New System.Drawing.Size(532, 20)
    Me.txtPath.TabIndex = 17
    Me.txtPath.Text = ""
    '
    'lblRigaRossaLeft
    '
    Me.lblRigaRossaLeft.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblRigaRossaLeft.FdTranslate = True
    Me.lblRigaRossaLeft.Location = New System.Drawing.Point(0, 4)
    Me.lblRigaRossaLeft.Name = "lblRigaRossaLeft"
    Me.lblRigaRossaLeft.Size = New System.Drawing.Size(4, 136)
    Me.lblRigaRossaLeft.TabIndex = 23
    Me.lblRigaRossaLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaRight
    '
    Me.lblRigaRossaRight.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.lblRigaRossaRight.FdTranslate = True
    Me.lblRigaRossaRight.Location = New System.Drawing.Point(782, 4)
    Me.lblRigaRossaRight.Name = "lblRigaRossaRight"
    Me.lblRigaRossaRight.Size = New System.Drawing.Size(4, 136)
    Me.lblRigaRossaRight.TabIndex = 22
    Me.lblRigaRossaRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaBottom
    '
    Me.lblRigaRossaBottom.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.lblRigaRossaBottom.FdTranslate = True
    Me.lblRigaRossaBottom.Location = New System.Drawing.Point(0, 140)
    Me.lblRigaRossaBottom.Name = "lblRigaRossaBottom"
    Me.lblRigaRossaBottom.Size = New System.Drawing.Size(786, 4)
    Me.lblRigaRossaBottom.TabIndex = 21
    Me.lblRigaRossaBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRigaRossaTop
    '
    Me.lblRigaRossaTop.BackColor = System.Drawing.Color.Red
    Me.lblRigaRossaTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblRigaRossaTop.FdTranslate = True
    Me.lblRigaRossaTop.Location = New System.Drawing.Point(0, 0)
    Me.lblRigaRossaTop.Name = "lblRigaRossaTop"
    Me.lblRigaRossaTop.Size = New System.Drawing.Size(786, 4)
    Me.lblRigaRossaTop.TabIndex = 20
    Me.lblRigaRossaTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnBrowsePath
    '
    Me.btnBrowsePath.CausesValidation = False
    Me.btnBrowsePath.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnBrowsePath.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnBrowsePath.FdTranslate = True
    Me.btnBrowsePath.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.btnBrowsePath.Location = New System.Drawing.Point(748, 32)
    Me.btnBrowsePath.Name = "btnBrowsePath"
    Me.btnBrowsePath.Size = New System.Drawing.Size(28, 20)
    Me.btnBrowsePath.TabIndex = 13
    Me.btnBrowsePath.TabStop = False
    Me.btnBrowsePath.Text = "..."
    '
    'chkExcel2000EPrecedenti
    '
    Me.chkExcel2000EPrecedenti.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkExcel2000EPrecedenti.FdTranslate = True
    Me.chkExcel2000EPrecedenti.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkExcel2000EPrecedenti.Location = New System.Drawing.Point(12, 116)
    Me.chkExcel2000EPrecedenti.Name = "chkExcel2000EPrecedenti"
    Me.chkExcel2000EPrecedenti.Size = New System.Drawing.Size(216, 24)
    Me.chkExcel2000EPrecedenti.TabIndex = 24
    Me.chkExcel2000EPrecedenti.Text = "Excel 2000 e precedenti"
    '
    'chkImponiIlPunto
    '
    Me.chkImponiIlPunto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkImponiIlPunto.FdTranslate = True
    Me.chkImponiIlPunto.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.chkImponiIlPunto.Location = New System.Drawing.Point(12, 88)
    Me.chkImponiIlPunto.Name = "chkImponiIlPunto"
    Me.chkImponiIlPunto.Size = New System.Drawing.Size(216, 24)
    Me.chkImponiIlPunto.TabIndex = 25
    Me.chkImponiIlPunto.Text = "Imponi il punto come separatore decimale"
    '
    'FdExportConfigurationInfoForm
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(786, 176)
    Me.ControlBox = False
    Me.Controls.Add(Me.chkImponiIlPunto)
    Me.Controls.Add(Me.chkExcel2000EPrecedenti)
    Me.Controls.Add(Me.lblRigaRossaLeft)
    Me.Controls.Add(Me.lblRigaRossaRight)
    Me.Controls.Add(Me.lblRigaRossaBottom)
    Me.Controls.Add(Me.lblRigaRossaTop)
    Me.Controls.Add(Me.txtPath)
    Me.Controls.Add(Me.txtFileName)
    Me.Controls.Add(Me.pnlButtons)
    Me.Controls.Add(Me.btnBrowsePath)
    Me.Controls.Add(Me.chkLancioApplicazioneAssociata)
    Me.Controls.Add(Me.lblPath)
    Me.Controls.Add(Me.lblFileName)
    Me.FdShowLogo = False
    Me.FdShowStatusBar = False
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "FdExportConfigurationInfoForm"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Impostazioni suggerimenti per esportazione"
    Me.WindowState = System.Windows.Forms.FormWindowState.Normal
    Me.Controls.SetChildIndex(Me.lblFileName, 0)
    Me.Controls.SetChildIndex(Me.lblPath, 0)
    Me.Controls.SetChildIndex(Me.chkLancioApplicazioneAssociata, 0)
    Me.Controls.SetChildIndex(Me.btnBrowsePath, 0)
    Me.Controls.SetChildIndex(Me.pnlButtons, 0)
    Me.Controls.SetChildIndex(Me.txtFileName, 0)
    Me.Controls.SetChildIndex(Me.txtPath, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaTop, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaBottom, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaRight, 0)
    Me.Controls.SetChildIndex(Me.lblRigaRossaLeft, 0)
    Me.Controls.SetChildIndex(Me.chkExcel2000EPrecedenti, 0)
    Me.Controls.SetChildIndex(Me.chkImponiIlPunto, 0)
    Me.Controls.SetChildIndex(Me.pcbLogo, 0)
    Me.Controls.SetChildIndex(Me.stbMain, 0)
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlButtons.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
