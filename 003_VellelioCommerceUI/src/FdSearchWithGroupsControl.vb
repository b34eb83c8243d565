' Pairs a search grid (cntSearch) with an optional group tree (cntGroups), and switches between a
' plain record search and a search limited to a group subtree. The host supplies the database, the
' tables and the names through properties. It supplies the SQL text by handling the
' FdGetComandoSQL_* events, which run synchronously and must set FdComandoSQL_perAnagrafica or
' FdComandoSQL_RicercaPerGruppi before the query runs. OnLoad creates the query object, fills the
' tree, loads the search data and lays out the panels, in that order. Selecting a tree node turns
' that node and all its descendants into an IN filter and makes cntSearch search again.
Imports VellelioCommerce.DB
Imports Vellelio.UI.Common
Imports System.ComponentModel

Partial Public Class FdSearchWithGroupsControl

#Region "Proprietà"

    ''' <summary>
    ''' Selects which SQL command feeds cntSearch and whether the tree panel is shown; the custom
    ''' action button flips between the two values.
    ''' </summary>
    Public Enum TipoRicercaEnum
        Anagrafica
        Gruppi

    End Enum

    ''' <summary>
    ''' Filled by the host inside the FdGetComandoSQL_RicercaPerGruppi handler; an empty value
    ''' triggers the programming-error message before the query runs.
    ''' </summary>
    Private _comandoSQL_RicercaPerGruppi As String
   
    Private _comandoSQL_perAnagrafica As String
    ''' <summary>
    ''' -1 leaves FdQuery with its own timeout; any value of 0 or more is copied onto FdQuery before
    ''' each Execute.
    ''' </summary>
    Private _CommandTimeout As Integer = -1
    Private _db As AdDBVellelioCommerce
    Private _tabellaPerGruppi As DataTable
    ''' <summary>
    ''' Source rows for the group tree; it is copied into cntGroups, and the lookups below expect
    ''' ID, IDPadre, IDRadice and Descrizione columns on that copy.
    ''' </summary>
    Private _tabellaPerTreeView As DataTable
    Private _nomeTabellaRicercaAnagrafica As String = ""

    Private _nomeTabellaRicercaPerGruppi As String = ""

    Private _ownerForm As Form
    Private _treeViewLabel As String = ""
    Private _context As String = ""
    Private _tipoRicerca As TipoRicercaEnum = TipoRicercaEnum.Anagrafica
    ''' <summary>
    ''' Text of the node to select at startup; when empty, the root node identified by
    ''' cntGroups.FdRootNodeID is selected instead.
    ''' </summary>
    Private _gruppoPredefinito As String = ""
    ''' <summary>
    ''' Rebuilt on every node selection and exposed through FdFiltroSuiGruppi, so
    ''' FdSelectedNodeChanged handlers can read it while building their SQL.
    ''' </summary>
    Private _filtroSuiGruppi As String = ""
    Private _filtroSuAnagrafica As String = ""
    ''' <summary>
    ''' Column name placed in front of the IN list built from the selected subtree, for example "col
    ''' IN (5,7,12,9)".
    ''' </summary>
    Private _nomeColonnaNodiID As String = ""
    Private _consentiRicercaPerGruppi As Boolean = True
    ''' <summary>
    ''' Consulted only by FdInizializzazioneSearch: in Anagrafica mode it selects the query-based
    ''' loader instead of ImpostaDatasetRicercaAnagrafica.
    ''' </summary>
    Private caricaDatiAnagraficaDaQuery As Boolean = False
    Private visualizzaBordo As Boolean = False

    ''' <summary>
    ''' Stays -1 until cntGroups reports a selection, so lookups keyed on it find no row before
    ''' then.
    ''' </summary>
    Private _nodoSelezionatoID As Integer = -1

    <Browsable(False)>
    Public Property FdComandoSQL_RicercaPerGruppi() As String
        Get
            Return _comandoSQL_RicercaPerGruppi
        End Get
        Set(ByVal value As String)
            _comandoSQL_RicercaPerGruppi = value
        End Set
    End Property
   

    <Browsable(False)>
    Public Property FdComandoSQL_perAnagrafica() As String
        Get
            Return _comandoSQL_perAnagrafica
        End Get
        Set(ByVal value As String)
            _comandoSQL_perAnagrafica = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only; the value is applied at each query execution, not when it is set.
    ''' </summary>
    <Browsable(False)>
    Public WriteOnly Property FdQueryCommandTimeout() As Integer
        Set(value As Integer)
            _CommandTimeout = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdDB() As AdDBVellelioCommerce
        Get
            Return _db
        End Get
        Set(ByVal value As AdDBVellelioCommerce)
            _db = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdTabellaPerGruppi() As DataTable
        Get
            Return _tabellaPerGruppi
        End Get
        Set(ByVal value As DataTable)
            _tabellaPerGruppi = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdTabellaPerTreeView() As DataTable
        Get
            Return _tabellaPerTreeView
        End Get
        Set(ByVal value As DataTable)
            _tabellaPerTreeView = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdNomeTabellaRicercaAnagrafica() As String
        Get
            Return _nomeTabellaRicercaAnagrafica
        End Get
        Set(ByVal value As String)
            _nomeTabellaRicercaAnagrafica = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdNomeTabellaRicercaPerGruppi() As String
        Get
            Return _nomeTabellaRicercaPerGruppi
        End Get
        Set(ByVal value As String)
            _nomeTabellaRicercaPerGruppi = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdOwnerForm() As Form
        Get
            Return _ownerForm
        End Get
        Set(ByVal value As Form)
            _ownerForm = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdTreeViewLabel() As String
        Get
            Return _treeViewLabel
        End Get
        Set(ByVal value As String)
            _treeViewLabel = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdTipoRicerca() As TipoRicercaEnum
        Get
            Return _tipoRicerca
        End Get
        Set(ByVal value As TipoRicercaEnum)
            _tipoRicerca = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdGruppoPredefinito() As String
        Get
            Return _gruppoPredefinito
        End Get
        Set(ByVal value As String)
            _gruppoPredefinito = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdFiltroSuiGruppi() As String
        Get
            Return _filtroSuiGruppi
        End Get
        Set(ByVal value As String)
            _filtroSuiGruppi = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdFiltroSuAnagrafica() As String
        Get
            Return _filtroSuAnagrafica
        End Get
        Set(ByVal value As String)
            _filtroSuAnagrafica = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdNomeColonnaNodiID() As String
        Get
            Return _nomeColonnaNodiID
        End Get
        Set(ByVal value As String)
            _nomeColonnaNodiID = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdConsentiRicercaPerGruppi() As Boolean
        Get
            Return _consentiRicercaPerGruppi
        End Get
        Set(ByVal value As Boolean)
            _consentiRicercaPerGruppi = value
        End Set
    End Property

    <Browsable(False)>
    Public Property FdCaricaDatiAnagraficaDaQuery() As Boolean
        Get
            Return caricaDatiAnagraficaDaQuery
        End Get
        Set(ByVal value As Boolean)
            caricaDatiAnagraficaDaQuery = value
        End Set
    End Property

    <Browsable(True)>
    <Description("Visualizza un bordo rosso attorno al componente")>
    <DefaultValue(False)>
    <Category("Vellelio")>
    Public Property FdShowEdge() As Boolean
        Get
            Return visualizzaBordo
        End Get
        Set(ByVal value As Boolean)
            visualizzaBordo = value
        End Set
    End Property

    Public ReadOnly Property FdGetSelectedNodeByText() As String
        Get
            ' Empty when no node is selected in the tree.
            If cntGroups.tvwSets.SelectedNode Is Nothing Then Return ""
            Return cntGroups.tvwSets.SelectedNode.Text

        End Get
    End Property

    Public ReadOnly Property FdGetSelectedNodeByID() As Integer
        Get
            Return _nodoSelezionatoID
        End Get

    End Property

    ''' <summary>
    ''' Finds the selected row, follows its IDRadice to the root row and returns the root's
    ''' Descrizione; if either lookup matches no row or more than one, the result is "". Example:
    ''' selected ID 12 with IDRadice 1 returns the Descrizione of row 1.
    ''' </summary>
    Public ReadOnly Property FdGetCurrentRootNodeText() As String
        Get
            Dim rows() As DataRow = cntGroups.FdDataTable.Select("ID = " & _nodoSelezionatoID.ToString)
            If rows.Length = 1 Then
                Dim root() As DataRow = cntGroups.FdDataTable.Select("ID = " & rows(0)("IDRadice").ToString)
                If root.Length = 1 Then
                    Return root(0)("Descrizione").ToString
                End If
            End If
            Return ""
        End Get
    End Property

