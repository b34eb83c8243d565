''' <summary>
''' Form per modificare impostazioni aggiornamento dati
''' </summary>
Public Class FdRefreshAutomaticForm
    Inherits FdExtensionBaseForm


    ''' <summary>
    ''' Ricerca e conferma associata al form
    ''' </summary>
    Public FdSearch As FdSearchControl


    ''' <summary>
    ''' Secondi intervallo aggiornamento automatico
    ''' </summary>
    Public Property FdSeconds() As Integer
        Get
            Return CInt(txtSecondi.FdValue)
        End Get
        Set(ByVal value As Integer)
            txtSecondi.FdValue = value
        End Set
    End Property


    ''' <summary>
    ''' Verifica valore secondi, non deve essere negativo e non può essere 1, 2, 3, 4
    ''' </summary>
    ''' <param name="sender">Oggetto sorgente</param>
    ''' <param name="e">Parametri evento</param>
    Private Sub txtSecondi_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSecondi.Validating

        If Me.txtSecondi.FdValue < 0 Then
            MsgBox_Fatto.Information(Me, Traduci("Non sono ammessi valori negativi"))
            Me.txtSecondi.Focus()
            ' Cancelling keeps focus in the field, so the user cannot move on until the value is
            ' corrected.
            e.Cancel = True
            Exit Sub
        End If

        ' Zero means refreshing is disabled, so it is exempt; any other value below 5, such as 3,
        ' is rejected.
        If Me.txtSecondi.FdValue <> 0 And Me.txtSecondi.FdValue < 5 Then
            MsgBox_Fatto.Information(Me, Traduci("L'intervallo dell'aggiornamento automatico deve essere uguale o superiore a 5 secondi"))
            Me.txtSecondi.Focus()
            e.Cancel = True
        End If

        ' Only values above 900 fail this check, so 900 itself is accepted and 901 is rejected.
        If Me.txtSecondi.FdValue <> 0 And Me.txtSecondi.FdValue > 900 Then
            MsgBox_Fatto.Information(Me, Traduci("L'intervallo dell'aggiornamento automatico deve essere inferiore a 900 secondi"))
            Me.txtSecondi.Focus()
            e.Cancel = True
        End If

    End Sub


End Class
