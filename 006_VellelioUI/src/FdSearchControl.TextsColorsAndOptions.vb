' Exposes the designer-facing settings of FdSearchControl: the SQL search command, toolbar
' captions and tooltips, colors, search, date and history options, and lookups into the column
' configuration. Most members are plain wrappers that store a value in a private field of the
' partial class and return it unchanged, with no validation. FdQueryCommandText is the exception.
' Its setter expects FdDataset to be set before it and FdTableName after it. It can also peel a
' table name and a context off the front of the text into FdConfiguration, and then assigns
' FdTableName itself. FdHasErrors and FdFullRowSelect act directly on child controls, and the
' column lookups scan FdConfiguration's column lists by name or display text.
#Region "Imports"

Imports System.Drawing.Design
Imports System.ComponentModel
Imports Vellelio.Reflection
Imports Vellelio.UI.Common
Imports Vellelio.UI.Common.Base
Imports Vellelio.UI.Common.Base.ScrollListView
Imports Vellelio.Diagnostic
Imports Vellelio.Configuration

Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Threading
Imports System.Web.Mail
Imports System.ComponentModel.Design

Imports Vellelio.MsgBox_Fatto

Imports Ini = Vellelio.ExternalInitialization

#End Region

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

#Region "Properties"

#Region " FdQueryCommandText "

    ''' <summary>
    ''' Imposta il comando di ricerca SQL<br/>
    ''' </summary>
    ''' <remarks>Con il ByVal permette di capire se l'utente ha lasciato la tabella e il contesto impliciti come primi due parametri tra '##'</remarks>
    <Description("Imposta il comando di ricerca SQL"), _
    Category("Vellelio")> _
    Public Property FdQueryCommandText(Optional ByVal tabellaEContestoSonoPresentiTraCancellettiAllInizioDellaStringa As Boolean = False) As String
        Get
            ' Returns the text as the setter stored it, so when the ## form was used the table and
            ' context prefix have already been removed.
            Return _queryCommandText
        End Get
        Set(ByVal Value As String)
            ' The setter expects FdDataset to be assigned first; when _dataset is still Nothing it
            ' reports the wrong order through MsgBox_Fatto.Stop, showing the rejected text after a
            ' blank line.
            If _dataset Is Nothing Then
                MsgBox_Fatto.Stop(Parent, Shortcut.Traduci("Impostazione del comando '" + _
                                             "FdQueryCommandText" + "' precedente all'impostazione della proprietà '" + _
                                             "FdDataset" + "'") + _
                                                   Shortcut.CrLfDoppio() + _
                                                       Value, True)
            End If
            ' A non-empty _tableName means FdTableName was set before this command, which is the
            ' reverse of the order this setter expects; the ## branch below assigns FdTableName
            ' itself only after storing the command, keeping that order.
            If _tableName <> "" Then
                MsgBox_Fatto.Stop(Parent, Shortcut.Traduci("Impostazione del comando '" + _
                                             "FdQueryCommandText" + "' successiva all'impostazione della proprietà '" + _
                                             "FdTableName" + "'") + _
                                                  Shortcut.CrLfDoppio() + _
                                                       Value, True)
            End If
            ' The visualization dataset falls back to the main dataset only when nothing was
            ' assigned to it, so a separately assigned visualization dataset is kept.
            If _dataset_Visualization Is Nothing Then _dataset_Visualization = _dataset
            ' In Visual Basic the = comparison with an empty string is also true for Nothing, so
            ' both an empty and a missing command are reported here.
            If Value = "" Then _
               MsgBox_Fatto.Stop(Parent, Shortcut.Traduci("Il comando '" + _
                                         "FdQueryCommandText" + "' non può essere a 'String.Empty'"), True)

            ' pos holds the index of the current ## delimiter and is reused for the table search
            ' and then the context search.
            Dim pos As Integer

            ' Without the flag the text is kept verbatim, including any ## it may contain, and
            ' FdConfiguration and FdTableName are left untouched.
            If Not tabellaEContestoSonoPresentiTraCancellettiAllInizioDellaStringa Then
                _queryCommandText = Value
            Else
                ' The expected form is table##context##command. For example, with
                ' "Clienti##Anagrafica##SELECT * FROM Clienti" the first ## is at index 7, so the
                ' table is "Clienti" and the remainder becomes "Anagrafica##SELECT * FROM
                ' Clienti".
                pos = Value.IndexOf("##")
                If pos = -1 Then
                    ' When no ## is found the table name is reported and Value keeps its full
                    ' text, so the next search also runs on the whole string.
                    MsgBox_Fatto.Stop(Parent, Shortcut.Traduci("'" + _
                                                 "FdQueryCommandText" + "' Impostazione del comando con tabella e contesto impliciti separati da ## ma il nome tabella non è stato trovato") + _
                                                       Shortcut.CrLfDoppio() + _
                                                           Value, True)
                Else
                    ' The table name goes into the shared FdConfiguration object rather than a
                    ' local, and is read back at the end to assign FdTableName.
                    FdConfiguration.XMLNomeTabella = Value.Substring(0, pos)
                    ' Adding 2 skips the two delimiter characters, so the remainder starts right
                    ' after the ##.
                    Value = Value.Substring(pos + 2)
                End If
                ' The second search runs on the remainder, not on the original text; in the
                ' example the next ## is at index 10, giving the context "Anagrafica" and leaving
                ' "SELECT * FROM Clienti".
                pos = Value.IndexOf("##")
                If pos = -1 Then
                    ' A missing second ## means the context is reported, and XMLContesto is left
                    ' with whatever it held before.
                    MsgBox_Fatto.Stop(Parent, Shortcut.Traduci("'" + _
                                                 "FdQueryCommandText" + "' Impostazione del comando con tabella e contesto impliciti separati da ## ma il contesto non è stato trovato") + _
                                                       Shortcut.CrLfDoppio() + _
                                                           Value, True)
                Else
                    ' The context is stored in FdConfiguration.XMLContesto, alongside the table
                    ' name written above.
                    FdConfiguration.XMLContesto = Value.Substring(0, pos)
                    Value = Value.Substring(pos + 2)
                End If

                ' After both prefixes are removed the command itself must contain no ##; any
                ' further delimiter is reported as more than two pairs.
                If Value.IndexOf("##") <> -1 Then
                    MsgBox_Fatto.Stop(Parent, Shortcut.Traduci("'" + _
                                                 "FdQueryCommandText" + "' Impostazione del comando con tabella e contesto impliciti separati da ## ma le coppie di ## sono più di 2") + _
                                                       Shortcut.CrLfDoppio() + _
                                                           Value, True)
                End If
                ' Only the remainder after both prefixes is stored, so FdQueryCommandText returns
                ' the bare command.
                _queryCommandText = Value
                ' Assigning through the FdTableName property rather than the _tableName field lets
                ' that property's own setter run, and doing it after storing the command matches
                ' the order checked above.
                FdTableName = FdConfiguration.XMLNomeTabella
            End If
        End Set
    End Property

