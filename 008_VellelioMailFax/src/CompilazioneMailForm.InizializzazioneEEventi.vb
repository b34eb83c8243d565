' Drives the mail composition form: it sets up the controls, fills the server list and keeps the
' attachment list in step with the Allegati table of dstInterfacciaMailFax. Set the four
' write-only properties before calling Initialization_CompilazioneMailForm, because their fields
' are read once there. Filling cmbServer selects a server, which raises
' cmbServer_SelectedIndexChanged. That handler fills the connection, subject and body fields from
' the first SuggerimentiMail row, or from the SpoolServer record wherever the suggestion is "-1".
' InizializzaGroupBoxAllegati switches the layout between file attachments and
' recipient/attachment pairs from Excel, and records the choice in _statoAllegati.
Imports System
Imports System.Data
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports Vellelio.UI.Common
Imports Vellelio.Configuration
Imports Vellelio.MailFax.InterfacciaMailFaxDataset
Imports Vellelio.Sys.Spool

Partial Public Class CompilazioneMailForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    ''' <summary>
    ''' Read only by Initialization_CompilazioneMailForm. When true, the configuration group is
    ''' shrunk to height 68 and the mailbox, user and authentication-type labels and text boxes are
    ''' moved to Top 100. Changing it after initialization has no effect on the layout.
    ''' </summary>
    Public WriteOnly Property SimpleMode As Boolean
        Set(ByVal value As Boolean)
            _simpleMode = value
        End Set
    End Property

    ''' <summary>
    ''' When false, initialization hides the deferred-send group and moves the server-selection
    ''' group up into the space that group leaves.
    ''' </summary>
    Public WriteOnly Property InvioInDifferitaVisible As Boolean
        Set(ByVal value As Boolean)
            _invioInDifferitaVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Copied into the Enabled state of the six connection text boxes during initialization. The
    ''' boxes are still filled by cmbServer_SelectedIndexChanged either way.
    ''' </summary>
    Public WriteOnly Property ImpostazioniEnabled As Boolean
        Set(ByVal value As Boolean)
            _impostazioniEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' Sets cmbServer.Enabled at initialization. It also decides whether InizializzaComboServer
    ''' fails when the suggested server is not in the list: with selection disabled the user could
    ''' not pick another one, so it returns False.
    ''' </summary>
    Public WriteOnly Property SelezionaServerEnabled As Boolean
        Set(ByVal value As Boolean)
            _selezionaServerEnabled = value
        End Set
    End Property
    '---------------------------------------------------------------
    Public Function Initialization_CompilazioneMailForm() As Boolean

        ' Returns False only when InizializzaComboServer fails, in which case the form should not
        ' be shown. The checkboxes start unchecked, so the scheduling and popup fields depend on
        ' their CheckedChanged handlers for their enabled state.
        chkSchedulaInvioMail.Checked = False
        chkVisualizzaPopup.Checked = False
        chkCancellaSorgenteAllegati.Checked = False

        ' chkVisualizzaPopup_CheckedChanged selects index 0 when the popup is turned on, so the
        ' first colour added here is the default.
        cmbPopupColore.Items.Clear()
        cmbPopupColore.Items.Add("Verde")
        cmbPopupColore.Items.Add("Giallo")
        cmbPopupColore.Items.Add("Rosso")

        ' The list views get their columns and menus before the server combo is filled. Selecting
        ' a server inside InizializzaComboServer already writes the connection, subject and body
        ' fields.
        InizializzaLsvAllegati()
        InizializzaLsvAllegatiEDestinatariDaExcel()
        ' False means one of two things: no active server was found, and the close logic has
        ' already run; or the suggested server was missing while server selection is disabled.
        If Not InizializzaComboServer() Then
            Return False
        End If

        If _simpleMode Then
            grbConfigurazione.Height = 68
            lblMailBox.Top = 100
            lblSMTPUtente.Top = 100
            lblSMTPTipoAutenticazione.Top = 100
            txtMailBox.Top = 100
            txtMailUtente.Top = 100
            txtMailAutenticazioneTipo.Top = 100
        End If

        cmbServer.Enabled = _selezionaServerEnabled

        txtMailServerNome.Enabled = _impostazioniEnabled
        txtMailPassword.Enabled = _impostazioniEnabled
        txtMailMittente.Enabled = _impostazioniEnabled
        txtMailBox.Enabled = _impostazioniEnabled
        txtMailUtente.Enabled = _impostazioniEnabled
        txtMailAutenticazioneTipo.Enabled = _impostazioniEnabled

        txtCostanteIndirizzoMail.Text = IndirizzoMailGenerico

        ' Example: if grpInvioInDifferita ends at Bottom 380 and grpSelezioneServer is 60 high,
        ' the server group moves to Top 320, so its bottom lands where the hidden group's bottom
        ' was.
        If Not _invioInDifferitaVisible Then
            grpSelezioneServer.Top = grpInvioInDifferita.Bottom - grpSelezioneServer.Height
        End If
        grpInvioInDifferita.Visible = _invioInDifferitaVisible

        ' The form always opens in file-attachment layout, which also stores
        ' OrigineAllegatiEnum.File in _statoAllegati.
        InizializzaGroupBoxAllegati(OrigineAllegatiEnum.File)

        ' Integer division: a form 731 pixels high gives a bottom panel 365 high.
        pnlBottom.Height = Me.Height \ 2
        Return True

    End Function  '------------------------------------------------------------------------------
    ''' <summary>
    ''' InizializzaComboServer also calls this directly with Nothing arguments, so it must not use
    ''' sender or e. If the first suggestions row says ChiudiApplicazione (compared as upper-case
    ''' "TRUE"), the process ends at once with exit code 0 and none of the cleanup below runs.
    ''' </summary>
    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChiudi.Click

        If dstInterfacciaMailFax.SuggerimentiMail.Rows.Count > 0 Then
            If dstInterfacciaMailFax.SuggerimentiMail.Rows(0)("ChiudiApplicazione").ToString.ToUpper = "TRUE" Then
                Environment.Exit(0)
            End If
        End If

        If Not frmSelezioneDestinatariMail Is Nothing Then
            frmSelezioneDestinatariMail.Close()
        End If

        ' After this the dataset field is Nothing, so handlers that read dstInterfacciaMailFax
        ' must not run once the form is closing. The InizializzaComboServer path returns False
        ' immediately after calling here.
        If Not dstInterfacciaMailFax Is Nothing Then
            dstInterfacciaMailFax.Dispose()
            dstInterfacciaMailFax = Nothing
        End If

        If Not _frmImportazioneDaExcel Is Nothing Then
            _frmImportazioneDaExcel.Dispose()
            _frmImportazioneDaExcel = Nothing
        End If

        Me.Close()
    End Sub  '-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Loads only SpoolServer rows whose MailServerTipo is 'Windows' and whose Attivo is 1, ordered
    ''' by Sequenza, and lists their Server names in that order.
    ''' </summary>
    Private Function InizializzaComboServer() As Boolean

        cmbServer.Items.Clear()

        dbSystem.SpoolServer.Load("MailServerTipo = 'Windows' AND Attivo = 1", "Sequenza")

        For intRiga = 0 To dbSystem.SpoolServer.Table.Rows.Count - 1
            ' Row reflects the record at the cursor position, so each pass moves the cursor before
            ' reading Server.
            dbSystem.SpoolServer.MoveAt(intRiga)
            cmbServer.Items.Add(dbSystem.SpoolServer.Row.Server)
        Next

        ' With no active server, the user is warned and the close logic runs before returning
        ' False. The combo is simply left empty.
        If dbSystem.SpoolServer.Table.Rows.Count = 0 Then
            MsgBox.Warning(Me, "Nessun server abilitato per invio MAIL nella tabella 'SpoolServer'", False)
            btnChiudi_Click(Nothing, Nothing)
            Return False
        End If

        ' Initial choice: a suggested name other than "-1" or empty is selected if the combo
        ' contains it. For example, "SRV2" in the list SRV1, SRV2 selects SRV2. An unknown name
        ' only triggers a warning and selects nothing. No suggestion row, or "-1"/empty, selects
        ' the first server.
        If dstInterfacciaMailFax.SuggerimentiMail.Rows.Count > 0 Then
            If dstInterfacciaMailFax.SuggerimentiMail.Rows(0)("NomeServerSpoolServer").ToString <> "-1" And dstInterfacciaMailFax.SuggerimentiMail.Rows(0)("NomeServerSpoolServer").ToString <> "" Then
                If cmbServer.Items.Contains(dstInterfacciaMailFax.SuggerimentiMail.Rows(0)("NomeServerSpoolServer").ToString) Then
                    cmbServer.SelectedItem = dstInterfacciaMailFax.SuggerimentiMail.Rows(0)("NomeServerSpoolServer").ToString
                Else
                    MsgBox.Warning(Me, "Il server suggerito" & dstInterfacciaMailFax.SuggerimentiMail.Rows(0)("NomeServerSpoolServer").ToString.TraApici("'", "'", True) & "non è presente nella tabella 'SpoolServer' e non è quindi abilitato all'invio di e-mail.", False)
                    ' With selection enabled, the method still returns True with no server
                    ' selected, and the user must pick one in cmbServer.
                    If Not _selezionaServerEnabled Then
                        Return False
                    End If
                End If
            Else
                cmbServer.SelectedIndex = 0
            End If
        Else
            cmbServer.SelectedIndex = 0
        End If

        Return True

    End Function   '--------------------------------------------------------------------------------------
    ''' <summary>
    ''' Public, so the layout can be switched from outside initialization. File layout shows the
    ''' recipients group and places the e-mail group just below it, a Spazio gap apart. Excel layout
    ''' hides the recipients group and the file list, shows the Excel list aligned to the e-mail
    ''' group's width and left edge, and moves the e-mail group up to the recipients' top. Any other
    ''' enum value only updates _statoAllegati.
    ''' </summary>
    Public Sub InizializzaGroupBoxAllegati(ByVal statoAllegati As OrigineAllegatiEnum)
        _statoAllegati = statoAllegati

        If statoAllegati = OrigineAllegatiEnum.File Then
            grbAllegatiEDestinatariDaExcel.Visible = False
            grbAllegati.Width = grbEmail.Width
            grbAllegati.Visible = True
            grbEmail.Top = grbDestinatari.Bottom + Spazio
            grbDestinatari.Visible = True
            ' The e-mail group stretches to end one Spazio above pnlMain's bottom. For example,
            ' Bottom 600, Top 250 and a Spazio of 8 give a height of 342.
            grbEmail.Height = pnlMain.Bottom - grbEmail.Top - Spazio

        ElseIf statoAllegati = OrigineAllegatiEnum.Excel Then

            grbAllegatiEDestinatariDaExcel.Width = grbEmail.Width
            grbAllegatiEDestinatariDaExcel.Left = grbEmail.Left
            grbAllegatiEDestinatariDaExcel.Visible = True
            grbAllegati.Visible = False
            grbEmail.Top = grbDestinatari.Top
            grbDestinatari.Visible = False
            grbEmail.Height = pnlMain.Bottom - grbEmail.Top - Spazio

        End If
    End Sub   '---------------------------------------------------------------------------------------
    ''' <summary>
    ''' Keeps the path column filling the width left after the first column and a 25-pixel margin,
    ''' with a 200-pixel minimum. Example: width 500 with a first column of 120 gives 355, while
    ''' width 300 gives 155, so 200 is used. The column-count guard skips resizes that arrive before
    ''' InizializzaLsvAllegati adds the columns.
    ''' </summary>
    Private Sub CompilazioneMailForm_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        Dim intWidth As Integer
        If lsvAllegati.Columns.Count >= 2 Then
            intWidth = lsvAllegati.Width - lsvAllegati.Columns(0).Width - 25
            If intWidth < 200 Then
                lsvAllegati.Columns(1).Width = 200
            Else
                lsvAllegati.Columns(1).Width = intWidth
            End If
        End If

    End Sub