#End Region 'Proprietà

#Region "Eventi"

    Public Delegate Sub FdCustomActionRequestedEventHandler() 'Intercetta la premuta del pulante Visualizza Gruppi
    ''' <summary>
    ''' In the shown code this event is always raised with 0 as maxRecords.
    ''' </summary>
    Public Delegate Sub FdSelectedNodeChangedEventHandler(maxRecords As Integer)
    ''' <summary>
    ''' Handlers receive the record limit and must store the SQL in FdComandoSQL_RicercaPerGruppi
    ''' before returning.
    ''' </summary>
    Public Delegate Sub FdGetComandoSQL_RicercaPerGruppiEventHandler(maxRecords As Integer)
    Public Delegate Sub FdGetComandoSQL_RicercaAnagraficaEventHandler(maxRecords As Integer)
    Public Delegate Sub FdGetComandoSQL_RicercaAnagraficaConQueryEventHandler(maxRecords As Integer)
    Public Delegate Sub FdQueryExecutedEventHandler()

    Public Event FdCustomActionRequested As FdCustomActionRequestedEventHandler
    Public Event FdSelectedNodeChanged As FdSelectedNodeChangedEventHandler
    Public Event FdGetComandoSQL_RicercaPerGruppi As FdGetComandoSQL_RicercaPerGruppiEventHandler
    Public Event FdGetComandoSQL_RicercaAnagrafica As FdGetComandoSQL_RicercaAnagraficaEventHandler
    Public Event FdGetComandoSQL_RicercaAnagraficaConQuery As FdGetComandoSQL_RicercaAnagraficaConQueryEventHandler
    Public Event FdQueryExecuted As FdQueryExecutedEventHandler


#End Region 'Eventi

#Region "Dichiarazioni"
    ''' <summary>
    ''' Always holds exactly one table after a load, because each loader clears it before adding the
    ''' copied result; FdInizializzazioneSearch reads that table as Tables(0).
    ''' </summary>
    Private _dsQuery As DataSet
    Public FdQuery As Vellelio.Data.FdQuery

#End Region 'Dichiarazioni

#Region "Init"
    Public Sub New()
        Me.InitializeComponent()
        ' The control starts hidden.
        Me.Visible = False

    End Sub


    ''' <summary>
    ''' FdDB must be set before the control loads, because _db.Database is read here; design mode
    ''' skips all data work.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        If Me.DesignMode = False Then

            FdQuery = New Vellelio.Data.FdQuery(_db.Database, 30)
            _dsQuery = New DataSet

            ' The tree is filled only when rows exist, and before the search setup, so that
            ' FdConfiguraLayout can expand the node selected here.
            If _tabellaPerTreeView IsNot Nothing AndAlso _tabellaPerTreeView.Rows.Count > 0 Then
                InizializzazioneTreeView()
            End If

            FdInizializzazioneSearch()
            FdConfiguraLayout()


        End If

    End Sub

    Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
        MyBase.SetBoundsCore(x, y, width, height, specified)

        ' The four edge labels follow FdShowEdge on every bounds change.
        lblRigaOrizzontaleSotto.Visible = Me.visualizzaBordo
        lblRigaOrizzontaleTop.Visible = Me.visualizzaBordo
        lblRigaVerticaleDestra.Visible = Me.visualizzaBordo
        lblRigaVerticaleSinistra.Visible = Me.visualizzaBordo
        ' The central line is drawn only when the splitter is hidden, which FdConfiguraLayout does
        ' in Anagrafica mode.
        If splVerticale.Visible = True Then
            lblLineaVerticaleCentrale.Visible = False
        Else
            lblLineaVerticaleCentrale.Visible = Me.visualizzaBordo
        End If

    End Sub


