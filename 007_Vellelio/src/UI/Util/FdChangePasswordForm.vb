' Closes with OK only when the new and confirmation password boxes match; otherwise it warns and
' stays open.
Namespace UI.Util
Friend Class FdChangePasswordForm
  Inherits System.Windows.Forms.Form

#Region " Costruttori "

  Public Sub New()
    MyBase.New()

    'Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

  End Sub

#End Region


#Region " Methods "

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    If txtNewPassword.Text = txtConfirmPassword.Text Then
      ' Giving the button OK before clicking it makes the form close with that result.
      btnAnnulla.DialogResult = Windows.Forms.DialogResult.OK
      btnAnnulla.PerformClick()
    Else
      FdMsgBox.ErrorWarning("Le password immesse nei campi Nuova Password e Conferma Password non coincidono.", False)
    End If
  End Sub

#End Region

End Class
End Namespace
