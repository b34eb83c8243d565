Namespace UI.Util
Partial Class FdChangePasswordForm
  Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

  'Richiesto da Progettazione Windows Form.
  Private components As System.ComponentModel.IContainer

  'NOTA: la procedura che segue è richiesta da Progettazione di Windows Form
  'Può essere modificata in Progettazione di Windows Form.  
  'Non modificarla nell'editor del codice.
  Friend WithEvents lblNewPassword As System.Windows.Forms.Label
  Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
  Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
  Friend WithEvents lblConfirmPassword As System.Windows.Forms.Label
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents btnAnnulla As System.Windows.Forms.Button
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.lblNewPassword = New System.Windows.Forms.Label
    Me.txtNewPassword = New System.Windows.Forms.TextBox
    Me.txtConfirmPassword = New System.Windows.Forms.TextBox
    Me.lblConfirmPassword = New System.Windows.Forms.Label
    Me.btnOK = New System.Windows.Forms.Button
    Me.btnAnnulla = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblNewPassword
    '
    Me.lblNewPassword.Location = New System.Drawing.Point(16, 16)
    Me.lblNewPassword.Name = "lblNewPassword"
    Me.lblNewPassword.Size = New System.Drawing.Size(112, 23)
    Me.lblNewPassword.TabIndex = 0
    Me.lblNewPassword.Text = "Nuova Password:"
    '
    'txtNewPassword
    '
    Me.txtNewPassword.Location = New System.Drawing.Point(136, 16)
    Me.txtNewPassword.Name = "txtNewPassword"
    Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.txtNewPassword.Size = New System.Drawing.Size(168, 20)
    Me.txtNewPassword.TabIndex = 1
    Me.txtNewPassword.Text = ""
    '
    'txtConfirmPassword
    '
    Me.txtConfirmPassword.Location = New System.Drawing.Point(136, 48)
    Me.txtConfirmPassword.Name = "txtConfirmPassword"
    Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.txtConfirmPassword.Size = New System.Drawing.Size(168, 20)
    Me.txtConfirmPassword.TabIndex = 3
    Me.txtConfirmPassword.Text = ""
    '
    'lblConfirmPassword
    '
    Me.lblConfirmPassword.Location = New System.Drawing.Point(16, 48)
    Me.lblConfirmPassword.Name = "lblConfirmPassword"
    Me.lblConfirmPassword.Size = New System.Drawing.Size(112, 23)
    Me.lblConfirmPassword.TabIndex = 2
    Me.lblConfirmPassword.Text = "Conferma Password:"
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(152, 88)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(72, 24)
    Me.btnOK.TabIndex = 4
    Me.btnOK.Text = "OK"
    '
    'btnAnnulla
    '
    Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnAnnulla.Location = New System.Drawing.Point(232, 88)
    Me.btnAnnulla.Name = "btnAnnulla"
    Me.btnAnnulla.Size = New System.Drawing.Size(72, 24)
    Me.btnAnnulla.TabIndex = 5
    Me.btnAnnulla.Text = "Annulla"
    '
    'FdChangePasswordForm
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnAnnulla
    Me.ClientSize = New System.Drawing.Size(314, 128)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnAnnulla, Me.btnOK, Me.txtConfirmPassword, Me.lblConfirmPassword, Me.txtNewPassword, Me.lblNewPassword})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Name = "FdChangePasswordForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Reimpostazione Password"
    Me.ResumeLayout(False)

  End Sub

#End Region


#Region " Dispose "

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

#End Region

End Class
End Namespace
