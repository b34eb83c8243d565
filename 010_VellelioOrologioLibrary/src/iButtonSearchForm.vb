''' <summary>
''' Hosts the cntSearch search control over iButton records. Callers must set the Ad properties
''' before showing the form, because they are only read in Load. Load resolves an AdDBOrologioFULL,
''' using the supplied one or building one from a connection string. It then points cntSearch at
''' that database, its iButton views, the editor form type, the combined SQL filter and a saved
''' configuration. Closed writes the configuration back under the same table name and context. While
''' an editor form is open, it sits along the bottom edge of the form and the main panel shrinks to
''' the space above it.
''' </summary>
Public Class iButtonSearchForm

#Region "Dichiarazioni"

    ''' <summary>
    ''' Used with the table name as the key for reading and writing the saved search configuration.
    ''' </summary>
    Private _context As String = "Ricerca"
    Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
    ''' <summary>
    ''' True only when Load created _dbOrologio itself, so Closed disposes only objects this form
    ''' owns.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    Private _sqlFilter As String

#End Region ' Dichiarazioni

    Public Sub New()
        ' Chiamata necessaria per il progettista.
        InitializeComponent()
        ' Aggiunta di eventuali inizializzazioni dopo la chiamata a InitializeComponent()
    End Sub


#Region "Proprieta'"

    ''' <summary>
    ''' Imposta/Restituisce il database utilizzato dal FundEngine per effettuare le indagini.
    ''' </summary>
    ''' <value>Una istanza di DB.Database utilizzata a scopo di indagine.</value>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return cntSearch.FdDatabase
        End Get
        Set(ByVal value As Vellelio.Data.FdDatabase)
            ' Load later replaces cntSearch.FdDatabase with _dbOrologio.Database, so this value
            ' only supplies a connection string when no AdDBOrologio was given.
            cntSearch.FdDatabase = value
        End Set
    End Property
    ''' <summary>
    ''' Imposta/Restituisce il contesto usato per la configurazione del programma.
    ''' </summary>
    ''' <value>Il contesto usato per la configurazione.</value>
    ''' <remarks>Ha senso solo se impostato prima della visualizzazione della form.</remarks>
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal value As OrologioFULL.DB.AdDBOrologioFULL)
            _dbOrologio = value
        End Set
    End Property

    ''' <summary>
    ''' Imposta/Restituisce una condizione SQL aggiuntiva alla query da eseguire prima di visualizzare il risultato
    ''' </summary>
    ''' <value>L'istruzione SQL da aggiungere prima della visualizzazione</value>
    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property

#End Region ' Proprieta'

#Region "Evento Load/Closed"

    Private Sub iButtonSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Source order: the supplied AdDBOrologio, then AdDatabase's connection string, then
        ' Globale.ApplicationDatabase; if none is available, Load throws.
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL
            If Not AdDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(AdDatabase.ConnectionString)
            Else
                If Not Globale.ApplicationDatabase Is Nothing Then
                    _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
                Else
                    Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
                End If
            End If
            _isDbOrologioLocal = True
        End If

        cntSearch.FdDatabase = _dbOrologio.Database

        cntSearch.FdDataset = New OrologioFULL.DB.FdDataset

        cntSearch.FdTableName = _dbOrologio.vwiButton.Table.TableName
        cntSearch.FdTableName_Visualization = _dbOrologio.vwiButtonJoinIndividui.Table.TableName

        cntSearch.FdRecordEditorFormFullTypeName = GetType(iButtonEditorForm).FullName

        ' A Nothing filter also compares equal to String.Empty in VB, so it is skipped. Example:
        ' an existing filter "A=1" and _sqlFilter "B=2" become "A=1 AND B=2".
        If _sqlFilter <> String.Empty Then
            If cntSearch.FdSQLFilter = String.Empty Then
                cntSearch.FdSQLFilter = _sqlFilter
            Else
                cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        ' Depends on FdTableName being set above, because the table name is part of the
        ' configuration key.
        cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        cntSearch.Visible = True
    End Sub

    Private Sub iButtonSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
        If (_isDbOrologioLocal) Then
            ' A caller-supplied AdDBOrologio is left undisposed, because the caller still owns it.
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If
    End Sub

#End Region ' Evento Load/Closed

#Region "Gestione EditorForm"

    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdInitializeEditorForm
        Dim frmEditor As iButtonEditorForm = CType(cntSearch.FdRecordEditorForm, iButtonEditorForm)
        ' Example: the client area spans screen y 100 to 800 and the editor is 300 high, so the
        ' editor's Top is 500. The panel, docked at the top with its client area starting at y
        ' 100, gets a height of 400.
        Dim rctMainScreen As Rectangle = Me.RectangleToScreen(Me.ClientRectangle)
        'allineamento a sx e bordo sotto dello schermo
        frmEditor.Top = rctMainScreen.Bottom - frmEditor.Height
        frmEditor.Left = rctMainScreen.Left
        frmEditor.AdWidth = rctMainScreen.Width
        pnlMain.Dock = DockStyle.Top
        pnlMain.Height = frmEditor.Top - pnlMain.RectangleToScreen(pnlMain.ClientRectangle).Top

        ' The editor receives this same shared instance, so it starts with an empty iButton table.
        _dbOrologio.IButton.Table.Clear()
        frmEditor.AdDBOrologio = _dbOrologio

    End Sub

    Protected Overridable Sub cntSearch_FdDisposingEditorForm(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdDisposingEditorForm
        ' Restores the full-size layout that was changed when the editor form opened.
        pnlMain.Dock = DockStyle.Fill
    End Sub

#End Region ' Gestione EditorForm

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdCancelRequested
        ' Set before Close so ShowDialog returns Cancel to the caller.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True marks the key as handled, so base dialog processing does not act on it as
        ' well. A disabled flag, any other key, or design mode falls through to the base handler.
        If Not Me.DesignMode Then
            If keyData = Keys.Escape Then
                If cntSearch.FdEnableCancelButtonOnEscape Then
                    cntSearch.FdPerformCancelClick()
                    Return True
                End If
            ElseIf keyData = Keys.Enter Then
                If cntSearch.FdEnableAcceptButtonOnEnter Then
                    cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function


End Class
