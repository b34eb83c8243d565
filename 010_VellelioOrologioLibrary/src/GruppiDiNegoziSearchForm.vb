''' <summary>
''' Hosts a search control, cntSearch, over the shop-groups view and opens GruppiDiNegoziEditorForm
''' for the chosen record. On load it gets a data object: the one set through AdDBOrologio, or else
''' a new one built from the connection string of AdDatabase or of the global application database.
''' It then sets the control's dataset, table names, editor type, SQL filter and saved layout, so
''' the properties must be set before the form loads. On close it saves the layout under the same
''' table name and context, and it disposes the data object only if it created that object itself.
''' </summary>
Public Class GruppiDiNegoziSearchForm

#Region "Funzionalità Managed"

#Region "Proprietà Ad -ApplicationDeveloper- già Ricercate"

#Region "Proprietà Ad -ApplicationDeveloper- Specifiche"


    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            ' AdDatabase stores nothing of its own; it reads and writes cntSearch.FdDatabase,
            ' which Load later replaces with _dbOrologio.Database.
            Return cntSearch.FdDatabase
        End Get
        Set(ByVal value As Vellelio.Data.FdDatabase)
            cntSearch.FdDatabase = value
        End Set
    End Property

    ''' <summary>
    ''' Key used both to read the saved search configuration on load and to write it back on close;
    ''' the default is "Ricerca".
    ''' </summary>
    Private _context As String = "Ricerca"
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal value As OrologioFULL.DB.AdDBOrologioFULL)
            _dbOrologio = value
        End Set
    End Property


    Private _sqlFilter As String
    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property
#End Region

#End Region

#End Region

    ''' <summary>
    ''' Set only when Load creates _dbOrologio, so Closed disposes an object this form owns and
    ''' leaves one supplied by the caller untouched.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    Private Sub GruppiDiNegoziSearchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Creo il DB Orologio solo se mi è stato lasciato a nothing
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL()
            If (Not (Me.AdDatabase Is Nothing)) Then
                _dbOrologio.InitializeWithConnectionString(Me.AdDatabase.ConnectionString)
            ElseIf Globale.ApplicationDatabase IsNot Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                ' Reached when no data object was supplied and neither AdDatabase nor the global
                ' database is set, so the form cannot load.
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            _isDbOrologioLocal = True
        End If
        cntSearch.FdDatabase = _dbOrologio.Database

        Dim ds As New OrologioFULL.DB.FdDataset
        cntSearch.FdDataset = ds
        cntSearch.FdTableName = _dbOrologio.vwGruppiDiNegozi.Table.TableName
        cntSearch.FdTableName_Visualization = _dbOrologio.vwGruppiDiNegozi.Table.TableName
        cntSearch.FdRecordEditorFormFullTypeName = GetType(GruppiDiNegoziEditorForm).FullName

        'SqlFilter
        If (_sqlFilter <> String.Empty) Then
            If cntSearch.FdSQLFilter = String.Empty Then
                cntSearch.FdSQLFilter = _sqlFilter
            Else
                ' Joins the caller's filter to the control's existing one, e.g. "A=1" and "B=2"
                ' become "A=1 AND B=2".
                cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        ' Keyed by table name and context; Closed writes with the same keys, so both must stay
        ' unchanged while the form is open.
        cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        cntSearch.Visible = True
    End Sub

    Private Sub GruppiDiNegoziSearchForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
        If _isDbOrologioLocal = True Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If
    End Sub


    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdInitializeEditorForm
        ' Posiziona l'editor form nella parte inferiore all'interno del form grafico

        Dim recordEditorForm As GruppiDiNegoziEditorForm = CType(cntSearch.FdRecordEditorForm, GruppiDiNegoziEditorForm)
        ' Places the editor at the bottom of this form's client area in screen coordinates and
        ' makes it full width. For example, a client bottom of 800 and an editor height of 200
        ' give a top of 600. If pnlMain's client top is 100 on screen, the panel height becomes
        ' 500.
        Dim rectClient As Rectangle = RectangleToScreen(ClientRectangle)
        recordEditorForm.Top = rectClient.Bottom - recordEditorForm.Height
        recordEditorForm.Left = rectClient.Left
        recordEditorForm.AdWidth = rectClient.Width

        pnlMain.Dock = DockStyle.Top
        pnlMain.Height = recordEditorForm.Top - pnlMain.RectangleToScreen(pnlMain.ClientRectangle).Top

        ' Empties the editable table before handing the shared data object to the editor, so no
        ' rows are left from an earlier edit.
        _dbOrologio.GruppiDiNegozi.Table.Clear()
        recordEditorForm.AdDBOrologio = _dbOrologio
    End Sub

    Protected Overridable Sub cntSearch_FdDisposingEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdDisposingEditorForm
        ' Ripristina il form come prima
        pnlMain.Dock = DockStyle.Fill
    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        ' The result is set before Close so that the caller's ShowDialog returns Cancel.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape and Enter trigger the control's cancel and confirm only when it allows them;
        ' other keys, and all keys at design time, get the default handling.
        If DesignMode = False Then
            If keyData = Keys.Escape Then
                If cntSearch.FdEnableCancelButtonOnEscape = True Then
                    cntSearch.FdPerformCancelClick()
                    Return True
                End If
            ElseIf keyData = Keys.Enter AndAlso keyData <> (Keys.Control Or Keys.Enter) Then
                If cntSearch.FdEnableAcceptButtonOnEnter = True Then
                    cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