#End Region

#Region "Testi, colori e dimensioni"

#Region "Comuni"
#Region "Pulsanti e tooltip"
#Region "Cancel Button"
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Cancel'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Cancel'"), _
    DefaultValue("Chiude la schermata attuale annullando tutti i cambiamenti fatti"), _
    Category("Vellelio")> _
    Public Property FdCancelButtonTextToolTip() As String
        Get
            ' DefaultValue on this and the other properties only tells the designer which value to
            ' leave out of generated code and what Reset restores; it does not assign the backing
            ' field.
            Return _cancelButtonTextToolTip
        End Get
        Set(ByVal Value As String)
            _cancelButtonTextToolTip = Value
        End Set
    End Property
#End Region
#Region "ConfirmButton"
    ''' <summary>
    ''' Modifica il testo 'Annulla' sul tbb 'OK'
    ''' </summary>
    <Description("Modifica il testo 'Annulla' sul tbb 'OK'"), _
        DefaultValue("OK"), _
        Category("Vellelio")> _
    Public Property FdConfirmButtonText() As String
        Get
            ' Caption and tooltip setters in this region store the value as given, with no check
            ' for Nothing or empty text and no refresh of a toolbar button.
            Return _confirmButtonText
        End Get
        Set(ByVal Value As String)
            _confirmButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'OK'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'OK'"), _
        DefaultValue("Conferma"), _
        Category("Vellelio")> _
    Public Property FdConfirmButtonTextToolTip() As String
        Get
            Return _confirmButtonTextToolTip
        End Get
        Set(ByVal Value As String)
            _confirmButtonTextToolTip = Value
        End Set
    End Property
#End Region
#Region "Nuovo"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Nuovo'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Nuovo'"), _
    Browsable(True), _
        Category("Vellelio")> _
    <DefaultValue("Nuovo")> _
    Public Property FdCreateButtonText() As String
        Get
            Return _createButtonText
        End Get
        Set(ByVal Value As String)
            _createButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Nuovo'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Nuovo'"), _
        Category("Vellelio")> _
    <DefaultValue("Crea una nuova riga (INS)")> _
    Public Property FdCreateButtonToolTipText() As String
        Get
            ' Key names inside the default tooltip text, such as INS here, are only text; this
            ' property binds no key.
            Return _createButtonToolTipText
        End Get
        Set(ByVal Value As String)
            _createButtonToolTipText = Value
        End Set
    End Property
#End Region
#Region "Modifica"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Modifica'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Modifica'"), _
        Category("Vellelio"), _
    DefaultValue("Modifica")> _
    Public Property FdModifyButtonText() As String
        Get
            Return _modifyButtonText
        End Get
        Set(ByVal Value As String)
            _modifyButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Modifica'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Modifica'"), _
    DefaultValue("Modifica la riga selezionata (CTRL+ENTER fuoco su un elemento)"), _
        Category("Vellelio")> _
    Public Property FdModifyButtonTooltipText() As String
        Get
            Return _modifyButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _modifyButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Visualizza"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Visualizza'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Visualizza'"), _
        Category("Vellelio"), _
        DefaultValue("Visualizza")> _
    Public Property FdVisualizeButtonText() As String
        Get
            Return _visualizeButtonText
        End Get
        Set(ByVal Value As String)
            _visualizeButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Visualizza'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Visualizza'"), _
    DefaultValue("Visualizza la riga selezionata"), _
        Category("Vellelio")> _
    Public Property FdVisualizeButtonTooltipText() As String
        Get
            Return _visualizeButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _visualizeButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Duplica"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Duplica'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Duplica'"), _
        DefaultValue("Duplica"), _
        Category("Vellelio")> _
    Public Property FdDuplicateButtonText() As String
        Get
            Return _duplicateButtonText
        End Get
        Set(ByVal Value As String)
            _duplicateButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Duplica'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Duplica'"), _
        Category("Vellelio"), _
    DefaultValue("Crea una nuova riga partendo da quello selezionata (SHIFT+INS)")> _
    Public Property FdDuplicateButtonTooltipText() As String
        Get
            Return _duplicateButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _duplicateButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Cancella"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Cancella'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Cancella'"), _
        DefaultValue("Cancella"), _
     Category("Vellelio")> _
    Public Property FdDeleteButtonText() As String
        Get
            Return _deleteButtonText
        End Get
        Set(ByVal Value As String)
            _deleteButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Cancella'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Cancella'"), _
        Category("Vellelio"), _
    DefaultValue("Cancella la riga selezionata (CANC)")> _
    Public Property FdDeleteButtonTooltipText() As String
        Get
            Return _deleteButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _deleteButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Search button"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Cerca'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Cerca'"), _
        DefaultValue("Cerca"), _
        Category("Vellelio")> _
    Public Property FdSearchButtonText() As String
        Get
            Return _searchButtonText
        End Get
        Set(ByVal Value As String)
            _searchButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del ToolTip sul tbb 'Cerca'
    ''' </summary>
    <Description("Modifica il testo del ToolTip sul tbb 'Cerca'"), _
        Category("Vellelio"), _
        DefaultValue("Cerca le righe che soddisfano i criteri impostati (CTRL+ENTER)")> _
    Public Property FdSearchButtonTooltipText() As String
        Get
            Return _searchButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _searchButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Pulisci campi di ricerca"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Pulisci campi di ricerca'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Pulisci campi di ricerca'"), _
        DefaultValue("Pulisci campi di ricerca"), _
        Category("Vellelio")> _
    Public Property FdClearFieldsButtonText() As String
        Get
            Return _clearFieldsButtonText
        End Get
        Set(ByVal Value As String)
            _clearFieldsButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del pulsante 'Pulisci campi di ricerca'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Pulisci campi di ricerca'"), _
        DefaultValue("Pulisce tutti i campi di ricerca (SHIFT+CANC)"), _
        Category("Vellelio")> _
    Public Property FdClearFieldsButtonTooltipText() As String
        Get
            Return _clearFieldsButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _clearFieldsButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Impostazione"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Impostazione'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Impostazione'"), _
        DefaultValue("Impostazione"), _
        Category("Vellelio")> _
    Public Property FdSettingsButtonText() As String
        Get
            Return _settingsButtonText
        End Get
        Set(ByVal Value As String)
            _settingsButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del pulsante 'Impostazione'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Impostazione'"), _
        DefaultValue("Impostazione"), _
        Category("Vellelio")> _
    Public Property FdSettingsButtonTooltipText() As String
        Get
            ' Its designer default equals the caption default of FdSettingsButtonText, but the two
            ' properties still keep separate fields, so changing one leaves the other as it was.
            Return _settingsButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _settingsButtonTooltipText = Value
        End Set
    End Property