#End Region 'Init

#Region "CustomFunctions"


    ''' <summary>
    ''' Loads a copy of the tree table into cntGroups and picks the starting node: first the node
    ''' whose text matches FdGruppoPredefinito, otherwise the root node.
    ''' </summary>
    Private Sub InizializzazioneTreeView()
        Dim selectedNode As TreeNode

        If _tabellaPerTreeView.Rows.Count = 0 Then
            MsgBox_Fatto.Error(Me, Shortcut.Traduci("La tabella") & Shortcut.TraApici(_tabellaPerTreeView.TableName, "'", "'", True) & Shortcut.Traduci("utilizzata per disegnare la struttura ad albero dei gruppi è vuota"), False)
        End If

        If _treeViewLabel <> "" Then cntGroups.FdTreeviewLabel = _treeViewLabel

        ' Existing nodes and rows are cleared before the copy is assigned, so a repeated call does
        ' not keep stale entries.
        cntGroups.FdTreeView.Nodes.Clear()
        cntGroups.FdDataTable.Rows.Clear()

        cntGroups.FdDataTable = _tabellaPerTreeView.Copy()

        selectedNode = Nothing

        If _gruppoPredefinito <> "" Then

            selectedNode = cntGroups.FdFindNodeByText(_gruppoPredefinito)

            If selectedNode Is Nothing Then

                MsgBox_Fatto.Information(Parent, Shortcut.Traduci("Nodo") & Shortcut.TraApici(_gruppoPredefinito, "'", "'", True) & Shortcut.Traduci("non trovato"))

            End If

        Else
            If cntGroups.FdDataTable.Rows.Count > 0 Then
                selectedNode = cntGroups.FdFindNodeByID(cntGroups.FdRootNodeID)
            Else
                MsgBox_Fatto.Information(Parent, Shortcut.Traduci("Non esistono nodi per l'insieme (o gruppo) su cui si sta lavorando"))
            End If

        End If

        ' When no node was found this assigns Nothing, which leaves the tree with no selection.
        cntGroups.FdTreeView.SelectedNode = selectedNode

    End Sub


    ''' <summary>
    ''' Public so the host can reload the grid; it is also called from OnLoad and on every mode
    ''' switch.
    ''' </summary>
    Public Sub FdInizializzazioneSearch()
        If String.IsNullOrEmpty(_nomeTabellaRicercaAnagrafica) Then

            MsgBox_Fatto.Error(Me, Shortcut.Traduci("Non è stata indicata al componente") & Shortcut.TraApici("FdSearchWithGroupsControl", "'", "'", True) & Shortcut.Traduci("alcuna tabella per la ricerca anagrafica"), "Errore di programmazione", True)

        End If

        ' cntSearch is visible only after an earlier call, so this saves the layout for the
        ' previous table name before the dataset is replaced.
        If cntSearch.Visible Then
            'Cosi' scrive anche la configurazione che riguarda le colonne della tabella
            Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
            cntSearch.FdResetToNothing()

        End If

        ' The query-based loader applies only in Anagrafica mode with
        ' FdCaricaDatiAnagraficaDaQuery set; every other Gruppi value goes to the group loader.
        If _tipoRicerca = TipoRicercaEnum.Anagrafica AndAlso caricaDatiAnagraficaDaQuery Then
            ImpostaDatasetRicercaAnagraficaConQuery()
        ElseIf _tipoRicerca = TipoRicercaEnum.Anagrafica Then
            ImpostaDatasetRicercaAnagrafica()
        Else
            ImpostaDatasetRicercaPerGruppi()
        End If

        cntSearch.FdDatabase = Nothing
        cntSearch.FdDataset = _dsQuery
        ' Must follow the loaders above, since the table name comes from the table they just
        ' placed in _dsQuery.
        cntSearch.FdTableName = _dsQuery.Tables(0).TableName
        ' The stored configuration is looked up by the new table name and FdContext, so each mode
        ' keeps its own column settings.
        cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Base.ProfonditaDiLetturaXMLEnum.Sistema, True, False)

        'Visualizzazione del pulsante 'Visualizza Gruppi' e 'Visualizza Anagrafica'
        If _consentiRicercaPerGruppi AndAlso (_tabellaPerTreeView IsNot Nothing AndAlso _tabellaPerTreeView.Rows.Count > 0) Then

            cntSearch.FdAllowCustomAction = True

        Else
            cntSearch.FdAllowCustomAction = False

        End If

        If cntSearch.Visible = False Then cntSearch.Visible = True

    End Sub

    ''' <summary>
    ''' Shows or hides the tree panel and splitter for the current mode and sets the toggle caption
    ''' to name the other mode.
    ''' </summary>
    Public Sub FdConfiguraLayout()

        If _tipoRicerca = TipoRicercaEnum.Anagrafica Then
            pnlTreeView.Visible = False
            splVerticale.Visible = False

            cntSearch.FdCustomActionText = "Visualizza per gruppi"

        Else
            pnlTreeView.Visible = True
            splVerticale.Visible = True

            cntSearch.FdCustomActionText = "Visualizza anagrafica"
            ' Group mode expands the selected node, if there is one.
            If cntGroups.FdTreeView.SelectedNode IsNot Nothing Then cntGroups.FdTreeView.SelectedNode.Expand()

        End If
    End Sub

    ''' <summary>
    ''' Raises its event with 999999999 whatever maxRecords holds; unlike the other loaders it does
    ''' not raise FdQueryExecuted or set FdSQLFilter.
    ''' </summary>
    Private Sub ImpostaDatasetRicercaAnagraficaConQuery(Optional ByVal maxRecords As Integer = 999999999)

        RaiseEvent FdGetComandoSQL_RicercaAnagraficaConQuery(999999999)

        If _comandoSQL_perAnagrafica = "" Then MsgBox_Fatto.Error(Me, Shortcut.Traduci("Non è stato generato il comando SQL necessario per riempire il cntSearch"), "Errore di programmazione", False)

        cntSearch.FdQuerySuDatasetInternoEseguita = True
        FdQuery.CommandText = _comandoSQL_perAnagrafica
        If _CommandTimeout > -1 Then
            FdQuery.CommandTimeout = _CommandTimeout
        End If

        FdQuery.Execute()

        _dsQuery.Tables.Clear()
        ' DataTable.Copy gives _dsQuery its own table with the data, independent of FdQuery.Table.
        _dsQuery.Tables.Add(FdQuery.Table.Copy)
        _dsQuery.Tables(0).TableName = _nomeTabellaRicercaAnagrafica

    End Sub

    ''' <summary>
    ''' Also called from FdSearchBegin with the configured MaxRecords, so the host's SQL can cap the
    ''' row count.
    ''' </summary>
    Private Sub ImpostaDatasetRicercaAnagrafica(Optional ByVal maxRecords As Integer = 999999999)

        RaiseEvent FdGetComandoSQL_RicercaAnagrafica(maxRecords)

        If _comandoSQL_perAnagrafica = "" Then MsgBox_Fatto.Error(Me, Shortcut.Traduci("Non è stato generato il comando SQL necessario per riempire il cntSearch"), "Errore di programmazione", True)

        cntSearch.FdQuerySuDatasetInternoEseguita = True
        FdQuery.CommandText = _comandoSQL_perAnagrafica
        If _CommandTimeout > -1 Then
            FdQuery.CommandTimeout = _CommandTimeout
        End If

        FdQuery.Execute()
        ' Raised after Execute and before the copy, so handlers see FdQuery.Table while _dsQuery
        ' still holds the previous result.
        RaiseEvent FdQueryExecuted()

        _dsQuery.Tables.Clear()
        _dsQuery.Tables.Add(FdQuery.Table.Copy)
        _dsQuery.Tables(0).TableName = _nomeTabellaRicercaAnagrafica
        ' The host's record filter is handed to cntSearch after every load in this mode.
        cntSearch.FdSQLFilter = _filtroSuAnagrafica
    End Sub

    Private Sub ImpostaDatasetRicercaPerGruppi(Optional ByVal maxRecords As Integer = 999999999)

        RaiseEvent FdGetComandoSQL_RicercaPerGruppi(maxRecords)

        If _comandoSQL_RicercaPerGruppi = "" Then MsgBox_Fatto.Error(Me, Shortcut.Traduci("Non è stato generato il comando SQL necessario per riempire il cntSearch"), "Errore di programmazione", True)

        cntSearch.FdQuerySuDatasetInternoEseguita = True
        FdQuery.CommandText = _comandoSQL_RicercaPerGruppi
        If _CommandTimeout > -1 Then
            FdQuery.CommandTimeout = _CommandTimeout
        End If

        FdQuery.Execute()
        RaiseEvent FdQueryExecuted()

        _dsQuery.Tables.Clear()
        _dsQuery.Tables.Add(FdQuery.Table.Copy)
        ' The table takes the tree table's name, so group mode needs FdTabellaPerTreeView set, and
        ' its saved configuration is keyed by that name.
        _dsQuery.Tables(0).TableName = _tabellaPerTreeView.TableName

    End Sub


