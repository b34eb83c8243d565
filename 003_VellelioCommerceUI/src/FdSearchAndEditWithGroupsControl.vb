' Combines a search-and-edit control (cntSearch) with a group tree (cntGroups), and switches
' between a list-only mode and a group mode that shows the tree. Most host-set properties are only
' stored, and are applied when the control first loads. On load the tree table is copied into
' cntGroups, and cntSearch gets its table names and stored configuration. Selecting a tree node
' gathers that node's ID and every descendant ID into a comma-separated string, sets a refresh
' flag and starts a search. At search start the flag raises FdGroupFilterCreating so the host can
' set FdSqlFilter, which is then handed to cntSearch.
Imports Vellelio.Data
Imports Vellelio.UI.Common.Base
Imports System.Windows.Forms

Public Class FdSearchAndEditWithGroupsControl
  Inherits System.Windows.Forms.UserControl

  Private _db As FdDatabase
  Private _dst As DataSet

  Private _workingTableName As String
  Private _dst_visualization As DataSet
  Private _visualizationTableName As String

  Private _sqlFilter As String

  Private _recordEditorFormFullTypeName As String

  Private _treeViewTableName As String

  Private _ownerForm As Form

  Private _treeViewLabel As String
  Private _context As String

  Public Enum TipoRicercaEnum
    Anagrafica = 0
    Gruppi = 1
  End Enum

  Dim _tipoRicerca As TipoRicercaEnum = TipoRicercaEnum.Anagrafica

  Private _gruppoPredefinito As String

  Dim visualizzaBordo As Boolean = False

