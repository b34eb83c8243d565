' Prepares and opens the mail or fax composition windows from a dataset supplied by the caller.
' Attiva first points dbSystem at the SelveLia system database, and optionally points the Commerce
' query connection too. It then keeps a copy of the dataset in dstInterfacciaMailFax, which
' outlives the call. Next it fills the chosen form's controls, runs that form's own initialization
' and finally shows the window picked by FormDaVisualizzareEnum. The nested enums give the window
' choices and the recipient kinds, which are matched as text against the dataset.
Imports System.Windows.Forms
Imports Vellelio
Imports Vellelio.Configuration
Imports Vellelio.UI.Common
Imports Vellelio.Utilities.Extensions

Public Class InterfacciaMailFaxClass

    ''' <summary>
    ''' Returns False only when Initialization_CompilazioneMailForm or
    ''' Initialization_CompilazioneFaxForm fails, and in that case no window is shown. Every other
    ''' path returns True, including a closed dialog, the deferred send and Nessuna.
    ''' </summary>
    Public Shared Function Attiva(ByVal parentForm As Form, ByVal ds As InterfacciaMailFaxDataset, _
                                  ByVal formDaVisualizzare As FormDaVisualizzareEnum, _
                                  Optional ByVal dbCommerceConnectionString As String = "", _
                                  Optional ByVal simpleMode As Boolean = False, _
                                  Optional ByVal invioInDifferitaVisible As Boolean = True, _
                                  Optional ByVal impostazioniEnabled As Boolean = True, _
                                  Optional ByVal selezionaServerEnabled As Boolean = True) As Boolean

        'Imposto il database di sistema
        Dim selveLiaDBName As String
        Dim DBSystemConnStrLocal As String

        ' This runs before any form is built, so all the steps below start with dbSystem set to
        ' the database named SelveLia.
        selveLiaDBName = DatabaseClass.GetDBName("SelveLia", True)
        DBSystemConnStrLocal = DatabaseClass.GetConnectionString(selveLiaDBName)
        dbSystem.InitializeWithConnectionString(DBSystemConnStrLocal)

        'Imposto la connessione per le query sul database Commerce senza Remoting
        If dbCommerceConnectionString <> "" Then dbSystemPerQuerySuCommerce.InitializeWithConnectionString(dbCommerceConnectionString)

        ' DataSet.Copy duplicates structure and data, so the fax number cleanup and AcceptChanges
        ' below alter only this copy and never the caller's ds. The mail recipient loop, however,
        ' reads from ds directly.
        dstInterfacciaMailFax = CType(ds.Copy, MailFax.InterfacciaMailFaxDataset)

        'Se devo visualizzare il form della mail
        If formDaVisualizzare = FormDaVisualizzareEnum.CompilazioneMail OrElse formDaVisualizzare = FormDaVisualizzareEnum.SelezioneDestinatariMail _
            OrElse formDaVisualizzare = FormDaVisualizzareEnum.InviaMailInDifferitaSenzaVisualizzareForm Then
            ' Both mail forms are created anew on each call, so nothing typed or loaded in an
            ' earlier call carries over.
            frmCompilazioneMail = New CompilazioneMailForm
            frmSelezioneDestinatariMail = New SelezioneDestinatariMailForm

            frmCompilazioneMail.txtTo.Text = ""
            frmCompilazioneMail.txtCc.Text = ""
            frmCompilazioneMail.txtBcc.Text = ""

            frmCompilazioneMail.SimpleMode = simpleMode
            frmCompilazioneMail.ImpostazioniEnabled = impostazioniEnabled

            frmCompilazioneMail.InvioInDifferitaVisible = invioInDifferitaVisible

            frmCompilazioneMail.SelezionaServerEnabled = selezionaServerEnabled

            Dim dr As DataRow()
            dr = dstInterfacciaMailFax.DestinatariMail.Select("Tipo = 'To'")

            ' Each recipient's Nome is appended to the box matching its Tipo, separated by "; ".
            ' For example, two To rows with Nome "Rossi" and "Bianchi" give txtTo = "Rossi;
            ' Bianchi".
            For i As Integer = 0 To ds.DestinatariMail.Rows.Count - 1
                ' Tipo is compared with the enum member names as text ("To", "Cc", "Bcc"). A row
                ' with any other value, "Nessuno" included, is skipped.
                Select Case ds.DestinatariMail(i).Tipo
                    Case TipoDestinatarioEnum.To.ToString
                        If frmCompilazioneMail.txtTo.Text = "" Then
                            frmCompilazioneMail.txtTo.Text = ds.DestinatariMail(i).Nome
                        Else
                            frmCompilazioneMail.txtTo.Text += "; " & ds.DestinatariMail(i).Nome
                        End If
                    Case TipoDestinatarioEnum.Cc.ToString
                        If frmCompilazioneMail.txtCc.Text = "" Then
                            frmCompilazioneMail.txtCc.Text = ds.DestinatariMail(i).Nome
                        Else
                            frmCompilazioneMail.txtCc.Text += "; " & ds.DestinatariMail(i).Nome
                        End If
                    Case TipoDestinatarioEnum.Bcc.ToString
                        If frmCompilazioneMail.txtBcc.Text = "" Then
                            frmCompilazioneMail.txtBcc.Text = ds.DestinatariMail(i).Nome
                        Else
                            frmCompilazioneMail.txtBcc.Text += "; " & ds.DestinatariMail(i).Nome
                        End If
                End Select
            Next

            frmCompilazioneMail.lsvAllegati.Clear()

            'Carico l'interfaccia
            If Not frmCompilazioneMail.Initialization_CompilazioneMailForm() Then Return False

            ' Reaching this point means the form initialized successfully. Only the window picked
            ' by formDaVisualizzare is shown, even though both mail forms were created.
            Select Case formDaVisualizzare
                Case FormDaVisualizzareEnum.SelezioneDestinatariMail
                    frmSelezioneDestinatariMail.Initialization_SelezioneDestinatariMailForm()
                    ' With an owner, the dialog is modal to parentForm and hidden from the
                    ' taskbar. Without one it opens as a free-standing modal window.
                    If parentForm Is Nothing Then
                        frmSelezioneDestinatariMail.ShowDialog()
                    Else
                        frmSelezioneDestinatariMail.ShowInTaskbar = False
                        frmSelezioneDestinatariMail.ShowDialog(parentForm)
                    End If

                    ' This runs only after ShowDialog returns, that is, once the user has closed
                    ' the dialog.
                    frmSelezioneDestinatariMail.FdBringWindowToTop()

                Case FormDaVisualizzareEnum.CompilazioneMail
                    If parentForm Is Nothing Then
                        frmCompilazioneMail.ShowDialog()
                    Else
                        frmCompilazioneMail.ShowInTaskbar = False
                        frmCompilazioneMail.ShowDialog(parentForm)
                    End If

                    frmCompilazioneMail.FdBringWindowToTop()

                Case FormDaVisualizzareEnum.InviaMailInDifferitaSenzaVisualizzareForm
                    ' The form is shown non-modally, minimized and off the taskbar, so the user
                    ' never works with it. PerformClick then runs the deferred-send button's Click
                    ' handler as if the user had pressed it.
                    frmCompilazioneMail.WindowState = FormWindowState.Minimized
                    frmCompilazioneMail.ShowInTaskbar = False
                    frmCompilazioneMail.Show()
                    frmCompilazioneMail.btnInviaInDifferita.PerformClick()

            End Select

        Else 'Altrimenti devo visualizzare il form del fax
            ' This branch is taken for every value other than the three mail values, so Nessuna
            ' also builds and initializes the fax forms.
            frmCompilazioneFax = New CompilazioneFaxForm
            frmSelezioneDestinatariFax = New SelezioneDestinatariFaxForm

            'Pulisco prima i numeri di fax rilevati
            For i As Integer = 0 To dstInterfacciaMailFax.DestinatariFax.Rows.Count - 1
                ' The cleaned number is written back into the copy. AcceptChanges then turns these
                ' edits into the rows' original values, so the table carries no pending changes.
                dstInterfacciaMailFax.DestinatariFax.Rows(i)("Numero") = SpurgaNumeroFax(dstInterfacciaMailFax.DestinatariFax.Rows(i)("Numero").ToString)
            Next
            dstInterfacciaMailFax.DestinatariFax.AcceptChanges()

            'Aggiorno il controllo dei destinatari con quelli ricevuti dall'interfaccia estesa
            frmCompilazioneFax.lsvDestinatari.Columns.Add("Numero", 100, HorizontalAlignment.Center)
            frmCompilazioneFax.lsvDestinatari.Columns.Add("Destinatario", 300, HorizontalAlignment.Left)

            frmCompilazioneFax.lsvDestinatari.Items.Clear()
            Dim lvi As ListViewItem

            For i As Integer = 0 To dstInterfacciaMailFax.DestinatariFax.Rows.Count - 1
                lvi = New ListViewItem
                ' The stored number has already been cleaned above, and it passes through
                ' SpurgaNumeroFax again before being shown.
                lvi.Text = SpurgaNumeroFax(dstInterfacciaMailFax.DestinatariFax.Rows(i)("Numero").ToString)
                lvi.SubItems.Add(dstInterfacciaMailFax.DestinatariFax.Rows(i)("Nome").ToString)
                frmCompilazioneFax.lsvDestinatari.Items.Add(lvi)
            Next

            frmCompilazioneFax.txtAllegato.Text = ""
            frmCompilazioneFax.chkCancellaSorgenteAllegati.Checked = False

            ' Attachment fields are filled only when exactly one attachment is suggested. With
            ' none they stay empty, and the Cancella value sets whether the source file is to be
            ' deleted.
            If dstInterfacciaMailFax.Allegati.Rows.Count = 1 Then
                frmCompilazioneFax.chkCancellaSorgenteAllegati.Checked = CBool(dstInterfacciaMailFax.Allegati.Rows(0)("Cancella"))
                frmCompilazioneFax.txtAllegato.Text = dstInterfacciaMailFax.Allegati.Rows(0)("PathEFile").ToString
            ElseIf dstInterfacciaMailFax.Allegati.Rows.Count > 1 Then
                ' With two or more attachments a warning is shown, and txtAllegato and the
                ' checkbox keep the cleared values set just above.
                MsgBox.Warning(frmCompilazioneFax, "E' stato suggerito più di un allegato", False)
            End If

            'Carico l'interfaccia
            If Not frmCompilazioneFax.Initialization_CompilazioneFaxForm() Then Return False

            Select Case formDaVisualizzare
                Case FormDaVisualizzareEnum.SelezioneDestinatariFax
                    frmSelezioneDestinatariFax.Initialization_SelezioneDestinatariFaxForm()
                    If parentForm Is Nothing Then
                        frmSelezioneDestinatariFax.ShowDialog()
                    Else
                        frmSelezioneDestinatariFax.ShowInTaskbar = False
                        frmSelezioneDestinatariFax.ShowDialog(parentForm)
                    End If

                    frmSelezioneDestinatariFax.FdBringWindowToTop()

                Case FormDaVisualizzareEnum.CompilazioneFax
                    If parentForm Is Nothing Then
                        frmCompilazioneFax.ShowDialog()
                    Else
                        frmCompilazioneFax.ShowInTaskbar = False
                        frmCompilazioneFax.ShowDialog(parentForm)
                    End If

                    frmCompilazioneFax.FdBringWindowToTop()

                ' The fax forms are built and initialized but no window is shown, and Attiva still
                ' returns True.
                Case FormDaVisualizzareEnum.Nessuna

            End Select
        End If

        Return True
    End Function

    ''' <summary>
    ''' Values 1 to 3 send Attiva into the mail branch, and every other value goes to the fax
    ''' branch.
    ''' </summary>
    Public Enum FormDaVisualizzareEnum As Integer
        Nessuna = 0
        InviaMailInDifferitaSenzaVisualizzareForm = 1
        SelezioneDestinatariMail = 2
        CompilazioneMail = 3
        SelezioneDestinatariFax = 4
        CompilazioneFax = 5
    End Enum

    ''' <summary>
    ''' Only the member names matter to Attiva, because they are matched through ToString against
    ''' the Tipo column. Renaming To, Cc or Bcc would stop those recipients from reaching the
    ''' address boxes.
    ''' </summary>
    Public Enum TipoDestinatarioEnum As Integer
        Nessuno = 0
        [To] = 1
        Cc = 2
        Bcc = 3
    End Enum

    Public Enum TipoRubricaEnum As Integer
        Nessuno = 0
        Clienti = 1
        Fornitori = 2
        Excel = 3
        Outlook = 4
        OutlookExpress = 5
        OpenOffice = 6
        LotusDomino = 7
    End Enum

    Public Enum TipologiaChiusuraEnum As Integer
        Applicazione = 0
        Classe = 1
    End Enum
End Class