#End Region
#Region "Esporta"
    ''' <summary>
    ''' Modifica il testo del pulsante 'Esporta'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Esporta'"), _
        DefaultValue("Esporta"), _
     Category("Vellelio")> _
    Public Property FdExportButtonText() As String
        Get
            Return _exportButtonText
        End Get
        Set(ByVal Value As String)
            _exportButtonText = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifica il testo del pulsante 'Esporta'
    ''' </summary>
    <Description("Modifica il testo del pulsante 'Esporta'"), _
        DefaultValue("Esporta su file il risultato della ricerca"), _
     Category("Vellelio")> _
    Public Property FdExportButtonTooltipText() As String
        Get
            Return _exportButtonTooltipText
        End Get
        Set(ByVal Value As String)
            _exportButtonTooltipText = Value
        End Set
    End Property
#End Region
#End Region
#Region "Colori"
#Region "Campi di calcolo"
    ''' <summary>
    ''' Elenco dei campi di calcolo esclusi dalla ricerca
    ''' </summary>
    <Description("Elenco dei campi di calcolo esclusi dalla ricerca"), _
    Category("Vellelio")> _
    Public Property FdCampiDiCalcolo() As String
        Get
            ' The list is kept as one string; this property does no splitting or checking of the
            ' column names it contains.
            Return _campiDiCalcolo
        End Get
        Set(ByVal Value As String)
            _campiDiCalcolo = Value
        End Set
    End Property
