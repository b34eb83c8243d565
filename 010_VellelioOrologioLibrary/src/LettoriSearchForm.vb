''' <summary>
''' Search window for readers. It searches the readers view, shows rows from the readers-with-shops
''' view and edits through LettoriEditorForm.
''' </summary>
Public Class LettoriSearchForm

#Region " DEFINIZIONE ROUTINES DI ACCESSO ALLE PROPERTIES "

    ''' <summary>
    ''' Imposta/Restituisce il database associato alla finestra.
    ''' </summary>
    ''' <className>LettoriSearchForm</className>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return cntSearch.FdDatabase
        End Get
        Set(ByVal Value As Vellelio.Data.FdDatabase)
            cntSearch.FdDatabase = Value
        End Set
    End Property

    ''' <summary>
    ''' Imposta/Restituisce il contesto di lavoro
    ''' </summary>
    ''' <className>LettoriSearchForm</className>
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal Value As String)
            _context = Value
        End Set
    End Property

    ''' <summary>
    ''' database orologio
    ''' </summary>
    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal value As OrologioFULL.DB.AdDBOrologioFULL)
            ' A database set here before Load is used as it is, and this form never disposes it.
            _dbOrologio = value
        End Set
    End Property

    ''' <summary>
    ''' filtro da applicare in aggiunta al sql costruito dalla form di ricerca
    ''' </summary>
    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            ' This is read only in Load, so it must be set before the form is shown. It is ANDed
            ' to any filter already on the control.
            _sqlFilter = value
        End Set
    End Property

#End Region

#Region " DICHIARAZIONI "

    ''' <summary>
    ''' contesto di lavoro
    ''' </summary>
    Private _context As String = "Ricerca"

    ''' <summary>
    ''' database locale
    ''' </summary>
    Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL

    ''' <summary>
    ''' true se il database orologio è stato creato dalla form (e non passato da fuori)
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False

    ''' <summary>
    ''' filtro da applicare in aggiunta al sql costruito dalla form di ricerca
    ''' </summary>
    Private _sqlFilter As String

#End Region

#Region " ROUTINES FORM "


#End Region

#Region " ROUTINES CONTROLLI "

    Private Sub LettoriSearchForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'CREAZIONE DEL DATABASE (SE NON GIA PRESENTE)
        If (_dbOrologio Is Nothing) Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL()
            ' An AdDatabase set explicitly takes priority over the application database. With
            ' neither one, loading fails.
            If (AdDatabase IsNot Nothing) Then
                _dbOrologio.InitializeWithConnectionString(AdDatabase.ConnectionString)
            ElseIf (Globale.ApplicationDatabase IsNot Nothing) Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " + Shortcut.TraApici(Me.GetType().Name, "'", "'", True))
            End If
            ' This marks ownership, so Closed disposes only a database that this form created.
            _isDbOrologioLocal = True
        End If

        'INIZIALIZZAZIONI
        cntSearch.FdDatabase = _dbOrologio.Database
        Dim ds As New OrologioFULL.DB.FdDataset
        cntSearch.FdDataset = ds
        cntSearch.FdTableName = _dbOrologio.vwLettori.Table.TableName
        cntSearch.FdTableName_Visualization = _dbOrologio.vwLettoriJoinNegozi.Table.TableName
        cntSearch.FdRecordEditorFormFullTypeName = GetType(LettoriEditorForm).FullName

        ' In VB a Nothing string equals String.Empty, so an unset filter is skipped here.
        If (_sqlFilter <> String.Empty) Then
            If (cntSearch.FdSQLFilter = String.Empty) Then
                cntSearch.FdSQLFilter = _sqlFilter
            Else
                'SE C'È GIA UN FILTRO, ALLORA AGGIUNGO IL NUOVO IN AND AL PRECEDENTE
                cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        ' Settings are keyed by table name and context, so this must follow the FdTableName
        ' assignment. Closed writes them back under the same key.
        cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        ' The control starts hidden and is shown only once it is fully configured.
        cntSearch.Visible = True
    End Sub

    Private Sub LettoriSearchForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
        If (_isDbOrologioLocal) Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If
    End Sub

    ''' <summary>
    ''' inizializza la form di editing utilizzata per editare i dati
    ''' </summary>
    ''' <remarks>
    ''' - inizializza le dimensioni della form editor 
    ''' - setta il titolo della form
    ''' - setta il valore di ritorno della varibile di form editor citata in precedenza
    ''' </remarks>
    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdInitializeEditorForm

        ' This relies on the editor type named in Load.
        Dim ff As LettoriEditorForm = CType(cntSearch.FdRecordEditorForm, LettoriEditorForm)

        'GESTISCO LE POSIZIONI
        Dim rAbs As Rectangle = Me.RectangleToScreen(Me.ClientRectangle)
        ' This aligns the editor's bottom with the client area. With a screen bottom of 800 and an
        ' editor height of 300, Top is 500.
        ff.Top = rAbs.Bottom - ff.Height
        ff.Left = rAbs.Left
        ff.AdWidth = rAbs.Width

        'TOLGO SPAZIO CHE MI OCCORRERA' SOTTO AL SEARCH CONTROL
        pnlMain.Dock = DockStyle.Top
        ' This shrinks the list so it ends where the editor starts. A list top of 100 and an
        ' editor top of 500 give a height of 400.
        pnlMain.Height = ff.Top - pnlMain.RectangleToScreen(pnlMain.ClientRectangle).Top

        'SVUOTO LE STRUTTURE NECESSARIE ALL'EDITING
        _dbOrologio.Lettori.Table.Clear()

        ff.AdDBOrologio = _dbOrologio

    End Sub

    ''' <summary>
    ''' prima che venga disposta la form di editing
    ''' </summary>
    Protected Overridable Sub cntSearch_FdDisposingEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdDisposingEditorForm

        'RIPRISTINO EVENTUALE SPAZIO OCCUPATO PER LA FORM DI EDITING
        pnlMain.Dock = DockStyle.Fill

    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (Not DesignMode) Then
            If (keyData = Keys.Escape) Then
                'SE DEVO USARE IL PULSANTE CANCEL, ALLORA INTERCETTO L'EVENTO ESCAPE GENERALE
                'IN QUESTO CASO QUESTO è TRADOTTO SUL BOTTONE
                If (cntSearch.FdEnableCancelButtonOnEscape) Then
                    cntSearch.FdPerformCancelClick()
                    ' Returning True consumes Escape, so the base form does not handle it again.
                    Return True
                End If
            ElseIf ((keyData = (Keys.Enter)) AndAlso (keyData <> (Keys.Control Or Keys.Enter))) Then
                'SE DEVO USARE IL PULSANTE CONFIRM, ALLORA INTERCETTO L'EVENTO ENTER GENERALE
                'IN QUESTO CASO QUESTO è TRADOTTO SUL BOTTONE
                If (cntSearch.FdEnableAcceptButtonOnEnter) Then
                    cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If
        ' Other keys, and Escape or Enter when their button mapping is off, get the default
        ' handling.
        Return MyBase.ProcessDialogKey(keyData)
    End Function

#End Region

End Class
