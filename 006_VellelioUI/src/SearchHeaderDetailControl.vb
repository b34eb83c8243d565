' Provides a composite search control that shows a header search list (cntTestataSearch) above a
' detail search list (cntDettaglioSearch) and keeps the detail list synchronised with the header
' selection. The host sets database, dataset, table names and contexts through the Ad* properties
' before the control loads. FdPerformLoad then reads each list's stored configuration, binds both
' child lists and runs the first header search. From then on, the child lists' selection and
' search events flow through handlers that update the cached selected rows, raise the Ad* events
' and rebuild the detail SQL filter from the host's answer. FdDisposing writes the configuration
' back, and AdResetToNothing followed by showing the control again repeats the whole load.
Imports Vellelio.Configuration

Public Class SearchHeaderDetailControl
    Inherits System.Windows.Forms.UserControl

    ' permette di richiedere lo svuotamento del filtro impostato sulla lista di dettaglio dovuto a modifiche manuali dell'utente
    ' utile per indicare che c'è stata una modifica del record di testata quindi non è più valido lo scenario del filtro precedente

    Private _isHeaderSelectionChanged As Boolean
    ''' <summary>
    ''' Set by AdResetToNothing and consumed by the VisibleChanged handler, which runs a full reload
    ''' only the next time the control becomes visible.
    ''' </summary>
    Private _forceLoadAfterReset As Boolean = False
    ''' <summary>
    ''' Guards FdPerformLoad against running twice; it is set only at the very end of a load, so a
    ''' load that throws partway is attempted again on the next call.
    ''' </summary>
    Private _loaded As Boolean = False

