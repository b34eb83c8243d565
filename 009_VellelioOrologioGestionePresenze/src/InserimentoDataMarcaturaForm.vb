Imports DB.OrologioFULL
Imports System.Data.SqlClient
Imports DB.SelveLia
Imports Vellelio.Orologio.Library

Public Class InserimentoDataMarcaturaForm

    Private Sub InserimentoDataMarcaturaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Svuoto la data (mostrerà totalmente separatori di data non compilati)
        dtpData.Text = ""
    End Sub

    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' Reset first: on a modal dialog any result other than None closes it, so a rejected date
        ' keeps the form open.
        Me.DialogResult = System.Windows.Forms.DialogResult.None

        ' Both limits are inclusive; VB date literals are month/day/year, so 1 Jan 2000 through 31
        ' Dec 2100 pass.
        If dtpData.Text = "" Then
            'Non è stata selezionata alcuna data - Preparo un messaggio di warning all'utente, ponendo il focus sulla data di estrazione
            Vellelio.MsgBox.Warning(Me, "Non è stata indicata la data", False)
            dtpData.Focus()
        ElseIf dtpData.FdValue < #1/1/2000# Then
            Vellelio.MsgBox.Warning(Me, "Non è consentito indicare una data inferiore al 01/01/2000", False)
            dtpData.Focus()
        ElseIf dtpData.FdValue > #12/31/2100# Then
            Vellelio.MsgBox.Warning(Me, "Non è consentito indicare una data superiore al 31/12/2100", False)
            dtpData.Focus()
        Else
            'Ok data immessa
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Esc also lands here, since this is the form's CancelButton.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
