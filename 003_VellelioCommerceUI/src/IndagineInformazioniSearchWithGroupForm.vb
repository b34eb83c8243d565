' Lets the user browse either customers or suppliers, chosen with rdbClienti or rdbFornitori, in a
' header search control with a group tree, and shows the information rows of the selected header
' record in a detail search control below it. Load makes sure a commerce database is available,
' wires the inner header search events and calls FdPerformLoad, which configures both controls for
' the checked radio button. Each header selection builds a Conto/Contatto filter and reruns the
' detail search, while the selected rows and indexes are kept in fields exposed read-only to
' callers. Switching the radio button resets and reloads both controls, and closing the form saves
' the detail layout and releases a database the form created itself.
Imports Vellelio.Utilities.Shortcut

Partial Public Class IndagineInformazioniSearchWithGroupForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region "DICHIARAZIONI"

    ''' <summary>
    ''' Used only when no commerce database was assigned before Load; if both are missing, Load
    ''' throws.
    ''' </summary>
    Private _database As Vellelio.Data.FdDatabase
    Private _dbCommerce As VellelioCommerce.DB.AdDBVellelioCommerce
    ''' <summary>
    ''' True only when Load created _dbCommerce itself, so Closed disposes only a database the form
    ''' owns and leaves one supplied through AdDBCommerce alone.
    ''' </summary>
    Private _isDbCommerceLocal As Boolean = False
    ''' <summary>
    ''' Write-only; it must be set before Load, because FdPerformLoad copies it to the header search
    ''' control each time it runs.
    ''' </summary>
    Private _showTouchKeyboardOnSearchFields As Boolean

    Private _adPercentHeaderHeight As Integer = 60

    ''' <summary>
    ''' Selection state exposed to callers: Nothing and -1 mean no selection. Header search end,
    ''' header selection cleared and detail search end reset these fields.
    ''' </summary>
    Private _selectedRowHeader As DataRow
    Private _selectedRowIndexHeader As Integer = -1
    Private _selectedRowDetail As DataRow
    Private _selectedRowIndexDetail As Integer = -1
    ''' <summary>
    ''' Guards FdPerformLoad against running twice and makes the radio CheckedChanged handlers do
    ''' nothing until Load has finished.
    ''' </summary>
    Private _loaded As Boolean = False
    ''' <summary>
    ''' Set when the header raises FdItemSelected, so the RowClick or RowDoubleClick that follows
    ''' the same click does not rebuild the detail filter a second time; detail interaction and
    ''' header double-click clear it.
    ''' </summary>
    Private _isHeaderSelectionChanged As Boolean

    ''' <summary>
    ''' Filled in by FdPerformLoad with a _Clienti or _Fornitori suffix, for example
    ''' "Indagine_Informazioni_Dettaglio_Fornitori", so each mode keeps its own saved search
    ''' configuration.
    ''' </summary>
    Private _context As String = ""
    Private _contextDetail As String = ""

    Private Const BaseContext As String = "Indagine_Informazioni"
    Private Const BaseContextDetail As String = "Indagine_Informazioni_Dettaglio"

#End Region

#Region "COSTRUTTORI"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "PROPRIETA'"

    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal Value As Vellelio.Data.FdDatabase)
            _database = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdDBCommerce() As VellelioCommerce.DB.AdDBVellelioCommerce
        Get
            Return _dbCommerce
        End Get
        Set(ByVal Value As VellelioCommerce.DB.AdDBVellelioCommerce)
            _dbCommerce = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public WriteOnly Property FdShowTouchKeyboardOnSearchFields() As Boolean
        Set(ByVal Value As Boolean)
            _showTouchKeyboardOnSearchFields = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Public Property AdPercentHeaderHeight() As Integer
        Get
            Return _adPercentHeaderHeight
        End Get
        Set(ByVal Value As Integer)
            _adPercentHeaderHeight = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSelectedRowHeader() As DataRow
        Get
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

#End Region

