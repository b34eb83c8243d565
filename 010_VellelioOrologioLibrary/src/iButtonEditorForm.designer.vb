<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iButtonEditorForm
    Inherits Vellelio.UI.FdEditorBaseForm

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
    Friend WithEvents lblCodiceIButton As Vellelio.UI.FdLabelExt
    Friend WithEvents lblIndividuo As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtCodiceIButton As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtIndividuo As Vellelio.UI.FdIntegerBoxExt

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(iButtonEditorForm))
        Me.lblCodiceIButton = New Vellelio.UI.FdLabelExt
        Me.lblIndividuo = New Vellelio.UI.FdLabelExt
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.txtIndividuoDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.btnSearchIndividuo = New Vellelio.UI.FdButtonExt
        Me.btnAcquisisci = New System.Windows.Forms.Button
        Me.lblTop = New Vellelio.UI.FdLabelExt
        Me.txtIndividuo = New Vellelio.UI.FdIntegerBoxExt
        Me.txtCodiceIButton = New Vellelio.UI.FdTextBoxExt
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
        Me.pnlButtons.Location = New System.Drawing.Point(0, 64)
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOK.Location = New System.Drawing.Point(1000, 3)
        '
        'btnCancel
        '
        Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancel.Location = New System.Drawing.Point(7858, 3)
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(7704, 8)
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
        Me.pcbLogo.Location = New System.Drawing.Point(3, 602)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 92)
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.TabIndex = 1
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'lblCodiceIButton
        '
        Me.lblCodiceIButton.FdTranslate = True
        Me.lblCodiceIButton.Location = New System.Drawing.Point(10, 9)
        Me.lblCodiceIButton.Name = "lblCodiceIButton"
        Me.lblCodiceIButton.Size = New System.Drawing.Size(84, 16)
        Me.lblCodiceIButton.TabIndex = 0
        Me.lblCodiceIButton.Text = "Codice IButton"
        Me.lblCodiceIButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIndividuo
        '
        Me.lblIndividuo.FdTranslate = True
        Me.lblIndividuo.Location = New System.Drawing.Point(10, 33)
        Me.lblIndividuo.Name = "lblIndividuo"
        Me.lblIndividuo.Size = New System.Drawing.Size(84, 16)
        Me.lblIndividuo.TabIndex = 2
        Me.lblIndividuo.Text = "Individuo"
        Me.lblIndividuo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtIndividuoDescrizione)
        Me.pnlMain.Controls.Add(Me.btnSearchIndividuo)
        Me.pnlMain.Controls.Add(Me.btnAcquisisci)
        Me.pnlMain.Controls.Add(Me.lblTop)
        Me.pnlMain.Controls.Add(Me.txtIndividuo)
        Me.pnlMain.Controls.Add(Me.txtCodiceIButton)
        Me.pnlMain.Controls.Add(Me.lblCodiceIButton)
        Me.pnlMain.Controls.Add(Me.lblIndividuo)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 64)
        Me.pnlMain.TabIndex = 0
        '
        'txtIndividuoDescrizione
        '
        Me.txtIndividuoDescrizione.FdModified = False
        Me.txtIndividuoDescrizione.Location = New System.Drawing.Point(187, 32)
        Me.txtIndividuoDescrizione.Name = "txtIndividuoDescrizione"
        Me.txtIndividuoDescrizione.Size = New System.Drawing.Size(319, 20)
        Me.txtIndividuoDescrizione.TabIndex = 24
        '
        'btnSearchIndividuo
        '
        Me.btnSearchIndividuo.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchIndividuo.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchIndividuo.FdTranslate = True
        Me.btnSearchIndividuo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchIndividuo.Image = CType(resources.GetObject("btnSearchIndividuo.Image"), System.Drawing.Image)
        Me.btnSearchIndividuo.Location = New System.Drawing.Point(94, 30)
        Me.btnSearchIndividuo.Name = "btnSearchIndividuo"
        Me.btnSearchIndividuo.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchIndividuo.TabIndex = 23
        Me.btnSearchIndividuo.TabStop = False
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.Location = New System.Drawing.Point(248, 6)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(136, 23)
        Me.btnAcquisisci.TabIndex = 4
        Me.btnAcquisisci.Text = "Acquisisci dal lettore"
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
        Me.txtIndividuo.Location = New System.Drawing.Point(120, 32)
        Me.txtIndividuo.Name = "txtIndividuo"
        Me.txtIndividuo.Size = New System.Drawing.Size(65, 20)
        Me.txtIndividuo.TabIndex = 3
        Me.txtIndividuo.Text = ""
        Me.txtIndividuo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCodiceIButton
        '
        Me.txtCodiceIButton.FdModified = False
        Me.txtCodiceIButton.Location = New System.Drawing.Point(94, 8)
        Me.txtCodiceIButton.Name = "txtCodiceIButton"
        Me.txtCodiceIButton.Size = New System.Drawing.Size(148, 20)
        Me.txtCodiceIButton.TabIndex = 1
        '
        'iButtonEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 114)
        Me.Controls.Add(Me.pnlMain)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "iButtonEditorForm"
        Me.Text = "iButton"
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
    Friend WithEvents btnAcquisisci As System.Windows.Forms.Button
    Friend WithEvents txtIndividuoDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnSearchIndividuo As Vellelio.UI.FdButtonExt
    Friend WithEvents lblTop As Vellelio.UI.FdLabelExt
End Class