#End Region
#Region "Colore di background del controllo"
    ''' <summary>
    ''' Colore di background del controllo
    ''' </summary>
    <Description("Colore di background del controllo"), _
        Category("Vellelio")> _
    Public Property FdColorBackgroundControl() As Color
        Get
            ' Color is a structure, so the getter hands back a copy; this property only stores the
            ' value and triggers no repaint of the control.
            Return _colorBackgroundControl
        End Get
        Set(ByVal Value As Color)
            _colorBackgroundControl = Value
        End Set
    End Property
#End Region
#Region "Colori di background e foreground del ListView (UIElements)"
    ''' <summary>
    ''' Colore di background del ListView
    ''' </summary>
    <Description("Colore di background del ListView"), _
        Category("Vellelio")> _
    Public Property FdColorBackground() As Color
        Get
            ' Distinct from FdColorBackgroundControl: that one is for the control surface, while
            ' this one is for the ListView.
            Return _colorBackground
        End Get
        Set(ByVal Value As Color)
            _colorBackground = Value
        End Set
    End Property
#Region "Colori alternati in complementare e affini"
    ''' <summary>
    ''' Primo colore di background (per righe di colore alternato)
    ''' </summary>
    <Description("Primo colore di background (per righe di colore alternato)"), _
        Category("Vellelio")> _
    Public Property FdColor1Background() As Color
        Get
            ' FdColor1Background and FdColor2Background form the pair for alternating rows, as do
            ' the two foreground properties below; each color has its own field and none is
            ' derived from another.
            Return _color1Background
        End Get
        Set(ByVal Value As Color)
            _color1Background = Value
        End Set
    End Property
    ''' <summary>
    ''' Secondo colore di background (per righe di colore alternato)
    ''' </summary>
    <Description("Secondo colore di background (per righe di colore alternato)"), _
            Category("Vellelio")> _
    Public Property FdColor2Background() As Color
        Get
            Return _color2Background
        End Get
        Set(ByVal Value As Color)
            _color2Background = Value
        End Set
    End Property
    ''' <summary>
    ''' Primo colore di foreground (per righe di colore alternato)
    ''' </summary>
    <Description("Primo colore di foreground (per righe di colore alternato)"), _
        Category("Vellelio")> _
    Public Property FdColor1Foreground() As Color
        Get
            Return _color1Foreground
        End Get
        Set(ByVal Value As Color)
            _color1Foreground = Value
        End Set
    End Property
    ''' <summary>
    ''' Secondo colore di foreground (per righe di colore alternato)
    ''' </summary>
    <Description("Secondo colore di foreground (per righe di colore alternato)"), _
        Category("Vellelio")> _
    Public Property FdColor2Foreground() As Color
        Get
            Return _color2Foreground
        End Get
        Set(ByVal Value As Color)
            _color2Foreground = Value
        End Set
    End Property
