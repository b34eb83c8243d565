''' <summary>
''' Modal search form for shop records that drives a generic search control over the shop view, with
''' a record editor form for single rows. On Load it settles a clock database wrapper, binds the
''' control to it and merges in the extra SQL filter. The display configuration is read on Load and
''' written back on Closed under the same table name and context. A wrapper built by the form itself
''' is disposed on Closed. While the editor is open, the grid panel shrinks to the space above it.
''' </summary>
Public Class NegoziSearchForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region "Fields"
    ''' <summary>
    ''' Key under which the field and column configuration is read and saved; it stays Ricerca
    ''' unless AdContext is set before the form loads.
    ''' </summary>
    Private _context As String = "Ricerca"
    Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
    ''' <summary>
    ''' True only when Load created the wrapper, so Closed disposes what this form owns and leaves
    ''' an externally supplied one alone.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    Private _sqlFilter As String
#End Region
#Region "Constructor"
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region
#Region "Public Properties"
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Data.FdDatabase
        Get
            Return cntSearch.FdDatabase
        End Get
        Set(ByVal value As Data.FdDatabase)
            ' Load later replaces this with the wrapper's Database, so a value set here only
            ' supplies the connection string.
            cntSearch.FdDatabase = value
        End Set
    End Property

    ''' <summary>
    ''' Permette di forzare il punto di lettura del documento da cui caricare la configurazione dei campi e delle colonne
    ''' </summary>
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property
    ''' <summary>
    ''' Permette di fornire una connessione DB dall'esterno al momento dell'apertura della form
    ''' </summary>
    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal value As OrologioFULL.DB.AdDBOrologioFULL)
            _dbOrologio = value
        End Set
    End Property
    ''' <summary>
    ''' Permette di aggiungere alla ricerca standard un filtro sql
    ''' L'estensione del filtro sul dataset originale prevede un formato standard:
    ''' quindi senza la keyword WHERE e senza parentesi aggiunte ma con eventuali OR/AND.
    ''' ad esempio:  DDTDestinazione.IdDestinazione = 1 or (Isnull(DDTGprs.VersioneCodice) = 0 ) 
    ''' </summary>
    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property

#End Region
#Region "Private Methods"

    Private Sub NegoziSearchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtOrologio As OrologioFULL.DB.FdDataset
        ' An externally supplied wrapper is used as is; otherwise one is built, taking
        ' AdDatabase's connection string before the application-wide one, and Load throws when
        ' neither exists.
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL
            If Not AdDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(AdDatabase.ConnectionString)
            ElseIf Not Globale.ApplicationDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            _isDbOrologioLocal = True
        End If
        cntSearch.FdDatabase = _dbOrologio.Database

        dtOrologio = New OrologioFULL.DB.FdDataset
        cntSearch.FdDataset = dtOrologio
        cntSearch.FdTableName = _dbOrologio.vwNegozi.Table.TableName
        cntSearch.FdTableName_Visualization = _dbOrologio.vwNegozi.Table.TableName
        cntSearch.FdRecordEditorFormFullTypeName = GetType(NegoziEditorForm).FullName

        ' In VB, Nothing compares equal to an empty string, so an unset filter adds nothing;
        ' otherwise it is ANDed on, e.g. an existing "A = 1" and "B = 2" give "A = 1 AND B = 2".
        If _sqlFilter <> String.Empty Then
            If cntSearch.FdSQLFilter = String.Empty Then
                cntSearch.FdSQLFilter = _sqlFilter
            Else
                cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        'Carica configurazione di visualizzazione da disco
        cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", CType(2, Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum), True, False)

        cntSearch.Visible = True
    End Sub

    Private Sub NegoziSearchForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Saves the layout under the same table name and context used when loading, so the next
        ' opening restores it.
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
        If _isDbOrologioLocal Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If
    End Sub
    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdInitializeEditorForm
        Dim editorForm As NegoziEditorForm = CType(cntSearch.FdRecordEditorForm, NegoziEditorForm)
        ' Places the editor at the bottom of the client area in screen coordinates and makes the
        ' panel fill the rest: with a client bottom of 800, an editor 300 high and the panel top
        ' at 100, the editor top is 500 and the panel height is 400.
        Dim rectClient As Rectangle = Me.RectangleToScreen(Me.ClientRectangle)
        editorForm.Top = rectClient.Bottom - editorForm.Height
        editorForm.Left = rectClient.Left
        editorForm.AdWidth = rectClient.Width
        pnlMain.Dock = DockStyle.Top
        pnlMain.Height = editorForm.Top - pnlMain.RectangleToScreen(pnlMain.ClientRectangle).Top

        'Elimino dalla cache le strutture
        _dbOrologio.Negozi.Table.Clear()
        ' The editor shares this form's wrapper, including the shop table just emptied above.
        editorForm.AdDBOrologio = _dbOrologio
    End Sub
    Protected Overridable Sub cntSearch_FdDisposingEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdDisposingEditorForm
        ' Undoes the Top docking set when the editor opened, giving the grid panel the whole form
        ' again.
        pnlMain.Dock = DockStyle.Fill
    End Sub
    Private Sub cntSearch_FdCancelRequested(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape and Return go to the search control's cancel and confirm actions only when it
        ' enables them; other keys, or disabled actions, fall through to default dialog handling.
        If Not Me.DesignMode Then
            If keyData = Keys.Escape Then
                If cntSearch.FdEnableCancelButtonOnEscape Then
                    cntSearch.FdPerformCancelClick()
                    Return True
                End If
            ElseIf keyData = Keys.Return AndAlso Not keyData = (Windows.Forms.Keys.LButton Or Windows.Forms.Keys.MButton Or Windows.Forms.Keys.Back Or Windows.Forms.Keys.Control) Then
                If cntSearch.FdEnableAcceptButtonOnEnter Then
                    cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
#End Region

End Class
