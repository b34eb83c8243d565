<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CambioPasswordForm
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

    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Friend WithEvents txtNuovaPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtNuovaPassword2 As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblNuovaPassword2 As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNuovaPassword As Vellelio.UI.FdLabelExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt()
        Me.btnConferma = New Vellelio.UI.FdButtonExt()
        Me.txtNuovaPassword = New Vellelio.UI.FdTextBoxExt()
        Me.lblNuovaPassword = New Vellelio.UI.FdLabelExt()
        Me.txtNuovaPassword2 = New Vellelio.UI.FdTextBoxExt()
        Me.lblNuovaPassword2 = New Vellelio.UI.FdLabelExt()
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
        Me.pcbLogo.Location = New System.Drawing.Point(3, 75)
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.Location = New System.Drawing.Point(168, 64)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 23)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnConferma
        '
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTranslate = True
        Me.btnConferma.Location = New System.Drawing.Point(12, 64)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(100, 23)
        Me.btnConferma.TabIndex = 4
        Me.btnConferma.Text = "Conferma"
        '
        'txtNuovaPassword
        '
        Me.txtNuovaPassword.FdModified = False
        Me.txtNuovaPassword.Location = New System.Drawing.Point(134, 8)
        Me.txtNuovaPassword.Name = "txtNuovaPassword"
        Me.txtNuovaPassword.Size = New System.Drawing.Size(133, 20)
        Me.txtNuovaPassword.TabIndex = 3
        '
        'lblNuovaPassword
        '
        Me.lblNuovaPassword.FdTranslate = True
        Me.lblNuovaPassword.Location = New System.Drawing.Point(8, 12)
        Me.lblNuovaPassword.Name = "lblNuovaPassword"
        Me.lblNuovaPassword.Size = New System.Drawing.Size(108, 16)
        Me.lblNuovaPassword.TabIndex = 2
        Me.lblNuovaPassword.Text = "Nuova password"
        Me.lblNuovaPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNuovaPassword2
        '
        Me.txtNuovaPassword2.FdModified = False
        Me.txtNuovaPassword2.Location = New System.Drawing.Point(134, 34)
        Me.txtNuovaPassword2.Name = "txtNuovaPassword2"
        Me.txtNuovaPassword2.Size = New System.Drawing.Size(133, 20)
        Me.txtNuovaPassword2.TabIndex = 7
        '
        'lblNuovaPassword2
        '
        Me.lblNuovaPassword2.FdTranslate = True
        Me.lblNuovaPassword2.Location = New System.Drawing.Point(8, 38)
        Me.lblNuovaPassword2.Name = "lblNuovaPassword2"
        Me.lblNuovaPassword2.Size = New System.Drawing.Size(183, 16)
        Me.lblNuovaPassword2.TabIndex = 6
        Me.lblNuovaPassword2.Text = "Riscrivi nuova password"
        Me.lblNuovaPassword2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CambioPasswordForm
        '
        Me.AcceptButton = Me.btnConferma
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(282, 97)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtNuovaPassword2)
        Me.Controls.Add(Me.lblNuovaPassword2)
        Me.Controls.Add(Me.txtNuovaPassword)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.lblNuovaPassword)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "CambioPasswordForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambio password"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.lblNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.btnConferma, 0)
        Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.txtNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.lblNuovaPassword2, 0)
        Me.Controls.SetChildIndex(Me.txtNuovaPassword2, 0)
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
        Me.PerformLayout()

    End Sub

End Class
