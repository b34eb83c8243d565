' Prompts for a user name and password and checks them against FdAccounts, which the caller fills
' before showing the form. OK is enabled only while the user name box is non-empty. A match closes
' the form with DialogResult.OK.
Namespace UI.Util
Friend Class FdLoginForm
	Private _FdAccounts As New Specialized.StringDictionary

    Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

	End Sub

	''' <summary>
	''' StringDictionary keys are case-insensitive, so the user name matches regardless of case.
	''' </summary>
	Public ReadOnly Property FdAccounts As Specialized.StringDictionary
		Get
			Return _FdAccounts
		End Get
	End Property

	Private Sub FdFormLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Call FdSetbtnOKEnabled()
	End Sub

	Private Sub txtUtente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUtente.TextChanged
		Call FdSetbtnOKEnabled()
	End Sub

	Private Sub FdSetbtnOKEnabled()
		btnOK.Enabled = txtUtente.Text <> String.Empty
	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

		If Not _FdAccounts.ContainsKey(txtUtente.Text) Then
			FdMsgBox.ErrorWarning("Utente inesistente!", False)
			txtUtente.Focus()
		ElseIf _FdAccounts(txtUtente.Text) <> txtPassword.Text Then
			FdMsgBox.ErrorWarning("Password non valida!", False)
			txtPassword.Clear()
			txtPassword.Focus()
		Else
			' Giving the cancel button an OK result and clicking it closes the dialog reporting
			' success.
			btnAnnulla.DialogResult = DialogResult.OK
			btnAnnulla.PerformClick()
		End If

    End Sub

End Class
End Namespace