#Region "METODI"

    ''' <summary>
    ''' Order matters: the database must exist before FdPerformLoad reads its tables. Setting
    ''' rdbClienti.Checked raises CheckedChanged while _loaded is still False, so only the explicit
    ''' FdPerformLoad call configures the controls.
    ''' </summary>
    Protected Overridable Sub IndagineInformazioniSearchWithGroupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            If _dbCommerce Is Nothing Then
                _dbCommerce = New VellelioCommerce.DB.AdDBVellelioCommerce
                If AdDatabase IsNot Nothing Then
                    ' A locally created commerce database shares the connection string of
                    ' AdDatabase rather than its connection object.
                    _dbCommerce.InitializeWithConnectionString(AdDatabase.ConnectionString)
                Else
                    Throw New ApplicationException("Database non specificato per la form " & TraApici(Me.GetType.Name, "'", "'", True))
                End If
                _isDbCommerceLocal = True
            End If

            ' These events belong to the inner cntSearch, which a Handles clause on
            ' cntTestataSearch cannot reach, so they are attached here and detached in Closed.
            AddHandler Me.cntTestataSearch.cntSearch.FdCancelRequested, _
                New Vellelio.UI.FdSearchControl.FdCancelRequestedEventHandler(AddressOf Me.cntTestataSearch_FdCancelRequested)
            AddHandler Me.cntTestataSearch.cntSearch.FdItemSelected, _
                New Vellelio.UI.FdSearchControl.FdItemSelectedEventHandler(AddressOf Me.cntTestataSearch_FdItemSelected)
            AddHandler Me.cntTestataSearch.cntSearch.FdItemSelectionCleared, _
                New Vellelio.UI.FdSearchControl.FdItemSelectionClearedEventHandler(AddressOf Me.cntTestataSearch_FdItemSelectionCleared)
            AddHandler Me.cntTestataSearch.cntSearch.FdRowClick, _
                New Vellelio.UI.FdSearchControl.FdRowClickEventHandler(AddressOf Me.cntTestataSearch_FdRowClick)
            AddHandler Me.cntTestataSearch.cntSearch.FdRowDoubleClick, _
                New Vellelio.UI.FdSearchControl.FdRowDoubleClickEventHandler(AddressOf Me.cntTestataSearch_FdRowDoubleClick)
            AddHandler Me.cntTestataSearch.cntSearch.FdSearchBegin, _
                New Vellelio.UI.FdSearchControl.FdSearchBeginEventHandler(AddressOf Me.cntTestataSearch_FdSearchBegin)
            AddHandler Me.cntTestataSearch.cntSearch.FdSearchEnd, _
                New Vellelio.UI.FdSearchControl.FdSearchEndEventHandler(AddressOf Me.cntTestataSearch_FdSearchEnd)

            Me.rdbClienti.Checked = True
            Me.FdPerformLoad()
            ' Set after loading, so the configuration steps above run under the base form's
            ' previous saving mode.
            Me.FdDataSavingMode = Vellelio.UI.FdExtensionBaseForm.DataSavingMode.AutomaticWithoutPopup
            _loaded = True
        End If
    End Sub

    ''' <summary>
    ''' Cleanup runs only at run time. The database objects are disposed only when this form created
    ''' them.
    ''' </summary>
    Private Sub IndagineInformazioniSearchWithGroupForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not Me.DesignMode Then
            If _isDbCommerceLocal Then
                If _dbCommerce IsNot Nothing Then
                    If Not _dbCommerce.Database Is Nothing Then
                        _dbCommerce.Database.Dispose()
                    End If
                    If Not _dbCommerce.DataSet Is Nothing Then
                        _dbCommerce.DataSet.Dispose()
                    End If
                    _dbCommerce = Nothing
                End If
            End If

            ' Saves the detail layout before the handlers are removed.
            FdDisposing()

            ' RemoveHandler with a new delegate still detaches the handler, because VB compares
            ' delegates by target object and method.
            RemoveHandler Me.cntTestataSearch.cntSearch.FdCancelRequested, _
                New Vellelio.UI.FdSearchControl.FdCancelRequestedEventHandler(AddressOf Me.cntTestataSearch_FdCancelRequested)
            RemoveHandler Me.cntTestataSearch.cntSearch.FdItemSelected, _
                New Vellelio.UI.FdSearchControl.FdItemSelectedEventHandler(AddressOf Me.cntTestataSearch_FdItemSelected)
            RemoveHandler Me.cntTestataSearch.cntSearch.FdItemSelectionCleared, _
                New Vellelio.UI.FdSearchControl.FdItemSelectionClearedEventHandler(AddressOf Me.cntTestataSearch_FdItemSelectionCleared)
            RemoveHandler Me.cntTestataSearch.cntSearch.FdRowClick, _
                New Vellelio.UI.FdSearchControl.FdRowClickEventHandler(AddressOf Me.cntTestataSearch_FdRowClick)
            RemoveHandler Me.cntTestataSearch.cntSearch.FdRowDoubleClick, _
                New Vellelio.UI.FdSearchControl.FdRowDoubleClickEventHandler(AddressOf Me.cntTestataSearch_FdRowDoubleClick)
            RemoveHandler Me.cntTestataSearch.cntSearch.FdSearchBegin, _
                New Vellelio.UI.FdSearchControl.FdSearchBeginEventHandler(AddressOf Me.cntTestataSearch_FdSearchBegin)
            RemoveHandler Me.cntTestataSearch.cntSearch.FdSearchEnd, _
                New Vellelio.UI.FdSearchControl.FdSearchEndEventHandler(AddressOf Me.cntTestataSearch_FdSearchEnd)
        End If
    End Sub

    ''' <summary>
    ''' Runs only after the first load. It clears _loaded so that FdPerformLoad configures the
    ''' controls again for the radio button that is now checked.
    ''' </summary>
    Private Sub AggiornaComponenteTestataDettaglio()
        If _loaded Then
            AdResetToNothing()
            _loaded = False
            FdPerformLoad()
        End If
    End Sub

    ''' <summary>
    ''' An unchecked box returns "Contatto=0", keeping only records whose contact number is zero; a
    ''' checked box returns an empty string, meaning no filter. The column name comes from the
    ''' customer view in both modes.
    ''' </summary>
    Private Function GetFiltroContatti() As String
        Dim filtrocontatti As String = ""
        If Not chkVisualizzaContatti.Checked Then
            filtrocontatti = _dbCommerce.vwClientiEContatti.ContattoColumn.ColumnName & "=0"
        End If
        Return filtrocontatti
    End Function

    ''' <summary>
    ''' Callers clear FdSQLFilter first, so the filter built here replaces the old one rather than
    ''' being joined to it with AND. Example: a header row with Conto 1200 and Contatto 3 gives
    ''' "Conto = 1200 AND Contatto = 3" (using the view's column names). The values are read through
    ''' the customer view's column names even in supplier mode.
    ''' </summary>
    Private Sub AdHeaderSelectionChanged(ByVal rowSelected As DataRow)

        _selectedRowHeader = rowSelected
        Dim filtro As String
        If rowSelected Is Nothing Then
            ' With no header row, the detail is filtered on a null Conto rather than being left
            ' without a filter.
            filtro = _dbCommerce.vwClientiDettaglio.ContoColumn.ColumnName & " IS NULL"
        Else
            filtro = _dbCommerce.vwClientiDettaglio.ContoColumn.ColumnName & " = " & CInt(rowSelected(_dbCommerce.vwClientiEContatti.ContoColumn.ColumnName)) & " AND " & _
              _dbCommerce.vwClientiDettaglio.ContattoColumn.ColumnName & " = " & CInt(rowSelected(_dbCommerce.vwClientiEContatti.ContattoColumn.ColumnName))
        End If

        If filtro <> String.Empty Then
            If Me.cntDettaglioSearch.FdSQLFilter = String.Empty Then
                Me.cntDettaglioSearch.FdSQLFilter = filtro
            Else
                Me.cntDettaglioSearch.FdSQLFilter &= " AND " & filtro
            End If
        End If

        ' The detail search runs only while the detail control is visible; otherwise only its
        ' filter is updated.
        If cntDettaglioSearch.Visible Then
            cntDettaglioSearch.FdPerformSearch(False, False)
        End If

    End Sub

    ''' <summary>
    ''' Deselects the header row, then writes the detail configuration under _contextDetail. That
    ''' key is the one FdPerformLoad reads back, so the save must happen while the detail still
    ''' holds its table name.
    ''' </summary>
    Private Sub FdDisposing()
        If Not Me.DesignMode Then
            cntTestataSearch.cntSearch.FdSelectItem(-1)
            If Me.cntDettaglioSearch.FdShowToolBar Then
                Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntDettaglioSearch, _
                                                  cntDettaglioSearch.FdTableName, _
                                                  _contextDetail, _
                                                  "", False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detaches both controls from the database and dataset and turns off delete, export and search
    ''' actions. It is called last in AdResetToNothing, after the configuration has been saved.
    ''' </summary>
    Private Sub FdReset()
        If Not Me.DesignMode Then
            'componente testata
            cntTestataSearch.FdDatabase = Nothing
            cntTestataSearch.FdDataset = Nothing
            cntTestataSearch.FdDataset_Visualization = Nothing
            cntTestataSearch.FdWorkingTableName = Nothing
            cntTestataSearch.FdVisualizationTableName = Nothing
            cntTestataSearch.cntSearch.FdAllowDelete = False
            cntTestataSearch.cntSearch.FdAllowExport = False
            cntTestataSearch.cntSearch.FdShowExportButton = False

            cntTestataSearch.FdSqlFilter = Nothing

            'componente dettaglio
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

        End If
    End Sub

    ''' <summary>
    ''' Runs only once per _loaded cycle. It picks the view tables, window title and context keys
    ''' from the radio buttons, points the header control at the matching group tree table, loads
    ''' the saved detail configuration, shows all panels and then selects the first header row.
    ''' </summary>
    Private Sub FdPerformLoad()
        If Me.DesignMode Then
            Exit Sub
        End If
        If Not _loaded Then

            Dim TabellaContatto As String = ""
            Dim TabellaDettaglio As String = ""

            If Me.rdbClienti.Checked Then
                TabellaContatto = _dbCommerce.vwClientiEContatti.Table.TableName
                TabellaDettaglio = _dbCommerce.vwClientiDettaglio.Table.TableName
                Me.Text = "Indagine informazioni CLIENTI"
                _context = BaseContext & "_Clienti"
                _contextDetail = BaseContextDetail & "_Clienti"
            ElseIf Me.rdbFornitori.Checked Then
                TabellaContatto = _dbCommerce.vwFornitoriEContatti.Table.TableName
                TabellaDettaglio = _dbCommerce.vwFornitoriDettaglio.Table.TableName
                Me.Text = "Indagine informazioni FORNITORI"
                _context = BaseContext & "_Fornitori"
                _contextDetail = BaseContextDetail & "_Fornitori"
            Else
                ' If neither radio button is checked, an error is shown but configuration
                ' continues with empty table names.
                MsgBox_Fatto.Error(Me, Traduci("Utilizzo non valido"), True)
            End If

            'magia sulla finestra ad incastro
            cntTestataSearch.FdDatabase = _dbCommerce.Database
            cntTestataSearch.FdDataset = _dbCommerce.DataSet
            cntTestataSearch.FdOwnerForm = Me
            ' Anything other than customers, including the invalid case above, gets the supplier
            ' group tree.
            If Me.rdbClienti.Checked Then
                cntTestataSearch.FdTreeViewLabel = "Gruppi di clienti"
                cntTestataSearch.FdTreeViewTableName = _dbCommerce.ClientiInsiemiStrutture.Table.TableName
            Else
                cntTestataSearch.FdTreeViewLabel = "Gruppi di fornitori"
                cntTestataSearch.FdTreeViewTableName = _dbCommerce.FornitoriInsiemiStrutture.Table.TableName
            End If
            cntTestataSearch.FdShowEdge = False
            cntTestataSearch.FdTipoRicerca = FdSearchAndEditWithGroupsControl.TipoRicercaEnum.Anagrafica

            'componente testata
            cntTestataSearch.FdWorkingTableName = TabellaContatto
            cntTestataSearch.cntSearch.FdTableName = TabellaContatto
            cntTestataSearch.cntSearch.FdAllowDelete = False
            cntTestataSearch.cntSearch.FdAllowMultiSelect = False
            cntTestataSearch.cntSearch.FdAllowQueryWithoutFilters = True
            cntTestataSearch.cntSearch.FdEnableCancelButtonOnEscape = True
            cntTestataSearch.cntSearch.FdShowTouchKeyboardOnSearchFields = Me._showTouchKeyboardOnSearchFields

            cntTestataSearch.FdContext = _context

            'carica info dettaglio
            Dim configurationDettaglio As Vellelio.UI.FdSearchConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(TabellaDettaglio, _contextDetail, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            'componente dettaglio
            cntDettaglioSearch.FdDatabase = _dbCommerce.Database
            cntDettaglioSearch.FdDataset = _dbCommerce.DataSet
            cntDettaglioSearch.FdTableName = TabellaDettaglio
            cntDettaglioSearch.FdAllowMultiSelect = False
            cntDettaglioSearch.FdConfiguration = configurationDettaglio
            'senza nuovo!!!!
            cntDettaglioSearch.FdAllowNew = False
            ' The detail control creates its editor from this type name; FdInitializeEditorForm
            ' later casts the sender to this type.
            cntDettaglioSearch.FdRecordEditorFormFullTypeName = GetType(Vellelio.Commerce.UI.Info.SoggettiInformazioniEditorBaseForm).FullName

            'proprieta' key 
            cntTestataSearch.Visible = True
            Me.splOrizzontale.Visible = True
            cntDettaglioSearch.Visible = True
            Me.ActiveControl = cntTestataSearch
            _loaded = True

            ' patch strana.
            If cntTestataSearch.cntSearch.FdRowsCount > 0 Then
                cntTestataSearch.cntSearch.FdSelectItem(-1)
                cntTestataSearch.cntSearch.FdSelectItem(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Order is required: FdDisposing saves the detail layout while FdTableName is still set, and
    ''' FdReset clears that name only after both controls are reset.
    ''' </summary>
    Public Sub AdResetToNothing()
        FdDisposing()
        cntTestataSearch.FdResetToNothing()
        cntDettaglioSearch.FdResetToNothing()
        FdReset()
    End Sub

#End Region

#Region "GESTIONE INTERFACCIA"

    ''' <summary>
    ''' Selected tree nodes become "ID IN (...)", which loads the group link rows. Each row then
    ''' yields a Conto_Contatto key, giving for example "(CONVERT(varchar, Conto) + '_' +
    ''' CONVERT(varchar, Contatto)) IN ('1200_0','1200_3')". With no nodes selected, only the
    ''' contact filter is applied.
    ''' </summary>
    Private Sub cntTestataSearch_FdGroupFilterCreating(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataSearch.FdGroupFilterCreating
        Dim arrFiltro As String = cntTestataSearch.FdGetSelectedNodesJoinedInString

        If arrFiltro <> "" Then
            Dim FiltroDaImpostare As String = ""
            Dim tabella As String = ""
            Dim campotabella As String = ""

            ' arrFiltro is reused here as the WHERE clause for loading the link table.
            arrFiltro = " ID IN (" & arrFiltro & ")"
            If Me.rdbClienti.Checked Then
                tabella = _dbCommerce.Clienti_ClientiInsiemiStrutture.Table.TableName
                ' The SQL expression is the same for both modes; only the link table and its key
                ' column ("Cliente" or "Fornitore") differ.
                FiltroDaImpostare = " (CONVERT(varchar, Conto) + '_' + CONVERT(varchar, Contatto)) IN "
                campotabella = "Cliente"
            Else
                tabella = _dbCommerce.Fornitori_FornitoriInsiemiStrutture.Table.TableName
                FiltroDaImpostare = " (CONVERT(varchar, Conto) + '_' + CONVERT(varchar, Contatto)) IN "
                campotabella = "Fornitore"
            End If

            If _dbCommerce.Database.Load(_dbCommerce.DataSet.Tables(tabella), arrFiltro) > 0 Then

                FiltroDaImpostare &= "("
                With _dbCommerce.DataSet.Tables(tabella)
                    For i As Integer = 0 To .Rows.Count - 1
                        Dim dr As DataRow = .Rows(i)
                        ' With the checkbox unchecked, only links whose Contatto is 0 are kept.
                        ' For example, rows 1200/0 and 1200/3 produce only '1200_0'.
                        If Not chkVisualizzaContatti.Checked Then
                            If CInt(dr("Contatto")) = 0 Then
                                FiltroDaImpostare &= TraApici(dr(campotabella).ToString & "_" & dr("Contatto").ToString, "'", "'", True) 'NO Replace!!!
                                FiltroDaImpostare &= ","
                            End If
                        Else
                            FiltroDaImpostare &= TraApici(dr(campotabella).ToString & "_" & dr("Contatto").ToString, "'", "'", True) 'NO Replace!!!
                            FiltroDaImpostare &= ","
                        End If
                    Next
                    ' Removes the trailing comma. If no row qualified, the list is closed as ('')
                    ' so the filter matches nothing instead of being invalid SQL.
                    If FiltroDaImpostare.EndsWith(",") Then
                        FiltroDaImpostare = FiltroDaImpostare.Substring(0, FiltroDaImpostare.Length - 1)
                        FiltroDaImpostare &= ")"
                    Else
                        FiltroDaImpostare &= "'')"
                    End If
                End With
            Else
                ' Groups with no link rows also get IN (''), which shows an empty header list.
                FiltroDaImpostare &= "('')"
            End If
            cntTestataSearch.FdSqlFilter = FiltroDaImpostare
        Else
            cntTestataSearch.FdSqlFilter = GetFiltroContatti()
        End If
    End Sub

    ''' <summary>
    ''' In Anagrafica mode, each header search re-applies the contact filter. In group mode the
    ''' filter comes from FdGroupFilterCreating.
    ''' </summary>
    Private Sub cntTestataSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs)
        If cntTestataSearch.FdTipoRicerca = FdSearchAndEditWithGroupsControl.TipoRicercaEnum.Anagrafica Then
            cntTestataSearch.cntSearch.FdSQLFilter = GetFiltroContatti()
        End If
    End Sub

    ''' <summary>
    ''' A new header result invalidates every selection. Detail search is allowed only when there
    ''' are header rows, and selecting row 0 raises FdItemSelected, which refills the detail.
    ''' </summary>
    Private Sub cntTestataSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        cntDettaglioSearch.FdClear()
        _selectedRowHeader = Nothing
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
        _selectedRowIndexHeader = -1

        cntDettaglioSearch.FdAllowSearch = cntTestataSearch.cntSearch.FdRowsCount > 0
        If cntTestataSearch.cntSearch.FdRowsCount > 0 Then
            cntTestataSearch.cntSearch.FdSelectItem(0)
        End If
    End Sub

    ''' <summary>
    ''' New detail results drop the previous detail selection; the header selection stays.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntDettaglioSearch.FdSearchEnd
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
    End Sub

    ''' <summary>
    ''' The detail filter is cleared first so AdHeaderSelectionChanged sets it rather than appending
    ''' to it. The flag then makes the RowClick from the same click skip the work already done here.
    ''' </summary>
    Private Sub cntTestataSearch_FdItemSelected(ByVal sender As Object, ByVal e As Vellelio.UI.FdListViewItemEventArgs)
        cntDettaglioSearch.FdSQLFilter = String.Empty
        _selectedRowIndexHeader = e.Item.Index
        AdHeaderSelectionChanged(e.Row)
        _isHeaderSelectionChanged = True

        cntDettaglioSearch.FdAllowNew = True
        cntDettaglioSearch.tbbNew.Enabled = True
    End Sub

    ''' <summary>
    ''' Acts only when no FdItemSelected has just handled the selection; it uses RowPosition as the
    ''' header index.
    ''' </summary>
    Private Sub cntTestataSearch_FdRowClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs)
        If Not _isHeaderSelectionChanged Then
            cntDettaglioSearch.FdSQLFilter = String.Empty
            _selectedRowIndexHeader = e.RowPosition
            AdHeaderSelectionChanged(e.Row)
        End If
    End Sub

    ''' <summary>
    ''' Any detail interaction clears the flag, so the next header click rebuilds the detail filter
    ''' again.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdItemSelected(ByVal sender As Object, ByVal e As Vellelio.UI.FdListViewItemEventArgs) Handles cntDettaglioSearch.FdItemSelected
        _isHeaderSelectionChanged = False
        'Indica la riga selezionata
        _selectedRowDetail = e.Row
        'Indica l'indice della riga selezionata
        _selectedRowIndexDetail = e.Item.Index
    End Sub

    Private Sub cntDettaglioSearch_FdRowClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntDettaglioSearch.FdRowClick
        _isHeaderSelectionChanged = False
        'Indica la riga selezionata
        _selectedRowDetail = e.Row
        'Indica l'indice della riga selezionata
        _selectedRowIndexDetail = e.RowPosition
    End Sub

    ''' <summary>
    ''' Same filtering as a row click, followed by unconditionally clearing the flag and the detail
    ''' selection.
    ''' </summary>
    Private Sub cntTestataSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs)
        If Not _isHeaderSelectionChanged Then
            cntDettaglioSearch.FdSQLFilter = String.Empty
            _selectedRowIndexHeader = e.RowPosition
            AdHeaderSelectionChanged(e.Row)
        End If
        _isHeaderSelectionChanged = False
        'Reset dettaglio selezionato
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1
    End Sub

    ''' <summary>
    ''' Raised by the header search, which closes on Escape because FdEnableCancelButtonOnEscape is
    ''' set in FdPerformLoad.
    ''' </summary>
    Private Sub cntTestataSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        FdClose(True)
    End Sub

    Private Sub cntDettaglioSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntDettaglioSearch.FdRowDoubleClick
        'Indica la riga selezionata
        _selectedRowDetail = e.Row
        'Indica l'indice della riga selezionata
        _selectedRowIndexDetail = e.RowPosition
    End Sub

    ''' <summary>
    ''' Deselecting the header empties the detail, clears all selection state and blocks new detail
    ''' records.
    ''' </summary>
    Private Sub cntTestataSearch_FdItemSelectionCleared(ByVal sender As Object, ByVal e As System.EventArgs)
        cntDettaglioSearch.FdClear()
        _selectedRowHeader = Nothing
        _selectedRowIndexHeader = -1
        _selectedRowDetail = Nothing
        _selectedRowIndexDetail = -1

        cntDettaglioSearch.FdAllowNew = False
    End Sub

    Private Sub cntDettaglioSearch_FdItemSelectionCleared(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntDettaglioSearch.FdItemSelectionCleared
        'Reset dettaglio selezionato
        _selectedRowDetail = Nothing
    End Sub

    ''' <summary>
    ''' The sender is the editor being created. Without a selected header row the user is only
    ''' warned and the editor is left unconfigured; otherwise it gets the record-type table for the
    ''' current mode and the first selected header row.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntDettaglioSearch.FdInitializeEditorForm
        If cntTestataSearch.cntSearch.FdSelectedRowsCount = 0 Then
            If Me.rdbClienti.Checked Then
                MsgBox.Warning(Me, "Non è stato selezionato alcun cliente", False)
            Else
                MsgBox.Warning(Me, "Non è stato selezionato alcun fornitore", False)
            End If
        Else
            Dim Soggetto As Info.SoggettiInformazioniEditorBaseForm = sender
            If Me.rdbClienti.Checked Then
                Soggetto.AdDettaglioTipoRecordTableName = VellelioCommerce.DB.FdvwClientiDettaglioTipoRecordSchema.GetTableName()
            Else
                Soggetto.AdDettaglioTipoRecordTableName = VellelioCommerce.DB.FdvwFornitoriDettaglioTipoRecordSchema.GetTableName()
            End If
            Soggetto.AdSoggettoRow = cntTestataSearch.cntSearch.FdSelectedRowAt(0)
        End If
    End Sub

    ''' <summary>
    ''' Cancels any detail search while no header row is selected.
    ''' </summary>
    Private Sub cntDettaglioSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntDettaglioSearch.FdSearchBegin
        If cntTestataSearch.cntSearch.FdSelectedRowsCount = 0 Then
            cntDettaglioSearch.FdSearchAbort = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' In group mode the group filter is rebuilt because it reads the checkbox. The search then
    ''' reruns, and in Anagrafica mode FdSearchBegin applies the new contact filter.
    ''' </summary>
    Private Sub chkVisualizzaContatti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVisualizzaContatti.CheckedChanged
        If cntTestataSearch.FdTipoRicerca = FdSearchAndEditWithGroupsControl.TipoRicercaEnum.Gruppi Then
            cntTestataSearch.FdForceRefreshGroupFilter()
        End If
        cntTestataSearch.cntSearch.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Switching mode raises CheckedChanged on both radio buttons; only the newly checked one
    ''' reloads, so the reload happens once.
    ''' </summary>
    Private Sub rdbClienti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbClienti.CheckedChanged
        If Me.rdbClienti.Checked Then
            AggiornaComponenteTestataDettaglio()
        End If
    End Sub

    Private Sub rdbFornitori_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbFornitori.CheckedChanged
        If Me.rdbFornitori.Checked Then
            AggiornaComponenteTestataDettaglio()
        End If
    End Sub

End Class
