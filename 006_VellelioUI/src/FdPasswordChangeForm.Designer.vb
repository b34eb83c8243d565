<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdPasswordChangeForm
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

    Friend WithEvents lblSu As System.Windows.Forms.Label
    Friend WithEvents lblGiu As System.Windows.Forms.Label
    Friend WithEvents lblSx As System.Windows.Forms.Label
    Friend WithEvents lblDx As System.Windows.Forms.Label
    Friend WithEvents lblVecchiaPassword As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNuovaPassword As Vellelio.UI.FdLabelExt
    Friend WithEvents lblRipetiNuovaPassword As Vellelio.UI.FdLabelExt
    Friend WithEvents txtVecchiaPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtRipetiNuovaPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtNuovaPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnCambiaPassword As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSu = New System.Windows.Forms.Label
        Me.lblGiu = New System.Windows.Forms.Label
        Me.lblSx = New System.Windows.Forms.Label
        Me.lblDx = New System.Windows.Forms.Label
        Me.txtRipetiNuovaPassword = New Vellelio.UI.FdTextBoxExt
        Me.txtNuovaPassword = New Vellelio.UI.FdTextBoxExt
        Me.txtVecchiaPassword = New Vellelio.UI.FdTextBoxExt
        Me.lblRipetiNuovaPassword = New Vellelio.UI.FdLabelExt
        Me.lblNuovaPassword = New Vellelio.UI.FdLabelExt
        Me.lblVecchiaPassword = New Vellelio.UI.FdLabelExt
        Me.btnCambiaPassword = New Vellelio.UI.FdButtonExt
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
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
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(4, 124)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(378, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 50
        '
        'lblSu
        '
        Me.lblSu.BackColor = System.Drawing.Color.Red
        Me.lblSu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSu.Location = New System.Drawing.Point(0, 0)
        Me.lblSu.Name = "lblSu"
        Me.lblSu.Size = New System.Drawing.Size(386, 4)
        Me.lblSu.TabIndex = 13
        '
        'lblGiu
        '
        Me.lblGiu.BackColor = System.Drawing.Color.Red
        Me.lblGiu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblGiu.Location = New System.Drawing.Point(0, 146)
        Me.lblGiu.Name = "lblGiu"
        Me.lblGiu.Size = New System.Drawing.Size(386, 4)
        Me.lblGiu.TabIndex = 14
        '
        'lblSx
        '
        Me.lblSx.BackColor = System.Drawing.Color.Red
        Me.lblSx.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSx.Location = New System.Drawing.Point(0, 4)
        Me.lblSx.Name = "lblSx"
        Me.lblSx.Size = New System.Drawing.Size(4, 142)
        Me.lblSx.TabIndex = 15
        '
        'lblDx
        '
        Me.lblDx.BackColor = System.Drawing.Color.Red
        Me.lblDx.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDx.Location = New System.Drawing.Point(382, 4)
        Me.lblDx.Name = "lblDx"
        Me.lblDx.Size = New System.Drawing.Size(4, 142)
        Me.lblDx.TabIndex = 16
        '
        'txtRipetiNuovaPassword
        '
        Me.txtRipetiNuovaPassword.FdModified = False
        Me.txtRipetiNuovaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRipetiNuovaPassword.Location = New System.Drawing.Point(196, 72)
        Me.txtRipetiNuovaPassword.Name = "txtRipetiNuovaPassword"
        Me.txtRipetiNuovaPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRipetiNuovaPassword.Size = New System.Drawing.Size(176, 26)
        Me.txtRipetiNuovaPassword.TabIndex = 5
        Me.txtRipetiNuovaPassword.Text = ""
        '
        'txtNuovaPassword
        '
        Me.txtNuovaPassword.FdModified = False
        Me.txtNuovaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNuovaPassword.Location = New System.Drawing.Point(196, 44)
        Me.txtNuovaPassword.Name = "txtNuovaPassword"
        Me.txtNuovaPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNuovaPassword.Size = New System.Drawing.Size(176, 26)
        Me.txtNuovaPassword.TabIndex = 4
        Me.txtNuovaPassword.Text = ""
        '
        'txtVecchiaPassword
        '
        Me.txtVecchiaPassword.FdModified = False
        Me.txtVecchiaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVecchiaPassword.Location = New System.Drawing.Point(196, 16)
        Me.txtVecchiaPassword.Name = "txtVecchiaPassword"
        Me.txtVecchiaPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtVecchiaPassword.Size = New System.Drawing.Size(176, 26)
        Me.txtVecchiaPassword.TabIndex = 3
        Me.txtVecchiaPassword.Text = ""
        '
        'lblRipetiNuovaPassword
        '
        Me.lblRipetiNuovaPassword.FdTranslate = True
        Me.lblRipetiNuovaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRipetiNuovaPassword.Location = New System.Drawing.Point(16, 76)
        Me.lblRipetiNuovaPassword.Name = "lblRipetiNuovaPassword"
        Me.lblRipetiNuovaPassword.Size = New System.Drawing.Size(176, 20)
        Me.lblRipetiNuovaPassword.TabIndex = 2
        Me.lblRipetiNuovaPassword.Text = "Ripeti nuova password"
        Me.lblRipetiNuovaPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNuovaPassword
        '
        Me.lblNuovaPassword.FdTranslate = True
        Me.lblNuovaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuovaPassword.Location = New System.Drawing.Point(16, 48)
        Me.lblNuovaPassword.Name = "lblNuovaPassword"
        Me.lblNuovaPassword.Size = New System.Drawing.Size(176, 20)
        Me.lblNuovaPassword.TabIndex = 1
        Me.lblNuovaPassword.Text = "Nuova password"
        Me.lblNuovaPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVecchiaPassword
        '
        Me.lblVecchiaPassword.FdTranslate = True
        Me.lblVecchiaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVecchiaPassword.Location = New System.Drawing.Point(16, 20)
        Me.lblVecchiaPassword.Name = "lblVecchiaPassword"
        Me.lblVecchiaPassword.Size = New System.Drawing.Size(176, 20)
        Me.lblVecchiaPassword.TabIndex = 0
        Me.lblVecchiaPassword.Text = "Vecchia password"
        Me.lblVecchiaPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCambiaPassword
        '
        Me.btnCambiaPassword.FdButtonType = Enums.ButtonType.Normale
        Me.btnCambiaPassword.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaPassword.FdTranslate = True
        Me.btnCambiaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiaPassword.Location = New System.Drawing.Point(196, 108)
        Me.btnCambiaPassword.Name = "btnCambiaPassword"
        Me.btnCambiaPassword.Size = New System.Drawing.Size(176, 28)
        Me.btnCambiaPassword.TabIndex = 6
        Me.btnCambiaPassword.Text = "Cambia password"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(16, 108)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(140, 28)
        Me.btnAnnulla.TabIndex = 17
        Me.btnAnnulla.Text = "Annulla"
        '
        'FdPasswordChangeForm
        '
        Me.AcceptButton = Me.btnCambiaPassword
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(386, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.txtRipetiNuovaPassword)
        Me.Controls.Add(Me.txtNuovaPassword)
        Me.Controls.Add(Me.txtVecchiaPassword)
        Me.Controls.Add(Me.lblRipetiNuovaPassword)
        Me.Controls.Add(Me.lblNuovaPassword)
        Me.Controls.Add(Me.lblVecchiaPassword)
        Me.Controls.Add(Me.btnCambiaPassword)
        Me.Controls.Add(Me.lblDx)
        Me.Controls.Add(Me.lblSx)
        Me.Controls.Add(Me.lblGiu)
        Me.Controls.Add(Me.lblSu)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FdPasswordChangeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambio password"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.lblSu, 0)
        Me.Controls.SetChildIndex(Me.lblGiu, 0)
        Me.Controls.SetChildIndex(Me.lblSx, 0)
        Me.Controls.SetChildIndex(Me.lblDx, 0)
        Me.Controls.SetChildIndex(Me.btnCambiaPassword, 0)
        Me.Controls.SetChildIndex(Me.lblVecchiaPassword, 0)
        Me.Controls.SetChildIndex(Me.lblNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.lblRipetiNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.txtVecchiaPassword, 0)
        Me.Controls.SetChildIndex(Me.txtNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.txtRipetiNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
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