#Region " Properties "

  ''' <summary>
  ''' Forwarded to cntSearch at once, unlike most properties below, which are only stored until
  ''' load.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Property FdDatabase() As FdDatabase
    Get
      Return _db
    End Get
    Set(ByVal Value As FdDatabase)
      _db = Value
      cntSearch.FdDatabase = _db
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdDataset() As DataSet
    Get
      Return _dst
    End Get
    Set(ByVal Value As DataSet)
      _dst = Value
      cntSearch.FdDataset = _dst
    End Set
  End Property

  ''' <summary>
  ''' Read only in InitializeSearch, so a change after load takes effect only after FdResetToNothing
  ''' and the next reload.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Property FdWorkingTableName() As String
    Get
      Return _workingTableName
    End Get
    Set(ByVal Value As String)
      _workingTableName = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdDataset_Visualization() As DataSet
    Get
      Return _dst_visualization
    End Get
    Set(ByVal Value As DataSet)
      _dst_visualization = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdVisualizationTableName() As String
    Get
      Return _visualizationTableName
    End Get
    Set(ByVal Value As String)
      _visualizationTableName = Value
    End Set
  End Property

  ''' <summary>
  ''' FdConfiguraLayout clears this to empty, and FdSearchBegin copies it to cntSearch on every
  ''' search, so a handler of FdGroupFilterCreating is the place to set it.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Property FdSqlFilter() As String
    Get
      Return _sqlFilter
    End Get
    Set(ByVal Value As String)
      _sqlFilter = Value
    End Set
  End Property

  Public Property FdRecordEditorFormFullTypeName() As String
    Get
      Return _recordEditorFormFullTypeName
    End Get
    Set(ByVal Value As String)
      _recordEditorFormFullTypeName = Value
    End Set
  End Property

  ''' <summary>
  ''' Must name a table present in FdDataset; InizializzazioneTreeView indexes FdDataset.Tables with
  ''' it directly.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Property FdTreeViewTableName() As String
    Get
      Return _treeViewTableName
    End Get
    Set(ByVal Value As String)
      _treeViewTableName = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdOwnerForm() As Form
    Get
      Return _ownerForm
    End Get
    Set(ByVal Value As Form)
      _ownerForm = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdTreeViewLabel() As String
    Get
      Return _treeViewLabel
    End Get
    Set(ByVal Value As String)
      _treeViewLabel = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdContext() As String
    Get
      Return _context
    End Get
    Set(ByVal Value As String)
      _context = Value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public Property FdTipoRicerca() As TipoRicercaEnum
    Get
      Return _tipoRicerca
    End Get
    Set(ByVal Value As TipoRicercaEnum)
      _tipoRicerca = Value
    End Set
  End Property

  ''' <summary>
  ''' Node text selected when the tree is shown; if empty, the root node is selected instead.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Property FdGruppoPredefinito() As String
    Get
      Return _gruppoPredefinito
    End Get
    Set(ByVal Value As String)
      _gruppoPredefinito = Value
    End Set
  End Property

  ''' <summary>
  ''' Read only in SetBoundsCore, so a new value shows only at the next size or position change.
  ''' </summary>
  <System.ComponentModel.Category("Vellelio")> _
  <System.ComponentModel.Browsable(True)> _
  <System.ComponentModel.Description("Visualizza un bordo rosso attorno al componente")> _
  <System.ComponentModel.DefaultValue(False)> _
  Public Property FdShowEdge() As Boolean
    Get
      Return visualizzaBordo
    End Get
    Set(ByVal value As Boolean)
      visualizzaBordo = value
    End Set
  End Property

  Public ReadOnly Property FdGetCurrentNodeText() As String
    Get
      If cntGroups.tvwSets.SelectedNode Is Nothing Then Return ""
      Return cntGroups.tvwSets.SelectedNode.Text
    End Get
  End Property

  ''' <summary>
  ''' Stays -1 until a node is selected, so the root-text lookup finds no row and returns an empty
  ''' string.
  ''' </summary>
  Private _nodoSelezionatoID As Integer = -1
  Public ReadOnly Property FdGetCurrentNodeID() As Integer
    Get
      Return _nodoSelezionatoID
    End Get
  End Property

  ''' <summary>
  ''' Comma-separated ID of the selected node followed by its descendants, depth-first; empty in
  ''' list mode or when node ID 0 is selected.
  ''' </summary>
  Private _famigliaNodiSelezionati As String
  Public ReadOnly Property FdGetSelectedNodesJoinedInString() As String
    Get
      Return _famigliaNodiSelezionati
    End Get
  End Property

  ''' <summary>
  ''' Finds the selected row, then the row whose ID equals its IDRadice, and returns that row's
  ''' Descrizione; either lookup must match exactly one row, otherwise the result is empty.
  ''' </summary>
  Public ReadOnly Property FdGetCurrentRootNodeText() As String
    Get
      Dim dr_figlio As DataRow()
      dr_figlio = cntGroups.FdDataTable.Select("ID = " & _nodoSelezionatoID.ToString)
      Dim dr_padre As DataRow()
      If dr_figlio.Length = 1 Then
        dr_padre = cntGroups.FdDataTable.Select("ID = " & dr_figlio(0).Item("IDRadice").ToString)
        If dr_padre.Length = 1 Then
          Return dr_padre(0).Item("Descrizione").ToString
        End If
      End If
      Return ""
    End Get
  End Property

#End Region

#Region " Costruttore "

  Public Sub New()
    InitializeComponent()
    ' A UserControl raises Load before it is first shown, so starting hidden lets the host set
    ' properties before OnLoad runs.
    Me.Visible = False
  End Sub

#End Region

#Region " Initialization "

  ''' <summary>
  ''' _loaded makes FdPerformLoad run once; _forceLoadAfterReset lets the next show after
  ''' FdResetToNothing run it again.
  ''' </summary>
  Dim _loaded As Boolean = False
  Dim _forceLoadAfterReset As Boolean = False
  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)
    FdPerformLoad()
  End Sub

  Private Sub FdPerformLoad()
    If Not Me.DesignMode Then
      If Not _loaded Then
        ' If the tree cannot be built, cntSearch is set up without the custom action, so the user
        ' cannot switch to group mode.
        If InizializzazioneTreeView() Then
          InitializeSearch(True)
        Else
          InitializeSearch(False)
        End If
        FdConfiguraLayout()
        _loaded = True
      End If
    End If
  End Sub

  ''' <summary>
  ''' Order matters: the mode and filter are reset before hiding, settings are written while
  ''' cntSearch still holds them, and tree selections are ignored until the control is shown and
  ''' reloaded.
  ''' </summary>
  Public Sub FdResetToNothing()
    FdTipoRicerca = TipoRicercaEnum.Anagrafica
    Me.FdConfiguraLayout()
    Me.Visible = False
    FdDispose()
    Me._allowElementSelection = False
    Me.cntSearch.FdResetToNothing()
    Me._forceLoadAfterReset = True
  End Sub

#End Region

#Region " Disposing "

  Private Sub FdDispose()
    If Not Me.DesignMode Then
      WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
    End If
  End Sub

#End Region

#Region " Search inizialization "

  Private Sub InitializeSearch(ByVal showCustomAction As Boolean)
    ' FdTableName is set first because the configuration read below is looked up by
    ' cntSearch.FdTableName.
    cntSearch.FdTableName = _workingTableName
    cntSearch.FdAllowCustomAction = showCustomAction

    ' A visualization dataset is passed only when a visualization table name is set, and only if
    ' it is not Nothing.
    If _visualizationTableName <> "" Then
      If Not _dst_visualization Is Nothing Then
        cntSearch.FdDataset_Visualization = _dst_visualization
      End If
      cntSearch.FdTableName_Visualization = _visualizationTableName
    End If

    cntSearch.FdRecordEditorFormFullTypeName = _recordEditorFormFullTypeName

    cntSearch.FdConfiguration = (ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False))
    cntSearch.Visible = True

  End Sub

