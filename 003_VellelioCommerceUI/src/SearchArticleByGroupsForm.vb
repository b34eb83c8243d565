' Lets the user pick an article by selecting a group in a tree and then double-clicking one of
' that group's articles. The caller must set the dataset, database, table names and column names
' before showing the form. OnLoad warns about missing settings, then the Load handler fills and
' binds the groups, reads a search configuration and hooks tree selection to a new article search.
' Each search is filtered in FdSearchBegin by the selected group ID plus the optional extra
' filter. A double-click stores article and producer and returns OK, while Escape or cancel just
' closes the form.
Option Strict On
Option Explicit On 


Imports Vellelio.FrameworkBase.Utility.Debug
Imports Vellelio.Commerce.UI.ArticoliForm
Imports Vellelio.UI.Common

<System.ComponentModel.ToolboxItem(False)> _
Public Class SearchArticleByGroupsForm

    ''' <summary>
    ''' Read in the Load handler and replaced by a new empty configuration when none is read, so the
    ''' article list never receives Nothing; cleared on close.
    ''' </summary>
    Private _cfg As Vellelio.UI.FdSearchConfiguration
    ''' <summary>
    ''' Set only by a row double-click, so both return values stay Nothing when the form is closed
    ''' by Escape or cancel.
    ''' </summary>
    Private _returnArticle As String
    Private _returnProducer As String

    Private _database As Vellelio.Data.FdDatabase
    Private _dataset As System.Data.DataSet
    ''' <summary>
    ''' Defaults to True, so the groups table is loaded from the database on Load unless the caller
    ''' turns this off.
    ''' </summary>
    Private _fillGroupsTable As Boolean = True
    Private _articlesInGroupTableName As String
    Private _groupsTableName As String
    Private _IDColumnName As String
    Private _produttoreColumnName As String
    Private _articoloColumnName As String
    ''' <summary>
    ''' Extra condition appended with AND to the group filter on every search; an empty value adds
    ''' nothing.
    ''' </summary>
    Private _filter As String
    Private _context As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Proprietà"
    Public ReadOnly Property AdReturnArticle() As String
        Get
            Return _returnArticle
        End Get
    End Property

    Public ReadOnly Property AdReturnProducer() As String
        Get
            Return _returnProducer
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal value As Vellelio.Data.FdDatabase)
            _database = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property AdDataset() As System.Data.DataSet
        Get
            Return _dataset
        End Get
        Set(ByVal value As System.Data.DataSet)
            _dataset = value
        End Set
    End Property


    Public Property AdFillGroupsTable() As Boolean
        Get
            Return _fillGroupsTable
        End Get
        Set(ByVal value As Boolean)
            _fillGroupsTable = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdArticlesInGroupTableName() As String
        Get
            Return _articlesInGroupTableName
        End Get
        Set(ByVal value As String)
            _articlesInGroupTableName = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property AdGroupsTableName() As String
        Get
            Return _groupsTableName
        End Get
        Set(ByVal value As String)
            _groupsTableName = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property AdIDColumnName() As String
        Get
            Return _IDColumnName
        End Get
        Set(ByVal value As String)
            _IDColumnName = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property AdProduttoreColumnName() As String
        Get
            Return _produttoreColumnName
        End Get
        Set(ByVal value As String)
            _produttoreColumnName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdArticoloColumnName() As String
        Get
            Return _articoloColumnName
        End Get
        Set(ByVal value As String)
            _articoloColumnName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdFilter() As String
        Get
            Return _filter
        End Get
        Set(ByVal value As String)
            _filter = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Must run after _cfg is assigned, because the configuration is passed to the article list
    ''' here; the Load handler calls it last.
    ''' </summary>
    Private Sub AdInitializeListview()
        cntArticles.FdDataset = _dataset
        cntArticles.FdTableName = _articlesInGroupTableName
        cntArticles.FdDatabase = _database
        cntArticles.FdConfiguration = _cfg
        cntArticles.Visible = True
    End Sub


    Private Sub AdvwArticoli_ArticoliInsiemiStruttureForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            If _fillGroupsTable Then
                ' The groups table is filled before it is bound to the tree below, so the tree
                ' shows the loaded rows.
                _database.Load(_dataset.Tables(AdGroupsTableName))
            End If
            cntGroups.FdDataTable = _dataset.Tables(_groupsTableName)
            _cfg = ReadFromDocumentsAndSettings(_articlesInGroupTableName, _context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            If _cfg Is Nothing Then
                _cfg = New Vellelio.UI.FdSearchConfiguration
            End If
            ' Attached by hand rather than with Handles, and detached in the Closed handler to
            ' match.
            AddHandler cntGroups.FdTreeView.AfterSelect, AddressOf cntGroups_TreeView_AfterSelect

            AdInitializeListview()

        End If
    End Sub


    Private Sub GruppiArticoliSearchForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not Me.DesignMode Then

            _cfg = Nothing
            _database = Nothing
            _dataset = Nothing

            ' Detaches the AfterSelect handler added in the Load handler.
            RemoveHandler cntGroups.FdTreeView.AfterSelect, AddressOf cntGroups_TreeView_AfterSelect

        End If
    End Sub

    ''' <summary>
    ''' Every new group selection refreshes the list configuration and reruns the search; the group
    ''' filter comes from the FdSearchBegin handler below.
    ''' </summary>
    Private Sub cntGroups_TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        cntArticles.FdUpdateConfiguration()
        cntArticles.FdPerformSearch(False, False)
    End Sub

    Private Sub cntArticles_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntArticles.FdRowDoubleClick
        ' Both values are read from the double-clicked row through the configured column names,
        ' which must exist in the article table.
        _returnArticle = CType(e.Row(_articoloColumnName), String)
        _returnProducer = CType(e.Row(_produttoreColumnName), String)
        ' Setting DialogResult on a modal form closes it, after which the caller reads
        ' AdReturnArticle and AdReturnProducer.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    ''' <summary>
    ''' Runs before MyBase.OnLoad, which raises Load, so these warnings appear before the Load
    ''' handler uses the settings; no check returns early.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Not Me.DesignMode Then

            If _dataset Is Nothing Then
                MsgBox_Fatto.Error(Me, Shortcut.Traduci("Attenzione!") & " " & _
                                                Shortcut.Traduci("Non è stato impostato il dataset per la lettura dei dati (AdDataset) per la form") & Shortcut.TraApici(Me.Name, "'", "'", True), True)
            End If
            If _database Is Nothing Then
                MsgBox_Fatto.Error(Me, Shortcut.Traduci("Attenzione!") & " " & _
                                               Shortcut.Traduci("Non è stato impostato il database per la lettura dei dati (AdDataBase) per la form") & Shortcut.TraApici(Me.Name, "'", "'", True), True)
            End If
            ' In Visual Basic, comparing Nothing with String.Empty using = is True, so a table
            ' name that was never set is reported as well.
            If _groupsTableName = String.Empty Then
                MsgBox_Fatto.Error(Me, Shortcut.Traduci("Attenzione!") & " " & _
                                               Shortcut.Traduci("Non è stato impostato il nome della tabella per la lettura degli insiemi (AdGroupsTableName) per la form") & Shortcut.TraApici(Me.Name, "'", "'", True), True)
            End If
            If _articlesInGroupTableName = String.Empty Then
                MsgBox_Fatto.Error(Me, Shortcut.Traduci("Attenzione!") & " " & _
                                               Shortcut.Traduci("Non è stato impostato il nome della tabella per la lettura degli articoli appartenenti ad un insieme (AdArticlesInGroupTableName) per la form") & Shortcut.TraApici(Me.Name, "'", "'", True), True)
            End If
        End If
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim ret As Boolean = True
        ' Escape is routed to the cancel handler, which closes the form; returning True marks the
        ' key as handled so the base class does not process it.
        If keyData = Keys.Escape Then
            cntArticles_FdCancelRequested(cntArticles, New EventArgs)
            Return True
        End If
        ret = MyBase.ProcessCmdKey(msg, keyData)
        Return ret
    End Function

    Private Sub cntArticles_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntArticles.FdCancelRequested
        Me.Close()
    End Sub

    Private Sub cntArticles_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntArticles.FdSearchBegin

        ' With no group selected, the always-false "1 = 0" filter gives an empty list instead of
        ' every article.
        If Me.cntGroups.FdTreeView.SelectedNode Is Nothing Then
            cntArticles.FdSQLFilter = "1 = 0"
            Exit Sub
        End If
        ' Uses the ID of the first selected group row; for example, group 7 with _IDColumnName
        ' "GroupID" and _filter "Active = 1" gives "GroupID = 7 AND Active = 1".
        Dim grpID As Integer = Me.cntGroups.FdSelectedRows(0).ID
        Dim sb As New System.Text.StringBuilder
        sb.Append(_IDColumnName)
        ' The ID is an Integer, so it is appended as plain digits without quotes.
        sb.Append(" = " & grpID)
        If _filter <> String.Empty Then
            sb.Append(" AND " & _filter)
        End If
        cntArticles.FdSQLFilter = sb.ToString
    End Sub
End Class
