' Lets the user pick a SpoolSharePoint record in the cntSearch control, fills the destination
' fields and the credentials from that record and its SharePointUtenti row, and passes them to
' SharepointWebServiceClass to add or view documents. The caller sets DBSystem, PathSourceFile,
' SpoolSharepointKeys and SearchSpoolSharePointAbilitato before the form loads. Load fills the
' search, tries to preselect the row matching the given keys, then either clicks btnVisualizza
' itself or maximizes the form. The search layout is read on load and written back on close under
' the table name and _context.
Imports Vellelio.Utilities

Public Class SharepointSelectSpoolForm

#Region "Fields"

#End Region


#Region "Properties"

    ''' <summary>
    ''' Must be set before Load: InizializzaSearch reads its Database and DataSet, and every later
    ''' column-name and user lookup goes through DBSystem.
    ''' </summary>
    Private _dbSystem As SelveLia.DB.AdDBSelveLia
    Public Property DBSystem() As SelveLia.DB.AdDBSelveLia
        Get
            Return _dbSystem
        End Get
        Set(ByVal Value As SelveLia.DB.AdDBSelveLia)
            _dbSystem = Value
        End Set
    End Property

    ''' <summary>
    ''' Shown in txtFileDiOrigine and passed to the add-document form; empty unless the caller sets
    ''' it.
    ''' </summary>
    Private _pathSourceFile As String = ""

    Public Property PathSourceFile() As String
        Get
            Return _pathSourceFile
        End Get
        Set(ByVal Value As String)
            _pathSourceFile = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, the result list stays usable after a preselection, and the form neither opens the
    ''' view by itself nor closes after viewing.
    ''' </summary>
    Private _searchSpoolSharePointAbilitato As Boolean
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property SearchSpoolSharePointAbilitato() As Boolean
        Set(ByVal Value As Boolean)
            _searchSpoolSharePointAbilitato = Value
        End Set
    End Property

    ''' <summary>
    ''' Keys of the record to preselect; an empty AmbienteDiEsecuzione means no preselection. The
    ''' setter runs KeysCoerenceControl on the incoming value before storing it.
    ''' </summary>
    Private _spoolSharepointKeys As SharepointWebServiceClass.SpoolSharepointKeysStructure = New SharepointWebServiceClass.SpoolSharepointKeysStructure
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property SpoolSharepointKeys() As SharepointWebServiceClass.SpoolSharepointKeysStructure
        Set(ByVal Value As SharepointWebServiceClass.SpoolSharepointKeysStructure)
            Value.KeysCoerenceControl()
            _spoolSharepointKeys = Value
        End Set
    End Property

    ''' <summary>
    ''' Serves both as the key for reading and saving the search layout and as the prefix of the
    ''' title passed to the view-documents form.
    ''' </summary>
    Private _context As String = "Archiviazione SharePoint"
#End Region