#End Region
#End Region
#End Region
#End Region
#End Region

    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdHasErrors() As Boolean
        Get
            ' Reads back the stored flag only; the visibility set by the setter is not consulted.
            Return _hasErrors
        End Get
        Set(ByVal value As Boolean)
            ' The flag is stored before the UI changes, so code reached from FdHideFieldPanel or
            ' FdShowFieldPanel already sees the new value.
            _hasErrors = value
            If value Then
                ' With errors, both the toolbar and the search field panel are hidden, leaving the
                ' control without its commands.
                Me.tlbMain.Visible = False
                FdHideFieldPanel()
                Dim lbl As New Label()
                lbl.Anchor = AnchorStyles.None
            Else
                ' Clearing the flag makes the toolbar visible again and calls FdShowFieldPanel. No
                ' earlier visibility is saved, so the toolbar ends up visible whatever it was
                ' before the flag was set.
                Me.tlbMain.Visible = True
                FdShowFieldPanel()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Forza l'esecuzione del Cerca all'atto della LOAD
    ''' </summary>
    <Description("Forza l'esecuzione del Cerca all'atto della LOAD"), _
    Category("Vellelio"), DefaultValue(False)> _
    Public Property FdForcePerformSearchOnLoad() As Boolean
        Get
            ' The setter only records the choice; it starts no search itself.
            Return _forcePerformSearchOnLoad
        End Get
        Set(ByVal Value As Boolean)
            _forcePerformSearchOnLoad = Value
        End Set
    End Property

#Region "Acceptbutton & CancelButton"
    ''' <summary>
    ''' Abilita l'utilizzo del pulsante Annulla come CancelButton
    ''' </summary>
    <Description("Abilita l'utilizzo del pulsante Annulla come CancelButton"), _
    Category("Vellelio"), DefaultValue(False)> _
    Public Property FdEnableCancelButtonOnEscape() As Boolean
        Get
            ' Like FdEnableAcceptButtonOnEnter, this flag is only recorded; the setter does not
            ' assign a form's CancelButton.
            Return _enableCancelButtonOnEscape
        End Get
        Set(ByVal Value As Boolean)
            _enableCancelButtonOnEscape = Value
        End Set
    End Property

    ''' <summary>
    ''' Abilita l'utilizzo del pulsante OK come AcceptButton
    ''' </summary>
    <Description("Abilita l'utilizzo del pulsante OK come AcceptButton"), _
    Category("Vellelio"), DefaultValue(False)> _
    Public Property FdEnableAcceptButtonOnEnter() As Boolean
        Get
            Return _enableAcceptButtonOnEnter
        End Get
        Set(ByVal Value As Boolean)
            _enableAcceptButtonOnEnter = Value
        End Set
    End Property
#End Region

    <Description("Esegue TableInfo con TOP 1 (compatibilità con ACCESS !!!Molto più lento)"), _
    Category("Vellelio"), DefaultValue(False)> _
    Public Property FdTableInfoAccessCompatibility() As Boolean
        Get
            ' This flag and FdTableInfoSQLBaseCompatibility are independent fields; nothing here
            ' stops both from being True at once.
            Return _tableInfoAccessCompatibility
        End Get
        Set(ByVal Value As Boolean)
            _tableInfoAccessCompatibility = Value
        End Set
    End Property

    <Description("Esegue TableInfo con WHERE 1=2 (anzichè TOP 1) (compatibilità con SQLBase)"), _
    Category("Vellelio"), DefaultValue(False)> _
    Public Property FdTableInfoSQLBaseCompatibility() As Boolean
        Get
            Return _tableInfoSQLBaseCompatibility
        End Get
        Set(ByVal Value As Boolean)
            _tableInfoSQLBaseCompatibility = Value
        End Set
    End Property

    <Description("Elenco delle tabelle di cui può essere visualizzato lo storico"), _
    Category("Vellelio")> _
    Public Property FdHistoryManagedTablesNames() As String()
        Get
            ' Arrays are reference types, so the getter returns the stored array itself and the
            ' setter keeps the caller's array. Changing an element afterwards changes what the
            ' control holds. The same applies to the other array properties below.
            Return _historyManagedTablesNames
        End Get
        Set(ByVal value As String())
            _historyManagedTablesNames = value
        End Set
    End Property

    <Description("Elenco dei campi ambigui sul database per la ricerca e l'ordinamento"), _
    Category("Vellelio")> _
    Public Property FdAmbiguousDBColumns() As FdAmbiguousDBColumnsStructure()
        Get
            ' The array of FdAmbiguousDBColumnsStructure elements is stored as given, Nothing
            ' included.
            Return _ambiguousDBColumns
        End Get
        Set(ByVal value As FdAmbiguousDBColumnsStructure())
            _ambiguousDBColumns = value
        End Set
    End Property

    <Description("Elenco dei campi con nome diverso sul database storico"), _
    Category("Vellelio")> _
    Public Property FdHistoryChangedNameColumns() As FdAmbiguousDBColumnsStructure()
        Get
            ' Uses the same FdAmbiguousDBColumnsStructure type as FdAmbiguousDBColumns, but keeps
            ' a separate field for the history database.
            Return _historyChangedNameColumns
        End Get
        Set(ByVal value As FdAmbiguousDBColumnsStructure())
            _historyChangedNameColumns = value
        End Set
    End Property

    <Description("Elenco dei campi non presenti sul database per la ricerca e l'ordinamento"), _
    Category("Vellelio")> _
    Public Property FdAbsentOnDBColumns() As String()
        Get
            ' Column names are kept as given; no case folding or duplicate removal is done here.
            Return _absentOnDBColumns
        End Get
        Set(ByVal value As String())
            _absentOnDBColumns = value
        End Set
    End Property

    <Description("Esegue l'ordinamento alfabetico delle colonne sul Listview"), _
    Category("Vellelio"), DefaultValue(True)> _
    Public Property FdSortColumnsOnVisibleListview() As Boolean
        Get
            ' Stored only; the setter performs no sorting of the ListView columns.
            Return _sortColumnsOnVisibleListview
        End Get
        Set(ByVal value As Boolean)
            _sortColumnsOnVisibleListview = value
        End Set
    End Property

    <Description("Permette di definire una form di gestione report")> _
    <Category("Vellelio")> _
    Public Property FdReportForm() As Object
        Get
            ' Declared As Object, so any value is accepted; the setter does no type check on the
            ' form.
            Return _reportForm
        End Get
        Set(ByVal value As Object)
            _reportForm = value
        End Set
    End Property

    <Description("Visualizza il numero di record selezionati in basso a DX")> _
        <Browsable(True), Category("Vellelio"), DefaultValue(True)> _
    Public Property FdShowNumberOfRows() As Boolean
        Get
            Return _showNumberOfRows
        End Get
        Set(ByVal Value As Boolean)
            _showNumberOfRows = Value
        End Set
    End Property

    <Description("Abilita i Tooltip sulla griglia")> _
        <DefaultValue(True)> _
        <Browsable(True), Category("Vellelio")> _
    Public Property FdTooltipEnabled() As Boolean
        Get
            Return _tooltipEnabled
        End Get
        Set(ByVal value As Boolean)
            _tooltipEnabled = value
        End Set
    End Property

    <Category("Vellelio"), Browsable(True), Description("Seleziona tutte le righe dopo la ricerca")> _
    <DefaultValue(False)> _
    Public Property FdSelectAllRowsAfterSearch() As Boolean
        Get
            Return _selectAllRowsAfterSearch
        End Get
        Set(ByVal value As Boolean)
            _selectAllRowsAfterSearch = value
        End Set
    End Property

    <Browsable(True), Description("Disabilita la modifica automatica su riga singola"), Category("Vellelio")> _
    <DefaultValue(False)> _
    Public Property FdOverrideAutoModifyOnSingleRecord() As Boolean
        Get
            Return _overrideAutoModifyOnSingleRecord
        End Get
        Set(ByVal value As Boolean)
            _overrideAutoModifyOnSingleRecord = value
        End Set
    End Property

    ''' <summary>
    ''' Per eseguire 'Cerca' i filtri non sono obbligatori
    ''' </summary>
    <Browsable(True), Description("Per eseguire 'Cerca' i filtri non sono obbligatori"), Category("Vellelio")> _
    <DefaultValue(True)> _
    Public Property FdAllowQueryWithoutFilters() As Boolean
        Get
            Return _allowQueryWithoutFilters
        End Get
        Set(ByVal value As Boolean)
            _allowQueryWithoutFilters = value
        End Set
    End Property

    ''' <summary>
    ''' Nascondi forzatamente il pannello dei campi di ricerca
    ''' </summary>
    <Description("Nascondi forzatamente il pannello dei campi di ricerca"), _
    Category("Vellelio"), DefaultValue(False), _
        Browsable(True)> _
    Public Property FdFieldPanelForceHide() As Boolean
        Get
            ' Recorded only; the setter does not itself hide the field panel, unlike FdHasErrors,
            ' which calls FdHideFieldPanel directly.
            Return _fieldPanelForceHide
        End Get
        Set(ByVal Value As Boolean)
            _fieldPanelForceHide = Value
        End Set
    End Property

    <Browsable(False)> _
    Public Property FdFieldsOnFilterCreationIgnore() As Boolean
        Get
            ' Browsable(False) keeps this flag out of the property grid, so it is meant to be set
            ' from code.
            Return _fieldsOnFilterCreationIgnore
        End Get
        Set(ByVal value As Boolean)
            _fieldsOnFilterCreationIgnore = value
        End Set
    End Property

    ''' <summary>
    ''' Permette di definire se usare Enter per effettuare la ricerca 
    ''' </summary>
    <Description("Permette di definire se usare Enter per effettuare la ricerca "), _
        DefaultValue(False), Category("Vellelio"), Browsable(True)> _
    Public Property FdAllowEnterAsSearch() As Boolean
        Get
            Return _allowEnterAsSearch
        End Get
        Set(ByVal value As Boolean)
            _allowEnterAsSearch = value
        End Set
    End Property

    <Browsable(True), Category("Vellelio"), _
        DefaultValue(False), Description("Permette di pulire il search control durante l'editazione dei campi di ricerca ")> _
    Public Property FdSearchClearOnFieldSearchEdit() As Boolean
        Get
            ' Stored only; the setter does not clear anything itself.
            Return _searchClearOnFieldSearchEdit
        End Get
        Set(ByVal value As Boolean)
            _searchClearOnFieldSearchEdit = value
        End Set
    End Property

    <Browsable(True), Category("Vellelio"), _
    DefaultValue(-1), Description("Permette di impostare l'altezza delle righe (-1) la prestazione non viene attivata (l'altezza è determinata dal font)")> _
    Public Property FdSetRowsHeight() As Integer
        Get
            ' The value is stored without range checks. -1 is the setting that turns the feature
            ' off, and any other number, including zero or negatives, is kept as is.
            Return _setRowsHeight
        End Get
        Set(ByVal value As Integer)
            _setRowsHeight = value
        End Set
    End Property

    <Browsable(True), Category("Vellelio"), _
    DefaultValue(300), Description("Permette di impostare il timeout della query di ricerca")> _
    Public Property FdSetQueryCommandTimeout() As Integer
        Get
            ' Stored without validation, so zero or negative timeouts are kept unchanged.
            Return _setQueryCommandTimeout
        End Get
        Set(ByVal value As Integer)
            _setQueryCommandTimeout = value
        End Set
    End Property

    <Browsable(True), Category("Vellelio"), DefaultValue("'"), _
    Description("Permette di impostare il delimitatore della data nella query di ricerca")> _
    Public Property FdDateCharacterDelimiterOnSearch() As String
        Get
            ' The delimiter is a string, not a single character, so it may be empty or several
            ' characters long; it is stored as given.
            Return _dateCharacterDelimiterOnSearch
        End Get
        Set(ByVal value As String)
            _dateCharacterDelimiterOnSearch = value
        End Set
    End Property

    <Browsable(True)> _
    <Category("Vellelio"), DefaultValue("dd/MM/yyyy")> _
    <Description("Permette di impostare il formato della data nella query di ricerca")> _
    Public Property FdDateFormatOnDatabase() As String
        Get
            ' Both date properties hold .NET custom format strings. In "dd/MM/yyyy" the MM means
            ' month while mm would mean minutes, so the case of each letter matters.
            Return _dateFormatOnDatabase
        End Get
        Set(ByVal value As String)
            _dateFormatOnDatabase = value
        End Set
    End Property

    <Browsable(True), Category("Vellelio"), DefaultValue("dd/MM/yyyy HH:mm:ss"), _
    Description("Permette di impostare il formato della data/ora nella query di ricerca")> _
    Public Property FdDateTimeFormatOnDatabase() As String
        Get
            ' The default adds a 24-hour clock (HH) with minutes and seconds to the date part used
            ' by FdDateFormatOnDatabase.
            Return _dateTimeFormatOnDatabase
        End Get
        Set(ByVal value As String)
            _dateTimeFormatOnDatabase = value
        End Set
    End Property

    <Browsable(False), Category("Vellelio"), _
    Description("Permette di ottenere in una stringa l'ultima clausola 'ORDER BY' usata")> _
    Public ReadOnly Property FdGetSortColumns() As String
        Get
            ' There is no setter, so _getSortColumns can only be changed by code inside the class.
            Return _getSortColumns
        End Get
    End Property

    <Browsable(False), Category("Vellelio"), _
    Description("Permette di ottenere in un array l'ultima clausola 'ORDER BY' usata")> _
    Public ReadOnly Property FdGetSortColumnsArray() As String()
        Get
            ' New String(-1) {} creates a zero-length array, so callers get an empty array, never
            ' Nothing, when no sort clause is stored.
            Dim getSortColumnsArray As String() = New String(-1) {}
            If _getSortColumns IsNot Nothing AndAlso _getSortColumns <> "" Then
                ' Splitting is on commas only, without trimming. "Nome, Cognome DESC" gives "Nome"
                ' and " Cognome DESC", with the leading space and the DESC keyword kept in the
                ' second element.
                getSortColumnsArray = _getSortColumns.Split(","c)
            End If
            Return getSortColumnsArray
        End Get
    End Property

    ''' <summary>
    ''' Ritorna l'indice della colonna partendo dal nome di proprietà
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdGetColumnIndexByColumnName(ByVal columnName As String, _
                                                          Optional ByVal onlyVisible As Boolean = False) As Integer
        Get
            ' -1 is returned when no column matches.
            Dim result As Integer = -1
            If onlyVisible Then
                ' With onlyVisible the index is a position in VisibleColumnConfigs, otherwise in
                ' ColumnConfigs, so the same column can get two different indexes.
                For jj As Integer = 0 To FdConfiguration.VisibleColumnConfigs.Count - 1
                    ' Both sides are upper-cased, making the match case-insensitive; Exit For
                    ' keeps the first match when names repeat.
                    If FdConfiguration.VisibleColumnConfigs.Item(jj).ColumnName.ToUpper = columnName.ToUpper Then
                        result = jj
                        Exit For
                    End If
                Next
            Else
                For ii As Integer = 0 To FdConfiguration.ColumnConfigs.Count - 1
                    If FdConfiguration.ColumnConfigs.Item(ii).ColumnName.ToUpper = columnName.ToUpper Then
                        result = ii
                        Exit For
                    End If
                Next
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Ritorna l'indice della colonna partendo dal nome di visualizzazione
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdGetColumnIndexByColumnNameModified(ByVal columnNameModified As String, _
                                                          Optional ByVal onlyVisible As Boolean = False) As Integer
        Get
            ' Same search as FdGetColumnIndexByColumnName, but compared against each
            ' configuration's Text, the name shown to the user, instead of ColumnName.
            Dim result As Integer = -1
            If onlyVisible Then
                For jj As Integer = 0 To FdConfiguration.VisibleColumnConfigs.Count - 1
                    If FdConfiguration.VisibleColumnConfigs.Item(jj).Text.ToUpper = columnNameModified.ToUpper Then
                        result = jj
                        Exit For
                    End If
                Next
            Else
                For ii As Integer = 0 To FdConfiguration.ColumnConfigs.Count - 1
                    If FdConfiguration.ColumnConfigs.Item(ii).Text.ToUpper = columnNameModified.ToUpper Then
                        result = ii
                        Exit For
                    End If
                Next
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Ritorna il formato usato sulla colonna selezionata
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdGetColumnFormatByColumnName(ByVal columnName As String, _
                                                          Optional ByVal onlyVisible As Boolean = False) As String
        Get
            ' An empty string is returned when no column matches, which a caller cannot tell apart
            ' from a column whose Format is itself empty.
            Dim result As String = ""
            If onlyVisible Then
                ' Only the first case-insensitive match on ColumnName is used; with onlyVisible, a
                ' column missing from VisibleColumnConfigs is never found.
                For jj As Integer = 0 To FdConfiguration.VisibleColumnConfigs.Count - 1
                    If FdConfiguration.VisibleColumnConfigs.Item(jj).ColumnName.ToUpper = columnName.ToUpper Then
                        result = FdConfiguration.VisibleColumnConfigs.Item(jj).Format
                        Exit For
                    End If
                Next
            Else
                For ii As Integer = 0 To FdConfiguration.ColumnConfigs.Count - 1
                    If FdConfiguration.ColumnConfigs.Item(ii).ColumnName.ToUpper = columnName.ToUpper Then
                        result = FdConfiguration.ColumnConfigs.Item(ii).Format
                        Exit For
                    End If
                Next
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Ritorna il formato usato sulla colonna partendo dal nome di visualizzazione
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdGetColumnFormatByColumnNameModified(ByVal columnNameModified As String, _
                                                          Optional ByVal onlyVisible As Boolean = False) As String
        Get
            ' Mirrors FdGetColumnFormatByColumnName but matches on Text; when two columns share a
            ' display text, the format of the earlier one wins.
            Dim result As String = ""
            If onlyVisible Then
                For jj As Integer = 0 To FdConfiguration.VisibleColumnConfigs.Count - 1
                    If FdConfiguration.VisibleColumnConfigs.Item(jj).Text.ToUpper = columnNameModified.ToUpper Then
                        result = FdConfiguration.VisibleColumnConfigs.Item(jj).Format
                        Exit For
                    End If
                Next
            Else
                For ii As Integer = 0 To FdConfiguration.ColumnConfigs.Count - 1
                    If FdConfiguration.ColumnConfigs.Item(ii).Text.ToUpper = columnNameModified.ToUpper Then
                        result = FdConfiguration.ColumnConfigs.Item(ii).Format
                        Exit For
                    End If
                Next
            End If
            Return result
        End Get
    End Property

    <Description("Permette di attivare il 'raise' degli eventi di selezione con la selezione multipla "), _
    Category("Vellelio"), DefaultValue(False), Browsable(True)> _
    Public Property FdRaiseSelectionEventsOnMultiselect() As Boolean
        Get
            Return _raiseSelectionEventsOnMultiselect
        End Get
        Set(ByVal Value As Boolean)
            _raiseSelectionEventsOnMultiselect = Value
        End Set
    End Property

    <DefaultValue(True), Category("Vellelio"), Browsable(True)> _
    Public Property FdFullRowSelect() As Boolean
        Get
            ' There is no backing field: the value lives on lsvSearchResults, so reading and
            ' writing go straight to the ListView.
            Return Me.lsvSearchResults.FullRowSelect
        End Get
        Set(ByVal Value As Boolean)
            Me.lsvSearchResults.FullRowSelect = Value
        End Set
    End Property

    <Category("Vellelio")> _
    Public Property FdSearchResults() As DataTable
        Get
            ' Holds the DataTable reference as given, with no copy, so changes made through the
            ' returned table affect the stored one.
            Return _searchResults
        End Get
        Set(ByVal Value As DataTable)
            _searchResults = Value
        End Set
    End Property

#End Region

End Class