#Region "LsvAllegati"  '--------------------------------------------------------------------------------------
    ''' <summary>
    ''' Column 0 carries only the delete-after-send check state, and column 1 the full path.
    ''' RimuoviItemDallElenco and the double-click handler read the path as SubItems(1). The path
    ''' column starts 180 pixels narrower than the list.
    ''' </summary>
    Private Sub InizializzaLsvAllegati()

        lsvAllegati.Columns.Add("Cancella dopo l'invio", 120, HorizontalAlignment.Center)
        lsvAllegati.Columns.Add("Path e nome file", lsvAllegati.Width - 150 - 30, HorizontalAlignment.Left)

        ' The menu entries reuse the double-click and removal handlers, so both act on the current
        ' selection.
        _cmnLsvAllegati.MenuItems.Add("Visualizza documento", AddressOf lsvAllegati_DoubleClick)
        _cmnLsvAllegati.MenuItems.Add("Cancella documento", AddressOf RimuoviItemDallElenco)

        ' Shows any attachments already present in the Allegati table before the user adds more.
        AggiornaLsvAllegati()


    End Sub   '---------------------------------------------------------------------------------------
    ''' <summary>
    ''' Rebuilds the whole list from Allegati in row order, taking Checked from Cancella and the
    ''' path from PathEFile. Right after a call, list item i matches table row i.
    ''' </summary>
    Private Sub AggiornaLsvAllegati()

        Dim item As ListViewItem

        lsvAllegati.Items.Clear()

        For intRiga = 0 To dstInterfacciaMailFax.Allegati.Rows.Count - 1

            item = New ListViewItem
            item.Checked = CBool(dstInterfacciaMailFax.Allegati.Rows(intRiga)("Cancella"))

            item.Text = ""
            item.SubItems.Add(dstInterfacciaMailFax.Allegati.Rows(intRiga)("PathEFile").ToString)
            lsvAllegati.Items.Add(item)
        Next
    End Sub   '--------------------------------------------------------------------------------------------------
    Private Sub lsvAllegati_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lsvAllegati.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' Repeats the removal until nothing is selected.
            While lsvAllegati.SelectedItems.Count > 0
                RimuoviItemDallElenco(sender, e)
            End While
        End If

    End Sub   '------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Opens the context menu only when the right button is released over an item, at the mouse
    ''' position relative to the list.
    ''' </summary>
    Private Sub lsvAllegati_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvAllegati.MouseUp

        Dim item As ListViewItem = lsvAllegati.GetItemAt(e.X, e.Y)
        If Not IsNothing(item) AndAlso e.Button = Windows.Forms.MouseButtons.Right Then
            _cmnLsvAllegati.Show(lsvAllegati, New Point(e.X, e.Y))
        End If


    End Sub   '------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Walks items from last to first so each Remove does not shift indices still to be visited.
    ''' Each selected item is matched to an Allegati row by its SubItems(1) path, not by position.
    ''' Its first matching row and the item are removed, and Exit For stops the row search because
    ''' btnAllega_Click keeps paths unique. Selected items with no matching row stay in the list.
    ''' </summary>
    Private Sub RimuoviItemDallElenco(ByVal sender As Object, ByVal e As EventArgs)

        For intItem = lsvAllegati.Items.Count - 1 To 0 Step -1
            If lsvAllegati.Items(intItem).Selected Then
                For intRiga = 0 To dstInterfacciaMailFax.Allegati.Rows.Count - 1
                    If dstInterfacciaMailFax.Allegati.Rows(intRiga)("PathEFile").ToString = lsvAllegati.Items(intItem).SubItems(1).Text Then
                        dstInterfacciaMailFax.Allegati.Rows.RemoveAt(intRiga)
                        lsvAllegati.Items(intItem).Remove()
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub  '-----------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Opens the first selected path with FdShellOpen. On an exception, an error box shows the path
    ''' and the exception message.
    ''' </summary>
    Private Sub lsvAllegati_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lsvAllegati.DoubleClick

        Try
            Vellelio.UI.Common.Base.FdShellOpen(lsvAllegati.SelectedItems(0).SubItems(1).Text)
        Catch ex As Exception
            MsgBox.Error(Me, "Non è possibile aprire il documento" & CrLfDoppio() & lsvAllegati.SelectedItems(0).SubItems(1).Text & CrLfDoppio() & ex.Message, False)
        End Try

    End Sub
    '========================================================================================================
    Private Sub btnCercaFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCercaFile.Click

        ' The chosen paths are joined with ", ", for example "C:\a.pdf, C:\b.doc", which is the
        ' format btnAllega_Click splits on commas.
        Dim dlgOpenFile As New OpenFileDialog
        dlgOpenFile.Multiselect = True
        dlgOpenFile.Filter = "Tutti i file (*.*)|*.*"

        If dlgOpenFile.ShowDialog(Me) = DialogResult.OK Then
            txtAllegato.Text = ""
            For intCount = 0 To dlgOpenFile.FileNames.Length - 1
                If intCount > 0 Then
                    txtAllegato.Text += ", "
                End If
                txtAllegato.Text += dlgOpenFile.FileNames(intCount).ToString
            Next
        End If
        dlgOpenFile.Dispose()
        dlgOpenFile = Nothing

    End Sub   '-----------------------------------------------------------------------------------------
    ''' <summary>
    ''' An empty text box does nothing.
    ''' </summary>
    Private Sub btnAllega_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAllega.Click

        If txtAllegato.Text = "" Then
            Exit Sub
        End If

        Dim arrNomeFileAppoggio As String()
        Dim pathENomeFile As String
        Dim arrDataRow As DataRow()
        Dim item As ListViewItem

        ' Each comma-separated piece is trimmed, so the ", " separator gives clean paths, and
        ' empty pieces from stray commas are skipped without a message.
        arrNomeFileAppoggio = txtAllegato.Text.Split(","c)
        For intCount = 0 To arrNomeFileAppoggio.Length - 1
            pathENomeFile = arrNomeFileAppoggio(intCount).Trim

            If System.IO.File.Exists(pathENomeFile) Then
                ' An exact path match already in Allegati means a duplicate. It is reported and
                ' not added a second time.
                arrDataRow = dstInterfacciaMailFax.Allegati.Select("PathEFile = " & pathENomeFile.TraApici("'", "'", True))
                If arrDataRow.Length = 0 Then
                    ' The table row and the list item are appended together with the same check
                    ' state, so the list keeps the order AggiornaLsvAllegati would build.
                    dstInterfacciaMailFax.Allegati.AddAllegatiRow(pathENomeFile, chkCancellaSorgenteAllegati.Checked)

                    item = New ListViewItem
                    item.Text = ""
                    item.SubItems.Add(pathENomeFile)
                    item.Checked = chkCancellaSorgenteAllegati.Checked
                    lsvAllegati.Items.Add(item)
                Else
                    MsgBox.Information(Me, "Il file" & pathENomeFile.TraApici("'", "'", True) & "è già presente nell'elenco")
                End If
            Else
                If pathENomeFile <> "" Then
                    MsgBox.Warning(Me, "Il file" & pathENomeFile.TraApici("'", "'", True) & "non esiste", False)
                End If
            End If
        Next
        ' Cleared at the end whatever the outcome of each path.
        txtAllegato.Text = ""

    End Sub   '--------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' On leaving the text box, a non-empty entry that is not an existing file is reported, cleared
    ''' and focused again. The event is not cancelled.
    ''' </summary>
    Private Sub txtAllegato_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAllegato.Validating

        If txtAllegato.Text <> "" AndAlso Not System.IO.File.Exists(txtAllegato.Text) Then
            MsgBox.Warning(Me, "Il file" & txtAllegato.Text.TraApici("'", "'", True) & "non esiste", False)
            txtAllegato.Text = ""
            txtAllegato.Focus()
        End If

    End Sub