#Region "Private Variables"
    ''' <summary>
    ''' Filled by AggiornaCampiDestinazione from the selected row; btnVisualizza_Click joins these
    ''' values into the view title.
    ''' </summary>
    Private _currentspoolSharepointKeys As SharepointWebServiceClass.SpoolSharepointKeysStructure  'Memorizza l'attuale selezione
    ''' <summary>
    ''' Gap in pixels between the two buttons laid out by ResizeButton.
    ''' </summary>
    Private _space As Integer = 10
    ''' <summary>
    ''' Set by SetCredenziali from the selected row and passed to both SharepointWebServiceClass
    ''' forms.
    ''' </summary>
    Private _nomeUtente As String = ""
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Order matters: the search must be filled before the preselection scans its rows, and that
    ''' selection fills the fields that btnVisualizza checks.
    ''' </summary>
    Private Sub SelezioneDestinatariForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim visualizzaAutomatica As Integer



        InizializzaSearch()

        SelezionaSpoolSharepointRecord()

        ImpostaSuggerimenti()

        ResizeButton()

        ' Opens the view by itself only when keys were given and searching is off. For example,
        ' AmbienteDiEsecuzione "X" with searching off gives 1, and the button's handler then
        ' closes this form.
        If _searchSpoolSharePointAbilitato OrElse _spoolSharepointKeys.AmbienteDiEsecuzione = String.Empty Then
            visualizzaAutomatica = 0
        Else
            visualizzaAutomatica = 1
        End If


        If visualizzaAutomatica Then
            btnVisualizza.PerformClick()
        Else

            Me.WindowState = FormWindowState.Maximized

        End If

    End Sub

    Private Sub InizializzaSearch()

        If _dbSystem Is Nothing Then MsgBox.Stop(Me, "Il database non è stato inizializzato", True)

        'Inizializzazione Search
        cntSearch.FdDatabase = _dbSystem.Database
        cntSearch.FdDataset = _dbSystem.DataSet


        'Tabella da associare al search
        cntSearch.FdTableName = _dbSystem.SpoolSharePoint.Table.TableName
        cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        ' The saved layout is looked up by table name and _context, the same pair that
        ' SharepointSelectSpoolForm_Closed writes back.
        cntSearch.FdConfiguration = UI.Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        cntSearch.Visible = True

        ' Runs the search at once so that FdRowsCount has rows for SelezionaSpoolSharepointRecord
        ' to scan.
        cntSearch.FdPerformSearch(False, False)


    End Sub

    Private Sub SelezionaSpoolSharepointRecord()

        ' Without a preselection key the user chooses freely from the list.
        If _spoolSharepointKeys.AmbienteDiEsecuzione <> String.Empty Then

            Dim riga As Integer = -1
            Dim i As Integer


            ' Each row is selected before it is read, because the comparison reads
            ' FdSelectedRowAt(0). Exit For leaves the first row matching all three keys selected.
            For i = 0 To cntSearch.FdRowsCount - 1
                cntSearch.FdSelectItem(i)
                If _spoolSharepointKeys.AmbienteDiEsecuzione = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.AmbienteDiEsecuzioneColumn.ColumnName).ToString() AndAlso _
                _spoolSharepointKeys.Tabella = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.TabellaColumn.ColumnName).ToString() AndAlso _
                _spoolSharepointKeys.Cartella = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.CartellaColumn.ColumnName).ToString() Then
                    riga = i
                    Exit For
                End If

            Next

            'solo se trova (e quindi fa la selezione) imposta automaticamente almeno sito e tabella 
            'altrimenti no (perchè se seleziona a caso e l'utente inserisce quando ha visualizzato i documenti 
            'può essere che imposta comunque lo stesso sito e tabella degli altri documenti intendendo di continuare ad inserire
            'all'interno di questa tabella generica)
            If riga <> -1 Then
                AggiornaCampiDestinazione()

                ' After a match the list is locked unless searching is enabled, so the destination
                ' stays the one the caller asked for.
                cntSearch.lsvSearchResults.Enabled = _searchSpoolSharePointAbilitato

            Else
                ' Quotes the three keys in the warning, then unlocks the list so the user can pick
                ' a row by hand.
                MsgBox.Warning(Me, "Sulla tabella 'SpoolSharePoint' non esiste il record" & Shortcut.TraApici(_spoolSharepointKeys.AmbienteDiEsecuzione, "'", "'", True) & Shortcut.TraApici(_spoolSharepointKeys.Tabella, "'", "'", True) & Shortcut.TraApici(_spoolSharepointKeys.Cartella, "'", "'", True), False)

                cntSearch.lsvSearchResults.Enabled = True

            End If

        Else
            cntSearch.lsvSearchResults.Enabled = True
        End If


    End Sub

    Private Sub ImpostaSuggerimenti()
        txtFileDiOrigine.Text = _pathSourceFile
    End Sub

    ''' <summary>
    ''' Saves the search control layout under the same table name and _context read in
    ''' InizializzaSearch.
    ''' </summary>
    Private Sub SharepointSelectSpoolForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        'salva la configurazione
        UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearch, cntSearch.FdTableName, _context, "", False, False)
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Double-clicking a row is how the user picks a different destination.
    ''' </summary>
    Private Sub cntSearchMain_FdRowDoubleClick(ByVal sender As Object, ByVal e As UI.FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        AggiornaCampiDestinazione()
    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        Me.Close()
    End Sub

    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd

        ' Runs after every search, so focus lands on the archive button ready for use.
        btnArchiviazione.Focus()

    End Sub

    Private Sub ResizeButton()

        ' Integer division keeps widths whole. For example, a group 410 wide with _space 10 gives
        ' buttons of (410-10)\2 = 200, and btnVisualizza starts 210 pixels right of
        ' btnArchiviazione.
        btnArchiviazione.Width = (grpDestinazioneDocumento.Width - _space) \ 2
        btnVisualizza.Width = btnArchiviazione.Width
        btnVisualizza.Left = btnArchiviazione.Left + btnArchiviazione.Width + _space


    End Sub
    ''' <summary>
    ''' Does nothing when no row is selected. Otherwise it copies Sito, Tabella and Cartella into
    ''' the text boxes, resets the source path, records the keys for the view title and reloads the
    ''' credentials.
    ''' </summary>
    Private Sub AggiornaCampiDestinazione()
        If cntSearch.FdSelectedRowsCount <> 0 Then
            txtSito.Text = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.SitoColumn.ColumnName).ToString()
            txtTabella.Text = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.TabellaColumn.ColumnName).ToString()
            txtCartella.Text = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.CartellaColumn.ColumnName).ToString()
            txtFileDiOrigine.Text = _pathSourceFile

            _currentspoolSharepointKeys.AmbienteDiEsecuzione = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.AmbienteDiEsecuzioneColumn.ColumnName).ToString()
            _currentspoolSharepointKeys.Tabella = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.TabellaColumn.ColumnName).ToString()
            _currentspoolSharepointKeys.Cartella = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.CartellaColumn.ColumnName).ToString()


            SetCredenziali()
        End If

    End Sub

    ''' <summary>
    ''' The checkbox chooses between the Automatico* and Manuale* columns of the user row. A null
    ''' column leaves the text box as it was, and an empty stored password clears it.
    ''' </summary>
    Private Sub SetCredenziali()

        If cntSearch.FdSelectedRowsCount <> 0 Then

            _nomeUtente = cntSearch.FdSelectedRowAt(0)(DBSystem.SpoolSharePoint.NomeUtenteColumn.ColumnName).ToString

            ' A count above zero means the user exists; MoveAt(0) positions on that row before Row
            ' is read.
            If DBSystem.SharePointUtenti.LoadByPrimaryKeys(_nomeUtente) > 0 Then

                DBSystem.SharePointUtenti.MoveAt(0)

                'Credenziali

                If chkUsaUtenteAutomatico.Checked Then

                    txtDominio.Enabled = False
                    txtUtente.Enabled = False
                    txtPassword.Enabled = False


                    If Not DBSystem.SharePointUtenti.Row.IsAutomaticoDominioNull Then
                        txtDominio.Text = DBSystem.SharePointUtenti.Row.AutomaticoDominio
                    End If

                    If Not DBSystem.SharePointUtenti.Row.IsAutomaticoUtenteNull Then
                        txtUtente.Text = DBSystem.SharePointUtenti.Row.AutomaticoUtente
                    End If

                    If Not DBSystem.SharePointUtenti.Row.IsAutomaticoPasswordNull Then

                        ' An empty stored password skips Decrypt and just clears the box.
                        If DBSystem.SharePointUtenti.Row.AutomaticoPassword = "" Then
                            txtPassword.Text = ""
                        Else
                            ' Stored passwords are kept encoded and decoded with Encryption64 only
                            ' for display.
                            txtPassword.Text = Encryption64.Decrypt(DBSystem.SharePointUtenti.Row.AutomaticoPassword, "<ENCRYPTION_KEY>")
                        End If

                    End If

                Else

                    txtDominio.Enabled = False
                    txtUtente.Enabled = False
                    txtPassword.Enabled = False

                    If Not DBSystem.SharePointUtenti.Row.IsManualeDominioNull Then
                        txtDominio.Text = DBSystem.SharePointUtenti.Row.ManualeDominio
                    End If

                    If Not DBSystem.SharePointUtenti.Row.IsManualeUtenteNull Then
                        txtUtente.Text = DBSystem.SharePointUtenti.Row.ManualeUtente
                    End If

                    If Not DBSystem.SharePointUtenti.Row.IsManualePasswordNull Then

                        If DBSystem.SharePointUtenti.Row.ManualePassword = "" Then
                            txtPassword.Text = ""
                        Else
                            txtPassword.Text = Encryption64.Decrypt(DBSystem.SharePointUtenti.Row.ManualePassword, "<ENCRYPTION_KEY>")
                        End If

                    End If

                End If
            Else
                ' The credential boxes keep whatever they showed before.
                MsgBox.Error(Me, "L'utente" & Shortcut.TraApici(_nomeUtente, "'", "'", True) & "non esiste.", False)

            End If

        End If


    End Sub

    ''' <summary>
    ''' Only Sito and Tabella are required, and Cartella may be empty. The checks run in order and
    ''' report only the first empty field.
    ''' </summary>
    Private Function ControlloDatiInseriti() As Boolean

        If txtSito.Text = String.Empty Then
            MsgBox.Warning(Me, "Il campo 'Sito' non può essere vuoto.", False)
            Return False
        ElseIf txtTabella.Text = String.Empty Then
            MsgBox.Warning(Me, "Il campo 'Tabella' non può essere vuoto.", False)
            Return False
        End If

        Return True


    End Function

    Private Sub chkUsaUtenteAutomatico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUsaUtenteAutomatico.CheckedChanged

        ' Reloads the credentials from the other column set for the current selection.
        SetCredenziali()

    End Sub

    Private Sub btnArchiviazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchiviazione.Click

        'Se dati input non sono completi
        If Not ControlloDatiInseriti() Then
            Exit Sub
        End If

        ' Passes the checkbox state and _nomeUtente, so the add-document form receives the user
        ' name rather than the credential text boxes.
        SharepointWebServiceClass.ShowAddDocumentForm(_dbSystem.Database.ConnectionString, txtSito.Text, chkUsaUtenteAutomatico.Checked, _nomeUtente, txtTabella.Text, txtCartella.Text, txtFileDiOrigine.Text, Nothing)

    End Sub

    Private Sub btnVisualizza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click

        'Se dati input non sono completi
        If Not ControlloDatiInseriti() Then
            Exit Sub
        End If

        ' The title is _context followed by the three current keys, separated by spaces.
        SharepointWebServiceClass.ShowViewDocumentsForm(_dbSystem.Database.ConnectionString, txtSito.Text, chkUsaUtenteAutomatico.Checked, _nomeUtente, txtTabella.Text, txtCartella.Text, _context & " " & _currentspoolSharepointKeys.AmbienteDiEsecuzione & " " & _currentspoolSharepointKeys.Tabella & " " & _currentspoolSharepointKeys.Cartella)

        'Se searchSpoolSharePointAbilitato è abilitato deve visualizzare tutto il codice SpoolSharePoint che può ovviamente cambiare
        'e quindi non deve chiudere
        Dim visualizzaAutomatica As Integer

        ' Same test as in Load: when the view was opened for given keys without searching, the
        ' form closes after viewing.
        If _searchSpoolSharePointAbilitato OrElse _spoolSharepointKeys.AmbienteDiEsecuzione = String.Empty Then
            visualizzaAutomatica = 0
        Else
            visualizzaAutomatica = 1
        End If

        If visualizzaAutomatica Then
            Me.Close()
        End If

    End Sub

    Private Sub SharepointSelectSpoolForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the two buttons splitting the group width as the form resizes.
        ResizeButton()
    End Sub

    Private Sub FolderBrowserDialog1_HelpRequest(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderBrowserDialog1.HelpRequest

    End Sub
#End Region


End Class
