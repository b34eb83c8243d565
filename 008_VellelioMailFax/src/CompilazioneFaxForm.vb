Imports System.IO
Imports System.Windows.Forms
Imports Vellelio.Configuration
Imports Vellelio.UI
Imports Vellelio.UI.Common
Imports Vellelio.Utilities

''' <summary>
''' Composes a fax for the recipients in lsvDestinatari (number, name) and queues it on the chosen fax
''' server of SpoolServer: one SpoolFax row for each recipient, with the document and the cover page in
''' SpoolFaxDettaglio (AccodamentoFaxClass.Accoda). InterfacciaMailFaxClass.Attiva fills the recipients,
''' the document and its delete flag before Initialization_CompilazioneFaxForm; the sender data, cover,
''' subject and note come from the server's row unless SuggerimentiFax suggests them ("-1": from the server).
''' </summary>
Partial Public Class CompilazioneFaxForm
    Inherits FdExtensionBaseForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Loads the active Windows fax servers (by Sequenza) and selects the suggested one, else the first.
    ''' False when there is none, or the suggested one is not among them.
    ''' </summary>
    Public Function Initialization_CompilazioneFaxForm() As Boolean

        cmbServer.Items.Clear()
        dbSystem.SpoolServer.Load("FaxServerTipo = 'Windows' AND Attivo = 1", "Sequenza")
        For intRiga = 0 To dbSystem.SpoolServer.Table.Rows.Count - 1
            dbSystem.SpoolServer.MoveAt(intRiga)
            cmbServer.Items.Add(dbSystem.SpoolServer.Row.Server)
        Next

        If cmbServer.Items.Count = 0 Then
            MsgBox.Warning(Me, "Nessun server abilitato per invio FAX nella tabella 'SpoolServer'", False)
            Return False
        End If

        Dim suggerito As String = ""
        If dstInterfacciaMailFax.SuggerimentiFax.Rows.Count > 0 Then suggerito = dstInterfacciaMailFax.SuggerimentiFax(0).NomeServerSpoolServer
        If suggerito <> "-1" AndAlso suggerito <> "" Then
            If Not cmbServer.Items.Contains(suggerito) Then
                MsgBox.Warning(Me, "Il server suggerito" & suggerito.TraApici("'", "'", True) & "non è presente nella tabella 'SpoolServer' e non è quindi abilitato all'invio di fax.", False)
                Return False
            End If
            cmbServer.SelectedItem = suggerito
        Else
            cmbServer.SelectedIndex = 0
        End If

        Return True

    End Function

    ''' <summary>Fills cover, subject and note from the chosen server, unless suggested.</summary>
    Private Sub cmbServer_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbServer.SelectedIndexChanged

        If Not dbSystem.SpoolServer.Read(cmbServer.Text) Then
            MsgBox.Stop(Me, "Il server è stato cancellato", True)
        End If

        Dim suggerimenti As InterfacciaMailFaxDataset.SuggerimentiFaxRow
        If dstInterfacciaMailFax.SuggerimentiFax.Rows.Count = 0 Then
            suggerimenti = CType(dstInterfacciaMailFax.SuggerimentiFax.NewRow, InterfacciaMailFaxDataset.SuggerimentiFaxRow)
            dstInterfacciaMailFax.SuggerimentiFax.Rows.Add(suggerimenti)
        Else
            suggerimenti = dstInterfacciaMailFax.SuggerimentiFax(0)
        End If

        txtCopertina.Text = dbSystem.SpoolServer.Row.FaxCopertina
        txtOggetto.Text = If(suggerimenti.Oggetto = "-1", dbSystem.SpoolServer.Row.FaxMessaggioOggetto, suggerimenti.Oggetto)
        txtNota.Text = If(suggerimenti.Nota = "-1", dbSystem.SpoolServer.Row.FaxMessaggioNota, suggerimenti.Nota)

    End Sub

    Private Sub btnCercaFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCercaFile.Click
        Using dlgOpenFile As New OpenFileDialog
            dlgOpenFile.Filter = "Tutti i file (*.*)|*.*"
            If dlgOpenFile.ShowDialog(Me) = DialogResult.OK Then txtAllegato.Text = dlgOpenFile.FileName
        End Using
    End Sub

    ''' <summary>The recipients are picked in SelezioneDestinatariFaxForm, which writes them back here.</summary>
    Private Sub btnCambiaForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCambiaForm.Click

        frmSelezioneDestinatariFax.Initialization_SelezioneDestinatariFaxForm()
        Me.Hide()
        If Me.Owner Is Nothing Then
            frmSelezioneDestinatariFax.ShowDialog()
        Else
            frmSelezioneDestinatariFax.ShowInTaskbar = False
            frmSelezioneDestinatariFax.ShowDialog(Me)
        End If
        frmSelezioneDestinatariFax.FdBringWindowToTop()

    End Sub

    ''' <summary>
    ''' Queues the fax for every recipient on the chosen server. The document is deleted, when asked,
    ''' only after every recipient was queued; the form closes when all were.
    ''' </summary>
    Private Sub btnInvia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInvia.Click

        If lsvDestinatari.Items.Count = 0 Then
            MsgBox.Warning(Me, "Non è stato indicato nessun destinatario", False)
            Exit Sub
        End If
        If Not File.Exists(txtAllegato.Text) Then
            MsgBox.Warning(Me, "Il documento" & txtAllegato.Text.TraApici("'", "'", True) & "non esiste", False)
            Exit Sub
        End If
        If cmbServer.Text = "" OrElse Not dbSystem.SpoolServer.Read(cmbServer.Text) Then
            MsgBox.Warning(Me, "Non è stato scelto il server fax", False)
            Exit Sub
        End If

        Dim accodati As String = ""
        Dim nonAccodati As String = ""
        For Each destinatario As ListViewItem In lsvDestinatari.Items
            Dim numero As String = destinatario.Text
            Dim nome As String = If(destinatario.SubItems.Count > 1, destinatario.SubItems(1).Text, "")
            Dim messaggio As String = ""
            If AccodamentoFaxClass.Accoda(Struttura(nome, numero), New AccodamentoClass.RispostaStruttura, False, messaggio) = -1 Then
                nonAccodati &= numero & " " & nome & Shortcut.CrLf()
            Else
                accodati &= numero & " " & nome & Shortcut.CrLf()
            End If
        Next

        If nonAccodati = "" AndAlso chkCancellaSorgenteAllegati.Checked Then
            Try
                File.Delete(txtAllegato.Text)
            Catch ex As Exception
            End Try
        End If

        If nonAccodati = "" Then
            MsgBox.Information(Me, "Fax accodati correttamente per l'invio ai numeri:" & Shortcut.CrLfDoppio() & accodati)
            Me.Close()
        Else
            MsgBox.Warning(Me, "Fax accodati correttamente per l'invio ai numeri:" & Shortcut.CrLfDoppio() & accodati & Shortcut.CrLfDoppio() &
                           "Fax non accodati per l'invio ai numeri:" & Shortcut.CrLfDoppio() & nonAccodati, False)
        End If

    End Sub

    ''' <summary>The fax for one recipient: the form's document, cover, subject and note, the server's sender.</summary>
    Private Function Struttura(ByVal nome As String, ByVal numero As String) As AccodamentoClass.AccodamentoFaxStruttura
        Dim server = dbSystem.SpoolServer.Row
        Dim fax As New AccodamentoClass.AccodamentoFaxStruttura
        fax.ServerSpool = cmbServer.Text
        fax.Utente = Env.User.Name
        fax.DataOraEseguiIlAlle = Now
        fax.Popup = False
        fax.PopupColore = ""
        fax.PopupTitolo = ""
        fax.PopupOggetto = ""
        fax.PopupTesto = ""
        fax.FaxServerNome = server.FaxServerNome
        fax.FaxCopertina = txtCopertina.Text
        fax.FaxNomeDocumento = Path.GetFileName(txtAllegato.Text)
        fax.FaxDestinatarioNome = nome
        fax.FaxDestinatarioNumeroFax = numero
        fax.FaxMessaggioOggetto = txtOggetto.Text
        fax.FaxMessaggioNota = txtNota.Text
        fax.FaxMittenteNome = server.FaxMittenteNome
        fax.FaxMittenteNumeroFax = server.FaxMittenteNumeroFax
        fax.FaxMittenteSocieta = server.FaxMittenteSocieta
        fax.FaxMittenteIndirizzo = server.FaxMittenteIndirizzo
        fax.FaxMittenteTitolo = server.FaxMittenteTitolo
        fax.FaxMittenteReparto = server.FaxMittenteReparto
        fax.FaxMittenteUfficio = server.FaxMittenteUfficio
        fax.FaxMittenteTelefonoAbitazione = server.FaxMittenteTelefonoAbitazione
        fax.FaxMittenteTelefonoUfficio = server.FaxMittenteTelefonoUfficio
        fax.FaxMittenteEMail = server.FaxMittenteEMail
        ' The document stays until every recipient is queued (see btnInvia_Click).
        fax.Allegato.PathENomeOriginale = txtAllegato.Text
        fax.Allegato.CancellaOriginale = False
        Return fax
    End Function

    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChiudi.Click
        If frmSelezioneDestinatariFax IsNot Nothing Then frmSelezioneDestinatariFax.Close()
        Me.Close()
    End Sub

End Class
