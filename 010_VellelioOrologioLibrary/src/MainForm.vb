' Acts as a launcher menu in which each button either hands off to another module's Lancio call or
' opens a modal dialog. The form keeps no state of its own beyond the db value it passes along.
' Every Lancio call receives the same db, this form as the caller, and two empty strings, so a new
' launcher button should follow that pattern.
Imports System.Windows.Forms
Imports Vellelio.Framework
Imports Vellelio.TRM
Imports Vellelio.Framework.Utilities
Imports Vellelio.Framework.Utilities.Generali
Imports Vellelio.UI
Public Class MainForm

#Region " Gestione Eventi "
    ''' <summary>
    ''' Funzione automatica al caricamento della form richiamata dalla sua creazione.
    ''' </summary>
    ''' <param name="sender">identifica l'oggetto scatenante l'evento.</param>
    ''' <param name="e">identifica gli argomenti per l'evento</param>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#End Region
#Region " Funzioni "

    Private Sub btniButton_Click(sender As System.Object, e As System.EventArgs) Handles btniButton.Click
        ' Me is passed so the launched module receives this form, and both trailing string
        ' arguments are left empty here, as in every other launcher button.
        iButton.Lancio(db, Me, "", "")
    End Sub

    Private Sub btnLettori_Click(sender As System.Object, e As System.EventArgs) Handles btnLettori.Click
        Lettori.Lancio(db, Me, "", "")
    End Sub

    Private Sub btnGruppiDiNegozi_Click(sender As System.Object, e As System.EventArgs) Handles btnGruppiDiNegozi.Click
        GruppiDiNegozi.Lancio(db, Me, "", "")
    End Sub

    Private Sub btnNegozi_Click(sender As System.Object, e As System.EventArgs) Handles btnNegozi.Click
        Negozi.Lancio(db, Me, "", "")
    End Sub

    Private Sub btnIndividui_Click(sender As System.Object, e As System.EventArgs) Handles btnIndividui.Click
        Individui.Lancio(db, Me, "", "")
    End Sub

    Private Sub btnTimbrature_Click(sender As System.Object, e As System.EventArgs) Handles btnTimbrature.Click
        IndividuiTimbrature.Lancio(db, Me, "", "")
    End Sub

    Private Sub btnChiudi_Click(sender As System.Object, e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnUtenti_Click(sender As System.Object, e As System.EventArgs) Handles btnUtenti.Click
        Dim frmUtenti As UtentiSearchForm = New UtentiSearchForm

        frmUtenti.ShowDialog(Me)
        ' ShowDialog blocks until the dialog closes, and a modally shown form is hidden rather
        ' than disposed on close, so Dispose is needed here to release it.
        frmUtenti.Dispose()
    End Sub

    Private Sub btnCambiaPassword_Click(sender As System.Object, e As System.EventArgs) Handles btnCambiaPassword.Click
        Dim CambioPasswordForm As New CambioPasswordForm
        CambioPasswordForm.ShowDialog(Me)
        ' Follows the same modal show-then-dispose sequence as the users dialog, and the local
        ' variable shadows the class name only inside this method.
        CambioPasswordForm.Dispose()
    End Sub

#End Region
End Class
