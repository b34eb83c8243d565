' A modal choice dialog: the caller sets Utenti before showing it, each button stores one choice
' in Risposta and closes the form, and the caller reads Risposta afterwards.
Option Explicit On
Option Infer Off
Option Strict On

Public Class FdSaveVideoSettingsForm

    Public Enum RispostaEnum
        ConPopUp
        SenzaPopUp
        Cancella
        Copia
        Annulla
    End Enum

    ''' <summary>
    ''' If the form closes without a button press, this keeps its prior value, which on a new form
    ''' is ConPopUp, the enum's zero member.
    ''' </summary>
    Public Risposta As RispostaEnum
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads its Length.
    ''' </summary>
    Public Utenti As String()


    Private Sub FdSaveVideoSettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty array disables the user list and the copy button, so Copia needs at least one
        ' user.
        If Utenti.Length > 0 Then
            Common.Base.ComboBoxBindToArray(Me.cmbUtenti, Utenti, False)
            Me.cmbUtenti.Enabled = True
            Me.btnCopiaImpostazioni.Enabled = True
        Else
            Me.cmbUtenti.Enabled = False
            Me.btnCopiaImpostazioni.Enabled = False
        End If
    End Sub

    Private Sub btnSalvaConPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaConPopup.Click
        Risposta = RispostaEnum.ConPopUp
        Me.Close()
    End Sub

    Private Sub btnSalvaSenzaPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaSenzaPopup.Click
        Risposta = RispostaEnum.SenzaPopUp
        Me.Close()
    End Sub

    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        Risposta = RispostaEnum.Cancella
        Me.Close()
    End Sub

    Private Sub btnCopiaImpostazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiaImpostazioni.Click
        Risposta = RispostaEnum.Copia
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Risposta = RispostaEnum.Annulla
        Me.Close()
    End Sub

End Class
