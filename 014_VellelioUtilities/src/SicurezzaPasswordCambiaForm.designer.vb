<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SicurezzaPasswordCambiaForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Friend WithEvents txtPasswordOld As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtNuovaPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtRipetiNuovaPassword As Vellelio.UI.FdTextBoxExt
    Friend WithEvents grbVecchiaPassword As Vellelio.UI.FdGroupBoxExt
    Friend WithEvents grbNuovaPassword As Vellelio.UI.FdGroupBoxExt

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SicurezzaPasswordCambiaForm))
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt()
        Me.btnConferma = New Vellelio.UI.FdButtonExt()
        Me.txtPasswordOld = New Vellelio.UI.FdTextBoxExt()
        Me.txtNuovaPassword = New Vellelio.UI.FdTextBoxExt()
        Me.txtRipetiNuovaPassword = New Vellelio.UI.FdTextBoxExt()
        Me.grbVecchiaPassword = New Vellelio.UI.FdGroupBoxExt()
        Me.grbNuovaPassword = New Vellelio.UI.FdGroupBoxExt()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbVecchiaPassword.SuspendLayout()
        Me.grbNuovaPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 10
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 167)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(254, 22)
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(132, 157)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(112, 23)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTranslate = True
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnConferma.Location = New System.Drawing.Point(12, 156)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(112, 23)
        Me.btnConferma.TabIndex = 2
        Me.btnConferma.Text = "Conferma"
        '
        'txtPasswordOld
        '
        Me.txtPasswordOld.FdModified = False
        Me.txtPasswordOld.Location = New System.Drawing.Point(8, 20)
        Me.txtPasswordOld.Name = "txtPasswordOld"
        Me.txtPasswordOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordOld.Size = New System.Drawing.Size(216, 20)
        Me.txtPasswordOld.TabIndex = 0
        Me.txtPasswordOld.Text = ""
        '
        'txtNuovaPassword
        '
        Me.txtNuovaPassword.FdModified = False
        Me.txtNuovaPassword.Location = New System.Drawing.Point(8, 20)
        Me.txtNuovaPassword.Name = "txtNuovaPassword"
        Me.txtNuovaPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNuovaPassword.Size = New System.Drawing.Size(216, 20)
        Me.txtNuovaPassword.TabIndex = 0
        Me.txtNuovaPassword.Text = ""
        '
        'txtRipetiNuovaPassword
        '
        Me.txtRipetiNuovaPassword.FdModified = False
        Me.txtRipetiNuovaPassword.Location = New System.Drawing.Point(8, 48)
        Me.txtRipetiNuovaPassword.Name = "txtRipetiNuovaPassword"
        Me.txtRipetiNuovaPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRipetiNuovaPassword.Size = New System.Drawing.Size(216, 20)
        Me.txtRipetiNuovaPassword.TabIndex = 1
        Me.txtRipetiNuovaPassword.Text = ""
        '
        'grbVecchiaPassword
        '
        Me.grbVecchiaPassword.Controls.Add(Me.txtPasswordOld)
        Me.grbVecchiaPassword.FdTranslate = True
        Me.grbVecchiaPassword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbVecchiaPassword.Location = New System.Drawing.Point(12, 8)
        Me.grbVecchiaPassword.Name = "grbVecchiaPassword"
        Me.grbVecchiaPassword.Size = New System.Drawing.Size(232, 48)
        Me.grbVecchiaPassword.TabIndex = 0
        Me.grbVecchiaPassword.TabStop = False
        Me.grbVecchiaPassword.Text = "Inserire la vecchia password"
        '
        'grbNuovaPassword
        '
        Me.grbNuovaPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbNuovaPassword.Controls.Add(Me.txtNuovaPassword)
        Me.grbNuovaPassword.Controls.Add(Me.txtRipetiNuovaPassword)
        Me.grbNuovaPassword.FdTranslate = True
        Me.grbNuovaPassword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbNuovaPassword.Location = New System.Drawing.Point(12, 64)
        Me.grbNuovaPassword.Name = "grbNuovaPassword"
        Me.grbNuovaPassword.Size = New System.Drawing.Size(232, 80)
        Me.grbNuovaPassword.TabIndex = 1
        Me.grbNuovaPassword.TabStop = False
        Me.grbNuovaPassword.Text = "Inserire due volte la nuova password"
        '
        'SicurezzaPasswordCambiaForm
        '
        Me.AcceptButton = Me.btnConferma
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(254, 189)
        Me.ControlBox = False
        Me.Controls.Add(Me.grbNuovaPassword)
        Me.Controls.Add(Me.grbVecchiaPassword)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.btnAnnulla)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SicurezzaPasswordCambiaForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica password"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
        Me.Controls.SetChildIndex(Me.btnConferma, 0)
        Me.Controls.SetChildIndex(Me.grbVecchiaPassword, 0)
        Me.Controls.SetChildIndex(Me.grbNuovaPassword, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbVecchiaPassword.ResumeLayout(False)
        Me.grbNuovaPassword.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