#End Region 'CustomFunctions

#Region "Eventi"

    ''' <summary>
    ''' In Anagrafica mode this path always uses ImpostaDatasetRicercaAnagrafica, whatever
    ''' FdCaricaDatiAnagraficaDaQuery holds.
    ''' </summary>
    Private Sub cntSearch_FdSearchBegin(sender As Object, e As EventArgs) Handles cntSearch.FdSearchBegin
        If _tipoRicerca = TipoRicercaEnum.Anagrafica Then
            ImpostaDatasetRicercaAnagrafica(cntSearch.FdConfiguration.MaxRecords)
        Else
            ImpostaDatasetRicercaPerGruppi(cntSearch.FdConfiguration.MaxRecords)

        End If
    End Sub

    ''' <summary>
    ''' Flips the mode, reloads the data and layout for the new mode, and only then notifies the
    ''' host, so handlers see the new state.
    ''' </summary>
    Private Sub cntSearch_FdCustomActionRequested(sender As Object, e As EventArgs) Handles cntSearch.FdCustomActionRequested


        'Cambio il tipo di ricerca
        If _tipoRicerca = TipoRicercaEnum.Anagrafica Then
            _tipoRicerca = TipoRicercaEnum.Gruppi
        ElseIf _tipoRicerca = TipoRicercaEnum.Gruppi Then
            _tipoRicerca = TipoRicercaEnum.Anagrafica
        Else
            MsgBox_Fatto.Error(Me, Shortcut.Traduci("Il tipo di ricerca") & Shortcut.TraApici(_tipoRicerca.ToString, "'", "'", True) & Shortcut.Traduci("non è previsto"), "Errore di programmazione", False)

        End If

        'Ritorno il datasource su cui lavorare, in base al _tipoRicerca
        FdInizializzazioneSearch()

        'Layout della form
        FdConfiguraLayout()

        RaiseEvent FdCustomActionRequested()

    End Sub

    ''' <summary>
    ''' Root ID 0 stores a filter no row satisfies; any other ID collects that node and every
    ''' descendant, stores the IN filter, lets the host rebuild its SQL, then searches.
    ''' </summary>
    Private Sub cntGroups_FdElementSelected(ByVal sender As System.Object, ByVal e As Vellelio.UI.FdTreeEditorEventArgs) Handles cntGroups.FdElementSelected
        _nodoSelezionatoID = e.Row.ID

        If e.Row.ID = 0 Then
            _filtroSuiGruppi = " 1 = 2"
            RaiseEvent FdSelectedNodeChanged(0)

            cntSearch.FdPerformSearch(False, False)


        Else
            Dim rows() As DataRow
            Dim i As Integer
            Dim q As String

            ' Matches the rows whose ID equals the selected one, so q normally starts with that
            ' single ID.
            rows = cntGroups.FdDataTable.Select("ID = " & Shortcut.TraApici(e.Row.ID.ToString, "'", "'", True))
            q = ""

            For i = 0 To rows.Length - 1

                If q.Length > 0 Then q += ","
                q += CStr(CInt(rows(i)("ID")))
                ' Example: node 5 with children 7 and 9, where 7 has child 12, gives q =
                ' "5,7,12,9", depth first.
                CercaNodiFigli(CInt(rows(i)("ID")), q)


            Next

            _filtroSuiGruppi = _nomeColonnaNodiID & " IN (" & q & ")"
            RaiseEvent FdSelectedNodeChanged(0)

            cntSearch.FdPerformSearch(False, False)

        End If
    End Sub

    ''' <summary>
    ''' Appends every descendant of nodoPadre to the ByRef string by recursing on IDPadre; a node
    ''' without children adds nothing.
    ''' </summary>
    Private Sub CercaNodiFigli(nodoPadre As Integer, ByRef famigliaNodiTemp As String)
        Dim rows() As DataRow
        Dim i As Integer

        rows = cntGroups.FdDataTable.Select("IDPadre = " & nodoPadre)

        For i = 0 To rows.Length - 1
            famigliaNodiTemp += "," & CInt(rows(i)("ID"))
            CercaNodiFigli(CInt(rows(i)("ID")), famigliaNodiTemp)

        Next

    End Sub


    Private Sub cntSearch_FdCancelRequested(sender As Object, e As EventArgs) Handles cntSearch.FdCancelRequested
        ' Needs FdOwnerForm to be set, since cancel closes that form.
        Me._ownerForm.Close()
    End Sub

    ''' <summary>
    ''' Saves the grid configuration under the current table name and FdContext, only when an owner
    ''' form is set and outside design mode.
    ''' </summary>
    Private Sub FdDisposing()
        'Identifica se il controllo non è compreso all'interno di una FdEditorBaseForm, in tal caso l'istruzione IF non viene considerata, in quanto gestita dalla form padre
        If _ownerForm IsNot Nothing Then
            If Not Me.DesignMode Then
                Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
            End If
        End If
    End Sub


#End Region 'Eventi


End Class
