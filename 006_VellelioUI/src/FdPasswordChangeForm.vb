''' <summary>
''' Lets the signed-in Windows user change their own password. The button handler checks that the
''' two new-password fields match and asks for confirmation. It then passes the current account's
''' domain and user name, with the typed passwords, to the nested helper. The helper calls
''' NetUserChangePassword and reports the result code through MsgBox_Fatto dialogs owned by the
''' form.
''' </summary>
Public Class FdPasswordChangeForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region "Cambiare la password"

    Public Class CambioPassword
        ' Windows API (NetApi32.lib)

        Public Declare Unicode Function _
            NetUserChangePassword Lib "netapi32.dll" _
            (ByVal Dominio As String, _
            ByVal Utente As String, _
            ByVal VecchiaPassword As String, _
            ByVal NuovaPassword As String _
            ) As Integer

        ''' <summary>
        ''' Maps the API's return code to one dialog: zero means success, 86 gets its own warning,
        ''' and any other code is shown with its system text.
        ''' </summary>
        Public Shared Sub Cambia(ByVal frm As FdPasswordChangeForm, _
                ByVal dominio As String, _
                ByVal utente As String, _
                ByVal vecchiaPassword As String, _
                ByVal nuovaPassword As String)

            Dim Result As Integer
            Try
                Result = NetUserChangePassword(dominio, utente, vecchiaPassword, nuovaPassword)
            Catch ex As Exception

            End Try

            MsgBox_Fatto.AutoSize = True
            If Result = 0 Then
                MsgBox_Fatto.Information(frm, Vellelio.Shortcut.Traduci("La password è stata cambiato con successo"))
            ElseIf Result = 86 Then
                ' ERROR_INVALID_PASSWORD: the old password is wrong.
                MsgBox_Fatto.Warning(frm, Vellelio.Shortcut.Traduci("Errore!") & Vellelio.Shortcut.CrLfDoppio & Vellelio.Shortcut.Traduci("La vecchia password non è corretta"), False)
            Else
                ' Win32Exception turns the code into the system's message; for Result 1234 the
                ' text ends with " (1234)".
                MsgBox_Fatto.Warning(frm, Vellelio.Shortcut.Traduci("Errore!") & Vellelio.Shortcut.CrLfDoppio & New System.ComponentModel.Win32Exception(Result).Message & " (" & Result.ToString() & ")", False)
            End If
        End Sub
    End Class

#End Region

    Private Sub FdPasswordChangeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtVecchiaPassword.Focus()
    End Sub

    Private Sub btnCambiaPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaPassword.Click
        ' Checked first, so a mismatch never reaches the confirmation prompt or the API call.
        If txtNuovaPassword.Text <> txtRipetiNuovaPassword.Text Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Me, Vellelio.Shortcut.Traduci("'Ripeti nuova password' non coincide con 'Nuova password'"), False)
            Exit Sub
        End If

        ' Chiedo conferma
        MsgBox_Fatto.AutoSize = True
        ' No is the default button, so pressing Enter cancels; any answer other than No goes
        ' ahead.
        If MsgBox_Fatto.Question(Me, Vellelio.Shortcut.Traduci("Confermi di voler cambiare la password?") & Vellelio.Shortcut.CrLfDoppio & Vellelio.Shortcut.Traduci("ATTENZIONE!") & " - " & Vellelio.Shortcut.Traduci("Nessuno sarà in grado di recuperarla"), MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then
            Exit Sub
        End If

        ' These Environment values describe the account running the process, so that account's
        ' password is the one changed.
        Dim dominio As String = Environment.UserDomainName
        Dim utente As String = Environment.UserName
        FdPasswordChangeForm.CambioPassword.Cambia(Me, dominio, utente, txtVecchiaPassword.Text, txtNuovaPassword.Text)
    End Sub


End Class
