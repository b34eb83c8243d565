Partial Class TimbratureForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnNascondi As System.Windows.Forms.Button
    Friend WithEvents txtSoggetto As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.Label
    Friend WithEvents txtOra As System.Windows.Forms.Label
    Friend WithEvents txtEntrataUscita As System.Windows.Forms.Label
    Friend WithEvents txtErrore As System.Windows.Forms.Label
    Friend WithEvents lblVersione As System.Windows.Forms.Label
    Friend WithEvents btnPresenti As System.Windows.Forms.Button
    Friend WithEvents txtNegozio As System.Windows.Forms.Label
    Friend WithEvents txtAcquisita As System.Windows.Forms.Label
    Friend WithEvents chkNonControllareIlMinuto As System.Windows.Forms.CheckBox
    Friend WithEvents lblDoveRegistro As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimbratureForm))
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.btnNascondi = New System.Windows.Forms.Button
        Me.txtSoggetto = New System.Windows.Forms.Label
        Me.txtData = New System.Windows.Forms.Label
        Me.txtOra = New System.Windows.Forms.Label
        Me.txtEntrataUscita = New System.Windows.Forms.Label
        Me.txtErrore = New System.Windows.Forms.Label
        Me.lblVersione = New System.Windows.Forms.Label
        Me.txtNegozio = New System.Windows.Forms.Label
        Me.txtAcquisita = New System.Windows.Forms.Label
        Me.btnPresenti = New System.Windows.Forms.Button
        Me.chkNonControllareIlMinuto = New System.Windows.Forms.CheckBox
        Me.lblDoveRegistro = New System.Windows.Forms.Label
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
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 653)
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(936, 714)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(75, 23)
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnNascondi
        '
        Me.btnNascondi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNascondi.Location = New System.Drawing.Point(856, 714)
        Me.btnNascondi.Name = "btnNascondi"
        Me.btnNascondi.Size = New System.Drawing.Size(75, 23)
        Me.btnNascondi.TabIndex = 9
        Me.btnNascondi.Text = "Nascondi"
        '
        'txtSoggetto
        '
        Me.txtSoggetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSoggetto.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoggetto.ForeColor = System.Drawing.Color.Firebrick
        Me.txtSoggetto.Location = New System.Drawing.Point(8, 425)
        Me.txtSoggetto.Name = "txtSoggetto"
        Me.txtSoggetto.Size = New System.Drawing.Size(1004, 80)
        Me.txtSoggetto.TabIndex = 11
        Me.txtSoggetto.Text = "Soggetto"
        Me.txtSoggetto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtData
        '
        Me.txtData.BackColor = System.Drawing.Color.Olive
        Me.txtData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtData.Font = New System.Drawing.Font("Verdana", 63.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.ForeColor = System.Drawing.Color.AliceBlue
        Me.txtData.Location = New System.Drawing.Point(-45, 10)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(1104, 136)
        Me.txtData.TabIndex = 18
        Me.txtData.Text = "Data"
        Me.txtData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOra
        '
        Me.txtOra.BackColor = System.Drawing.Color.Bisque
        Me.txtOra.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtOra.Font = New System.Drawing.Font("Verdana", 120.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOra.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtOra.Location = New System.Drawing.Point(-45, 160)
        Me.txtOra.Name = "txtOra"
        Me.txtOra.Size = New System.Drawing.Size(1104, 160)
        Me.txtOra.TabIndex = 19
        Me.txtOra.Text = "Ora"
        Me.txtOra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEntrataUscita
        '
        Me.txtEntrataUscita.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEntrataUscita.Font = New System.Drawing.Font("Verdana", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrataUscita.ForeColor = System.Drawing.Color.Firebrick
        Me.txtEntrataUscita.Location = New System.Drawing.Point(8, 515)
        Me.txtEntrataUscita.Name = "txtEntrataUscita"
        Me.txtEntrataUscita.Size = New System.Drawing.Size(1004, 56)
        Me.txtEntrataUscita.TabIndex = 20
        Me.txtEntrataUscita.Text = "Entrata / uscita"
        Me.txtEntrataUscita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtErrore
        '
        Me.txtErrore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtErrore.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrore.ForeColor = System.Drawing.Color.Red
        Me.txtErrore.Location = New System.Drawing.Point(8, 660)
        Me.txtErrore.Name = "txtErrore"
        Me.txtErrore.Size = New System.Drawing.Size(1004, 32)
        Me.txtErrore.TabIndex = 21
        Me.txtErrore.Text = "Errore"
        Me.txtErrore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersione
        '
        Me.lblVersione.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersione.Location = New System.Drawing.Point(4, 718)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(248, 16)
        Me.lblVersione.TabIndex = 22
        Me.lblVersione.Text = "Versione"
        '
        'txtNegozio
        '
        Me.txtNegozio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNegozio.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNegozio.ForeColor = System.Drawing.Color.Firebrick
        Me.txtNegozio.Location = New System.Drawing.Point(8, 335)
        Me.txtNegozio.Name = "txtNegozio"
        Me.txtNegozio.Size = New System.Drawing.Size(1004, 80)
        Me.txtNegozio.TabIndex = 23
        Me.txtNegozio.Text = "Negozio"
        Me.txtNegozio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAcquisita
        '
        Me.txtAcquisita.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAcquisita.Font = New System.Drawing.Font("Verdana", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcquisita.ForeColor = System.Drawing.Color.Firebrick
        Me.txtAcquisita.Location = New System.Drawing.Point(6, 585)
        Me.txtAcquisita.Name = "txtAcquisita"
        Me.txtAcquisita.Size = New System.Drawing.Size(1004, 56)
        Me.txtAcquisita.TabIndex = 24
        Me.txtAcquisita.Text = "Acquisita"
        Me.txtAcquisita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPresenti
        '
        Me.btnPresenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPresenti.Location = New System.Drawing.Point(776, 714)
        Me.btnPresenti.Name = "btnPresenti"
        Me.btnPresenti.Size = New System.Drawing.Size(75, 23)
        Me.btnPresenti.TabIndex = 25
        Me.btnPresenti.Text = "Presenti"
        '
        'chkNonControllareIlMinuto
        '
        Me.chkNonControllareIlMinuto.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonControllareIlMinuto.Location = New System.Drawing.Point(258, 718)
        Me.chkNonControllareIlMinuto.Name = "chkNonControllareIlMinuto"
        Me.chkNonControllareIlMinuto.Size = New System.Drawing.Size(283, 16)
        Me.chkNonControllareIlMinuto.TabIndex = 26
        Me.chkNonControllareIlMinuto.Text = "PROVVISORIO - Non controllare il minuto"
        '
        'lblDoveRegistro
        '
        Me.lblDoveRegistro.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoveRegistro.Location = New System.Drawing.Point(560, 718)
        Me.lblDoveRegistro.Name = "lblDoveRegistro"
        Me.lblDoveRegistro.Size = New System.Drawing.Size(210, 16)
        Me.lblDoveRegistro.TabIndex = 27
        Me.lblDoveRegistro.Text = "Dove registro"
        '
        'TimbratureForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDoveRegistro)
        Me.Controls.Add(Me.chkNonControllareIlMinuto)
        Me.Controls.Add(Me.btnPresenti)
        Me.Controls.Add(Me.txtAcquisita)
        Me.Controls.Add(Me.txtNegozio)
        Me.Controls.Add(Me.lblVersione)
        Me.Controls.Add(Me.txtErrore)
        Me.Controls.Add(Me.txtEntrataUscita)
        Me.Controls.Add(Me.txtOra)
        Me.Controls.Add(Me.txtData)
        Me.Controls.Add(Me.txtSoggetto)
        Me.Controls.Add(Me.btnNascondi)
        Me.Controls.Add(Me.btnChiudi)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.None
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TimbratureForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acquisizione funzioni iButton"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        Me.Controls.SetChildIndex(Me.btnNascondi, 0)
        Me.Controls.SetChildIndex(Me.txtSoggetto, 0)
        Me.Controls.SetChildIndex(Me.txtData, 0)
        Me.Controls.SetChildIndex(Me.txtOra, 0)
        Me.Controls.SetChildIndex(Me.txtEntrataUscita, 0)
        Me.Controls.SetChildIndex(Me.txtErrore, 0)
        Me.Controls.SetChildIndex(Me.lblVersione, 0)
        Me.Controls.SetChildIndex(Me.txtNegozio, 0)
        Me.Controls.SetChildIndex(Me.txtAcquisita, 0)
        Me.Controls.SetChildIndex(Me.btnPresenti, 0)
        Me.Controls.SetChildIndex(Me.chkNonControllareIlMinuto, 0)
        Me.Controls.SetChildIndex(Me.lblDoveRegistro, 0)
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
        Me.ResumeLayout(False)

    End Sub

End Class
