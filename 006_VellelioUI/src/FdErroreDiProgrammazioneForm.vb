' Callers fill messaggio, funzione and stack before the form loads; the Load handler copies them
' into the text boxes.
Option Explicit On
Option Strict On
Friend Class FdErroreDiProgrammazioneForm

    Public messaggio, funzione, stack As String

    Private Sub FdErroreDiProgrammazioneForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtMessaggio.Text = messaggio
        txtFunzione.Text = funzione
        txtStack.Text = stack
    End Sub
End Class
