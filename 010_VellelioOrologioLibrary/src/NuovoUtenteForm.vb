''' <summary>
''' Collects a user name and, on confirmation, registers it for the "Orologio" execution environment
''' in the CfgNomiUtenti_AmbientiDiEsecuzione table, signalling the outcome through DialogResult.
''' Cancel closes with Cancel. Confirm rejects an empty or already existing name with a warning and
''' keeps the form open; otherwise it adds a row with fixed defaults, commits it and closes with OK.
''' </summary>
Public Class NuovoUtenteForm

#Region "------------------------------------------------------[Events Form]--"

    ''' <summary>
    ''' Setting DialogResult before Close lets a caller that used ShowDialog read Cancel.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' The name is trimmed first, so a name made only of spaces is rejected as empty.
        txtNomeUtente.Text = txtNomeUtente.Text.Trim()
        If txtNomeUtente.Text = "" Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Non si può confermare senza aver inserito il nuovo utente"), False)
        Else
            ' Exists receives both the name and "Orologio", the same environment value stored on
            ' the new row below.
            If dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Exists(txtNomeUtente.Text, "Orologio") Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("L'utente inserito è già presente"), False)
            Else
                ' NewRow prepares the row that the following assignments fill through Row; Add
                ' then inserts it and Commit persists it, so this order matters.
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.NewRow(False, True)
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.NomeUtente = txtNomeUtente.Text
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.AmbienteDiEsecuzione = "Orologio"
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.AmbienteDiEsecuzioneInUso = True
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.Attivo = True
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.SelezioneSoloDaMenu = False
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.LoginAliasAmmesso = True
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.CambioDiIdentitaAmmesso = False
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.WorkDate = #01/01/1900#
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.WorkDateManual = False
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.Lingua = "IT"
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.Personalita = "Amministratore"
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.UtenteCreazione = Configuration.Env.User.Name
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.DataCreazione = Now
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.__AutoNodo = 0
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Add()
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Commit()

                ' OK is set only after Commit returns, so an exception from Commit never produces
                ' OK.
                DialogResult = Windows.Forms.DialogResult.OK
                Close()
            End If
        End If
    End Sub

#End Region

End Class
