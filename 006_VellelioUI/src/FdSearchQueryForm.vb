''' <summary>
''' A modal search dialog that runs a SQL query against an FdDatabase and shows the rows in the
''' hosted cntSearch control, which works only on an in-memory DataSet owned by the form. On Load
''' the form creates that DataSet, puts cntSearch in search-only mode and loads the result schema
''' with a TOP 0 query. Each time cntSearch raises FdSearchBegin, FdFillTable builds the full SELECT
''' from the three command-text parts plus the control's own filter, runs it and merges the rows
''' into the DataSet. Nearly all public properties forward straight to cntSearch, and its events are
''' re-raised under the form's own names. The dialog closes with OK or Cancel as DialogResult, and
''' on Closed it updates the control's configuration before releasing the DataSet.
''' </summary>
Public Class FdSearchQueryForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    ''' <summary>
    ''' These events are re-raised from the matching cntSearch handlers below with the control's own
    ''' sender and arguments passed through, so sender is not this form.
    ''' </summary>
    Public Event FdItemAdded(ByVal sender As Object, ByVal e As FdListViewItemEventArgs)
    ''' <summary>
    ''' Raised before FdFillTable runs, so a handler can still change the command-text properties
    ''' and have them used by the query for that search.
    ''' </summary>
    Public Event FdSearchBegin(ByVal sender As Object, ByVal e As EventArgs)
    Public Event FdSearchEnd(ByVal sender As Object, ByVal e As EventArgs)

    Public Event FdRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs)

    ''' <summary>
    ''' Raised before the form sets DialogResult.Cancel and closes, so subscribers run while the
    ''' form is still open.
    ''' </summary>
    Public Event FdCancelRequested(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised before the form sets DialogResult.OK and closes; unlike the OK path through
    ''' Private_btnOK_Click, no selected row is required.
    ''' </summary>
    Public Event FdConfirmRequested(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Only re-raised; the form neither closes nor changes DialogResult for a custom action.
    ''' </summary>
    Public Event FdCustomActionRequested(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Created in Load and disposed in Closed, so it is Nothing outside that span; FdFillTable
    ''' clears and merges into it and therefore must only run while the form is loaded.
    ''' </summary>
    Private _dataset As DataSet
    ''' <summary>
    ''' The one table name shared by the DataSet, cntSearch.FdTableName and each query result, so
    ''' Merge always lands on the same table the control reads.
    ''' </summary>
    Private Const QueryTableName As String = "QueryTable"

    ''' <summary>
    ''' Handed to cntSearch right before every filter build in FdFillTable, so changes made before a
    ''' search take effect on that search.
    ''' </summary>
    Friend FDAmbiguousDBColumns As Vellelio.UI.Common.Base.FdAmbiguousDBColumnsStructure()
    ''' <summary>
    ''' The query is kept in three parts that FdFillTable joins around the filter produced by
    ''' cntSearch; see FdFillTable for how the parts combine.
    ''' </summary>
    Private _commandTextBeforeWhere As String = ""
    Private _commandTextWhere As String = ""
    Private _commandTextAfterWhere As String = ""
    ''' <summary>
    ''' Only FdFillTable uses this; cntSearch itself is given no database and sees only the
    ''' in-memory DataSet.
    ''' </summary>
    Private _database As Data.FdDatabase
    ''' <summary>
    ''' Stored on the form rather than forwarded, because the double-click handler that reads it
    ''' lives here.
    ''' </summary>
    Private _confirmOnDoubleClick As Boolean = True
    Sub New()
        InitializeComponent()
    End Sub

#Region "Custom UI's variables"
    ''' <summary>
    ''' The SELECT part of the query; it must contain the word SELECT when a record limit applies,
    ''' because FdFillTable removes its first occurrence to insert TOP.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property FdCommandTextBeforeWhere() As String
        Get
            Return _commandTextBeforeWhere
        End Get
        Set(ByVal Value As String)
            _commandTextBeforeWhere = Value
        End Set
    End Property

    ''' <summary>
    ''' Extra condition joined with AND after the control's filter; when non-empty FdFillTable
    ''' always appends its own WHERE before it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property FdCommandTextWhere() As String
        Get
            Return _commandTextWhere
        End Get
        Set(ByVal Value As String)
            _commandTextWhere = Value
        End Set
    End Property

    ''' <summary>
    ''' Appended exactly as given with no separator added, so it must begin with its own leading
    ''' space, for example " ORDER BY Name".
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property FdCommandTextAfterWhere() As String
        Get
            Return _commandTextAfterWhere
        End Get
        Set(ByVal Value As String)
            _commandTextAfterWhere = Value
        End Set
    End Property

    ''' <summary>
    ''' Read by FdFillTable when it creates each FdQuery, so it must be set before the form loads,
    ''' since Load already runs a query.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property FdDatabase() As Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal Value As Data.FdDatabase)
            _database = Value
        End Set
    End Property

    ''' <summary>
    ''' From here on, each property forwards directly to the same-named member of cntSearch, so
    ''' values live in the control and are read back from it.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita o meno la selezione multipla dei record")> _
    Public Property FdAllowMultiSelect As Boolean
        Get
            Return cntSearch.FdAllowMultiSelect
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowMultiSelect = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita la selezione delle colonne da mostrare")> _
    Public Property FdAllowColumnsSelection As Boolean
        Get
            Return cntSearch.FdAllowColumnsSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowColumnsSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita la selezione dei campi di ricerca da mostrare")> _
    Public Property FdAllowFieldsSelection As Boolean
        Get
            Return cntSearch.FdAllowFieldsSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowFieldsSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita la selezione dell'ordinamento")> _
    Public Property FdAllowSortSelection As Boolean
        Get
            Return cntSearch.FdAllowSortSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSortSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita la possibilità di cambiare il numero massimo di record per una ricerca")> _
    Public Property FdAllowQueryMaxSelection As Boolean
        Get
            Return cntSearch.FdAllowQueryMaxSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowQueryMaxSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita la possibilità di cambiare il carattere utilizzato nei risultati di ricerca")> _
    Public Property FdAllowFontSelection As Boolean
        Get
            Return cntSearch.FdAllowFontSelection
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowFontSelection = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita la possibilità di salvare le impostazioni all'uscita")> _
    Public Property FdAllowSaveOnExit As Boolean
        Get
            Return cntSearch.FdAllowSaveOnExit
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowSaveOnExit = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita l'esecuzione di azioni personalizzate")> _
    Public Property FdAllowCustomAction As Boolean
        Get
            Return cntSearch.FdAllowCustomAction
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdAllowCustomAction = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra il pulsante per cancellare il contenuto dei campi di ricerca")> _
    Public Property FdShowClearFieldsButton As Boolean
        Get
            Return cntSearch.FdShowClearFieldsButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowClearFieldsButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra il pulsante per annulla")> _
    Public Property FdShowCancelButton As Boolean
        Get
            Return cntSearch.FdShowCancelButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowCancelButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra il pulsante per conferma")> _
    Public Property FdShowConfirmButton As Boolean
        Get
            Return cntSearch.FdShowConfirmButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowConfirmButton = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra il pannello delle informazioni (Se impostato a true, sarà comunque visibile soltanto se ci sarà qualche informazione da mostrare)")> _
    Public Property FdShowInfoPanel As Boolean
        Get
            Return cntSearch.FdShowInfoPanel
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowInfoPanel = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra la form di attesa durante la fase di ricerca")> _
    Public Property FdShowWaitOnSearch As Boolean
        Get
            Return cntSearch.FdShowWaitOnSearch
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowWaitOnSearch = value
        End Set
    End Property


    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra il pulsante Export")> _
    Public Property FdShowExportButton As Boolean
        Get
            Return cntSearch.FdShowExportButton
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdShowExportButton = value
        End Set
    End Property
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Mostra tutte le colonne alla prima visualizzazione della form"), System.ComponentModel.DefaultValue(False)>
    Public Property FdShowAllColumnsAtFirstVisualization As Boolean
        Get
            Return cntSearch.FdShowAllColumnsAtFirstVisualization
        End Get
        Set(value As Boolean)
            cntSearch.FdShowAllColumnsAtFirstVisualization = value
        End Set
    End Property


    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Forza la visualizzazione di tutte le colonne, senza tener conto della configurazione"), System.ComponentModel.DefaultValue(False)>
    Public Property FdShowAllColumnsAlways As Boolean
        Get
            Return cntSearch.FdShowAllColumnsAlways
        End Get
        Set(value As Boolean)
            cntSearch.FdShowAllColumnsAlways = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Modifica il testo del bottone 'Azione Personalizzata'")> _
    Public Property FdCustomActionText As String
        Get
            Return cntSearch.FdCustomActionText
        End Get
        Set(ByVal value As String)
            cntSearch.FdCustomActionText = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Modifica il testo del ToolTip associato al bottone'Azione Personalizzata'")> _
    Public Property FdCustomActionToolTipText As String
        Get
            Return cntSearch.FdCustomActionToolTipText
        End Get
        Set(ByVal value As String)
            cntSearch.FdCustomActionToolTipText = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Un elenco di nome di colonna separato da virgole (Es. ""Col1, Col2"") che verrà utilizzato per ordinare i risultati di ricerca (Default: VUOTO). Se verra invece impostato dal menù impostazioni un ordinamento, questo verrà semplicemente ignorato")> _
    Public Property FdSQLSort As String
        Get
            Return cntSearch.FdSQLSort
        End Get
        Set(ByVal value As String)
            cntSearch.FdSQLSort = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Indica in quale modo aprire la form di editazione dei record")> _
    Public Property FdRecordEditorFormOpenMode As FdEditorBaseForm.OpenMode
        Get
            Return cntSearch.FdRecordEditorFormOpenMode
        End Get
        Set(ByVal value As FdEditorBaseForm.OpenMode)
            cntSearch.FdRecordEditorFormOpenMode = value
        End Set
    End Property

    ''' <summary>
    ''' Stored on the form; a double-click on a row confirms through the same selection check as the
    ''' OK button.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Doppio click su una una riga simula la pressione del tasto OK (solo se la proprietà FdAllowModify non è impostata)")> _
    Public Property FdConfirmOnDoubleClick As Boolean
        Get
            Return _confirmOnDoubleClick
        End Get
        Set(ByVal value As Boolean)
            _confirmOnDoubleClick = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Cambio del testo 'Annulla' sul tbb 'Cancel'")> _
    Public Property FdCancelButtonText As String
        Get
            Return cntSearch.FdCancelButtonText
        End Get
        Set(value As String)
            cntSearch.FdCancelButtonText = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdSelectedRowsCount() As Integer
        Get
            Return cntSearch.FdSelectedRowsCount
        End Get
    End Property

    ''' <summary>
    ''' Marked Default, so a caller can write form(i) to read the i-th selected row from cntSearch.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Default Public ReadOnly Property FdSelectedRowAt(ByVal index As Integer) As DataRow
        Get
            Return cntSearch.FdSelectedRowAt(index)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdRowsCount() As Integer
        Get
            Return cntSearch.FdRowsCount
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdRowAt(ByVal index As Integer) As DataRow
        Get
            Return cntSearch.FdRowAt(index)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdRows() As DataRow()
        Get
            Return cntSearch.FdRows
        End Get
    End Property

    ''' <summary>
    ''' Its MaxRecords value sets the TOP limit FdFillTable puts on each query; zero or less means
    ''' no limit.
    ''' </summary>
    Public Property FdConfiguration As Vellelio.UI.FdSearchConfiguration
        Set(ByVal value As Vellelio.UI.FdSearchConfiguration)
            cntSearch.FdConfiguration = value
        End Set
        Get
            Return cntSearch.FdConfiguration
        End Get
    End Property
    Public Property FdForcePerformSearchOnLoad As Boolean
        Set(ByVal value As Boolean)
            cntSearch.FdForcePerformSearchOnLoad = value
        End Set
        Get
            Return cntSearch.FdForcePerformSearchOnLoad
        End Get
    End Property
    <System.ComponentModel.Category("Vellelio"),System.ComponentModel.Description("Usa gli attributi della riga per ogni colonna")>
    Public Property FdUseItemStyleForSubItems As Boolean
        Set(ByVal value As Boolean)
            cntSearch.FdUseItemStyleForSubItems = value
        End Set
        Get
            Return cntSearch.FdUseItemStyleForSubItems
        End Get
    End Property


    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Testo in alto a destra")> _
    Public Property FdTestoInAltoADestraTesto() As String
        Get
            Return cntSearch.FdTestoInAltoADestraTesto
        End Get
        Set(ByVal value As String)
            cntSearch.FdTestoInAltoADestraTesto = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Colore del testo in alto a destra")> _
    Public Property FdTestoInAltoADestraColore() As Color
        Get
            Return cntSearch.FdTestoInAltoADestraColore
        End Get
        Set(ByVal value As Color)
            cntSearch.FdTestoInAltoADestraColore = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Font del testo in alto a destra")> _
    Public Property FdTestoInAltoADestraFont() As Font
        Get
            Return cntSearch.FdTestoInAltoADestraFont
        End Get
        Set(ByVal value As Font)
            cntSearch.FdTestoInAltoADestraFont = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Toglie il fuoco dal listView del search control dopo averlo riempito")> _
        Public Property FdRemoveFocusOnListviewAfterSearch() As Boolean
        Get
            Return cntSearch.FdRemoveFocusOnListviewAfterSearch
        End Get
        Set(ByVal value As Boolean)
            cntSearch.FdRemoveFocusOnListviewAfterSearch = value

        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita l'utilizzo del pulsante Annulla come CancelButton"), System.ComponentModel.DefaultValue(False)>
    Public Property FdEnableCancelButtonOnEscape() As Boolean
        Set(value As Boolean)
            cntSearch.FdEnableCancelButtonOnEscape = value
        End Set
        Get
            Return cntSearch.FdEnableCancelButtonOnEscape
        End Get
    End Property
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Abilita l'utilizzo del pulsante OK come AcceptButton"), System.ComponentModel.DefaultValue(False)>
    Public Property FdEnableAcceptButtonOnEnter() As Boolean
        Set(value As Boolean)
            cntSearch.FdEnableAcceptButtonOnEnter = value
        End Set
        Get
            Return cntSearch.FdEnableAcceptButtonOnEnter
        End Get
    End Property
#End Region

    Private Sub FdUpdateUI()

    End Sub

    ''' <summary>
    ''' Runs from the Closed handler before the DataSet is disposed, so cntSearch still has its
    ''' dataset while updating its configuration.
    ''' </summary>
    Private Sub FdUpadeConfiguration()
        cntSearch.FdUpdateConfiguration()
    End Sub

    ''' <summary>
    ''' Shared by the OK button and row double-click: with at least one selected row it closes with
    ''' OK, otherwise it warns and sets DialogResult to None so the form stays open.
    ''' </summary>
    Private Sub Private_btnOK_Click()

        If cntSearch.FdSelectedRowsCount > 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox_Fatto.Warning(Me, Vellelio.Shortcut.Traduci("Devi selezionare un elemento"), False)
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End If
    End Sub

    ''' <summary>
    ''' Builds the query text, runs it and replaces the rows of QueryTable; with structureOnly it
    ''' forces TOP 0 so only the columns arrive, which Load uses to give cntSearch a schema before
    ''' any search.
    ''' </summary>
    Private Sub FdFillTable(Optional ByVal structureOnly As Boolean = False)
        Dim Query As New Data.FdQuery(_database, 30)
        Dim max As Integer
        Dim commandTextBefore As String, commandTextWhere As String

        ' The limit comes from cntSearch's configuration each call, so a change made in the
        ' control applies on the next search.
        max = cntSearch.FdConfiguration.MaxRecords

        ' Clear drops the rows of every table but keeps the columns, so rows from the previous
        ' search never mix with the new ones.
        _dataset.Clear()
        If structureOnly Then
            max = 0
        End If

        ' Case with no extra WHERE and no trailing text: the control's filter is joined to the
        ' SELECT part. Example: "SELECT a FROM t" with filter "x = 1" gives "SELECT a FROM t WHERE
        ' x = 1".
        If _commandTextWhere = "" And _commandTextAfterWhere = "" Then
            commandTextBefore = _commandTextBeforeWhere
            cntSearch.FdAmbiguousDBColumns = FDAmbiguousDBColumns
            ' The filter is rebuilt from cntSearch on every call, and each "#" in it is replaced
            ' by "."; an empty result leaves the SELECT part unchanged.
            commandTextWhere = cntSearch.FdGetSQLFilter("", False, False).Replace("#", ".")
            If commandTextWhere <> "" Then
                ' Any occurrence of WHERE, in any case, counts as an existing clause, so the
                ' filter is joined with AND instead of starting a new WHERE.
                If commandTextBefore.IndexOf("WHERE", System.StringComparison.OrdinalIgnoreCase) <> -1 Then
                    commandTextBefore = commandTextBefore & " AND "
                Else
                    commandTextBefore = commandTextBefore & " WHERE "
                End If
                commandTextBefore = commandTextBefore & commandTextWhere
            End If
        ElseIf _commandTextWhere = "" Then
            commandTextBefore = _commandTextBeforeWhere
            cntSearch.FdAmbiguousDBColumns = FDAmbiguousDBColumns
            commandTextWhere = cntSearch.FdGetSQLFilter("", False, False).Replace("#", ".")
            If commandTextWhere <> "" Then
                If commandTextBefore.IndexOf("WHERE", System.StringComparison.OrdinalIgnoreCase) <> -1 Then
                    commandTextBefore = commandTextBefore & " AND "
                Else
                    commandTextBefore = commandTextBefore & " WHERE "
                End If
                commandTextBefore = commandTextBefore & commandTextWhere
            End If
            commandTextBefore = commandTextBefore & _commandTextAfterWhere
        Else
            commandTextBefore = _commandTextBeforeWhere
            cntSearch.FdAmbiguousDBColumns = FDAmbiguousDBColumns
            commandTextWhere = cntSearch.FdGetSQLFilter("", False, False).Replace("#", ".")
            commandTextBefore = commandTextBefore & " WHERE "
            If commandTextWhere <> "" Then
                commandTextBefore = commandTextBefore & commandTextWhere & " AND "
            End If
            commandTextBefore = commandTextBefore & _commandTextWhere
            commandTextBefore = commandTextBefore & _commandTextAfterWhere
        End If

        ' TOP is put in place of the first SELECT. Example: max 100 and "SELECT a FROM t" give "
        ' SELECT TOP 100  a FROM t"; structureOnly gives TOP 0. The text must contain SELECT,
        ' since an index of -1 makes Remove throw.
        If max > 0 OrElse structureOnly Then
            Query.CommandText = String.Format(" SELECT TOP {0} ", max)
            Query.CommandText = Query.CommandText & commandTextBefore.Remove(commandTextBefore.ToUpper.IndexOf("SELECT"), 6)
        Else
            Query.CommandText = commandTextBefore
        End If

        Query.Execute()

        ' Renaming the result to QueryTableName makes Merge fill the existing table rather than
        ' add a second one.
        Query.Table.TableName = QueryTableName
        ' MissingSchemaAction.Add lets the first, structure-only call create the columns in the
        ' empty table, and lets any new column from a later query be added too.
        _dataset.Merge(Query.Table, False, MissingSchemaAction.Add)

        Query.Dispose()
        Query = Nothing

    End Sub

    Public Sub FdAddRecordMenuItem(ByVal menuItemText As String, ByVal clickEventHandler As EventHandler)
        cntSearch.FdAddRecordMenuItem(menuItemText, clickEventHandler)
    End Sub

    ''' <summary>
    ''' Starts a search on cntSearch; rows reach the DataSet only through the FdSearchBegin handler
    ''' below, which calls FdFillTable.
    ''' </summary>
    Public Sub FdPerformSearch()
        cntSearch.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Zero lets the control fill the form; any other value docks it at the top with that height,
    ''' for example 200 gives a 200-pixel strip with the rest of the form left free.
    ''' </summary>
    Public Sub FdForceSearchControlHeigth(ByVal value As Integer)
        If value = 0 Then
            cntSearch.Dock = DockStyle.Fill
        Else
            cntSearch.Dock = DockStyle.Top
            cntSearch.Height = value
        End If
    End Sub
    Public Function FdGetSearchControlHeigth() As Integer
        FdGetSearchControlHeigth = cntSearch.Height
    End Function

    Public Sub FdFieldsSuggestionSetValue(ByVal searchType As FdSearchControl.FdFieldsSuggestionEnum, ByVal fieldName As String, ByVal value As String)
        cntSearch.FdFieldsSuggestionSetValue(searchType, fieldName, value)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Goes through the selection check, so OK with nothing selected keeps the dialog open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Private_btnOK_Click()
    End Sub

    ''' <summary>
    ''' Only confirms when FdConfirmOnDoubleClick is set, and then needs a selected row like the OK
    ''' button does.
    ''' </summary>
    Private Sub cntSearch_RowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        If FdConfirmOnDoubleClick Then
            Private_btnOK_Click()
        End If
    End Sub
    Private Sub cntSearch_RowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowClick
        RaiseEvent FdRowClick(sender, e)
    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        RaiseEvent FdCancelRequested(sender, e)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cntSearch_FdConfirmRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdConfirmRequested
        RaiseEvent FdConfirmRequested(sender, e)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cntSearch_FdCustomActionRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCustomActionRequested
        RaiseEvent FdCustomActionRequested(sender, e)
    End Sub

    ''' <summary>
    ''' The event is raised first so subscribers can adjust the command-text properties, then the
    ''' flag is set on cntSearch and FdFillTable reloads the rows the control will show.
    ''' </summary>
    Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchBegin
        RaiseEvent FdSearchBegin(sender, e)
        cntSearch.FdQuerySuDatasetInternoEseguita = True
        FdFillTable()
    End Sub

    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
        RaiseEvent FdSearchEnd(sender, e)
    End Sub

    Private Sub cntSearch_FdItemAdded(ByVal sender As Object, ByVal e As FdListViewItemEventArgs) Handles cntSearch.FdItemAdded
        RaiseEvent FdItemAdded(sender, e)
    End Sub

    ''' <summary>
    ''' The configuration is updated first, then the DataSet is disposed and dropped, so any later
    ''' FdFillTable call would fail.
    ''' </summary>
    Private Sub FdSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        FdUpadeConfiguration()
        _dataset.Dispose()
        _dataset = Nothing
    End Sub

    ''' <summary>
    ''' Skipped in the designer so no DataSet is built and no query is run there.
    ''' </summary>
    Private Sub FdSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode Then
            Exit Sub
        End If

        ' The DataSet starts with an empty QueryTable so cntSearch can bind to its table name
        ' before any columns exist.
        _dataset = New DataSet()
        _dataset.Tables.Add(New DataTable(QueryTableName))

        ' Editing, adding, duplicating and deleting are turned off; the control is used here only
        ' to search and select.
        cntSearch.FdAllowDelete = False
        cntSearch.FdAllowDuplicate = False
        cntSearch.FdAllowModify = False
        cntSearch.FdAllowNew = False
        cntSearch.FdAllowSearch = True

        ' With no database, cntSearch works only on the DataSet given here, and all data comes
        ' from FdFillTable.
        cntSearch.FdDatabase = Nothing
        cntSearch.FdDataset = _dataset
        cntSearch.FdTableName = QueryTableName

        ' Loads only the columns, through a TOP 0 query, so the control can lay out its fields and
        ' columns before the first real search.
        FdFillTable(True)

        cntSearch.FdTestoInAltoADestraTesto = FdTestoInAltoADestraTesto
        cntSearch.FdTestoInAltoADestraFont = FdTestoInAltoADestraFont
        cntSearch.FdTestoInAltoADestraColore = FdTestoInAltoADestraColore

        cntSearch.Visible = True


    End Sub

    ''' <summary>
    ''' Escape and Enter are handled here only when the matching option is enabled on cntSearch;
    ''' returning True marks the key as used so the base form does not act on it too, and every
    ''' other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape AndAlso cntSearch.FdEnableCancelButtonOnEscape Then
            cntSearch.FdPerformCancelClick()
            Return True
        ElseIf keyData = Keys.Enter AndAlso cntSearch.FdEnableAcceptButtonOnEnter Then
            cntSearch.FdPerformConfirmClick()
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
