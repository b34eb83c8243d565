' Hosts a search control over individual clock-in records: on Load it wires the control to a
' database, a new dataset, two table names, the editor form type, a combined SQL filter and a
' saved configuration. On Close it saves that configuration and releases the database object if
' the form created it. The database object comes from AdDBOrologio if already set; otherwise one
' is built from the AdDatabase connection string, else from the global application database, else
' Load throws. These properties must therefore be set before the form loads. When the control
' opens its record editor, the editor is placed along the bottom of the form and the main panel
' shrinks above it until the editor is disposed.
Imports OrologioFULL.DB.AdDBOrologioFULL
Imports OrologioFULL.DB

Public Class IndividuiTimbratureSearchForm
    Inherits UI.FdExtensionBaseForm

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub

#Region "AD Property"
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Data.FdDatabase
        Get
            ' Passes straight through to the search control; Load reads it only when AdDBOrologio
            ' is unset, and then replaces it with the database object's own Database.
            Return Me.cntSearch.FdDatabase
        End Get
        Set(ByVal Value As Data.FdDatabase)
            Me.cntSearch.FdDatabase = Value
        End Set
    End Property

    Private _context As String = "Ricerca"
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal Value As String)
            _context = Value
        End Set
    End Property

    Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal Value As OrologioFULL.DB.AdDBOrologioFULL)
            _dbOrologio = Value
        End Set
    End Property

    ''' <summary>
    ''' Set only in Load when the form builds the database object itself, so Closed disposes only
    ''' objects it owns and leaves a caller-supplied one alone.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False ' flag di registrazione dell'oggetto di Database: SE lo creo io, lo distruggo io

    Private _sqlFilter As String
    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal Value As String)
            _sqlFilter = Value
        End Set
    End Property

#End Region

    
#Region " Form "

    Private Sub IndividuiTimbratureSearchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' creo connessione al DB se non passata
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL
            ' caso indicato in documentazione per la risoluzione della Connessione   AdDatabase --> AdDBOrologio.Database
            If Not Me.AdDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Me.AdDatabase.ConnectionString)
                ' caso indicato in documentazione per la risoluzione della Connessione    DatabaseGlobale --> AdDBOrologio.Database
            ElseIf Not Globale.ApplicationDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
                ' caso di ERRATA INIZIALIZZAZIONE
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            '
            _isDbOrologioLocal = True
        End If
        '
        Me.cntSearch.FdDatabase = _dbOrologio.Database
        ' creo un Data set su cui lavorare
        Dim dsOrologio As New OrologioFULL.DB.FdDataset
        Me.cntSearch.FdDataset = dsOrologio

        Me.cntSearch.FdTableName = _dbOrologio.vwIndividuiTimbrature.Table.TableName
        Me.cntSearch.FdTableName_Visualization = _dbOrologio.vwIndividuiTimbratureJoinIndividuiENegozi.Table.TableName

        Me.cntSearch.FdRecordEditorFormFullTypeName = GetType(IndividuiTimbratureEditorForm).FullName

        ' In VB, a Nothing filter compares equal to String.Empty, so it is skipped. Otherwise it
        ' is appended: control filter "A=1" plus AdSqlFilter "B=2" gives "A=1 AND B=2".
        If _sqlFilter <> String.Empty Then
            If Me.cntSearch.FdSQLFilter = String.Empty Then
                Me.cntSearch.FdSQLFilter = _sqlFilter
            Else
                Me.cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        ' The configuration is keyed by the table name and _context; Closed writes it back under
        ' the same key, so changing either makes the form start with different saved settings.
        Me.cntSearch.FdConfiguration = UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearch.FdTableName, _context, "", UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        Me.cntSearch.Visible = True
    End Sub

    Private Sub IndividuiTimbratureSearchForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Saves the control's state under the same table name and context that Load read from.
        UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearch, Me.cntSearch.FdTableName, _context, "", False, False)

        ' Both the connection and the dataset belong to the form only when it created them.
        If _isDbOrologioLocal Then
            ' rilascio le risorse già aperte
            _dbOrologio.Database.Dispose()
            ' annullo gli oggetti impiegati
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If

    End Sub

  
    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearch.FdInitializeEditorForm
        Dim TimbratureEditor As IndividuiTimbratureEditorForm = CType(Me.cntSearch.FdRecordEditorForm, IndividuiTimbratureEditorForm)
        Dim rcx As Rectangle = Me.RectangleToScreen(Me.ClientRectangle)
        ' Example: client area bottom at 600 on screen and editor height 200 give editor top 400,
        ' so the editor sits flush with the form's bottom edge.
        TimbratureEditor.Top = rcx.Bottom - TimbratureEditor.Height  ' porto sotto la form
        TimbratureEditor.Left = rcx.Left
        TimbratureEditor.AdWidth = rcx.Width

        pnlMain.Dock = DockStyle.Top
        ' Docking to the top first lets the explicit height apply; with panel top at 100 and
        ' editor top at 400, the height becomes 300, ending where the editor starts.
        pnlMain.Height = TimbratureEditor.Top - pnlMain.RectangleToScreen(pnlMain.ClientRectangle).Top

        ' Empties the record table before the editor receives the database object, so no rows from
        ' earlier edits carry over.
        _dbOrologio.IndividuiTimbrature.Table.Clear()

        ' setto la tabella su cui inserire nuovo record
        TimbratureEditor.AdDBOrologio = _dbOrologio
    End Sub


    Protected Overridable Sub cntSearch_FdDisposingEditorForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearch.FdDisposingEditorForm
        ' Once the editor is gone, the panel fills the form again, undoing the sizing done when
        ' the editor opened.
        Me.pnlMain.Dock = DockStyle.Fill
    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        ' Callers see a Cancel result whenever the control requests cancellation.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Not Me.DesignMode Then
            If keyData = Keys.Escape Then
                If Me.cntSearch.FdEnableCancelButtonOnEscape Then
                    ' gestione del tasto ESCape
                    ' attivazione click pulsante CANCEL
                    Me.cntSearch.FdPerformCancelClick()
                    ' Returning True marks Escape as handled, so base dialog processing does not
                    ' act on it again.
                    Return True ' not call DefWndProc
                End If
            ElseIf keyData = Keys.Enter AndAlso keyData <> (Keys.Enter Or Keys.Control) Then
                ' Enter runs the search confirm action only when the control allows it; otherwise
                ' it falls through to base handling.
                If Me.cntSearch.FdEnableAcceptButtonOnEnter Then
                    ' attivazione DEL CLICK DEL PULSANTE DI RICERCA
                    Me.cntSearch.FdPerformConfirmClick()
                    Return True ' not call DefWndProc
                End If
            End If
        End If
        ' Any other key, design mode, or a disabled Escape/Enter option goes to the default dialog
        ' key handling.
        Return MyBase.ProcessDialogKey(keyData)
    End Function


#End Region

 
End Class