#End Region 'LsvAllegati
#Region "Lsv Allegati e destinatari da excel"
    ''' <summary>
    ''' Item text is the recipient address, and SubItems(1) is the attachment path read by the
    ''' double-click handler. Only a view entry is added to this menu.
    ''' </summary>
    Private Sub InizializzaLsvAllegatiEDestinatariDaExcel()

        lsvAllegatiEDestinatariDaExcel.Columns.Add("Indirizzo e-mail", 150, HorizontalAlignment.Left)
        lsvAllegatiEDestinatariDaExcel.Columns.Add("Path e nome file", lsvAllegatiEDestinatariDaExcel.Width - 150 - 30, HorizontalAlignment.Left)

        _cmnLsvAllegatiEDestinatariDaExcel.MenuItems.Add("Visualizza documento", AddressOf lsvAllegatiEDestinatariDaExcel_DoubleClick)

    End Sub   '-------------------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' This list is filled only through the two public methods, not from dstInterfacciaMailFax, so
    ''' clearing it touches no dataset rows.
    ''' </summary>
    Public Sub ClearLsvAllegatiEDestinatariDaExcel()

        lsvAllegatiEDestinatariDaExcel.Items.Clear()

    End Sub   '---------------------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Appends one address/path pair per call, with no duplicate check.
    ''' </summary>
    Public Sub AggiungRigaLsvAllegatiEDestinatariDaExcel(ByVal indirizzoMail As String, ByVal pathENomeFileAllegato As String)

        Dim item As New ListViewItem

        item.Text = indirizzoMail
        item.SubItems.Add(pathENomeFileAllegato)
        lsvAllegatiEDestinatariDaExcel.Items.Add(item)

    End Sub  '----------------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Same right-click rule as lsvAllegati: the menu opens only over an item.
    ''' </summary>
    Private Sub lsvAllegatiEDestinatariDaExcel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvAllegatiEDestinatariDaExcel.MouseUp

        Dim item As ListViewItem = lsvAllegatiEDestinatariDaExcel.GetItemAt(e.X, e.Y)
        If Not IsNothing(item) AndAlso e.Button = Windows.Forms.MouseButtons.Right Then
            _cmnLsvAllegatiEDestinatariDaExcel.Show(lsvAllegatiEDestinatariDaExcel, New Point(e.X, e.Y))
        End If


    End Sub  '---------------------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Opens the attachment path of the first selected row, and reports any exception with the path
    ''' and message.
    ''' </summary>
    Private Sub lsvAllegatiEDestinatariDaExcel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvAllegatiEDestinatariDaExcel.DoubleClick

        Try
            Vellelio.UI.Common.Base.FdShellOpen(lsvAllegatiEDestinatariDaExcel.SelectedItems(0).SubItems(1).Text)
        Catch ex As Exception
            MsgBox.Error(Me, "Non è possibile aprire il documento" & CrLfDoppio() & lsvAllegatiEDestinatariDaExcel.SelectedItems(0).SubItems(1).Text & CrLfDoppio() & ex.Message, False)
        End Try

    End Sub