#End Region

#Region " OnHandleDestroyed "

  Protected Overrides Sub OnHandleDestroyed(ByVal e As System.EventArgs)
    FdDispose()
    MyBase.OnHandleDestroyed(e)
  End Sub

#End Region

#Region " SetBoundCore "

  Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
    MyBase.SetBoundsCore(x, y, width, height, specified)
    ' Border labels follow FdShowEdge; the centre line is hidden in group mode, where the splitter
    ' stands in its place.
    lblRigaOrizzontaleSotto.Visible = visualizzaBordo
    lblRigaOrizzontaleTop.Visible = visualizzaBordo
    lblRigaVerticaleDestra.Visible = visualizzaBordo
    lblRigaVerticaleSinistra.Visible = visualizzaBordo

    If splVerticale.Visible Then
      lblLineaVerticaleCentrale.Visible = False
    Else
      lblLineaVerticaleCentrale.Visible = visualizzaBordo
    End If
  End Sub

#End Region

#Region " InizializzazioneTreeView "
  ''' <summary>
  ''' Makes the next search raise FdGroupFilterCreating again.
  ''' </summary>
  Friend Sub FdForceRefreshGroupFilter()
    _refreshGroupFilter = True
  End Sub

  Private Function InizializzazioneTreeView() As Boolean
    ' In Visual Basic a Nothing string also equals "", so an unset name takes this branch too.
    If _treeViewTableName = "" Then
      MsgBox_Fatto.Error(Me, Shortcut.Traduci("Non è stato impostato il nome della tabella utilizzata per disegnare la struttura ad albero dei gruppi"), False)
      Return False
    End If

    ' Rows are loaded from the database only when the table is empty; if Load returns 0, the tree
    ' is not built.
    If _dst.Tables(_treeViewTableName).Rows.Count = 0 Then
      If _db.Load(_dst.Tables(_treeViewTableName)) = 0 Then
        Return False
      End If
    End If

    If Not _treeViewLabel = "" Then
      cntGroups.FdTreeviewLabel = _treeViewLabel
    End If

    cntGroups.FdTreeView.Nodes.Clear()
    cntGroups.FdDataTable.Rows.Clear()
    ' cntGroups receives a copy, so changes in the tree do not touch the table in FdDataset.
    cntGroups.FdDataTable = _dst.Tables(_treeViewTableName).Copy

    SelectDefaultNodeOnVisualize()

    Return True

  End Function

  Private Sub SelectDefaultNodeOnVisualize()
    Dim nodoPredefinito As System.Windows.Forms.TreeNode = Nothing

    ' A default group whose text is not found leaves the tree with no selection, after a message.
    If Not _gruppoPredefinito = "" Then
      nodoPredefinito = cntGroups.FdFindNodeByText(_gruppoPredefinito)
      If nodoPredefinito Is Nothing Then
        MsgBox_Fatto.Information(Me.Parent, Shortcut.Traduci("Nodo") & Shortcut.TraApici(_gruppoPredefinito, "'", "'", True) & Shortcut.Traduci("non trovato"))
      End If
    Else
      If cntGroups.FdDataTable.Rows.Count > 0 Then
        nodoPredefinito = cntGroups.FdFindNodeByID(cntGroups.FdRootNodeID)
      Else
        MsgBox_Fatto.Information(Me.Parent, Shortcut.Traduci("Non esistono nodi per l'insieme (o gruppo) su cui si sta lavorando"))
      End If
    End If

    cntGroups.FdTreeView.SelectedNode = nodoPredefinito

  End Sub

#End Region

#Region " ConfiguraLayout "

  ''' <summary>
  ''' Clears the group filter, the node list and the refresh flag, so the next search after a mode
  ''' switch runs without a group filter until a node is selected.
  ''' </summary>
  Public Sub FdConfiguraLayout()

    _sqlFilter = ""
    _famigliaNodiSelezionati = ""

    _refreshGroupFilter = False

    If _tipoRicerca = TipoRicercaEnum.Anagrafica Then
      pnlTreeView.Visible = False
      splVerticale.Visible = False
      ' The button text names the mode the custom action will switch to, not the current one.
      cntSearch.FdCustomActionText = "Visualizza per gruppi"
    Else
      pnlTreeView.Visible = True
      splVerticale.Visible = True
      SelectDefaultNodeOnVisualize()
      cntSearch.FdCustomActionText = "Visualizza anagrafica"
    End If

  End Sub

#End Region

#Region " cntSearch_FdCustomActionRequested "

  ''' <summary>
  ''' Toggles between the two modes; any other value is only reported, and the layout is reapplied
  ''' in every case.
  ''' </summary>
  Private Sub cntSearch_FdCustomActionRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCustomActionRequested
    If _tipoRicerca = TipoRicercaEnum.Anagrafica Then
      _tipoRicerca = TipoRicercaEnum.Gruppi
    ElseIf _tipoRicerca = TipoRicercaEnum.Gruppi Then
      _tipoRicerca = TipoRicercaEnum.Anagrafica
    Else
      MsgBox_Fatto.Error(Me, Shortcut.Traduci("Il tipo di ricerca") & Shortcut.TraApici(_tipoRicerca.ToString, "'", "'", True) & Shortcut.Traduci("non è previsto"), "Errore di programmazione", False)
    End If

    FdConfiguraLayout()

  End Sub

#End Region

#Region " cntGroups_FdElementSelected "
  Dim _allowElementSelection As Boolean = True
  Private Sub cntGroups_FdElementSelected(ByVal sender As System.Object, ByVal e As Vellelio.UI.FdTreeEditorEventArgs) Handles cntGroups.FdElementSelected

    If _allowElementSelection = False Then
      Exit Sub
    End If

    _nodoSelezionatoID = e.Row.ID

    _famigliaNodiSelezionati = ""

    ' Example: node 3 with children 5 and 7, where 5 has child 9, gives "3,5,9,7". The ID is
    ' compared as a quoted literal.
    If Not e.Row.ID = 0 Then
      Dim drs_selezionata As DataRow() = cntGroups.FdDataTable.Select("ID = " & Shortcut.TraApici(e.Row.ID.ToString, "'", "'", True))

      For i As Integer = 0 To drs_selezionata.Length - 1

        If _famigliaNodiSelezionati.Length > 0 Then
          _famigliaNodiSelezionati = _famigliaNodiSelezionati & ","
        End If
        _famigliaNodiSelezionati = _famigliaNodiSelezionati & CInt(drs_selezionata(i).Item("ID"))

        CercaNodiFigli(CInt(drs_selezionata(i).Item("ID")), _famigliaNodiSelezionati)

      Next

    End If

    ' The flag makes the search below raise FdGroupFilterCreating, so the host can rebuild
    ' FdSqlFilter from the new node list.
    _refreshGroupFilter = True
    cntSearch.FdPerformSearch(False, False)

  End Sub

#End Region

#Region " CercaNodiFigli "

  ''' <summary>
  ''' Appends each child of nodoPadre to the ByRef string and recurses into it, so descendants
  ''' follow their parent depth-first. It expects IDPadre links without cycles.
  ''' </summary>
  Private Sub CercaNodiFigli(ByVal nodoPadre As Integer, ByRef famigliaNodiTemp As String)

    Dim drs_figli As DataRow() = cntGroups.FdDataTable.Select("IDPadre = " & nodoPadre)

    For i As Integer = 0 To drs_figli.Length - 1
      famigliaNodiTemp = famigliaNodiTemp & "," & CInt(drs_figli(i).Item("ID"))
      CercaNodiFigli(CInt(drs_figli(i).Item("ID")), famigliaNodiTemp)
    Next

  End Sub

#End Region

#Region " cntSearch_FdCancelRequested "

  ''' <summary>
  ''' Requires FdOwnerForm to be set; the whole owner form is closed.
  ''' </summary>
  Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
    _ownerForm.Close()
  End Sub

