' Shows a dialog that gathers the settings for sending a mail with an attachment: TO, CC and BCC
' recipients, subject, body, attachment file name and directory, and whether to delete the file
' after sending. The public properties read and write the dialog's controls directly. When a
' database is supplied, three buttons open a search dialog over customers, suppliers or Outlook
' contacts; its context menu marks the selected rows as TO, CC, BCC or none and records each
' marking in _soggettiDestinatari, and FdSearchEnd uses that record to mark the matching rows
' again. When the search dialog closes with OK, the addresses of the marked rows are appended to
' the matching recipient boxes, skipping ones already present. _soggetto picks the branch that
' most methods take, and switching it empties the stored markings.
Imports Vellelio.UI

Public Class InvioMailAllegatoForm

#Region "Dichiarazione Costanti"
    ''' <summary>
    ''' Column names in the search results. They are upper-cased and compared with the configured
    ''' visible columns to find each value's position, and the mail-related ones match the aliases
    ''' in the query built by SetImpostazioniSearch.
    ''' </summary>
    Private Const ColonnaIndirizzoEMailNome As String = "IndirizzoEMail"

    Private Const ColonnaNoteIndirizzoEMailNome As String = "NoteIndirizzoEMail"
    Private Const ColonnaTipoIndirizzoEMailNome As String = "TipoIndirizzoMail"
    Private Const ColonnaTipoDestinatariNome As String = "TipoDestinatario"
    Private Const ColonnaClienteNome As String = "Cliente"
    Private Const ColonnaFornitoreNome As String = "Fornitore"
    Private Const ColonnaContattoNome As String = "Contatto"

    ''' <summary>
    ''' Column names of the Outlook table, used instead of the ones above only when _soggetto is
    ''' Outlook.
    ''' </summary>
    Private Const ColonnaOutlookEMailNome As String = "EMail"
    Private Const ColonnaOutlookNomeNome As String = "Nome"
    ''' <summary>
    ''' Detail record type kept by the WHERE clause in SetImpostazioniSearch, so only detail rows of
    ''' this type are listed.
    ''' </summary>
    Private Const TipoDettaglioTipoRecord As String = "Indirizzo email"
    ''' <summary>
    ''' Gap in pixels between adjacent buttons, used by the Resize layout.
    ''' </summary>
    Private Const SpazioPulsanti As Integer = 12