#Region "public propeties"
    Private _database As Vellelio.Data.FdDatabase
    Private _dataset As DataSet
    ''' <summary>
    ''' When left as Nothing, FdPerformLoad falls back to _dataset, so both child lists always
    ''' receive a visualization dataset.
    ''' </summary>
    Private _datasetVisualization As DataSet
    Private _headerTableName As String = ""
    Private _headerVisualizationTableName As String = ""
    Private _detailTableName As String
    Private _detailVisualizationTableName As String = ""
    ''' <summary>
    ''' Stored inverted into the detail list's FdClearFieldsOnControlClear at load, so True keeps
    ''' the user's detail search fields when the detail list is cleared.
    ''' </summary>
    Private _detailMantainManualFilterOnHeaderChange As Boolean = False

    ''' <summary>
    ''' _context keys the header configuration. _contextAdditional keys the detail configuration and
    ''' is copied from _context at load when it is empty.
    ''' </summary>
    Private _context As String
    Private _contextAdditional As String

    Private _selectedRowHeader As DataRow
    ''' <summary>
    ''' -1 means no header row is selected. The handlers reset both index fields to -1 whenever they
    ''' clear the matching DataRow field.
    ''' </summary>
    Private _selectedRowIndexHeader As Integer = -1
    Private _selectedRowDetail As DataRow
    Private _selectedRowIndexDetail As Integer = -1

    ''' <summary>
    ''' Applied only to the first header search in FdPerformLoad and then removed again, so later
    ''' header searches use just the normal FdSQLFilter.
    ''' </summary>
    Private _headerFilterOnStart As String
    Private _headerAllowMultiSelect As Boolean = False

    Structure SelectionValueType
        Public ColumnName As String
        Public ColumnValue As Object
    End Structure
    ''' <summary>
    ''' Column/value pairs used once at load: every detail row whose values all match these,
    ''' compared as strings, gets selected.
    ''' </summary>
    Private _detailSelectionValuesOnStart() As SelectionValueType
    Private _detailAllowMultiSelect As Boolean = False

    ''' <summary>
    ''' When True, closing the parent form calls FdDisposing, which saves both lists' configuration.
    ''' </summary>
    Private _disposeAutomaticInControl As Boolean = True

    ''' <summary>
    ''' Passed to ReadFromDocumentsAndSettingsOverview only when the matching list has its own query
    ''' command text. The detail flag on the next line works the same way.
    ''' </summary>
    Private _headerQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato As Boolean = True
    Private _detailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato As Boolean = True

    ''' <summary>
    ''' The header's share of the control height. The detail list gets 100 minus this value, so the
    ''' default 50 splits the height evenly.
    ''' </summary>
    Private _percentHeaderHeight As Integer = 50
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The control starts hidden. The VisibleChanged handler reloads only after a reset, so the
        ' first load always goes through OnLoad.
        Me.Visible = False
    End Sub

#Region "Properties del controllo"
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
    Public Property AdDataset() As DataSet
        Get
            Return _dataset
        End Get
        Set(ByVal value As DataSet)
            _dataset = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatasetVisualization() As DataSet
        Get
            Return _datasetVisualization
        End Get
        Set(ByVal value As DataSet)
            _datasetVisualization = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property AdHeaderTableName() As String
        Get
            Return _headerTableName
        End Get
        Set(ByVal value As String)
            _headerTableName = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property AdHeaderVisualizationTableName() As String
        Get
            Return _headerVisualizationTableName
        End Get
        Set(ByVal value As String)
            _headerVisualizationTableName = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDetailTableName() As String
        Get
            Return _detailTableName
        End Get
        Set(ByVal value As String)
            _detailTableName = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDetailVisualizationTableName() As String
        Get
            Return _detailVisualizationTableName
        End Get
        Set(ByVal value As String)
            _detailVisualizationTableName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdDetailMantainManualFilterOnHeaderChange() As Boolean
        Get
            Return _detailMantainManualFilterOnHeaderChange
        End Get
        Set(ByVal value As Boolean)
            _detailMantainManualFilterOnHeaderChange = value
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

    <System.ComponentModel.Browsable(False)> _
    Public Property AdContextAdditional() As String
        Get
            Return _contextAdditional
        End Get
        Set(ByVal value As String)
            _contextAdditional = value
        End Set
    End Property

    ''' <summary>
    ''' Read straight from the header child list on each access, so the result reflects that list's
    ''' latest search.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdHeaderRows() As DataRow()
        Get
            Return cntTestataSearch.FdRows
        End Get
    End Property

    ''' <summary>
    ''' Only meaningful in single-select mode. With multi-select on, the getter throws rather than
    ''' return one row of several; callers then use the multiselect events instead.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowHeader() As DataRow
        Get
            If _headerAllowMultiSelect Then
                Throw New ApplicationException("La proprietà 'AdSelectedRowHeader' non deve essere utilizzata quando la selezione multipla è attiva")
            End If
            Return _selectedRowHeader
        End Get
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowIndexHeader() As Integer
        Get
            Return _selectedRowIndexHeader
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowDetail() As DataRow
        Get
            Return _selectedRowDetail
        End Get
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowIndexDetail() As Integer
        Get
            Return _selectedRowIndexDetail
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdDetailRows() As DataRow()
        Get
            Return cntDettaglioSearch.FdRows
        End Get
    End Property


    ''' <summary>
    ''' Delegates on every read to the detail list's slow selected-rows accessor, so avoid calling
    ''' it inside loops.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowsDetail() As DataRow()
        Get
            Return Me.cntDettaglioSearch.FdSelectedRows_Slow_DontUseRecursively
        End Get
    End Property

    ' Fa schifo, ma siccome i controlli non sono gestiti bene e il datarow non rimane selezionato neanche provando a reimpostarlo
    ' la lista degli indici selezionati può servire come seconda possibilità.
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowsIndexDetail() As Integer()
        Get
            ' When nothing is selected, Count is 0, so the array is declared items(-1), which is a
            ' zero-length array; the property then returns an empty array, not Nothing.
            Dim items(Me.cntDettaglioSearch.lsvSearchResults.SelectedIndices.Count - 1) As Integer
            Me.cntDettaglioSearch.lsvSearchResults.SelectedIndices.CopyTo(items, 0)
            Return items
        End Get
    End Property

    ''' <summary>
    ''' Must be set before load. An empty value skips the start-filter path, and FdPerformLoad then
    ''' selects the first header row instead.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdHeaderFilterOnStart() As String
        Get
            Return _headerFilterOnStart
        End Get
        Set(ByVal value As String)
            _headerFilterOnStart = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdHeaderDescription() As String
        Get
            Return Me.cntTestataSearch.FdTestoInAltoADestraTesto
        End Get
        Set(ByVal value As String)
            Me.cntTestataSearch.FdTestoInAltoADestraTesto = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdHeaderDescriptionFont() As Font
        Get
            Return Me.cntTestataSearch.FdTestoInAltoADestraFont
        End Get
        Set(ByVal value As Font)
            Me.cntTestataSearch.FdTestoInAltoADestraFont = value
        End Set
    End Property
    <System.ComponentModel.Browsable(True)> _
    Public Property AdHeaderDescriptionForeColor() As Color
        Get
            Return Me.cntTestataSearch.FdTestoInAltoADestraColore
        End Get
        Set(ByVal value As Color)
            Me.cntTestataSearch.FdTestoInAltoADestraColore = value
        End Set
    End Property
    <System.ComponentModel.Browsable(True)> _
    Public Property AdHeaderDescriptionBackColor() As Color
        Get
            Return cntTestataSearch.FdTestoInAltoADestraColoreBack
        End Get
        Set(ByVal value As Color)
            cntTestataSearch.FdTestoInAltoADestraColoreBack = value
        End Set
    End Property


    ''' <summary>
    ''' Read only at load time. FdPerformLoad copies it into the header list and wires the hide/show
    ''' detail custom action, so changing it later does not rewire the header list.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    Public Property AdHeaderAllowMultiSelect() As Boolean
        Get
            Return _headerAllowMultiSelect
        End Get
        Set(ByVal value As Boolean)
            _headerAllowMultiSelect = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailDescription() As String
        Get
            Return cntDettaglioSearch.FdTestoInAltoADestraTesto
        End Get
        Set(ByVal value As String)
            cntDettaglioSearch.FdTestoInAltoADestraTesto = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailDescriptionFont() As Font
        Get
            Return cntDettaglioSearch.FdTestoInAltoADestraFont
        End Get
        Set(ByVal value As Font)
            cntDettaglioSearch.FdTestoInAltoADestraFont = value
        End Set
    End Property
    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailDescriptionForeColor() As Color
        Get
            Return Me.cntDettaglioSearch.FdTestoInAltoADestraColore
        End Get
        Set(ByVal value As Color)
            Me.cntDettaglioSearch.FdTestoInAltoADestraColore = value
        End Set
    End Property
    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailDescriptionBackColor() As Color
        Get
            Return Me.cntDettaglioSearch.FdTestoInAltoADestraColoreBack
        End Get
        Set(ByVal value As Color)
            Me.cntDettaglioSearch.FdTestoInAltoADestraColoreBack = value
        End Set
    End Property

    ''' <summary>
    ''' Only used when AdHeaderFilterOnStart is not empty, because the matching loop sits inside
    ''' that branch of FdPerformLoad.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDetailSelectionValuesOnStart() As SelectionValueType()
        Get
            Return _detailSelectionValuesOnStart
        End Get
        Set(ByVal value As SelectionValueType())
            _detailSelectionValuesOnStart = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailAllowMultiSelect() As Boolean
        Get
            Return _detailAllowMultiSelect
        End Get
        Set(ByVal value As Boolean)
            _detailAllowMultiSelect = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdDisposeAutomaticInControl() As Boolean
        Get
            Return _disposeAutomaticInControl
        End Get
        Set(ByVal value As Boolean)
            _disposeAutomaticInControl = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailShowToolBar() As Boolean
        Get
            Return cntDettaglioSearch.FdShowToolBar
        End Get
        Set(ByVal value As Boolean)
            cntDettaglioSearch.FdShowToolBar = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the header list's own filter. FdPerformLoad temporarily extends it with
    ''' AdHeaderFilterOnStart and then restores it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdSQLFilter() As String
        Get
            Return cntTestataSearch.FdSQLFilter
        End Get
        Set(value As String)
            cntTestataSearch.FdSQLFilter = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdHeaderQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato() As Boolean
        Get
            Return _headerQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato
        End Get
        Set(value As Boolean)
            _headerQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdDetailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato() As Boolean
        Get
            Return _detailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato
        End Get
        Set(value As Boolean)
            _detailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato = value
        End Set
    End Property


    <System.ComponentModel.Description("Percentuale altezza componente header in funzione dell' altezza dell'oggetto ")> _
   <System.ComponentModel.DefaultValue(50)> _
   Public Property AdPercentHeaderHeight() As Integer
        Get
            Return _percentHeaderHeight
        End Get
        Set(value As Integer)
            ' The range is inclusive: 20 and 80 are accepted, while 19 or 81 throw. The splitter
            ' handler writes the field directly and does not pass through this check.
            If value > 80 OrElse value < 20 Then
                Throw New System.ApplicationException("Ammessi valori interi tra 20 e 80")
            End If
            _percentHeaderHeight = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The SetDetailFilter events let the host return a detail filter in Args.Filter; the remaining
    ''' events only report selection, click, cancel and empty states.
    ''' </summary>
    Public Event AdSetDetailFilterOnHeaderSelectionChanged(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedEventArgs)
    Public Event AdSetDetailFilterOnHeaderSelectionChangedOnMultiselect(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedOnMultiselectEventArgs)

    Public Event AdSelectionHeaderChanged(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSelectionChangedEventArgs)
    Public Event AdSelectionHeaderChangedOnMultiselect(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSelectionChangedOnMultiselectEventArgs)
    Public Event AdSelectionDetailChanged(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSelectionChangedEventArgs)

    Public Event AdSelectionHeaderCommitted(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSelectionChangedEventArgs)
    Public Event AdSelectionDetailCommitted(ByVal sender As Object, ByVal e As FdSearchHeaderDetailSelectionChangedEventArgs)

    Public Event AdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event AdSelectionHeaderEmpty(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event AdSelectionDetailEmpty(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event AdHeaderRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Event AdDetailRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Event AdHeaderRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Event AdDetailRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs)


#Region "Protected Subs"

    ''' <summary>
    ''' Handles a header selection change when multi-select is on. It collects the selected header
    ''' rows, raises the notification and filter events, ANDs the returned filter onto the detail
    ''' filter, and then decides whether the detail list is shown and searched.
    ''' </summary>
    Protected Overridable Sub AdHeaderSelectionChangedOnMultiselect()
        Dim Args As FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedOnMultiselectEventArgs
        ' The array is sized from FdSelectedRowsCount, so it holds one entry per selected header
        ' row and is empty when none is selected.
        Dim arr((cntTestataSearch.FdSelectedRowsCount - 1)) As System.Data.DataRow
        For i As Integer = 0 To Me.cntTestataSearch.FdSelectedRowsCount - 1
            arr(i) = cntTestataSearch.FdSelectedRowAt(i)
        Next

        Try
            RaiseEvent AdSelectionHeaderChangedOnMultiselect(cntTestataSearch, New FdSearchHeaderDetailSelectionChangedOnMultiselectEventArgs(arr))
        Catch ex As Exception
            Vellelio.MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionHeaderChangedOnMultiselect", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

        ' The same row array goes to both events, and the host sets Args.Filter on this second
        ' one.
        Args = New FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedOnMultiselectEventArgs(arr)
        Try
            RaiseEvent AdSetDetailFilterOnHeaderSelectionChangedOnMultiselect(Me, Args)
        Catch ex As Exception
            Vellelio.MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSetDetailFilterOnHeaderSelectionChangedOnMultiselect", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

        ' An empty Args.Filter leaves the detail filter unchanged. Otherwise it is appended with
        ' AND, for example "X=1" joined to an existing "Y=2" gives "Y=2 AND X=1".
        If Args.Filter <> String.Empty Then
            If cntDettaglioSearch.FdSQLFilter = String.Empty Then
                cntDettaglioSearch.FdSQLFilter = Args.Filter
            Else
                cntDettaglioSearch.FdSQLFilter &= " AND " & Args.Filter
            End If
        End If

        ' With more than one header row selected, the detail list is hidden. With exactly one, it
        ' is searched, or shown, which also searches. With zero selected rows, nothing happens
        ' here.
        If cntTestataSearch.FdSelectedRowsCount > 1 Then
            If cntDettaglioSearch.Visible Then
                ' turn off visualization
                Me.AdChangeDetailVisualization(False)
            End If
        ElseIf cntTestataSearch.FdSelectedRowsCount = 1 Then
            ' fire a research only if visible is already turned on
            If cntDettaglioSearch.Visible Then
                cntDettaglioSearch.FdPerformSearch(False, False)
            Else
                Me.AdChangeDetailVisualization(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a header selection change in single-select mode. It caches the row, raises
    ''' AdSelectionHeaderChanged, asks the host for a detail filter through
    ''' AdSetDetailFilterOnHeaderSelectionChanged, merges that filter and searches the detail list
    ''' if it is visible.
    ''' </summary>
    Protected Overridable Sub AdHeaderSelectionChanged(ByVal rowSelected As DataRow)
        ' Cached before the events fire, so handlers that read AdSelectedRowHeader already see the
        ' new row.
        _selectedRowHeader = rowSelected

        Dim Args As FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedEventArgs
        ' genera gli eventi
        Try
            RaiseEvent AdSelectionHeaderChanged(cntTestataSearch, New FdSearchHeaderDetailSelectionChangedEventArgs(rowSelected))
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionHeaderChanged", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

        ' Each event is raised inside its own Try. An exception in a handler is shown through
        ' MsgBox_Fatto.Stop, and the remaining steps still run.
        Args = New FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedEventArgs(rowSelected)
        Try
            RaiseEvent AdSetDetailFilterOnHeaderSelectionChanged(Me, Args)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSetDetailFilterOnHeaderSelectionChanged", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try
        ' genera la query generata 
        ' 2) ScelteUtentePaziente.IdPaziente = Paziente.IdPaziente AND  Paziente.IdCartella = 'id.cartella'
        If Args.Filter <> String.Empty Then
            ' The selection handlers in this class blank the detail filter before calling here, so
            ' from them the result equals Args.Filter. The AND branch applies only when some other
            ' filter was set beforehand.
            If cntDettaglioSearch.FdSQLFilter = String.Empty Then
                cntDettaglioSearch.FdSQLFilter = Args.Filter
            Else
                cntDettaglioSearch.FdSQLFilter &= " AND " & Args.Filter
            End If
        End If

        ' performs a search if visible
        If cntDettaglioSearch.Visible Then
            ' ATTENZIONE: se il pannello dovrà essere invisibile non è necessario eseguire nulla
            cntDettaglioSearch.FdPerformSearch(False, False)
        End If
    End Sub
#End Region

    Private Sub FdDisposing()

        ' Saves both lists' configuration and unhooks handlers. The whole body is skipped when Env
        ' is not initialized, which happens while the workspace is closing.
        Dim resultBefore As Boolean = True

        ' gestisce la fase di unloading durante il close del workspace
        If Env.IsInitialized = False Then
            resultBefore = False
        End If

        If resultBefore Then
            ' Pairs with the AddHandler in FdPerformLoad, which is attached only in header
            ' multi-select mode. The empty Catch ignores any failure from the removal.
            If _headerAllowMultiSelect Then
                Try
                    RemoveHandler cntTestataSearch.FdCustomActionRequested, AddressOf CustomActionClick
                Catch ex As Exception

                End Try
            End If
            ' The selection is cleared before saving, using the same -1 that
            ' AdHeaderClearSelection passes.
            cntTestataSearch.FdSelectItem(-1) ' -1 per smagliare la tabella
            ' The configuration is saved under the same key it was read from: the visualization
            ' table name when set, otherwise the table name, together with _context.
            If _headerVisualizationTableName = "" Then
                Common.Base.WriteToDocumentsAndSettings(cntTestataSearch, _headerTableName, _context, "", False, False)
            Else
                Common.Base.WriteToDocumentsAndSettings(cntTestataSearch, _headerVisualizationTableName, _context, "", False, False)
            End If
            ' The detail configuration is written only when the detail toolbar is shown; otherwise
            ' only the header configuration is saved.
            If cntDettaglioSearch.FdShowToolBar Then
                If _detailVisualizationTableName = "" Then
                    Common.Base.WriteToDocumentsAndSettings(cntDettaglioSearch, _detailTableName, _contextAdditional, "", False, False)
                Else
                    Common.Base.WriteToDocumentsAndSettings(cntDettaglioSearch, _detailVisualizationTableName, _contextAdditional, "", False, False)
                End If
            End If
            Try
                ' Removing the Closing handler prevents a later form close from saving a second
                ' time after AdResetToNothing. The empty Catch covers a ParentForm that is
                ' Nothing.
                RemoveHandler Me.ParentForm.Closing, AddressOf ParentFormClosing
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Clears the stored names, flags and start values and unbinds both child lists. It leaves
    ''' _context, _database, _dataset, the percentage and the maintain-filter flag as they are, so
    ''' the host must set again only what it changes.
    ''' </summary>
    Private Sub FdReset()
        If Me.DesignMode Then Return

        _contextAdditional = ""
        _headerVisualizationTableName = ""
        _detailVisualizationTableName = ""
        _datasetVisualization = Nothing

        _headerTableName = ""
        _headerAllowMultiSelect = False

        _detailAllowMultiSelect = False
        _detailTableName = ""

        _headerFilterOnStart = ""
        _detailSelectionValuesOnStart = Nothing

        ' Child bindings are set to Nothing so neither list keeps a reference to the old database
        ' or dataset.
        cntTestataSearch.FdDatabase = Nothing
        cntTestataSearch.FdDataset = Nothing
        cntTestataSearch.FdDataset_Visualization = Nothing
        cntTestataSearch.FdTableName = Nothing
        cntTestataSearch.FdTableName_Visualization = Nothing
        cntTestataSearch.FdAllowDelete = False
        cntTestataSearch.FdAllowExport = False
        cntTestataSearch.FdShowExportButton = False
        cntTestataSearch.FdSQLFilter = Nothing

        cntDettaglioSearch.FdDatabase = Nothing
        cntDettaglioSearch.FdDataset = Nothing
        cntDettaglioSearch.FdDataset_Visualization = Nothing
        cntDettaglioSearch.FdTableName = Nothing
        cntDettaglioSearch.FdTableName_Visualization = Nothing
        cntDettaglioSearch.FdAllowSearch = False
        cntDettaglioSearch.FdAllowDelete = False
        cntDettaglioSearch.FdAllowFindOnStart = False
        cntDettaglioSearch.FdAllowExport = False
        cntDettaglioSearch.FdShowExportButton = False
    End Sub

    ''' <summary>
    ''' Reads the configuration, binds both child lists and runs the first header search. It returns
    ''' early in design mode and when already loaded, so it is safe to call from both OnLoad and the
    ''' reload after a reset.
    ''' </summary>
    Private Sub FdPerformLoad()

        If Me.DesignMode Then Return

        If _loaded Then Return

        ' 2007-02-01
        If _contextAdditional = String.Empty Then _contextAdditional = _context

        ' Each configuration is chosen in two steps. First the read call depends on whether the
        ' list has its own query command text, then the key is the visualization table name when
        ' set, otherwise the base table name.
        Dim ConfigHeader As FdSearchConfiguration
        Dim ConfigDetail As FdSearchConfiguration


        ' Without query text, the stored settings are read plainly. With query text, the Overview
        ' read also receives that text and the header's do-not-check flag.
        If cntTestataSearch.FdQueryCommandText(False) = "" Then
            If _headerVisualizationTableName = "" Then
                ConfigHeader = Common.Base.ReadFromDocumentsAndSettings(_headerTableName, _context, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            Else
                ConfigHeader = Common.Base.ReadFromDocumentsAndSettings(_headerVisualizationTableName, _context, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            End If
        Else
            If _headerVisualizationTableName = "" Then
                ConfigHeader = Common.Base.ReadFromDocumentsAndSettingsOverview(_headerTableName, _context, cntTestataSearch.FdQueryCommandText(False), _headerQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
            Else
                ConfigHeader = Common.Base.ReadFromDocumentsAndSettingsOverview(_headerVisualizationTableName, _context, cntTestataSearch.FdQueryCommandText(False), _headerQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
            End If
        End If
        If cntDettaglioSearch.FdQueryCommandText(False) = "" Then
            If _detailVisualizationTableName = "" Then
                ConfigDetail = Common.Base.ReadFromDocumentsAndSettings(_detailTableName, _contextAdditional, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            Else
                ConfigDetail = Common.Base.ReadFromDocumentsAndSettings(_detailVisualizationTableName, _contextAdditional, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            End If
        Else
            If _detailVisualizationTableName = "" Then
                ConfigDetail = Common.Base.ReadFromDocumentsAndSettingsOverview(_detailTableName, _contextAdditional, cntDettaglioSearch.FdQueryCommandText(False), _detailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
            Else
                ConfigDetail = Common.Base.ReadFromDocumentsAndSettingsOverview(_detailVisualizationTableName, _contextAdditional, cntDettaglioSearch.FdQueryCommandText(False), _detailQueryAlVolo_LeColonneNonCambieranno_NonControllareIlComandoMemorizzato, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
            End If
        End If


        ' Fallback so both child lists can be given a non-Nothing visualization dataset.
        If _datasetVisualization Is Nothing Then
            _datasetVisualization = _dataset
        End If

        cntTestataSearch.FdDatabase = _database
        cntTestataSearch.FdDataset = _dataset
        cntTestataSearch.FdDataset_Visualization = _datasetVisualization
        cntTestataSearch.FdTableName = _headerTableName
        If _headerVisualizationTableName <> "" Then
            cntTestataSearch.FdTableName_Visualization = _headerVisualizationTableName
        End If
        cntTestataSearch.FdConfiguration = ConfigHeader
        cntTestataSearch.FdAllowFindOnStart = True
        ' Only multi-select mode gets the custom action and its handler; FdDisposing removes that
        ' handler under the same condition.
        If _headerAllowMultiSelect Then
            cntTestataSearch.FdAllowMultiSelect = True
            cntTestataSearch.FdRaiseSelectionEventsOnMultiselect = True
            cntTestataSearch.FdAllowSelectAll = False
            cntTestataSearch.FdAllowCustomAction = True
            cntTestataSearch.FdCustomActionText = "Nascondi dettagli"
            AddHandler cntTestataSearch.FdCustomActionRequested, AddressOf CustomActionClick
        Else
            cntTestataSearch.FdAllowMultiSelect = False
            cntTestataSearch.FdRaiseSelectionEventsOnMultiselect = False
            cntTestataSearch.FdAllowCustomAction = False
        End If
        cntTestataSearch.FdAllowDelete = False
        cntTestataSearch.FdAllowExport = True
        cntTestataSearch.FdShowExportButton = True


        ' Unlike the header list, the detail list is never a find-on-start list and does not
        ' search on its own. Its searches are started by the header selection logic, and
        ' cntTestataSearch_FdSearchEnd re-enables FdAllowSearch once the header has rows.
        cntDettaglioSearch.FdDatabase = AdDatabase
        cntDettaglioSearch.FdDataset = _dataset
        cntDettaglioSearch.FdDataset_Visualization = _datasetVisualization
        cntDettaglioSearch.FdTableName = _detailTableName
        If _detailVisualizationTableName <> "" Then
            cntDettaglioSearch.FdTableName_Visualization = _detailVisualizationTableName
        End If
        cntDettaglioSearch.FdConfiguration = ConfigDetail
        cntDettaglioSearch.FdAllowSearch = False
        cntDettaglioSearch.FdAllowDelete = False
        cntDettaglioSearch.FdAllowFindOnStart = False
        cntDettaglioSearch.FdAllowMultiSelect = _detailAllowMultiSelect
        cntDettaglioSearch.FdAllowExport = True
        cntDettaglioSearch.FdShowExportButton = True
        ' Inverted on purpose: keeping the manual filter means the fields are not cleared when the
        ' detail list is cleared.
        cntDettaglioSearch.FdClearFieldsOnControlClear = Not _detailMantainManualFilterOnHeaderChange

        ' The children are made visible only after binding, so no search runs against
        ' half-configured lists.
        cntTestataSearch.Visible = True
        cntDettaglioSearch.Visible = True
        splOrizzontale.Visible = True

        ' The start filter is ANDed onto any existing header filter for one search only. For
        ' example, an existing "A=1" and a start filter "B=2" search with "A=1 AND B=2", after
        ' which "A=1" is restored.
        If _headerFilterOnStart <> String.Empty Then
            Dim condizioneSQLBackup As String = cntTestataSearch.FdSQLFilter
            If cntTestataSearch.FdSQLFilter = String.Empty Then
                cntTestataSearch.FdSQLFilter = _headerFilterOnStart
            Else
                cntTestataSearch.FdSQLFilter &= " AND " & _headerFilterOnStart
            End If

            Me.cntTestataSearch.FdPerformSearch(False, False)

            ' Restoring the backup keeps the start filter out of every later header search.
            cntTestataSearch.FdSQLFilter = condizioneSQLBackup
            Dim x As Integer

            ' All columns are checked up front, so an unknown column throws before any row is
            ' selected.
            If _detailSelectionValuesOnStart IsNot Nothing Then
                Dim AllRows() As DataRow = cntDettaglioSearch.FdRows ' this is probably equal to cntDettaglioSearch.FdSelectedRows_Slow_DontUseRecursively
                Dim dt As DataTable = cntDettaglioSearch.FdDataset.Tables( _
                       cntDettaglioSearch.FdTableName)

                For Each v As SearchHeaderDetailControl.SelectionValueType In _detailSelectionValuesOnStart
                    If Not dt.Columns.Contains(v.ColumnName) Then
                        ' la colonna non esiste: è inutile proseguire
                        Throw New ApplicationException( _
                           String.Format("La colonna '{0}' non appartiene alla tabella '{1}'", _
                           v.ColumnName, dt.TableName))
                    End If
                Next
                ' A row matches only when every pair matches. Values are compared through
                ' ToString, so a stored 5 matches a ColumnValue of 5 or "5", and each matching
                ' index is selected in turn.
                For x = 0 To AllRows.Length - 1
                    Dim dr As DataRow = AllRows(x)
                    Dim match As Boolean = True
                    ' verifica che la riga abbia tutte il valore previsto
                    For Each v As SearchHeaderDetailControl.SelectionValueType In _detailSelectionValuesOnStart
                        ' verifica i valori passati
                        If dr.Item(v.ColumnName).ToString <> _
                            v.ColumnValue.ToString Then
                            match = False
                        End If
                    Next
                    If match Then
                        ' la riga corrisponde. la seleziona
                        cntDettaglioSearch.FdSelectItem(x)
                    End If
                Next
            End If
        Else
            ' Without a start filter, the selection is cleared and then row 0 is selected, so the
            ' first header row becomes the starting selection. An empty result selects nothing.
            If cntTestataSearch.FdRowsCount > 0 Then
                cntTestataSearch.FdSelectItem(-1)
                cntTestataSearch.FdSelectItem(0)
            End If

        End If

        ' For example, a percentage of 30 on a control 400 pixels high gives the detail list
        ' (400*70)\100 = 280 pixels.
        Dim percentB As Integer = 100 - _percentHeaderHeight
        cntDettaglioSearch.Height = (Me.Height * percentB) \ 100


        _loaded = True
    End Sub

    ''' <summary>
    ''' Gives this control focus on its parent form; it does nothing when the control has no parent
    ''' form yet.
    ''' </summary>
    Private Sub FdSetActivateControl()
        If Me.ParentForm IsNot Nothing Then
            Me.ParentForm.ActiveControl = Me
        End If
    End Sub

#Region "Esposizione eventi pubblici"
    ' 2009-05-28 help developer in dynamically GUI composition.
    ' I didn't want to expose the tabcontrol used inside the header and detail FdSearchControl controls,
    ' so I exposed some function read-only based.
    Public Function AdAddHeaderRecordMenuItem(ByVal menuItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        ' Each overload forwards to the header or detail child list unchanged, so the added items
        ' belong to that list's record menu.
        Return Me.cntTestataSearch.FdAddRecordMenuItem(menuItemText, clickEventHandler)
    End Function
    Public Function AdAddHeaderRecordMenuItem(ByVal parentRecordMenuItem As MenuItem, ByVal menuSubItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        Return Me.cntTestataSearch.FdAddRecordMenuItem(parentRecordMenuItem, menuSubItemText, clickEventHandler)
    End Function
    Public Function AdAddDetailRecordMenuItem(ByVal menuItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        Return Me.cntDettaglioSearch.FdAddRecordMenuItem(menuItemText, clickEventHandler)
    End Function
    Public Function AdAddDetailRecordMenuItem(ByVal parentRecordMenuItem As MenuItem, ByVal menuSubItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        Return Me.cntDettaglioSearch.FdAddRecordMenuItem(parentRecordMenuItem, menuSubItemText, clickEventHandler)
    End Function
    Public Sub AdAddHeaderRecordMenuSeparator()
        Me.cntTestataSearch.FdAddRecordMenuSeparator()
    End Sub
    Public Sub AdAddHeaderRecordMenuSeparator(ByVal parentRecordMenuItem As MenuItem)
        Me.cntTestataSearch.FdAddRecordMenuSeparator(parentRecordMenuItem)
    End Sub
    Public Sub AdAddDetailRecordMenuSeparator()
        Me.cntDettaglioSearch.FdAddRecordMenuSeparator()
    End Sub
    Public Sub AdAddDetailRecordMenuSeparator(ByVal parentRecordMenuItem As MenuItem)
        Me.cntDettaglioSearch.FdAddRecordMenuSeparator(parentRecordMenuItem)
    End Sub
#End Region

#Region "Public Sub"
    ''' <summary>
    ''' Both the clear and force methods go through FdSelectItem, so they trigger the same child
    ''' events, and therefore the same handlers below, as a user selection.
    ''' </summary>
    Public Sub AdHeaderClearSelection()
        cntTestataSearch.FdSelectItem(-1)
    End Sub
    Public Sub AdHeaderForceSelection(ByVal index As Integer)
        cntTestataSearch.FdSelectItem(index)
    End Sub
    Public Sub AdHeaderPerformSearch()
        cntTestataSearch.FdPerformSearch(False, False)
    End Sub

    Public Sub AdDetailClearSelection()
        cntDettaglioSearch.FdSelectItem(-1)
    End Sub
    Public Sub AdDetailForceSelection(ByVal index As Integer)
        cntDettaglioSearch.FdSelectItem(index)
    End Sub

    ''' <summary>
    ''' Hides the control, then tears it down so the next time it is shown it loads again with
    ''' whatever properties the host has set meanwhile.
    ''' </summary>
    Public Sub AdResetToNothing()
        ' non contempla operazione su altra tabella
        ' serve per rompere la dipendenza che a volte alcuni control hanno con il dataset
        ' anomalo comportamento dipendente sembra non funzionare la routine di Unload del dataset da parte garbage collector
        ' e forse sarebbe inutile perchè si effettua qui prima del dispose()
        ' dovrebbe sbloccare nothing link con il database ed evitare che più istanze siano simultanee e attive

        ' nasconde il controllo
        Me.Visible = False

        ' FdDisposing must run before FdReset because it still needs the table names and contexts
        ' that FdReset blanks; in the other order the settings would be saved under empty keys.
        FdDisposing()
        cntTestataSearch.FdResetToNothing()
        cntDettaglioSearch.FdResetToNothing()
        FdReset()

        ' Together with _loaded being forced to False in the VisibleChanged handler, this makes
        ' setting Visible = True run FdPerformLoad again.
        _forceLoadAfterReset = True
    End Sub

    ''' <summary>
    ''' Works only in header multi-select mode; otherwise the call does nothing. CustomActionClick
    ''' toggles visibility, so it is called only when the current state differs from the requested
    ''' one.
    ''' </summary>
    Public Sub AdChangeDetailVisualization(ByVal visualize As Boolean)
        If _headerAllowMultiSelect Then
            If cntDettaglioSearch.Visible <> visualize Then
                Me.CustomActionClick(cntDettaglioSearch, New EventArgs)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Runs after every header search. It empties the detail list and the cached selection, raises
    ''' the empty events, allows detail searches only when the header found rows, and selects the
    ''' first header row.
    ''' </summary>
    Private Sub cntTestataSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataSearch.FdSearchEnd
        ' Pulisce il detail search quando viene cambiato qualcosa nel pannello dela testata
        cntDettaglioSearch.FdClear()

        ' se non c'è visualizzazione allora copia nel dettaglio lo stesso config della testata
        ' questo serve per "iniettare" il FindOnStart data un head senza detail (previsto anche FindOnStart da parte dell'utente)
        If cntDettaglioSearch.FdShowToolBar = False Then

            ' provo a fare override del FindOnStart con il valore originario
            Dim XMLControlSerializer As New Xml.Serialization.XmlSerializer(cntTestataSearch.FdConfiguration.GetType)
            ' Serialising to XML and reading it back gives the detail list its own copy of the
            ' header configuration, so later changes to one list's settings do not affect the
            ' other.
            Dim XMLControlStringWriter As New IO.StringWriter
            XMLControlSerializer.Serialize(XMLControlStringWriter, cntTestataSearch.FdConfiguration)
            Dim XMLControlStringReader As New IO.StringReader(XMLControlStringWriter.ToString)
            cntDettaglioSearch.FdConfiguration = CType(XMLControlSerializer.Deserialize(XMLControlStringReader), FdSearchConfiguration)
            cntDettaglioSearch.FdAllowFindOnStart = False

            ' ed ora ci sarà da mettere in campo il Find On Start originario...
            ' quindi in casi speciali per cntDettaglioSearch.FdConfiguration.FindOnStart = True ha bisogno di una simulazione
            If cntTestataSearch.FdRowsCount = 0 Then
                ' With no header rows, the copied FindOnStart is turned off so the detail list
                ' does not search on its own.
                cntDettaglioSearch.FdConfiguration.FindOnStart = False
            End If
        End If

        ' Reset before the events so handlers reading the Ad* properties see an empty selection.
        _selectedRowHeader = Nothing
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
        _selectedRowIndexHeader = -1

        ' genera gli eventi
        Try
            RaiseEvent AdSelectionHeaderEmpty(Me, New EventArgs)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionHeaderEmpty", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try
        Try
            RaiseEvent AdSelectionDetailEmpty(Me, New EventArgs)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionDetailEmpty", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

        ' For example, 0 header rows disables detail searching and 3 rows enables it.
        cntDettaglioSearch.FdAllowSearch = cntTestataSearch.FdRowsCount > 0

        ' Selecting row 0 fires the header item-selected handler, which loads the detail list for
        ' that row.
        If cntTestataSearch.FdRowsCount > 0 Then
            cntTestataSearch.FdSelectItem(0)
        End If

    End Sub

    ''' <summary>
    ''' After a detail search only the detail selection is reset, and AdSelectionDetailEmpty is
    ''' raised; the header selection is kept.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntDettaglioSearch.FdSearchEnd
        ' lascia invariata la selezione di testata
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1

        ' genera gli eventi
        Try
            RaiseEvent AdSelectionDetailEmpty(Me, New EventArgs)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionDetailEmpty", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' The detail filter is blanked first so AdHeaderSelectionChanged rebuilds it only from the
    ''' host's answer for the new row.
    ''' </summary>
    Private Sub cntTestataSearch_FdItemSelected(ByVal sender As Object, ByVal e As FdListViewItemEventArgs) Handles cntTestataSearch.FdItemSelected
        ' il filtro ADODB predisposto qui nel pannello d'intestazione viene eseguito nel dettaglio
        cntDettaglioSearch.FdSQLFilter = String.Empty
        _selectedRowIndexHeader = e.Item.Index

        ' l'utente ha cliccato su una riga
        AdHeaderSelectionChanged(e.Row)

        ' Set after processing so the row click handler skips repeating the same work in
        ' single-select mode until a detail selection or double-click clears the flag.
        _isHeaderSelectionChanged = True

    End Sub

    ''' <summary>
    ''' The multiselect counterpart: it also blanks the filter and sets the flag, but takes the rows
    ''' from the header list rather than from e.
    ''' </summary>
    Private Sub cntTestataSearch_FdItemSelectedOnMultiselect(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataSearch.FdItemSelectedOnMultiselect
        ' il filtro ADODB predisposto qui nel pannello d'intestazione viene eseguito nel dettaglio
        cntDettaglioSearch.FdSQLFilter = String.Empty
        AdHeaderSelectionChangedOnMultiselect()
        _isHeaderSelectionChanged = True
    End Sub

    ''' <summary>
    ''' AdHeaderRowClick is raised before any check and outside a Try, so an exception in its
    ''' handler propagates and skips the rest of this method.
    ''' </summary>
    Private Sub cntTestataSearch_FdRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntTestataSearch.FdRowClick
        RaiseEvent AdHeaderRowClick(cntTestataSearch, e)

        ' In single-select mode, while the flag is set, a click only forwards the event. In
        ' multi-select mode every click rebuilds the selection.
        If _isHeaderSelectionChanged AndAlso cntTestataSearch.FdAllowMultiSelect = False Then
            Exit Sub
        End If
        ' il filtro ADODB predisposto qui nel pannello d'intestazione viene eseguito nel dettaglio
        cntDettaglioSearch.FdSQLFilter = String.Empty
        _selectedRowIndexHeader = e.RowPosition
        ' l'utente ha cliccato su una riga
        If cntTestataSearch.FdAllowMultiSelect Then
            AdHeaderSelectionChangedOnMultiselect()
        Else
            AdHeaderSelectionChanged(e.Row)
        End If

    End Sub

    ''' <summary>
    ''' A detail selection clears the header flag, so the next header click is processed in full.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdItemSelected(ByVal sender As Object, ByVal e As FdListViewItemEventArgs) Handles cntDettaglioSearch.FdItemSelected
        _isHeaderSelectionChanged = False

        ' contiene la riga di dettaglio corrente
        _selectedRowDetail = e.Row
        _selectedRowIndexDetail = e.Item.Index
        ' genera gli eventi
        Try
            RaiseEvent AdSelectionDetailChanged(cntDettaglioSearch, New FdSearchHeaderDetailSelectionChangedEventArgs(_selectedRowDetail))
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionDetailChanged", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the detail item-selected handler, but takes the index from e.RowPosition.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntDettaglioSearch.FdRowClick
        _isHeaderSelectionChanged = False

        ' contiene la riga di dettaglio corrente
        _selectedRowDetail = e.Row
        _selectedRowIndexDetail = e.RowPosition
        ' genera gli eventi
        Try
            ' Both events share one Try, so an exception from the AdDetailRowClick handler skips
            ' AdSelectionDetailChanged.
            RaiseEvent AdDetailRowClick(cntDettaglioSearch, e)
            RaiseEvent AdSelectionDetailChanged(cntDettaglioSearch, New FdSearchHeaderDetailSelectionChangedEventArgs(_selectedRowDetail))
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionDetailChanged", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' A header double-click runs selection processing unless an item selection has just done it,
    ''' clears the flag, forwards the double-click and, in single-select mode, commits the header
    ''' row.
    ''' </summary>
    Private Sub cntTestataSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntTestataSearch.FdRowDoubleClick

        If _isHeaderSelectionChanged = False Then
            ' il filtro ADODB predisposto qui nel pannello d'intestazione viene eseguito nel dettaglio
            cntDettaglioSearch.FdSQLFilter = String.Empty
            _selectedRowIndexHeader = e.RowPosition
            ' l'utente ha cliccato su una riga
            If cntTestataSearch.FdAllowMultiSelect Then
                AdHeaderSelectionChangedOnMultiselect()
            Else
                AdHeaderSelectionChanged(e.Row)
            End If
        End If

        ' Always cleared here, so a later single click on the same row is processed again.
        _isHeaderSelectionChanged = False

        RaiseEvent AdHeaderRowDoubleClick(cntTestataSearch, e)

        ' Committing is single-select only. The detail selection is dropped first, and the event
        ' carries the cached _selectedRowHeader, not e.Row.
        If cntTestataSearch.FdAllowMultiSelect = False Then
            ' lascia invariata la selezione di testata
            _selectedRowDetail = Nothing
            _selectedRowIndexDetail = -1
            ' genera gli eventi
            Try
                RaiseEvent AdSelectionHeaderCommitted(cntTestataSearch, New FdSearchHeaderDetailSelectionChangedEventArgs(_selectedRowHeader))
            Catch ex As Exception
                MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionHeaderCommitted", "'", "'", True) & CrLfDoppio() & ex.Message, True)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Forwards the header list's cancel request with the original sender, not this control.
    ''' </summary>
    Private Sub cntTestataSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataSearch.FdCancelRequested
        Try
            RaiseEvent AdCancelRequested(sender, e)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdCancelRequested", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' The header state is left untouched; the detail row is cached, then both the double-click and
    ''' the commit events are raised in one Try.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntDettaglioSearch.FdRowDoubleClick
        ' lascia invariata la selezione di testata
        _selectedRowDetail = e.Row
        _selectedRowIndexDetail = e.RowPosition
        ' genera gli eventi
        Try
            RaiseEvent AdDetailRowDoubleClick(cntDettaglioSearch, e)
            RaiseEvent AdSelectionDetailCommitted(cntDettaglioSearch, New FdSearchHeaderDetailSelectionChangedEventArgs(e.Row))
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionDetailCommitted", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Serves both the single-select and multiselect clear events. It empties the detail list and
    ''' all cached selection state, then raises only AdSelectionHeaderEmpty.
    ''' </summary>
    Private Sub cntTestataSearch_FdItemSelectionCleared(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataSearch.FdItemSelectionCleared, cntTestataSearch.FdItemSelectionClearedOnMultiselect
        ' ho pulito la testata: svuoto il dettaglio
        cntDettaglioSearch.FdClear()

        _selectedRowHeader = Nothing
        _selectedRowIndexHeader = -1
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
        ' genera gli eventi
        Try
            RaiseEvent AdSelectionHeaderEmpty(cntTestataSearch, New EventArgs)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionHeaderEmpty", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Calls FdClear(False) rather than FdClear() and raises no events; it only resets the cached
    ''' selection, because the header data may be incomplete after an interrupted search.
    ''' </summary>
    Private Sub cntTestataSearch_FdSearchInterrupted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataSearch.FdSearchInterrupted
        ' siccome è stata interrotta la ricerca nella testata
        ' è possibile che i dati siano indisponibili e quindi sincronizzare la selezione del
        ' dettaglio non avrebbe senso e causerebbe interruzioni di programma
        ' ( provado a impostare le condizioni di ricerca in uno scenario complesso
        ' gli fa assumere tutti i valori possibili (per sbaglio) )

        ' svuoto il dettaglio
        cntDettaglioSearch.FdClear(False)

        _selectedRowHeader = Nothing
        _selectedRowIndexHeader = -1
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
    End Sub

    ''' <summary>
    ''' Keeps the cached detail row in step with the detail list when its selection is cleared, then
    ''' reports the empty selection.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdItemSelectionCleared(ByVal sender As Object, ByVal e As EventArgs) _
       Handles cntDettaglioSearch.FdItemSelectionCleared

        ' pulisce anche il datarow selezionato detail
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
        ' genera gli eventi
        Try
            RaiseEvent AdSelectionDetailEmpty(cntDettaglioSearch, New EventArgs)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.ParentForm, Traduci("Errore nella gestione dell'evento") & TraApici("AdSelectionDetailEmpty", "'", "'", True) & CrLfDoppio() & ex.Message, True)
        End Try

    End Sub

#Region "description"
    ''' <summary>
    ''' Ignores becoming hidden and any showing that does not follow AdResetToNothing.
    ''' </summary>
    Private Sub SearchHeaderDetailControl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If _forceLoadAfterReset Then
                _forceLoadAfterReset = False

                ' _loaded is forced False because FdPerformLoad would otherwise return immediately
                ' after the earlier load.
                _loaded = False
                FdPerformLoad()
                FdSetActivateControl()

            End If
        End If
    End Sub

#End Region

#Region "Visualizza dettaglio"

    ''' <summary>
    ''' Toggles the detail list and the header's custom action text. When showing, it searches the
    ''' detail list only if at least one header row is selected.
    ''' </summary>
    Private Sub CustomActionClick(ByVal sender As Object, ByVal e As EventArgs)
        If cntDettaglioSearch.Visible Then
            cntDettaglioSearch.Visible = False
            cntTestataSearch.FdCustomActionText = "Visualizza dettaglio"
        Else
            cntDettaglioSearch.Visible = True
            cntTestataSearch.FdCustomActionText = "Nascondi dettaglio"
            If cntTestataSearch.FdSelectedRowsCount > 0 Then
                cntDettaglioSearch.FdPerformSearch(False, False)
            End If
        End If
    End Sub
#End Region


    ''' <summary>
    ''' FdPerformLoad runs before MyBase.OnLoad, so Load event subscribers already see configured
    ''' child lists. The Closing handler is attached only when a parent form exists.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        FdPerformLoad()
        MyBase.OnLoad(e)
        FdSetActivateControl()
        If Me.ParentForm IsNot Nothing Then
            AddHandler Me.ParentForm.Closing, AddressOf ParentFormClosing
        End If
    End Sub

    ''' <summary>
    ''' Skipped when AdDisposeAutomaticInControl is False; the host is then in charge of any saving.
    ''' </summary>
    Private Sub ParentFormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If _disposeAutomaticInControl Then
            FdDisposing()
        End If
    End Sub

    ''' <summary>
    ''' In the designer, when the detail list is hidden, the type name is drawn centred in 24-point
    ''' bold. For example, with a width of 400 and a text width of 200, the text starts at x = 100.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        If Me.DesignMode Then
            ' inserisce del testo se il dettaglio non è visibile
            If cntDettaglioSearch.Visible = False Then
                'Get the text
                Dim Text As String = Me.GetType.Name

                'Create a font to draw the image
                Dim f As New Font(Me.Font.FontFamily, 24, FontStyle.Bold, Me.Font.Unit)

                'Find out how big a rectangle your text is in the specified font
                Dim size As SizeF = e.Graphics.MeasureString(Text, f)

                'Draw the text
                e.Graphics.DrawString(Text, f, SystemBrushes.ControlText, CInt((CSng(Me.Width) - size.Width)) \ 2, CInt((CSng(Me.Height) - size.Height)) \ 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the detail height from the stored percentage on each resize, so the split keeps
    ''' its proportion; the header presumably takes the remaining space.
    ''' </summary>
    Private Sub SearchHeaderDetailControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim percentB As Integer = 100 - _percentHeaderHeight
        cntDettaglioSearch.Height = (Me.Height * percentB) \ 100
    End Sub

    ''' <summary>
    ''' Stores the user's split as a whole percentage. For example, a header 150 pixels high in a
    ''' 400-pixel control stores (150*100)\400 = 37, which the resize handler then reuses.
    ''' </summary>
    Private Sub splOrizzontaler_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splOrizzontale.SplitterMoved
        _percentHeaderHeight = (cntTestataSearch.Height * 100) \ Me.Height
    End Sub

End Class