#End Region

#Region " FdDisposing "

  Private Sub FdDisposing()
    If Not _ownerForm Is Nothing Then
      If Not Me.DesignMode Then
        WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
      End If
    End If
  End Sub

#End Region

#Region " Events "
  Public Event FdGroupFilterCreating(ByVal sender As Object, ByVal e As EventArgs)

  Dim _refreshGroupFilter As Boolean = False

  Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdSearchBegin
    ' The event is raised only when the flag is set and the flag is then cleared, so later
    ' searches reuse the existing _sqlFilter.
    If _refreshGroupFilter Then
      RaiseEvent FdGroupFilterCreating(Me, e)
      _refreshGroupFilter = False
    End If

    cntSearch.FdSQLFilter = _sqlFilter
  End Sub

  ''' <summary>
  ''' Creating or duplicating a record forces the group filter to be rebuilt at the next search.
  ''' </summary>
  Private Sub cntSearch_FdCreateBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdCreateBefore
    _refreshGroupFilter = True
  End Sub

  Private Sub cntSearch_FdDuplicateBefore(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearch.FdDuplicateBefore
    _refreshGroupFilter = True
  End Sub
#End Region

  Private Sub FdSearchAndEditWithGroupsControl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
    ' Reloads only after FdResetToNothing; selection is re-enabled after the reload so the default
    ' node chosen during it does not start a search.
    If Me.Visible Then
      If _forceLoadAfterReset Then
        _loaded = False
        FdPerformLoad()
        _forceLoadAfterReset = False
        _allowElementSelection = True
      End If
    End If
  End Sub
End Class