#End Region

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub


    ''' <summary>Indirizzo (o più indirizzi separati dal carattere separatore) dei destinatari in TO per la mail</summary>
    Public Property FdMailDestinatari() As String
        Get
            Return txtTO.Text
        End Get
        Set(ByVal Value As String)
            txtTO.Text = Value
        End Set
    End Property

    ''' <summary>Indirizzo (o più indirizzi separati dal carattere separatore) dei destinatari in CC (Carbon Copy)per la mail</summary>
    Public Property FdMailCC() As String
        Get
            Return txtCC.Text
        End Get
        Set(ByVal Value As String)
            txtCC.Text = Value
        End Set
    End Property

    ''' <summary>Indirizzo (o più indirizzi separati dal carattere separatore) dei destinatari in BCC (Blind Carbon Copy) per la mail</summary>
    Public Property FdMailBCC() As String
        Get
            Return txtBCC.Text
        End Get
        Set(ByVal Value As String)
            txtBCC.Text = Value
        End Set
    End Property

    ''' <summary>Oggetto della mail</summary>
    Public Property FdMailOggetto() As String
        Get
            Return txtOggetto.Text
        End Get
        Set(ByVal Value As String)
            txtOggetto.Text = Value
        End Set
    End Property

    ''' <summary>Testo della mail</summary>
    Public Property FdMailTesto() As String
        Get
            Return txtTesto.Text
        End Get
        Set(ByVal Value As String)
            txtTesto.Text = Value
        End Set
    End Property

    ''' <summary>Nome del file da allegare alla mail</summary>
    Public Property FdMailNomeFile() As String
        Get
            ' The name box holds no extension and the label supplies it; for example, "Allegato"
            ' with a label showing ".pdf" returns "Allegato.pdf".
            Return txtNomeFile.Text + lblEstensione.Text
        End Get
        Set(ByVal Value As String)
            ' Keeps only the bare name, so "C:\tmp\report.pdf" is stored as "report"; the
            ' directory must be set through FdMailDirectory.
            txtNomeFile.Text = IO.Path.GetFileNameWithoutExtension(Value)
        End Set
    End Property

    ''' <summary>Directory temporanea di salvataggio dell'allegato prima dell'invio della mail</summary>
    Public Property FdMailDirectory() As String
        Get
            Return txtDirectory.Text
        End Get
        Set(ByVal Value As String)
            txtDirectory.Text = Value
        End Set
    End Property

    ''' <summary>True se il file deve essere cancellato dopo l'invio della mail</summary>
    Public Property FdMailCancellaFileDopoInvio() As Boolean
        Get
            Return chkCancellaFileDopoInvio.Checked
        End Get
        Set(ByVal Value As Boolean)
            chkCancellaFileDopoInvio.Checked = Value
        End Set
    End Property

    ''' <summary>Carattere di separazione fra i diversi indirizzi nei campi TO, CC, BCC</summary>
    Public Property FdMailCarattereSeparatore() As Char
        Get
            ' Used by ShowSearchForm when it joins and checks addresses in the recipient boxes.
            Return _carattereSeparatore
        End Get
        Set(ByVal Value As Char)
            _carattereSeparatore = Value
        End Set
    End Property

    ''' <summary>Database del commercio</summary>
    Public Property FdMailDatabaseCommerce() As Vellelio.Data.FdDatabase
        Get
            Return _databaseCommerce
        End Get
        Set(ByVal Value As Vellelio.Data.FdDatabase)
            _databaseCommerce = Value
        End Set
    End Property

    ''' <summary>
    ''' Source the search dialog works on; Nessuno until one of the three source buttons is pressed.
    ''' </summary>
    Public Enum SoggettiEnum
        Clienti
        Fornitori
        Outlook
        Nessuno
    End Enum

    Private _carattereSeparatore As Char = ";"c
    Private _databaseCommerce As Vellelio.Data.FdDatabase
    ''' <summary>
    ''' Declared WithEvents so that FdSearchEnd is handled while a search dialog is assigned here;
    ''' ShowSearchForm creates it and sets it back to Nothing.
    ''' </summary>
    Private WithEvents _searchForm As FdSearchForm
    ''' <summary>
    ''' Built as "_tmp" + source + "Email"; it serves both as the search table name and as the key
    ''' for the saved search configuration.
    ''' </summary>
    Private _nomeTabella As String = ""
    Private _contesto As String = ""
    ''' <summary>
    ''' SQL text built by SetImpostazioniSearch for customers or suppliers.
    ''' </summary>
    Private _queryAlVolo As String = ""
    ''' <summary>
    ''' Row background colours for each recipient type, applied by ImpostaTipoDestinatario; white
    ''' clears a marking.
    ''' </summary>
    Private _coloreTO As Color = Color.LemonChiffon
    Private _coloreCC As Color = Color.PaleTurquoise
    Private _coloreBCC As Color = Color.PaleGreen
    Private _coloreNessuno As Color = Color.White
    ''' <summary>
    ''' Built once, at construction, from the initial separator value, and shown in lblMessaggio at
    ''' load.
    ''' </summary>
    Private _testoCarattereSeparatore As String = "NOTA: inserire gli indirizzi separati dal carattere" + TraApici(_carattereSeparatore, "' ", " '", True)
    ''' <summary>
    ''' Log of markings, grown by one entry for each selected row that is marked; FdSearchEnd
    ''' replays it in order.
    ''' </summary>
    Private _soggettiDestinatari() As SoggettiDestinatariStructure = {}
    Private _soggetto As SoggettiEnum = SoggettiEnum.Nessuno
    ''' <summary>
    ''' Set by ImpostaIndirizzi to "Cliente" or "Fornitore" and read by FdSearchEnd to compare
    ''' account numbers.
    ''' </summary>
    Private _colonnaContoNome As String = ""

    ''' <summary>
    ''' OutlookNome identifies Outlook rows; Conto, Contatto and IndirizzoEMail identify customer or supplier rows.
    ''' </summary>
    Private Structure SoggettiDestinatariStructure
        Dim OutlookNome As String
        ''' <summary>
        ''' Parsed to Integer from the list text in ImpostaIndirizzi, and compared back through
        ''' ToString in FdSearchEnd.
        ''' </summary>
        Dim Conto As Integer
        Dim Contatto As Integer
        Dim IndirizzoEMail As String
        Dim TipoDestinatario As MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum
    End Structure


    Private Sub InvioMailAllegatoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMessaggio.Text = "" + _testoCarattereSeparatore

        ' An empty body becomes one space so that the non-empty checks in txtTesto_Validating and
        ' btnConferma_Click pass by default.
        If txtTesto.Text = "" Then
            txtTesto.Text = " "
        End If

        If txtNomeFile.Text = "" Then
            txtNomeFile.Text = "Allegato"
        End If

        ' Customer, supplier and Outlook searches are offered only when a database has been
        ' supplied before the form loads.
        If _databaseCommerce Is Nothing Then
            pnlIndagineSoggetti.Visible = False
        Else
            pnlIndagineSoggetti.Visible = True
        End If
        ' Placeholder that btnInserisciCostante_Click puts into the body.
        txtCostanteIndirizzoMail.Text = "@indirizzoMail"

        txtNomeFile.Select()
    End Sub

    Private Sub InvioMailAllegatoForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Confirm and Cancel split the body's width with one gap between them; with a width of
        ' 400, each is (400-12)\2 = 194 wide and Cancel starts 12 pixels after Confirm's right
        ' edge.
        btnConferma.Width = (txtTesto.Width - SpazioPulsanti) \ 2
        btnAnnulla.Width = btnConferma.Width
        btnConferma.Left = txtTesto.Left
        btnAnnulla.Left = btnConferma.Right + SpazioPulsanti

        ' Three buttons and four gaps fill the group box; a width of 300 gives (300-48)\3 = 84 per
        ' button. btnClienti keeps its designer position and the others follow it.
        btnClienti.Width = (grbIndagineSoggetti.Width - (4 * SpazioPulsanti)) \ 3
        btnFornitori.Width = btnClienti.Width
        btnOutlook.Width = btnClienti.Width

        btnFornitori.Left = btnClienti.Right + SpazioPulsanti
        btnOutlook.Left = btnFornitori.Right + SpazioPulsanti
    End Sub

    '''<summary>Search sull'indagine, selezionata con visualizzazione del risultato per impostare il tipo di destinatario</summary> 
    Private Sub _searchForm_FdSearchEnd(ByVal sender As Object, ByVal e As EventArgs) Handles _searchForm.FdSearchEnd
        ' Stays -1 unless a visible column is named TipoDestinatario; if more than one matches,
        ' the last index wins.
        Dim indiceTipoDestinatari As Integer = -1

        'ricerca dell'indice dell colonna TipoDestinatari
        For i As Integer = 0 To _searchForm.FdConfiguration.VisibleColumnConfigs.Count - 1
            Dim colonnaVisibile As String = CType(_searchForm.FdConfiguration.VisibleColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).ColumnName.ToUpper
            If colonnaVisibile = ColonnaTipoDestinatariNome.ToUpper Then
                indiceTipoDestinatari = i
            End If
        Next

        ' Without the recipient-type column, an error is shown and no stored marking is applied.
        If indiceTipoDestinatari = -1 Then
            MessaggioErroreColonnaNonVisibile(ColonnaTipoDestinatariNome)
        Else
            _searchForm.cntSearch.lsvSearchResults.Columns.Item(indiceTipoDestinatari).TextAlign = HorizontalAlignment.Center

            ' Markings are replayed in the order they were made, so a later entry for the same row
            ' overrides an earlier one; a row marked TO and then CC ends up CC.
            For i As Integer = 0 To _soggettiDestinatari.Length - 1
                For k As Integer = 0 To _searchForm.cntSearch.FdRowsCount - 1
                    Dim controllo As Boolean
                    If _soggetto = SoggettiEnum.Outlook Then
                        ' Outlook rows are matched only by the Nome column, while customer and
                        ' supplier rows need account, contact and address all equal as text.
                        controllo = _searchForm.cntSearch.FdRowAt(k).Item(ColonnaOutlookNomeNome).ToString = _soggettiDestinatari(i).OutlookNome.ToString
                    Else
                        controllo = _searchForm.cntSearch.FdRowAt(k).Item(_colonnaContoNome).ToString = _soggettiDestinatari(i).Conto.ToString And _
                                    _searchForm.cntSearch.FdRowAt(k).Item(ColonnaContattoNome).ToString = _soggettiDestinatari(i).Contatto.ToString And _
                                    _searchForm.cntSearch.FdRowAt(k).Item(ColonnaIndirizzoEMailNome).ToString = _soggettiDestinatari(i).IndirizzoEMail
                    End If

                    If controllo Then
                        ImpostaTipoDestinatario(_soggettiDestinatari(i).TipoDestinatario, indiceTipoDestinatari, _searchForm.cntSearch.lsvSearchResults.Items(k))
                        ' Only the first row matching the key is marked. The key includes the
                        ' address, so rows of the same account and contact stay distinct.
                        Exit For
                    End If

                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Cancelling Validating keeps the focus in the empty box until text is typed.
    ''' </summary>
    Private Sub txtTesto_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTesto.Validating
        If txtTesto.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + TraApici(lblTesto.Text, "'", "'", True) + Traduci("non può essere vuoto."), False)
            txtTesto.Focus()
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the file name; together with btnConferma_Click it keeps FdMailNomeFile from
    ''' returning only the extension.
    ''' </summary>
    Private Sub txtNomeFile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNomeFile.Validating
        If txtNomeFile.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + TraApici(lblNomeFile.Text, "'", "'", True) + Traduci("non può essere vuoto."), False)
            txtNomeFile.Focus()
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the directory that the attachment is saved to.
    ''' </summary>
    Private Sub txtDirectory_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDirectory.Validating
        If txtDirectory.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + TraApici(lblDirectory.Text, "'", "'", True) + Traduci("non può essere vuoto."), False)
            txtDirectory.Focus()
            e.Cancel = True
        End If
    End Sub

    '''<summary>Browse per la directory in cui salvare il file temporaneo</summary> 
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The dialog only chooses a path; nothing is written here, and OverwritePrompt just asks
        ' for confirmation when the chosen file already exists.
        Dim browseWindow As New SaveFileDialog
        browseWindow.Title = "Selezionare il file da allegare"
        browseWindow.Filter = "Files pdf (*.pdf)|*.pdf"
        browseWindow.FileName = txtNomeFile.Text + lblEstensione.Text
        browseWindow.InitialDirectory = txtDirectory.Text
        browseWindow.OverwritePrompt = True

        Dim status As DialogResult = browseWindow.ShowDialog()

        If status = Windows.Forms.DialogResult.OK Then
            ' The chosen path is split back into bare name and directory, and the extension picked
            ' in the dialog is dropped because the label supplies it.
            txtNomeFile.Text = IO.Path.GetFileNameWithoutExtension(browseWindow.FileName)
            txtDirectory.Text = IO.Path.GetDirectoryName(browseWindow.FileName)
        End If

    End Sub

    '''<summary>Imposta le impostazioni dei dati per la ricerca generalizzata</summary> 
    Private Sub SetImpostazioniSearch()
        ' Any value other than Clienti builds the supplier query; this method is called only for
        ' Clienti and Fornitori.
        If _soggetto = SoggettiEnum.Clienti Then
            _queryAlVolo = "  SELECT Clienti.Cliente, "
        Else
            _queryAlVolo = "  SELECT Fornitori.Fornitore, "
        End If

        ' Table names come from the enum member's name, so Clienti produces "Clienti.Contatto",
        ' "ClientiDettaglio" and "ClientiDettaglioTiporecord"; renaming an enum member changes the
        ' SQL.
        _queryAlVolo &= _soggetto.ToString + ".Contatto, " _
                     & _soggetto.ToString + ".RagioneSociale, " _
                     & _soggetto.ToString + ".Indirizzo, " _
                     & _soggetto.ToString + ".Cap, " + CrLf
        _queryAlVolo &= _soggetto.ToString + ".Citta, " _
                     & _soggetto.ToString + ".Provincia, " _
                     & _soggetto.ToString + ".Paese, " _
                     & _soggetto.ToString + ".PartitaIva, " _
                     & _soggetto.ToString + ".CodiceFiscale, " + CrLf

        ' Detail columns are given the aliases that the column-name constants and FdSearchEnd rely
        ' on.
        _queryAlVolo &= _soggetto.ToString + "Dettaglio.DettaglioTipoRecord AS TipoIndirizzoMail , " _
                     & _soggetto.ToString + "Dettaglio.DatoStringa AS IndirizzoEMail, " _
                     & _soggetto.ToString + "Dettaglio.Note AS NoteIndirizzoEMail , " + CrLf

        ' Empty literal column that gives each row a cell where ImpostaTipoDestinatario writes TO,
        ' CC or BCC.
        _queryAlVolo &= "'' AS TipoDestinatario" + CrLf

        ' The opening parentheses wrap the two joins that follow, each of which closes one of
        ' them.
        _queryAlVolo &= " FROM  (( " + _soggetto.ToString + " " + CrLf

        _queryAlVolo &= "" _
                + " INNER JOIN " + _soggetto.ToString + "Dettaglio" _
                + " ON "

        If _soggetto = SoggettiEnum.Clienti Then
            _queryAlVolo += " Clienti.Cliente = ClientiDettaglio.Cliente"
        Else
            _queryAlVolo += " Fornitori.Fornitore = FornitoriDettaglio.Fornitore"
        End If

        ' Joining on both account and contact ties each detail row to a single contact of that
        ' account.
        _queryAlVolo += " AND " + _soggetto.ToString + ".Contatto = " _
                     + _soggetto.ToString + "Dettaglio.Contatto) " + CrLf

        _queryAlVolo += " INNER JOIN " _
                     + _soggetto.ToString + "DettaglioTiporecord" _
                     + " ON " _
                     + _soggetto.ToString + "Dettaglio.dettaglioTipoRecord = " _
                     + _soggetto.ToString + "DettaglioTiporecord.dettagliotiporecord )" _
                     + " " + CrLf

        ' "1=1" lets every filter that follows start with AND.
        _queryAlVolo += " WHERE 1=1 AND " + _soggetto.ToString + "DettaglioTiporecord.tipo =" + TraApici(TipoDettaglioTipoRecord, "'", "'", True) + CrLf
        _queryAlVolo &= " AND " & _soggetto.ToString + "Dettaglio.DatoStringa <> '' "
        ' The explicit IS NULL test keeps rows with no note, because in SQL a NULL note does not
        ' satisfy "<> 'FAX'".
        _queryAlVolo += " AND ( ( " & _soggetto.ToString + "Dettaglio.Note <> 'FAX') OR ( " & _soggetto.ToString + "Dettaglio.Note IS NULL) ) "


    End Sub

    Private Sub ShowSearchForm()
        _searchForm = New FdSearchForm
        ' For example, Fornitori gives "_tmpFornitoriEmail" and "Fornitori con e-mail", the key
        ' used to read the saved configuration below and to write it after the dialog closes.
        _nomeTabella = "_tmp" & _soggetto.ToString & "Email"
        _contesto = _soggetto.ToString & " con e-mail"

        Dim dataset As New DataSet
        '-- Imposto il menu contestuale aggiuntivo
        _searchForm.cntSearch.FdAddRecordMenuItem("Imposta come TO", AddressOf ImpostaTO)
        _searchForm.cntSearch.FdAddRecordMenuItem("Imposta come CC", AddressOf ImpostaCC)
        _searchForm.cntSearch.FdAddRecordMenuItem("Imposta come BCC", AddressOf ImpostaBCC)
        _searchForm.cntSearch.FdAddRecordMenuSeparator()
        _searchForm.cntSearch.FdAddRecordMenuItem("Imposta come TO e conferma", AddressOf ImpostaTOEConferma)
        _searchForm.cntSearch.FdAddRecordMenuItem("Imposta come CC e conferma", AddressOf ImpostaCCEConferma)
        _searchForm.cntSearch.FdAddRecordMenuItem("Imposta come BCC e conferma", AddressOf ImpostaBCCEConferma)
        _searchForm.cntSearch.FdAddRecordMenuSeparator()
        _searchForm.cntSearch.FdAddRecordMenuItem("Cancella impostazione destinatari", AddressOf CancellaImpostazioneDestinatari)

        _searchForm.cntSearch.FdAllowDelete = False
        _searchForm.cntSearch.FdForcePerformSearchOnLoad = True
        _searchForm.cntSearch.FdShowConfirmButton = True
        _searchForm.cntSearch.FdAllowMultiSelect = True
        _searchForm.cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True
        _searchForm.cntSearch.FdConfirmButtonText = "Conferma"
        _searchForm.cntSearch.FdEnableAcceptButtonOnEnter = True
        _searchForm.cntSearch.FdEnableCancelButtonOnEscape = True
        _searchForm.cntSearch.FdAllowHistoryVisualization = False

        If _soggetto = SoggettiEnum.Outlook Then
            ' Outlook contacts are loaded into the shared dataset and searched there without a
            ' database, so SetImpostazioniSearch is skipped.
            Vellelio.MailFax.OutlookClass.Riempi(Globale.dstInterfacciaMailFax)
            _searchForm.cntSearch.FdDatabase = Nothing
            _searchForm.FdDataset = Globale.dstInterfacciaMailFax
            _searchForm.FdTableName = Globale.dstInterfacciaMailFax.Outlook.TableName
        Else
            SetImpostazioniSearch()

            _searchForm.cntSearch.FdDatabase = _databaseCommerce
            _searchForm.cntSearch.FdDataset = dataset
            _searchForm.cntSearch.FdDataset_Visualization = dataset
            _searchForm.cntSearch.FdQueryCommandText(False) = _queryAlVolo
            _searchForm.cntSearch.FdTableName = _nomeTabella

            ' Maps each result column name to its table-qualified database column, since names
            ' such as Contatto exist in more than one joined table.
            _searchForm.cntSearch.FdAmbiguousDBColumnsAddValues(ColonnaIndirizzoEMailNome, _soggetto.ToString + "Dettaglio.DatoStringa", True)
            _searchForm.cntSearch.FdAmbiguousDBColumnsAddValues(ColonnaNoteIndirizzoEMailNome, _soggetto.ToString + "Dettaglio.Note", False)
            _searchForm.cntSearch.FdAmbiguousDBColumnsAddValues(ColonnaTipoIndirizzoEMailNome, _soggetto.ToString + "Dettaglio.DettaglioTipoRecord", False)
            _searchForm.cntSearch.FdAmbiguousDBColumnsAddValues(ColonnaClienteNome, _soggetto.ToString + ".Cliente", False)
            _searchForm.cntSearch.FdAmbiguousDBColumnsAddValues(ColonnaFornitoreNome, _soggetto.ToString + ".Fornitore", False)
            _searchForm.cntSearch.FdAmbiguousDBColumnsAddValues(ColonnaContattoNome, _soggetto.ToString + ".Contatto", False)
            ' TipoDestinatario exists only as the '' literal in the query, so it is registered
            ' apart from the mapped columns.
            _searchForm.cntSearch.FdAbsentOnDBColumnsAddValues(ColonnaTipoDestinatariNome, True)
        End If
        _searchForm.cntSearch.FdConfiguration = Common.Base.ReadFromDocumentsAndSettings(_nomeTabella, _contesto, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)


        ' Addresses are collected only when the search dialog returns OK, either from its confirm
        ' button or from an "e conferma" menu item.
        If _searchForm.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
            Dim posizioneColonnaIndirizzoMail As Integer = -1
            Dim posizioneColonnaTipoDestinatari As Integer = -1

            'ricerca che mi dovrebbe aiutare a individuare la posizione della colonna indirizzoMail
            For i As Integer = 0 To _searchForm.FdConfiguration.VisibleColumnConfigs.Count - 1

                Dim columnName As String
                If _soggetto = SoggettiEnum.Outlook Then
                    columnName = CType(_searchForm.FdConfiguration.VisibleColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).ColumnName.ToUpper
                    If columnName = ColonnaOutlookEMailNome.ToUpper Then
                        posizioneColonnaIndirizzoMail = i
                    ElseIf columnName = ColonnaTipoDestinatariNome.ToUpper Then
                        posizioneColonnaTipoDestinatari = i
                    End If
                Else
                    columnName = CType(_searchForm.FdConfiguration.VisibleColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).ColumnName.ToUpper
                    If columnName = ColonnaIndirizzoEMailNome.ToUpper Then
                        posizioneColonnaIndirizzoMail = i
                    ElseIf columnName = ColonnaTipoDestinatariNome.ToUpper Then
                        posizioneColonnaTipoDestinatari = i
                    End If
                End If

            Next
            ' Both the address column and the recipient-type column must be visible, because
            ' values are read from the list's subitems by position.
            If posizioneColonnaIndirizzoMail = -1 Then
                MessaggioErroreColonnaNonVisibile(ColonnaIndirizzoEMailNome)
            ElseIf posizioneColonnaTipoDestinatari = -1 Then
                MessaggioErroreColonnaNonVisibile(ColonnaTipoDestinatariNome)
            Else
                Dim strIndirizzoTo As String
                Dim strIndirizzoCC As String
                Dim strIndirizzoBCC As String

                ' All rows are scanned, not just the selected ones; a row is picked by the
                ' upper-case type name that ImpostaTipoDestinatario wrote into it.
                For i As Integer = 0 To _searchForm.FdRowsCount - 1
                    'Identifico le righe selezionate con tipo destinatario = TO
                    If _searchForm.cntSearch.lsvSearchResults.Items(i).SubItems(posizioneColonnaTipoDestinatari).Text = MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.TO.ToString.ToUpper Then
                        strIndirizzoTo = _searchForm.cntSearch.lsvSearchResults.Items(i).SubItems(posizioneColonnaIndirizzoMail).Text
                        If txtTO.Text = "" Then
                            txtTO.Text = strIndirizzoTo
                        Else
                            If strIndirizzoTo <> "" Then
                                If Not (" " + txtTO.Text + _carattereSeparatore).IndexOf(" " + strIndirizzoTo + _carattereSeparatore) <> -1 Then _
                                    txtTO.Text = txtTO.Text + _carattereSeparatore + " " + strIndirizzoTo
                            End If
                        End If
                    End If
                    'Identifico le righe selezionate con tipo destinatario = CC
                    If _searchForm.cntSearch.lsvSearchResults.Items(i).SubItems(posizioneColonnaTipoDestinatari).Text = MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.CC.ToString.ToUpper Then
                        strIndirizzoCC = _searchForm.cntSearch.lsvSearchResults.Items(i).SubItems(posizioneColonnaIndirizzoMail).Text
                        If txtCC.Text = "" Then
                            txtCC.Text = strIndirizzoCC
                        Else
                            If strIndirizzoCC <> "" Then
                                If Not (" " + txtCC.Text + _carattereSeparatore).IndexOf(" " + strIndirizzoCC + _carattereSeparatore) <> -1 Then _
                                    txtCC.Text = txtCC.Text + _carattereSeparatore + " " + strIndirizzoCC
                            End If
                        End If
                    End If
                    'Identifico le righe selezionate con tipo destinatario = BCC
                    If _searchForm.cntSearch.lsvSearchResults.Items(i).SubItems(posizioneColonnaTipoDestinatari).Text = MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.BCC.ToString.ToUpper Then
                        strIndirizzoBCC = _searchForm.cntSearch.lsvSearchResults.Items(i).SubItems(posizioneColonnaIndirizzoMail).Text
                        If txtBCC.Text = "" Then
                            txtBCC.Text = strIndirizzoBCC
                        Else
                            If strIndirizzoBCC <> "" Then
                                If Not (" " + txtBCC.Text + _carattereSeparatore).IndexOf(" " + strIndirizzoBCC + _carattereSeparatore) <> -1 Then _
                                    txtBCC.Text = txtBCC.Text + _carattereSeparatore + " " + strIndirizzoBCC
                            End If

                        End If
                    End If
                Next
            End If
        End If

        ' The search layout is saved whether the dialog ended with OK or not.
        Common.Base.WriteToDocumentsAndSettings(_searchForm.cntSearch, _nomeTabella, _contesto, "", False, False)


        dataset.Dispose()
        dataset = Nothing
        ' Setting the field to Nothing also detaches the FdSearchEnd handler from the disposed
        ' dialog.
        _searchForm.Dispose()
        _searchForm = Nothing
    End Sub

    ''' <summary>
    ''' Looks through all configured columns, visible or not, to show the column's display text; if
    ''' the name is not configured at all, nothing is shown. Needs _searchForm to exist, since it
    ''' owns the message.
    ''' </summary>
    Private Sub MessaggioErroreColonnaNonVisibile(ByVal nomeColonna As String)
        For i As Integer = 0 To _searchForm.FdConfiguration.ColumnConfigs.Count - 1
            Dim columnName As String = CType(_searchForm.FdConfiguration.ColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).ColumnName.ToUpper
            If columnName = nomeColonna.ToUpper Then
                MsgBox_Fatto.Error(_searchForm, Traduci("La colonna") + TraApici(CType(_searchForm.FdConfiguration.ColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).Text, "'", "'", True) + Traduci("deve esse sempre visibile"), False)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Context-menu handlers that differ only in the recipient type and in whether the search
    ''' dialog is closed afterwards.
    ''' </summary>
    Private Sub ImpostaTO(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(False, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.TO)
    End Sub

    Private Sub ImpostaCC(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(False, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.CC)
    End Sub

    Private Sub ImpostaBCC(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(False, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.BCC)
    End Sub

    Private Sub ImpostaTOEConferma(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(True, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.TO)
    End Sub

    Private Sub ImpostaCCEConferma(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(True, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.CC)
    End Sub

    Private Sub ImpostaBCCEConferma(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(True, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.BCC)
    End Sub

    ''' <summary>
    ''' Recorded like a marking, so a later replay in FdSearchEnd ends with the row cleared.
    ''' </summary>
    Private Sub CancellaImpostazioneDestinatari(ByVal sender As Object, ByVal e As EventArgs)
        ImpostaIndirizzi(False, MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.NESSUNO)
    End Sub

    Private Sub ImpostaIndirizzi(ByVal conferma As Boolean, ByVal tipoDestinatario As MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum)
        Dim colonnaIndirizzoEMail As Integer = -1
        Dim colonnaConto As Integer = -1
        Dim colonnaContatto As Integer = -1
        Dim colonnaTipoDestinatari As Integer = -1

        ' For Outlook, _colonnaContoNome keeps its previous value and is not used.
        If _soggetto = SoggettiEnum.Clienti Then
            _colonnaContoNome = ColonnaClienteNome
        ElseIf _soggetto = SoggettiEnum.Fornitori Then
            _colonnaContoNome = ColonnaFornitoreNome
        End If

        'Insieme di if applicati ad ogni colonna : tutti uguali
        For i As Integer = 0 To _searchForm.FdConfiguration.VisibleColumnConfigs.Count - 1
            'I NomiColonna vengono portati carattere per carattere in MAIUSCOLO per il controllo,
            'ed i relativi indici vengono memorizzati in una variabile intera
            If _soggetto = SoggettiEnum.Outlook Then
                Dim columnName As String = CType(_searchForm.FdConfiguration.VisibleColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).ColumnName.ToUpper
                If columnName = ColonnaTipoDestinatariNome.ToUpper Then
                    colonnaTipoDestinatari = i
                ElseIf columnName = ColonnaOutlookNomeNome.ToUpper Then
                    ' For Outlook, the Nome column stands in for the contact and becomes the key
                    ' stored in OutlookNome.
                    colonnaContatto = i
                End If
            Else
                Dim columnName As String = CType(_searchForm.FdConfiguration.VisibleColumnConfigs.Item(i), FdSearchConfiguration.ConfigBase).ColumnName.ToUpper
                If columnName = ColonnaTipoDestinatariNome.ToUpper Then
                    colonnaTipoDestinatari = i
                ElseIf columnName = _colonnaContoNome.ToUpper Then
                    colonnaConto = i
                ElseIf columnName = ColonnaContattoNome.ToUpper Then
                    colonnaContatto = i
                End If
            End If

        Next

        ' The key columns must be visible because their values are read from the list by position;
        ' each missing one stops the method after the message.
        If _soggetto = SoggettiEnum.Outlook Then
            If colonnaContatto = -1 Then
                MessaggioErroreColonnaNonVisibile(ColonnaOutlookNomeNome)
                Exit Sub
            End If
        Else
            If colonnaConto = -1 Then
                MessaggioErroreColonnaNonVisibile(_colonnaContoNome)
                Exit Sub
            ElseIf colonnaContatto = -1 Then
                MessaggioErroreColonnaNonVisibile(ColonnaContattoNome)
                Exit Sub
            End If
        End If

        If colonnaTipoDestinatari = -1 Then
            MessaggioErroreColonnaNonVisibile(ColonnaTipoDestinatariNome)
            Exit Sub
        Else
            _searchForm.cntSearch.lsvSearchResults.Columns.Item(colonnaTipoDestinatari).TextAlign = HorizontalAlignment.Center

            ' Each selected row is recoloured and then appended to the log, so the log only grows;
            ' marking the same row twice leaves two entries.
            For i As Integer = 0 To _searchForm.FdSelectedRowsCount - 1
                ImpostaTipoDestinatario(tipoDestinatario, colonnaTipoDestinatari, _searchForm.cntSearch.lsvSearchResults.SelectedItems(i))

                'Si desidera aggiungere una nuova array alla matrice
                ReDim Preserve _soggettiDestinatari(_soggettiDestinatari.Length)
                If _soggetto = SoggettiEnum.Outlook Then
                    _soggettiDestinatari(_soggettiDestinatari.Length - 1).OutlookNome = _searchForm.cntSearch.lsvSearchResults.SelectedItems(i).SubItems(colonnaContatto).Text
                Else
                    ' The account and contact cells must hold integer text, otherwise the
                    ' conversion raises an exception.
                    _soggettiDestinatari(_soggettiDestinatari.Length - 1).Conto = CType(_searchForm.cntSearch.lsvSearchResults.SelectedItems(i).SubItems(colonnaConto).Text, Integer)
                    _soggettiDestinatari(_soggettiDestinatari.Length - 1).Contatto = CType(_searchForm.cntSearch.lsvSearchResults.SelectedItems(i).SubItems(colonnaContatto).Text, Integer)
                    ' The address is read from the selected data row by name rather than from a
                    ' list column, so its position is not needed here.
                    _soggettiDestinatari(_soggettiDestinatari.Length - 1).IndirizzoEMail = _searchForm.FdSelectedRowAt(i).Item(ColonnaIndirizzoEMailNome).ToString
                End If

                _soggettiDestinatari(_soggettiDestinatari.Length - 1).TipoDestinatario = tipoDestinatario

            Next
            If conferma Then
                ' Setting DialogResult on the modal search dialog closes it with OK, so
                ' ShowSearchForm goes on to collect the addresses.
                _searchForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    ''' <summary> Imposta il tipo destinatario su una matrice per il form di search </summary>
    Private Sub ImpostaTipoDestinatario(ByVal tipoDestinatario As MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum, ByVal indiceTipoDestinatari As Integer, ByVal itemCorrente As ListViewItem)
        ' The upper-case name written here is the exact text that ShowSearchForm compares when it
        ' collects addresses.
        itemCorrente.SubItems.Item(indiceTipoDestinatari).Text = tipoDestinatario.ToString.ToUpper
        ' Without this, the per-subitem font and colours below would be ignored in favour of the
        ' item's own style.
        itemCorrente.UseItemStyleForSubItems = False
        itemCorrente.SubItems.Item(indiceTipoDestinatari).Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        ' Every cell of the row gets the type's colour; NESSUNO also blanks the type text and
        ' leaves the bold font in place.
        For j As Integer = 0 To itemCorrente.SubItems.Count - 1
            Select Case tipoDestinatario
                Case MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.TO
                    itemCorrente.SubItems.Item(j).BackColor = _coloreTO
                Case MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.CC
                    itemCorrente.SubItems.Item(j).BackColor = _coloreCC
                Case MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.BCC
                    itemCorrente.SubItems.Item(j).BackColor = _coloreBCC
                Case MailFax.InterfacciaMailFaxClass.TipoDestinatarioEnum.NESSUNO
                    itemCorrente.SubItems.Item(indiceTipoDestinatari).Text = ""
                    itemCorrente.SubItems.Item(j).BackColor = _coloreNessuno
            End Select

        Next
    End Sub

    '''<summary>Conferma del messaggio</summary> 
    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' Fields are checked in the order directory, file name, body, and only the first empty one
        ' is reported.
        If txtDirectory.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + TraApici(lblDirectory.Text, "'", "'", True) + Traduci("non può essere vuoto"), False)
            txtDirectory.Focus()
        ElseIf txtNomeFile.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + TraApici(lblNomeFile.Text, "'", "'", True) + Traduci("non può essere vuoto"), False)
            txtNomeFile.Focus()
        ElseIf txtTesto.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + TraApici(lblTesto.Text, "'", "'", True) + Traduci("non può essere vuoto"), False)
            txtTesto.Focus()
        Else
            ' Setting DialogResult closes the form when it is shown modally, and callers read the
            ' values through the Fd properties.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    '''<summary>Annullamento del messaggio</summary> 
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    '''<summary>Search sull'anagrafica clienti</summary> 
    Private Sub btnClientiDestinatari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClienti.Click
        ' Switching source discards markings whose keys belong to another source; reopening the
        ' same source keeps them so that FdSearchEnd can mark those rows again.
        If _soggetto <> SoggettiEnum.Clienti Then _soggettiDestinatari = {}
        _soggetto = SoggettiEnum.Clienti
        ShowSearchForm()
    End Sub

    Private Sub btnFornitoriDestinatari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFornitori.Click
        If _soggetto <> SoggettiEnum.Fornitori Then _soggettiDestinatari = {}
        _soggetto = SoggettiEnum.Fornitori
        ShowSearchForm()
    End Sub

    Private Sub btnOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutlook.Click
        If _soggetto <> SoggettiEnum.Outlook Then _soggettiDestinatari = {}
        _soggetto = SoggettiEnum.Outlook
        ShowSearchForm()
    End Sub

    Private Sub btnInserisciCostante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisciCostante.Click
        ' The caret is saved first because assigning Text moves it.
        Dim appoStart As Integer = txtTesto.SelectionStart

        ' Inserts at the caret without replacing any selected text; with "Ciao " and the caret at
        ' 5, the 14-character placeholder leaves the caret at 19.
        txtTesto.Text = txtTesto.Text.Insert(txtTesto.SelectionStart, txtCostanteIndirizzoMail.Text)

        txtTesto.Focus()
        txtTesto.Select(appoStart + txtCostanteIndirizzoMail.Text.Length, 0)
    End Sub

End Class
