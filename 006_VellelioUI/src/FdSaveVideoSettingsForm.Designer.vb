<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdSaveVideoSettingsForm
    Inherits FdExtensionBaseForm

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
    Friend WithEvents lblSu As System.Windows.Forms.Label
    Friend WithEvents lblGiu As System.Windows.Forms.Label
    Friend WithEvents lblSx As System.Windows.Forms.Label
    Friend WithEvents lblDx As System.Windows.Forms.Label
    Friend WithEvents btnSalvaConPopup As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSalvaSenzaPopup As Vellelio.UI.FdButtonExt
    Friend WithEvents btnCancella As Vellelio.UI.FdButtonExt
    Friend WithEvents cmbUtenti As Vellelio.UI.FdComboBoxExt
    Friend WithEvents btnCopiaImpostazioni As Vellelio.UI.FdButtonExt
    Friend WithEvents grbImpostazioniAVideo As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents btnOK As Vellelio.UI.FdButtonExt
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdSaveVideoSettingsForm))
        Me.lblSu = New System.Windows.Forms.Label
        Me.lblGiu = New System.Windows.Forms.Label
        Me.lblSx = New System.Windows.Forms.Label
        Me.lblDx = New System.Windows.Forms.Label
        Me.btnSalvaConPopup = New Vellelio.UI.FdButtonExt
        Me.btnSalvaSenzaPopup = New Vellelio.UI.FdButtonExt
        Me.btnCancella = New Vellelio.UI.FdButtonExt
        Me.btnCopiaImpostazioni = New Vellelio.UI.FdButtonExt
        Me.cmbUtenti = New Vellelio.UI.FdComboBoxExt
        Me.grbImpostazioniAVideo = New Vellelio.UI.FdGroupBoxExt
        Me.btnOK = New Vellelio.UI.FdButtonExt
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbImpostazioniAVideo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 659)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        '
        'lblSu
        '
        Me.lblSu.BackColor = System.Drawing.Color.Red
        Me.lblSu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSu.Location = New System.Drawing.Point(0, 0)
        Me.lblSu.Name = "lblSu"
        Me.lblSu.Size = New System.Drawing.Size(558, 4)
        Me.lblSu.TabIndex = 13
        '
        'lblGiu
        '
        Me.lblGiu.BackColor = System.Drawing.Color.Red
        Me.lblGiu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblGiu.Location = New System.Drawing.Point(0, 161)
        Me.lblGiu.Name = "lblGiu"
        Me.lblGiu.Size = New System.Drawing.Size(558, 4)
        Me.lblGiu.TabIndex = 14
        '
        'lblSx
        '
        Me.lblSx.BackColor = System.Drawing.Color.Red
        Me.lblSx.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSx.Location = New System.Drawing.Point(0, 4)
        Me.lblSx.Name = "lblSx"
        Me.lblSx.Size = New System.Drawing.Size(4, 157)
        Me.lblSx.TabIndex = 15
        '
        'lblDx
        '
        Me.lblDx.BackColor = System.Drawing.Color.Red
        Me.lblDx.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDx.Location = New System.Drawing.Point(554, 4)
        Me.lblDx.Name = "lblDx"
        Me.lblDx.Size = New System.Drawing.Size(4, 157)
        Me.lblDx.TabIndex = 16
        '
        'btnSalvaConPopup
        '
        Me.btnSalvaConPopup.FdButtonType = Enums.ButtonType.Normale
        Me.btnSalvaConPopup.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSalvaConPopup.FdTranslate = True
        Me.btnSalvaConPopup.Location = New System.Drawing.Point(184, 28)
        Me.btnSalvaConPopup.Name = "btnSalvaConPopup"
        Me.btnSalvaConPopup.Size = New System.Drawing.Size(160, 23)
        Me.btnSalvaConPopup.TabIndex = 1
        Me.btnSalvaConPopup.Text = "Salva e avvisa con POPUP"
        '
        'btnSalvaSenzaPopup
        '
        Me.btnSalvaSenzaPopup.FdButtonType = Enums.ButtonType.Normale
        Me.btnSalvaSenzaPopup.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSalvaSenzaPopup.FdTranslate = True
        Me.btnSalvaSenzaPopup.Location = New System.Drawing.Point(12, 28)
        Me.btnSalvaSenzaPopup.Name = "btnSalvaSenzaPopup"
        Me.btnSalvaSenzaPopup.Size = New System.Drawing.Size(160, 23)
        Me.btnSalvaSenzaPopup.TabIndex = 0
        Me.btnSalvaSenzaPopup.Text = "Salva"
        '
        'btnCancella
        '
        Me.btnCancella.FdButtonType = Enums.ButtonType.Normale
        Me.btnCancella.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCancella.FdTranslate = True
        Me.btnCancella.Location = New System.Drawing.Point(356, 28)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(160, 23)
        Me.btnCancella.TabIndex = 2
        Me.btnCancella.Text = "Cancella"
        '
        'btnCopiaImpostazioni
        '
        Me.btnCopiaImpostazioni.FdButtonType = Enums.ButtonType.Normale
        Me.btnCopiaImpostazioni.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCopiaImpostazioni.FdTranslate = True
        Me.btnCopiaImpostazioni.Location = New System.Drawing.Point(12, 64)
        Me.btnCopiaImpostazioni.Name = "btnCopiaImpostazioni"
        Me.btnCopiaImpostazioni.Size = New System.Drawing.Size(232, 23)
        Me.btnCopiaImpostazioni.TabIndex = 3
        Me.btnCopiaImpostazioni.Text = "Copia le impostazioni salvate dall'utente:"
        '
        'cmbUtenti
        '
        Me.cmbUtenti.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.cmbUtenti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUtenti.ItemHeight = 13
        Me.cmbUtenti.Location = New System.Drawing.Point(252, 66)
        Me.cmbUtenti.Name = "cmbUtenti"
        Me.cmbUtenti.Size = New System.Drawing.Size(264, 21)
        Me.cmbUtenti.TabIndex = 4
        '
        'grbImpostazioniAVideo
        '
        Me.grbImpostazioniAVideo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbImpostazioniAVideo.Controls.Add(Me.btnSalvaConPopup)
        Me.grbImpostazioniAVideo.Controls.Add(Me.btnSalvaSenzaPopup)
        Me.grbImpostazioniAVideo.Controls.Add(Me.btnCancella)
        Me.grbImpostazioniAVideo.Controls.Add(Me.btnCopiaImpostazioni)
        Me.grbImpostazioniAVideo.Controls.Add(Me.cmbUtenti)
        Me.grbImpostazioniAVideo.FdTranslate = True
        Me.grbImpostazioniAVideo.Location = New System.Drawing.Point(16, 16)
        Me.grbImpostazioniAVideo.Name = "grbImpostazioniAVideo"
        Me.grbImpostazioniAVideo.Size = New System.Drawing.Size(528, 100)
        Me.grbImpostazioniAVideo.TabIndex = 0
        Me.grbImpostazioniAVideo.TabStop = False
        Me.grbImpostazioniAVideo.Text = "Impostazioni a video da suggerire alla riapertura della finestra"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FdButtonType = Enums.ButtonType.Normale
        Me.btnOK.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOK.FdTranslate = True
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(408, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(136, 32)
        Me.btnOK.TabIndex = 18
        '
        'FdSaveVideoSettingsForm
        '
        Me.AcceptButton = Me.btnSalvaSenzaPopup
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(558, 165)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grbImpostazioniAVideo)
        Me.Controls.Add(Me.lblDx)
        Me.Controls.Add(Me.lblSx)
        Me.Controls.Add(Me.lblGiu)
        Me.Controls.Add(Me.lblSu)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FdSaveVideoSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gestione salvataggio e suggerimento delle impostazioni a video attuali"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.lblSu, 0)
        Me.Controls.SetChildIndex(Me.lblGiu, 0)
        Me.Controls.SetChildIndex(Me.lblSx, 0)
        Me.Controls.SetChildIndex(Me.lblDx, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.grbImpostazioniAVideo, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbImpostazioniAVideo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