#End Region 'Lsv Allegati e destinatari da excel
    ''' <summary>
    ''' The date and time fields and their labels follow the checkbox. Checking clears both fields
    ''' so a new schedule starts empty, while unchecking only disables them and keeps their text.
    ''' </summary>
    Private Sub chkSchedulaInvioMail_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSchedulaInvioMail.CheckedChanged

        txtData.Enabled = chkSchedulaInvioMail.Checked
        txtOra.Enabled = chkSchedulaInvioMail.Checked
        lblData.Enabled = chkSchedulaInvioMail.Checked
        lblOra.Enabled = chkSchedulaInvioMail.Checked

        If chkSchedulaInvioMail.Checked Then
            txtData.Text = ""
            txtOra.Text = ""
        End If

    End Sub  '---------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Turning the popup on pre-fills it with the first colour, a fixed title string and copies of
    ''' the current subject and body. These are one-time copies, so later edits to txtOggetto or
    ''' txtTesto are not carried over. Turning it off clears the fields and the colour selection.
    ''' </summary>
    Private Sub chkVisualizzaPopup_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkVisualizzaPopup.CheckedChanged

        txtPopupTitolo.Enabled = chkVisualizzaPopup.Checked
        txtPopupOggetto.Enabled = chkVisualizzaPopup.Checked
        txtPopupTesto.Enabled = chkVisualizzaPopup.Checked
        cmbPopupColore.Enabled = chkVisualizzaPopup.Checked
        chkChiusuraManuale.Enabled = chkVisualizzaPopup.Checked
        lblPopupTitolo.Enabled = chkVisualizzaPopup.Checked
        lblPopupOggetto.Enabled = chkVisualizzaPopup.Checked
        lblPopupTesto.Enabled = chkVisualizzaPopup.Checked
        lblPopupColore.Enabled = chkVisualizzaPopup.Checked

        If Not chkVisualizzaPopup.Checked Then
            cmbPopupColore.SelectedIndex = -1
            txtPopupTitolo.Text = ""
            txtPopupOggetto.Text = ""
            txtPopupTesto.Text = ""
        Else
            cmbPopupColore.SelectedIndex = 0
            txtPopupTitolo.Text = "???"
            txtPopupOggetto.Text = txtOggetto.Text
            txtPopupTesto.Text = txtTesto.Text
        End If

    End Sub  '------------------------------------------------------------------------------------------------
    Private Sub btnCambiaForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCambiaForm.Click

        ' The selection form is initialized only once, guarded by its formInizializzata flag.
        If Not frmSelezioneDestinatariMail.formInizializzata Then
            frmSelezioneDestinatariMail.Initialization_SelezioneDestinatariMailForm()
        End If

        ' Hides frmCompilazioneMail and resets the layout to file attachments before switching to
        ' the recipient-selection form.
        frmCompilazioneMail.Hide()
        InizializzaGroupBoxAllegati(OrigineAllegatiEnum.File)

        ' The selection form is shown modally, owned by Me only when this form itself has an
        ' owner, and then kept out of the taskbar. The two lines after ShowDialog run only once
        ' that dialog closes.
        If Me.Owner Is Nothing Then
            frmSelezioneDestinatariMail.ShowDialog()
        Else
            frmSelezioneDestinatariMail.ShowInTaskbar = False
            frmSelezioneDestinatariMail.ShowDialog(Me)
        End If

        frmSelezioneDestinatariMail.FdBringWindowToTop()
        frmCompilazioneMail.txtOggetto.Focus()

    End Sub  '------------------------------------------------------------------------------------------------------------------
    Private Sub btnSceltaDestinatariEAllegatiDaExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSceltaDestinatariEAllegatiDaExcel.Click

        ' Switches to the Excel layout before the import dialog opens. The import form is created
        ' on first use and reused until btnChiudi_Click disposes it.
        InizializzaGroupBoxAllegati(OrigineAllegatiEnum.Excel)

        If _frmImportazioneDaExcel Is Nothing Then
            _frmImportazioneDaExcel = New ImportazioneAllegatiEDestinatariDaExcelForm
        End If
        _frmImportazioneDaExcel.ShowDialog(Me)

    End Sub   '--------------------------------------------------------------------------------------------------------------------------
    Private Sub cmbServer_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbServer.SelectedIndexChanged

        ' Positions SpoolServer on the selected server. The Row values read below come from that
        ' record.
        If Not dbSystem.SpoolServer.Read(cmbServer.Text) Then
            MsgBox.Stop(Me, "Il server è stato cancellato", True)
        End If

        Dim rigaDstSuggerimenti As InterfacciaMailFaxDataset.SuggerimentiMailRow
        ' Makes sure a suggestions row exists, adding a new row when the table is empty, so the
        ' field reads below always have a row.
        If dstInterfacciaMailFax.SuggerimentiMail.Rows.Count = 0 Then
            rigaDstSuggerimenti = CType(dstInterfacciaMailFax.SuggerimentiMail.NewRow, InterfacciaMailFaxDataset.SuggerimentiMailRow)
            dstInterfacciaMailFax.SuggerimentiMail.Rows.Add(rigaDstSuggerimenti)
        Else
            rigaDstSuggerimenti = CType(dstInterfacciaMailFax.SuggerimentiMail.Rows(0), InterfacciaMailFaxDataset.SuggerimentiMailRow)
        End If

        ' Each field follows one rule: a suggestion of "-1" falls back to the server record, and
        ' anything else overrides it. Example: MailBox "-1" with server MailBox "box1" gives
        ' txtMailBox "box1". The values are written into frmCompilazioneMail's controls.
        If rigaDstSuggerimenti.NomeServerMail = "-1" Then
            frmCompilazioneMail.txtMailServerNome.Text = dbSystem.SpoolServer.Row.MailServerNomeSmtp
        Else
            frmCompilazioneMail.txtMailServerNome.Text = rigaDstSuggerimenti.NomeServerMail
        End If

        If rigaDstSuggerimenti.TipoAutenticazione = "-1" Then
            frmCompilazioneMail.txtMailAutenticazioneTipo.Text = dbSystem.SpoolServer.Row.MailAutenticazioneTipo
        Else
            frmCompilazioneMail.txtMailAutenticazioneTipo.Text = rigaDstSuggerimenti.TipoAutenticazione
        End If

        If rigaDstSuggerimenti.MailBox = "-1" Then
            frmCompilazioneMail.txtMailBox.Text = dbSystem.SpoolServer.Row.MailBox
        Else
            frmCompilazioneMail.txtMailBox.Text = rigaDstSuggerimenti.MailBox
        End If

        If rigaDstSuggerimenti.Utente = "-1" Then
            frmCompilazioneMail.txtMailUtente.Text = dbSystem.SpoolServer.Row.MailUtente
        Else
            frmCompilazioneMail.txtMailUtente.Text = rigaDstSuggerimenti.Utente
        End If

        If rigaDstSuggerimenti.Password = "-1" Then
            frmCompilazioneMail.txtMailPassword.Text = dbSystem.SpoolServer.Row.MailPassword
        Else
            frmCompilazioneMail.txtMailPassword.Text = rigaDstSuggerimenti.Password
        End If

        If rigaDstSuggerimenti.MittenteEMail = "-1" Then
            frmCompilazioneMail.txtMailMittente.Text = dbSystem.SpoolServer.Row.MailMittente
        Else
            frmCompilazioneMail.txtMailMittente.Text = rigaDstSuggerimenti.MittenteEMail
        End If

        If rigaDstSuggerimenti.Oggetto = "-1" Then
            frmCompilazioneMail.txtOggetto.Text = dbSystem.SpoolServer.Row.MailOggetto
        Else
            frmCompilazioneMail.txtOggetto.Text = rigaDstSuggerimenti.Oggetto
        End If

        If rigaDstSuggerimenti.Testo = "-1" Then
            frmCompilazioneMail.txtTesto.Text = dbSystem.SpoolServer.Row.MailTesto
        Else
            frmCompilazioneMail.txtTesto.Text = rigaDstSuggerimenti.Testo
        End If

        ' Direct sending is enabled only when the selected server name equals Env.User.Name,
        ' ignoring case.
        If cmbServer.Text.ToString.ToUpper = Env.User.Name.ToUpper Then
            grpInvioDiretto.Enabled = True
        Else
            grpInvioDiretto.Enabled = False
        End If

    End Sub   '----------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Replaces txtTesto with the whole content of one .htm, .html or .txt file. StreamReader's
    ''' default detection reads UTF-8 unless a byte-order mark indicates another encoding.
    ''' </summary>
    Private Sub btnCaricaTestoDaFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCaricaTestoDaFile.Click

        Dim dlgOpenFile As New OpenFileDialog
        dlgOpenFile.CheckFileExists = True
        dlgOpenFile.CheckPathExists = True
        dlgOpenFile.DefaultExt = ".txt"
        dlgOpenFile.Filter = "File htm (.htm)|*.htm|File html (.html)|*.html|File di testo (.txt)|*.txt"
        dlgOpenFile.Multiselect = False
        dlgOpenFile.Title = "Selezionare il file di testo da importare"

        If dlgOpenFile.ShowDialog(Me) = DialogResult.OK Then
            Dim strBody As String
            Dim streamTesto As New System.IO.StreamReader(dlgOpenFile.FileName)
            strBody = streamTesto.ReadToEnd
            streamTesto.Close()
            txtTesto.Text = strBody
        End If
    End Sub

End Class
