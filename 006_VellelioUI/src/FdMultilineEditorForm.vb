Imports Vellelio.UI.Common

''' <summary>
''' Componente utilizzato per l'inserimento di testi all'interno dei vari progetti sviluppati. 
''' </summary>
Partial Public Class FdMultilineEditorForm

#Region "   Dichiarazioni"
    ''' <summary>
    ''' These strings are both the menu captions and the keys that menuSearch_Click uses to tell the
    ''' items apart.
    ''' </summary>
    Private Const MenuInserisciTestoText As String = "Inserisci testo"
    Private Const MenuAggiungiTestoText As String = "Aggiungi testo"
    ''' <summary>
    ''' This is True while the search panel is shown and its settings have not been saved yet.
    ''' </summary>
    Private _mustHideSearchComponent As Boolean = False
    ''' <summary>
    ''' This is the key under which the search configuration is read and written, together with the
    ''' table name.
    ''' </summary>
    Private _context As String = "IndagineDescrizioni"
    ''' <summary>
    ''' Only the first import sets up the database, dataset, table and menu items of cntSearch.
    ''' </summary>
    Private _firstImport As Boolean = True
    Private _importaDescrizioneDBText As Data.FdDatabase
    Private _importaDescrizioneDSTText As DataSet
    Private _importaDescrizioneNomeTabellaText As String = "VellelioDescrizioni"
    Private _importaDescrizioneDBRichtext As Data.FdDatabase
    Private _importaDescrizioneDSTRichtext As DataSet
    Private _importaDescrizioneNomeTabellaRichtext As String = "VellelioDescrizioniRichtext"
    Private _descrizioniRicercaAbilitata As Boolean = True
    Private _nascondiRichText As Boolean = False
    Private _readOnly As Boolean = False
    Private _textIsRichtext As Boolean = False
    Private _importaDescrizioneUtilizzoDatabaseText As String
    Private _importaDescrizioneUtilizzoDatabaseRichtext As String
    ''' <summary>
    ''' These colors are applied in Load, to the boxes and to their matching import buttons.
    ''' </summary>
    Private _backColorText As Color = Color.LemonChiffon
    Private _backColorTextRich As Color = Color.PaleTurquoise

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "   public properties"
    ''' <summary>
    ''' Aggiunta 12.10.17 
    ''' </summary>
    ''' <value>Il valore stabilisce se la pulsantiera per l'importazione della descrizione deve essere visibile oppure non ancora visibile</value>
    ''' <returns>Il valore corrente dell'importabilita</returns>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property FdDescrizioniRicercaAbilitata() As Boolean
        Get
            Return _descrizioniRicercaAbilitata
        End Get
        Set(ByVal Value As Boolean)
            _descrizioniRicercaAbilitata = Value
        End Set
    End Property
    ''' <summary>
    ''' Aggiunta ADD 31/01/2012: permette di NON visualizzare la possibilità di inserimento
    ''' di testi in formato ricco (con formattazione di vario tipo. Utile per alcuni campi in 
    ''' cui SONO (inteso come UTENTE) UTILE AVERE LA SINTESI DI UN TESTO, quindi gli effetti standad
    ''' di formattazione come centratura, grassetto, corsivo, sottolineato, etc ... potrebbero disturbare
    ''' una sintesi del testo (ad esempio nella ricerca di pratiche, in caso di colore di background
    ''' e colore di foreground uguali, non sarebbe possibile leggere il testo ...
    ''' </summary>
    ''' <value>Permette di stabilire se includere o meno i controlli per la lettura/modifica dell'
    ''' editor di testo ricco</value>
    ''' <returns>Il valore corrente della visualizzazione o meno del pannello di modifica dell'
    ''' editor di testo ricco</returns>
    ''' <remarks>Deve essere richiamata subito after il  costruttore .ctor dell'editor prima di stabilire
    ''' un messaggio per il controllo ShowDialog</remarks>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property FdNascondiRichText() As Boolean
        Get
            Return _nascondiRichText
        End Get
        Set(ByVal Value As Boolean)
            _nascondiRichText = Value
        End Set
    End Property

    ''' <summary>
    ''' This is read only in Load. Setting it later has no effect on the controls.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property FdReadOnly() As Boolean
        Get
            Return _readOnly
        End Get
        Set(ByVal Value As Boolean)
            _readOnly = Value
        End Set
    End Property
    ''' <summary>
    ''' This chooses which of the two boxes is active. The import buttons and Clear change it while
    ''' the form is open.
    ''' </summary>
    Public Property FdTextIsRichtext() As Boolean
        Get
            Return _textIsRichtext
        End Get
        Set(ByVal Value As Boolean)
            _textIsRichtext = Value
        End Set
    End Property
    ''' <summary>
    ''' This is the limit of txtNote only. The rich editor has no limit.
    ''' </summary>
    Public Property FdMaxLength() As Integer
        Get
            Return Me.txtNote.MaxLength
        End Get
        Set(ByVal Value As Integer)
            Me.txtNote.MaxLength = Value
        End Set
    End Property
    ''' <summary>
    ''' This exposes the plain text only. Content in txtNoteRich is not returned here.
    ''' </summary>
    Public Property FdText() As String
        Get
            Return txtNote.Text
        End Get
        Set(ByVal Value As String)
            txtNote.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' ADD 07/11/2011: Permette di specificare un database diverso rispetto a quello impostato 
    ''' nel file di configurazione App.config, appartenente all'FdApplication
    ''' </summary>
    ''' <value>Il valore indica, se espresso, il DB diverso rispetto a quello dell'applicazione in 
    ''' uso configurato nell'App.config</value>
    ''' <returns>Il valore corrente del database diverso da utilizzare per la importazione del testo
    ''' richiamata</returns>
    ''' <remarks>Attenzione: questo valore riguarda il DB per il TESTO NON FORMATTATO</remarks>
    Public Property FdImportaDescrizioneUtilizzoDatabaseText() As String
        Get
            Return _importaDescrizioneUtilizzoDatabaseText
        End Get
        Set(ByVal Value As String)
            _importaDescrizioneUtilizzoDatabaseText = Value
        End Set
    End Property
    ''' <summary>
    ''' ADD 07/11/2011: Permette di specificare un database diverso rispetto a quello impostato 
    ''' nel file di configurazione App.config, appartenente all'FdApplication
    ''' </summary>
    ''' <value>Il valore indica, se espresso, il DB diverso rispetto a quello dell'applicazione in 
    ''' uso configurato nell'App.config</value>
    ''' <returns>Il valore corrente del database diverso da utilizzare per la importazione del testo
    ''' richiamata</returns>
    ''' <remarks>Attenzione: questo valore riguarda il DB per il TESTO FORMATTATO (in formato ricco
    ''' caratterizzato sia da formattazione di carattere che di paragrafo ...)</remarks>
    Public Property FdImportaDescrizioneUtilizzoDatabaseRichtext() As String
        Get
            Return _importaDescrizioneUtilizzoDatabaseRichtext
        End Get
        Set(ByVal Value As String)
            _importaDescrizioneUtilizzoDatabaseRichtext = Value
        End Set
    End Property

    ''' <summary>
    ''' ADD 22/07/2013: Permette di impostare il valore colore del back per i due componenti interni:
    ''' quello per la gestione del testo NON ricco, e quello per la gestione del testo RICCO.
    ''' </summary>
    ''' <value>Il valore deve essere settato nel punto in cui l'Editor viene istanziato con la parola
    ''' chiave "New"</value>
    ''' <returns>Il colore corrente del back abbinato ai componenti di testo interni</returns>
    ''' <remarks>E' una funzionalità aggiunta</remarks>
    Public Property FdBackColorText() As Color
        Get
            Return _backColorText
        End Get
        Set(ByVal Value As Color)
            _backColorText = Value
        End Set
    End Property
    ''' <summary>
    ''' ADD 22/07/2013: Permette di impostare il valore colore del back per i due componenti interni:
    ''' quello per la gestione del testo NON ricco, e quello per la gestione del testo RICCO.
    ''' </summary>
    ''' <value>Il valore deve essere settato nel punto in cui l'Editor viene istanziato con la parola
    ''' chiave "New"</value>
    ''' <returns>Il colore corrente del back abbinato ai componenti di testo interni</returns>
    ''' <remarks>E' una funzionalità aggiunta</remarks>
    Public Property FdBackColorTextRich() As Color
        Get
            Return _backColorTextRich
        End Get
        Set(ByVal Value As Color)
            _backColorTextRich = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' All options and colors are applied only here. FdReadOnly, FdNascondiRichText,
    ''' FdDescrizioniRicercaAbilitata, FdTextIsRichtext and the back colors must therefore be set
    ''' before Show or ShowDialog.
    ''' </summary>
    Private Sub FdMultilineEditorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared editor font is used only for plain text. Rich text keeps its own formatting.
        If Me._textIsRichtext = False Then
            Me.txtNote.Font = Extension.MultilineEditorFont
        End If
        Me.txtNote.BackColor = Me._backColorText
        Me.txtNoteRich.BackColor = Me._backColorTextRich
        Me.btnImportaDescrizione.BackColor = Me._backColorText
        Me.btnImportaDescrizioneRichText.BackColor = Me._backColorTextRich
        If Me._readOnly = False Then
            ' Puts the caret at the end of the text without selecting anything.
            Me.txtNote.Select(txtNote.Text.Length, 0)
        Else
            txtNote.ReadOnly = True
            btnClear.Enabled = False
            btnConferma.Enabled = False
            btnIncollaClipBoard.Enabled = False
            btnAggiungiClipboard.Enabled = False

            ' Read-only mode also turns off the description search. This must stay above the check
            ' below that disables the import buttons.
            Me._descrizioniRicercaAbilitata = False
        End If
        If Me._nascondiRichText = True Then
            ' With the rich editor hidden, the plain text box takes the whole client area.
            Me.txtNote.Dock = DockStyle.Fill
            Me.txtNoteRich.Visible = False
            Me.btnImportaDescrizioneRichText.Enabled = False
        End If
        If Me._descrizioniRicercaAbilitata = False Then
            Me.btnImportaDescrizione.Enabled = False
            Me.btnImportaDescrizioneRichText.Enabled = False
            Me.cntSearch.Visible = False
            Me.splOrizzontale.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Search settings are saved before the datasets and databases are released. Every field is
    ''' reset to Nothing after Dispose.
    ''' </summary>
    Private Sub FdMultilineEditorForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If _mustHideSearchComponent = True Then
            FdHideSearchComponent()
        End If
        'Dispose il dataset corrente
        If (Not _importaDescrizioneDSTText Is Nothing) Then
            _importaDescrizioneDSTText.Dispose()
            _importaDescrizioneDSTText = Nothing
        End If
        If (Not _importaDescrizioneDBText Is Nothing) Then
            _importaDescrizioneDBText.Dispose()
            _importaDescrizioneDBText = Nothing
        End If
        If (Not _importaDescrizioneDSTRichtext Is Nothing) Then
            _importaDescrizioneDSTRichtext.Dispose()
            _importaDescrizioneDSTRichtext = Nothing
        End If
        If (Not _importaDescrizioneDBRichtext Is Nothing) Then
            _importaDescrizioneDBRichtext.Dispose()
            _importaDescrizioneDBRichtext = Nothing
        End If
    End Sub

#Region "   Controllo txtNote"
    Private Sub txtNote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNote.KeyPress
        ' Verifica se la lunghezza del testo supera il valore massimo 
        ' ammesso (es. di solito 50 caratteri). Se il testo è pieno, 
        ' mando un beep alla pressione dei tasti
        If Me.txtNote.TextLength = Me.txtNote.MaxLength Then
            Beep()
        End If
    End Sub
    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        ' Scorciatoie da tastiera
        If e.Alt = True Then
            If e.KeyCode = Keys.C Then
                ' ALT+C -> Conferma
                btnConferma.PerformClick()
            ElseIf e.KeyCode = Keys.A Then
                ' ALT+A -> Annulla
                btnAnnulla.PerformClick()
            End If
        Else
            ' Se è premuto il tasto de, oppure backspace, faccio 
            ' il controllo sulla lunghezza del testo
            If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Delete Then
                ' Se il testo è pieno, mando un beep e il 
                ' messaggio di comunicazione
                If Me.txtNote.TextLength >= Me.txtNote.MaxLength Then
                    MsgBox.Information(Me, _
                    "La lunghezza del testo inserito supererebbe quella ammessa" _
                    + Vellelio.Shortcut.CrLfDoppio() & _
                    "Lunghezza testo = " & txtNote.TextLength.ToString() & _
                    Vellelio.Shortcut.CrLf() & "Lunghezza massima = " & txtNote.MaxLength.ToString())
                    Beep()
                End If
            End If
        End If
    End Sub
#End Region
#Region "   Gestione comandi tastiera"
    Private Sub txtNoteRich_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNoteRich.KeyDown
        ' Scorciatoie da tastiera
        If e.Alt = True Then
            If e.KeyCode = Keys.C Then
                ' ALT+C -> Conferma
                btnConferma.PerformClick()
            ElseIf e.KeyCode = Keys.A Then
                ' ALT+A -> Annulla
                btnAnnulla.PerformClick()
            End If
        End If
    End Sub
#End Region
#Region "   Nuovi comandi"
    ''' <summary>
    ''' The chosen font is written to Extension.MultilineEditorFont. Editors opened later pick it up
    ''' in Load, and it is applied only to txtNote.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFont.Click
        ' Imposto in fonte corrente di testo all'interno della finestra di font
        FontDialog.Font = Extension.MultilineEditorFont
        ' Se l'utente sceglie un'altro font, faccio gli aggiornamenti 
        ' necessari
        If FontDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Extension.MultilineEditorFont = FontDialog.Font
            Me.txtNote.Font = FontDialog.Font
        End If
    End Sub

    ''' <summary>
    ''' Closing the search panel also saves its settings.
    ''' </summary>
    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        FdHideSearchComponent()
    End Sub
    Private Sub cntSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        ' A double click outside a data row gives no row and is ignored.
        If e.Row Is Nothing = False Then
            InserisciTesto()
        End If
    End Sub
    ''' <summary>
    ''' ADD 23/07/2013: permette di visualizzare il testo formattato a partire da quello
    ''' precedentemente inserito in versione testuale pura
    ''' </summary>
    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
        ' In rich mode the Descrizione cells hold RTF. Each cell is shown as its plain text with a
        ' prefix, so the list stays readable.
        If Me._textIsRichtext = True Then
            ' The index is -1 when the column is missing, and then no cell is touched.
            Dim descrizionecolumn As Integer = Me.cntSearch.FdGetColumnIndexByColumnName("Descrizione", True)
            For i As Integer = 0 To cntSearch.lsvSearchResults.Items.Count - 1
                ' Testo da inserire
                If descrizionecolumn <> -1 AndAlso cntSearch.lsvSearchResults.Items(i).SubItems(descrizionecolumn).Text <> "" Then
                    Dim rtb As New RichTextBox
                    Try
                        ' The Rtf setter throws on text that is not valid RTF. Such a cell is then
                        ' shown unchanged as plain text.
                        rtb.Rtf = cntSearch.lsvSearchResults.Items(i).SubItems(descrizionecolumn).Text
                    Catch ex As Exception
                        rtb.Text = cntSearch.lsvSearchResults.Items(i).SubItems(descrizionecolumn).Text
                    End Try
                    ' For example, an RTF cell whose visible text is "Hello" is shown as "(Testo
                    ' formattato) Hello".
                    cntSearch.lsvSearchResults.Items(i).SubItems(descrizionecolumn).Text = "(Testo formattato) " & rtb.Text
                    rtb.Dispose()
                End If
            Next
            Me.txtNoteRich.Focus()
        Else
            txtNote.Focus()
        End If
    End Sub
#End Region
#Region "   Gestione aggiunta record all'interno dell'editor multiriga"
    ''' <summary>
    ''' ADD 23/07/2013: gestisce sia il testo NON richtext che quello Richtext
    ''' </summary>
    Private Sub menuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both context menu items share this handler and are told apart only by their caption. The
        ' constants must match the text passed to FdAddRecordMenuItem.
        Dim mnuitem As MenuItem
        Dim contextMenu As ContextMenu
        Dim search As FdSearchControl
        'Restituisce il menù a comparsa
        mnuitem = DirectCast(sender, MenuItem)
        'Restituisce il menù genitore
        contextMenu = DirectCast(mnuitem.Parent, ContextMenu)
        'Restituisce l'oggetto ricerca corrente
        search = DirectCast(contextMenu.SourceControl.Parent, FdSearchControl)
        ' Se non è selezionato nessun record 
        If (search.FdSelectedRowsCount = 0) Then
            ' With no selected row there is nothing to insert, and the editor is left as it is.
            Exit Sub
        End If
        ' Inserisco o aggiungo il testo
        Dim menuText As String = mnuitem.Text
        ' Only the first selected row is used, even if more rows are selected.
        If (menuText = MenuInserisciTestoText) Then
            InserisciTesto()
        ElseIf (menuText = MenuAggiungiTestoText) Then
            ' Existing text gets the new description after a line break. Empty text is simply
            ' replaced.
            If txtNote.Text <> "" Or txtNoteRich.Text <> "" Then
                ' Controllo se l'editor è di tipo richtext
                If (Me._textIsRichtext = True) Then
                Else
                    ' Aggiungo a capo
                    txtNote.Text &= Vellelio.Shortcut.CrLf() & search.FdSelectedRowAt(0).Item("Descrizione").ToString()
                End If
            Else
                ' Controllo se l'editor è di tipo richtext
                If (Me._textIsRichtext = True) Then
                Else
                    txtNote.Text = search.FdSelectedRowAt(0).Item("Descrizione").ToString()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The search layout is saved under the current table name and _context. The flag is then
    ''' cleared so the Closed handler does not save it a second time.
    ''' </summary>
    Private Sub FdHideSearchComponent()
        Me.cntSearch.FdUpdateConfiguration()
        Base.WriteToDocumentsAndSettings(cntSearch, Me.cntSearch.FdTableName, _context, "", False, False)
        Me.cntSearch.Visible = False
        Me.splOrizzontale.Visible = False
        Me._mustHideSearchComponent = False
    End Sub

    ''' <summary>
    ''' This replaces the whole content with the Descrizione of the first selected row, after asking
    ''' when text is already present. The other box is cleared, so only one of the two holds
    ''' content. Callers must make sure a row is selected.
    ''' </summary>
    Private Sub InserisciTesto()
        ' Controllo se l'editor è di tipo richtext
        If (Me._textIsRichtext = True) Then
            ' Se è presente già del testo, lo sostituisco?
            If (Me.txtNoteRich.Text <> "") Then
                If MsgBox.Question(Me, Vellelio.Shortcut.Traduci("Testo già presente. Vuoi sostituirlo?")) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Inserisco il testo nella riga corrente
            Me.txtNote.Text = ""
            ' Here Descrizione must hold valid RTF, because the Rtf setter throws otherwise.
            Me.txtNoteRich.Rtf = cntSearch.FdSelectedRowAt(0).Item("Descrizione").ToString()
        Else
            ' Se è presente già del testo, lo sostituisco?
            If (Me.txtNote.Text <> "") Then
                If MsgBox.Question(Me, Vellelio.Shortcut.Traduci("Testo già presente. Vuoi sostituirlo?")) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Inserisco il testo nella riga corrente
            Me.txtNoteRich.Rtf = ""
            Me.txtNote.Text = cntSearch.FdSelectedRowAt(0).Item("Descrizione").ToString()
        End If
    End Sub
#End Region

#Region "   Importazione descrizioni/note"
    ''' <summary>
    ''' ADD 22/07/2013: Gestione dell'importazione delle descrizioni/note nel caso in cui sia abilitata
    ''' la ricerca di un campo RICHTEXT
    ''' </summary>
    Private Sub btnImportaDescrizioneRichText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportaDescrizioneRichText.Click
        ' Rich-text mode turns off the plain-text commands and moves the editing to txtNoteRich.
        Me.btnImportaDescrizione.Enabled = False
        Me.btnFont.Enabled = False
        Me.btnAggiungiClipboard.Enabled = False
        Me.btnIncollaClipBoard.Enabled = False
        ' Gestione del testo normale
        Me.txtNote.ReadOnly = True
        Me.txtNote.Visible = False
        Me.txtNote.Dock = DockStyle.None

        ' Gestione del testo formattato in modo ricco
        Me.txtNoteRich.Visible = True
        Me.txtNoteRich.Dock = DockStyle.Fill
        Me._textIsRichtext = True

        Try
            Dim primaImportazione As Boolean = Me._firstImport
            ' The two "Inserisci testo" and "Aggiungi testo" menu items are added only here. That
            ' keeps them from being duplicated on later imports.
            If Me._firstImport = True Then
                Dim connectionstring As String
                Dim utilizzoDB As String
                Dim dbname As String
                ' In Visual Basic, Nothing = String.Empty is True, so an unset property also falls
                ' back to the application database.
                If Me._importaDescrizioneUtilizzoDatabaseRichtext = String.Empty Then
                    utilizzoDB = Configuration.Env.ApplicationDatabaseUse
                    dbname = Vellelio.Configuration.DatabaseClass.GetDBName(utilizzoDB, True)
                    connectionstring = Vellelio.Configuration.DatabaseClass.GetConnectionString(dbname)
                    Me._importaDescrizioneDBRichtext = New Data.FdDatabase(connectionstring)
                Else
                    utilizzoDB = Me._importaDescrizioneUtilizzoDatabaseRichtext
                    dbname = Vellelio.Configuration.DatabaseClass.GetDBName(utilizzoDB, True)
                    connectionstring = Vellelio.Configuration.DatabaseClass.GetConnectionString(dbname)
                    Me._importaDescrizioneDBRichtext = New Data.FdDatabase(connectionstring)
                End If
                Me._importaDescrizioneDSTRichtext = New DataSet
                ' Whichever import button is pressed first binds cntSearch to its own database,
                ' dataset and table. Later presses of either button skip this block, so the search
                ' stays on that first table.
                Me._importaDescrizioneDSTRichtext.Tables.Add(Me._importaDescrizioneDBRichtext.FillSchema(Me._importaDescrizioneNomeTabellaRichtext))
                Me.cntSearch.FdAddRecordMenuItem(MenuInserisciTestoText, AddressOf menuSearch_Click)
                Dim mnuAggiungi As MenuItem = Me.cntSearch.FdAddRecordMenuItem(MenuAggiungiTestoText, AddressOf menuSearch_Click)
                ' In rich-text mode "Aggiungi testo" stays disabled, so RTF fragments are never
                ' appended. Only the whole text can be replaced.
                mnuAggiungi.Enabled = False
                Me.cntSearch.FdDatabase = Me._importaDescrizioneDBRichtext
                Me.cntSearch.FdDataset = Me._importaDescrizioneDSTRichtext
                Me.cntSearch.FdTableName = Me._importaDescrizioneNomeTabellaRichtext
                Me._firstImport = False
            End If
            ' The configuration is read again on every import. This brings back the settings that
            ' FdHideSearchComponent saved the last time the panel was hidden.
            Me.cntSearch.FdConfiguration = Base.ReadFromDocumentsAndSettings(Me._importaDescrizioneNomeTabellaRichtext, Me._context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            Me.splOrizzontale.Visible = True
            Me.cntSearch.Visible = True
            ' Z-order decides the docking order. The splitter must dock right after cntSearch so
            ' it sits directly below it and resizes it.
            Me.splOrizzontale.BringToFront()
            ' While this flag is set, closing the form saves the search settings through
            ' FdHideSearchComponent.
            Me._mustHideSearchComponent = True
            ' On the first import no search is started here. From then on, a search runs only when
            ' the saved configuration asks for FindOnStart.
            If primaImportazione = False Then
                If Me.cntSearch.FdConfiguration.FindOnStart Then
                    Me.cntSearch.FdPerformSearch(False, False)
                End If
            End If
            ' After a failure before the setup completes, _firstImport stays True and the next
            ' press tries the setup again.
            Me._firstImport = False
        Catch ex As Exception
            MsgBox.Error(Me, " Si è verificato un errore durante la lettura dei dati" + Vellelio.Shortcut.CrLf() + ex.Message, False)
        End Try
    End Sub
    Private Sub btnImportaDescrizione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportaDescrizione.Click
        ' Plain-text mode turns off the rich import and, below, empties and hides the rich editor.
        Me.btnImportaDescrizioneRichText.Enabled = False
        Me.btnFont.Enabled = True
        Me.btnAggiungiClipboard.Enabled = True
        Me.btnIncollaClipBoard.Enabled = True
        ' Gestione del testo normale
        Dim txtsalva As String = Me.txtNote.Text
        Me.txtNote.Text = txtsalva
        Me.txtNote.Visible = True
        Me.txtNote.Dock = DockStyle.Fill

        ' Gestione del testo formattato in modo ricco
        Me.txtNoteRich.Rtf = ""
        Me.txtNoteRich.Visible = False
        Me.txtNoteRich.Dock = DockStyle.None
        Me._textIsRichtext = False

        Try
            Dim primaImportazione As Boolean = Me._firstImport
            If Me._firstImport = True Then
                Dim connectionstring As String
                Dim utilizzoDB As String
                Dim dbname As String
                If Me._importaDescrizioneUtilizzoDatabaseText = String.Empty Then
                    utilizzoDB = Configuration.Env.ApplicationDatabaseUse
                    dbname = Vellelio.Configuration.DatabaseClass.GetDBName(utilizzoDB, True)
                    connectionstring = Vellelio.Configuration.DatabaseClass.GetConnectionString(dbname)
                    Me._importaDescrizioneDBText = New Data.FdDatabase(connectionstring)
                Else
                    utilizzoDB = Me._importaDescrizioneUtilizzoDatabaseText
                    dbname = Vellelio.Configuration.DatabaseClass.GetDBName(utilizzoDB, True)
                    connectionstring = Vellelio.Configuration.DatabaseClass.GetConnectionString(dbname)
                    Me._importaDescrizioneDBText = New Data.FdDatabase(connectionstring)
                End If
                Me._importaDescrizioneDSTText = New DataSet
                Me._importaDescrizioneDSTText.Tables.Add(Me._importaDescrizioneDBText.FillSchema(Me._importaDescrizioneNomeTabellaText))
                Me.cntSearch.FdAddRecordMenuItem(MenuInserisciTestoText, AddressOf menuSearch_Click)
                Dim mnuAggiungi As MenuItem = Me.cntSearch.FdAddRecordMenuItem(MenuAggiungiTestoText, AddressOf menuSearch_Click)
                mnuAggiungi.Enabled = True
                Me.cntSearch.FdDatabase = Me._importaDescrizioneDBText
                Me.cntSearch.FdDataset = Me._importaDescrizioneDSTText
                Me.cntSearch.FdTableName = Me._importaDescrizioneNomeTabellaText
                Me._firstImport = False
            End If
            Me.cntSearch.FdConfiguration = Base.ReadFromDocumentsAndSettings(Me._importaDescrizioneNomeTabellaText, Me._context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            Me.splOrizzontale.Visible = True
            Me.cntSearch.Visible = True
            Me.splOrizzontale.BringToFront()
            Me._mustHideSearchComponent = True
            If primaImportazione = False Then
                If Me.cntSearch.FdConfiguration.FindOnStart Then
                    Me.cntSearch.FdPerformSearch(False, False)
                End If
            End If
            Me._firstImport = False
        Catch ex As Exception
            MsgBox.Error(Me, " Si è verificato un errore durante la lettura dei dati" + Vellelio.Shortcut.CrLf() + ex.Message, False)
        End Try
    End Sub
#End Region

#Region "   Comandi ed operazioni editor"
    ''' <summary>
    ''' This replaces all the text with the clipboard text, after asking when text is already
    ''' present.
    ''' </summary>
    Private Sub btnIncollaClipBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncollaClipBoard.Click
        Try
            ' Se è già presente del testo, andiamo a sostituirlo?
            If Me.txtNote.Text <> "" Then
                If MsgBox.Question(Me, Vellelio.Shortcut.Traduci("Testo già presente. Vuoi sostituirlo?"), MsgBox.QuestionBoxDefaultButton.Yes) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Inserisco il testo nella riga corrente
            Me.txtNote.ResetText()
            ' GetData returns Nothing when the clipboard holds no string. ToString then throws,
            ' and the catch below shows the warning.
            Me.txtNote.Text = Clipboard.GetDataObject().GetData(GetType(System.String)).ToString
        Catch ex As System.Exception
            MsgBox.Warning(Me, _
                        "Errore durante l'operazione di inserimento." + Vellelio.Shortcut.CrLf() & _
                        "L'oggetto attualmente presente nel Clipboard non è del tipo giusto per essere inserito" & Vellelio.Shortcut.CrLfDoppio() & _
                        "Il messaggio di errore è:" & Vellelio.Shortcut.CrLf() & _
                        ex.Message, False)
        End Try

    End Sub

    Private Sub btnAggiungiClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungiClipboard.Click
        Try
            ' Inserisco il testo nella riga corrente
            If txtNote.Text.Length > 0 Then
                ' The clipboard text goes in at the caret, and any selected text is kept. For
                ' example, "abcd" with the caret at 2 and clipboard "XY" gives "abXYcd", with the
                ' caret back at 2, before the pasted text.
                Dim posizioneAttuale As Integer = txtNote.SelectionStart
                Dim testoPrimaDelCursore As String = txtNote.Text.Substring(0, posizioneAttuale)
                testoPrimaDelCursore &= Clipboard.GetDataObject().GetData(GetType(System.String)).ToString()
                testoPrimaDelCursore &= txtNote.Text.Substring(posizioneAttuale, txtNote.Text.Length - posizioneAttuale)
                txtNote.Text = testoPrimaDelCursore
                txtNote.SelectionStart = posizioneAttuale
            Else
                ' With an empty box there is no caret position to keep, so the clipboard text
                ' becomes the whole text.
                Me.txtNote.Text = Clipboard.GetDataObject().GetData(GetType(System.String)).ToString
            End If
        Catch ex As System.Exception
            MsgBox.Warning(Me, _
            "Errore durante l'operazione di inserimento." + Vellelio.Shortcut.CrLf() & _
            "L'oggetto attualmente presente nel Clipboard non è del tipo giusto per essere inserito" & Vellelio.Shortcut.CrLfDoppio() & _
            "Il messaggio di errore è:" & Vellelio.Shortcut.CrLf() & _
            ex.Message, False)
        End Try

    End Sub
    ''' <summary>
    ''' This copies the selection, or all the text when nothing is selected. The rich editor gives
    ''' plain text only, and its formatting is not copied.
    ''' </summary>
    Private Sub btnCopiaInClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiaInClipboard.Click
        Try
            If Me._textIsRichtext Then
                If Me.txtNoteRich.SelectionLength = 0 Then
                    ' Passing True keeps the data on the clipboard after the application exits.
                    Clipboard.SetDataObject(Me.txtNoteRich.Text, True)
                Else
                    Dim posizioneAttuale As Integer = txtNoteRich.SelectionStart
                    ' Start and length come from the current selection, so Substring stays within
                    ' the text.
                    Dim testoCopiato As String = txtNoteRich.Text.Substring(posizioneAttuale, txtNoteRich.SelectionLength)
                    Clipboard.SetDataObject(testoCopiato, True)
                End If
            Else
                ' Cattura del testo
                If Me.txtNote.SelectionLength = 0 Then
                    ' Prendo tutto il testo
                    Clipboard.SetDataObject(Me.txtNote.Text, True)
                Else
                    ' Prendo solo una parte di testo
                    Dim posizioneAttuale As Integer = txtNote.SelectionStart
                    Dim testoCopiato As String = txtNote.Text.Substring(posizioneAttuale, txtNote.SelectionLength)
                    Clipboard.SetDataObject(testoCopiato, True)
                End If
            End If
        Catch ex As System.Exception
            MsgBox.Warning(Me, _
            "Errore durante l'operazione di cattura del testo." + Vellelio.Shortcut.CrLfDoppio() & _
            ex.Message, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clear empties both boxes and goes back to plain-text mode. The two import buttons keep
    ''' whatever enabled state they had.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.txtNote.Text = ""
        Me.txtNoteRich.Text = ""
        Me.btnFont.Enabled = True
        Me.btnAggiungiClipboard.Enabled = True
        Me.btnIncollaClipBoard.Enabled = True
        ' Gestione del testo normale
        Me.txtNote.Visible = True
        Me.txtNote.Dock = DockStyle.Fill

        ' Gestione del testo formattato in modo ricco
        Me.txtNoteRich.Rtf = ""
        Me.txtNoteRich.Visible = False
        Me.txtNoteRich.Dock = DockStyle.None
        Me._textIsRichtext = False
    End Sub

    Private Sub btnConferma_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConferma.Click
        If Me._textIsRichtext = False Then
            ' Text set from code or pasted through the buttons is not limited by MaxLength, so the
            ' length is checked again here. Setting DialogResult to None below keeps the form
            ' open, even though btnConferma returns OK. Rich text is not checked.
            If Me.txtNote.TextLength > Me.txtNote.MaxLength Then
                ' Se il testo è pieno, mando un beep e il messaggio di comunicazione
                MsgBox.Information(Me, _
                                 "La lunghezza del testo inserito supera quella ammessa" _
                                 + Vellelio.Shortcut.CrLfDoppio() & _
                                 "Lunghezza testo = " & txtNote.TextLength.ToString() & _
                                 Vellelio.Shortcut.CrLf() & _
                                 "Lunghezza massima = " & txtNote.MaxLength.ToString())
                Beep()
                ' Aggiunto 29.08.11: permette di stoppare la chiusura della window
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
    End Sub
#End Region
End Class
