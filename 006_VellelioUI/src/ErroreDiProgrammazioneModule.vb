' Shows an exception's message, failing method name and stack trace in a modal error form, then
' disposes the form.
Imports Vellelio.Configuration
Public Module ErroreDiProgrammazioneModule

  Public Sub FdErroreDiProgrammazione(ByVal ex As SystemException)
    Dim frmErrore As New FdErroreDiProgrammazioneForm
    frmErrore.messaggio = ex.Message
    frmErrore.funzione = ex.TargetSite.Name
    frmErrore.stack = ex.StackTrace
    frmErrore.ShowDialog()
    frmErrore.Dispose()
  End Sub

End Module
