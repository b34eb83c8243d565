' Runs an article search form that also shows, for each found row, the price and five discounts of
' up to three parameter-configured price lists plus one price list the user picks. On load it
' reads per-site parameters to label, show or hide each price list, shifts the remaining controls
' left over hidden ones, fetches an empty result schema and adds Decimal columns for every visible
' list. Each search re-runs the query and then fills or zeroes those columns through a shared
' stored-procedure builder. Ticking a list, changing the validity date or picking a custom list
' recomputes only the rows already found. The dialog result and selected row report the user's
' choice.
Imports Vellelio.Commerce.Sistema.StoredProcedures
Imports BeldeDex = Vellelio.Commerce.Sistema
Imports DBT = VellelioCommerce.DB


Public Class SearchProduttoreArticoloConListiniSearchForm
  Inherits Vellelio.UI.FdExtensionBaseForm


  ''' <summary>
  ''' Column prefix for the custom price list; the column names added in Load for this list repeat
  ''' the same text literally, so both must change together.
  ''' </summary>
  Const PrefixFieldListinoPers As String = "Listino_PE"

  ''' <summary>
  ''' Query reused for every search; created in Load and disposed in Closed.
  ''' </summary>
  Private _queryArt As Vellelio.Data.FdQuery
  ''' <summary>
  ''' Holds the single result table bound to cntSearch; its extra price-list columns are added once
  ''' in Load and survive later searches because only rows are cleared.
  ''' </summary>
  Private _dstQuery As DataSet
  ''' <summary>
  ''' Shared stored-procedure builder; its input table is cleared and refilled before each
  ''' execution.
  ''' </summary>
  Private _procBuilder As Listino

  ''' <summary>
  ''' Column prefixes built from the checkbox captions with spaces turned into underscores, so a
  ''' caption change after Load does not rename the columns.
  ''' </summary>
  Private _prefixFieldListino1 As String
  Private _prefixFieldListino11 As String
  Private _prefixFieldListino21 As String

  ''' <summary>
  ''' Price-list IDs read from parameters in Load; ComputeListino and ClearFieldsListino compare
  ''' against these to pick the column prefix.
  ''' </summary>
  Private _IDListino1 As Integer
  Private _IDListino11 As Integer
  Private _IDListino21 As Integer

  ''' <summary>
  ''' Defaults to True and is replaced only when the optional parameter exists.
  ''' </summary>
  Private _deselezionaListiniAfterSearch As Boolean = True

#Region "Public Properties"

  ''' <summary>
  ''' Must be set before the form loads, since Load reads parameters and builds queries with it.
  ''' </summary>
  Private _database As Vellelio.Data.FdDatabase
  <System.ComponentModel.Browsable(False)> _
  Public Property AdDatabase() As Vellelio.Data.FdDatabase
    Get
      Return Me._database
    End Get
    Set(ByVal value As Vellelio.Data.FdDatabase)
      Me._database = value
    End Set
  End Property

  ''' <summary>
  ''' Must contain a "Parametri" table for Load and a "vwListini" table for validating the custom
  ''' price list.
  ''' </summary>
  Private _datasetSearch As DataSet
  <System.ComponentModel.Browsable(False)> _
  Public Property AdDataset() As DataSet
    Get
      Return Me._datasetSearch
    End Get
    Set(ByVal value As DataSet)
      Me._datasetSearch = value
    End Set
  End Property

  ''' <summary>
  ''' One flag drives four options of the search control; the getter reports only FdAllowShowFields.
  ''' </summary>
  Public Property AdAllowShowFields() As Boolean
    Get
      Return Me.cntSearch.FdAllowShowFields
    End Get
    Set(ByVal value As Boolean)
      ' Qui non disegniamo ogni volta i campi a nostro piacimento
      Me.cntSearch.FdAllowShowFields = value
      Me.cntSearch.FdAllowFieldsSelection = value
      Me.cntSearch.FdShowClearFieldsButton = value
      Me.cntSearch.FdAllowQueryMaxSelection = value
    End Set
  End Property

  ''' <summary>
  ''' Key under which the search configuration is read on load and written back on close, and passed
  ''' to the lookups.
  ''' </summary>
  Private _context As String = "Ricerca"
  Public Property AdContext() As String
    Get
      Return Me._context
    End Get
    Set(ByVal value As String)
      Me._context = value
    End Set
  End Property

  ''' <summary>
  ''' Extra condition ANDed onto the control's own SQL filter during Load.
  ''' </summary>
  Private _sqlFilter As String
  Public Property AdSqlFilter() As String
    Get
      Return Me._sqlFilter
    End Get
    Set(ByVal value As String)
      Me._sqlFilter = value
    End Set
  End Property

  ''' <summary>
  ''' Both the table or view queried and the name given to the bound result table.
  ''' </summary>
  Private _tableName As String
  Public Property AdTableName() As String
    Get
      Return Me._tableName
    End Get
    Set(ByVal value As String)
      Me._tableName = value
    End Set
  End Property

  ''' <summary>
  ''' Reset to Nothing at the end of Load and set only by a double click, so it stays Nothing if the
  ''' form is cancelled.
  ''' </summary>
  Private _selRow As DataRow

  Public ReadOnly Property AdSelectedRow() As System.Data.DataRow
    Get
      Return Me._selRow
    End Get
  End Property

#End Region

#Region "Form Load Unload Close"

  ''' <summary>
  ''' Order matters here: controls are shown or hidden first, the query schema is built next, and
  ''' columns are added only for visible lists, because the later handlers write only to columns of
  ''' visible lists.
  ''' </summary>
  Private Sub SearchProduttoreArticoloConListiniSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Dim sconti As String = Sistema.Parameters.Listini.GetCategoryName

    Dim cntNoWidth As Integer


    ' Optional parameter: a Nothing result means it is not defined, and the field default stays in
    ' force.
    Dim Deselect As Object = Vellelio.Utilities.Parameters.GetOptionalObject(_database, _datasetSearch.Tables("Parametri"), sconti, "Deseleziona listini ad ogni ricerca in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                                                                    Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

    ' Esiste il parametro / preferenza associabile al controllo?

    If Deselect IsNot Nothing Then
      _deselezionaListiniAfterSearch = CType(Deselect, Boolean)
    End If


    Dim descrizioneListino1 As Object
    Dim visibility As Object

    ' The same per-list pattern repeats three times: read the ID, optionally replace the caption,
    ' derive the column prefix from the final caption, then read an optional visibility flag.
    _IDListino1 = Vellelio.Utilities.Parameters.GetInteger(_database, _datasetSearch.Tables("Parametri"), sconti, "Listino al pubblico", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione)

    descrizioneListino1 = Vellelio.Utilities.Parameters.GetOptionalObject( _
                             _database, _datasetSearch.Tables("Parametri"), sconti, "Descrizione listino al pubblico in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                             Vellelio.Utilities.Parameters.ParameterTypes.String, False, "")


    ' Esiste il parametro / preferenza associabile al controllo? ?
    If descrizioneListino1 IsNot Nothing Then chkListino1.Text = descrizioneListino1.ToString

    ' For example a caption "Listino al pubblico" gives columns "Listino_al_pubblico",
    ' "Listino_al_pubblico_Sconto1" up to "_Sconto5"; two lists with equal captions would make
    ' Columns.Add throw on the duplicate name.
    _prefixFieldListino1 = Me.chkListino1.Text.Replace(" ", "_")

    ' >>>  VISIBILITY
    visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_database, _datasetSearch.Tables("Parametri"), sconti, "Visualizza listino al pubblico in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

    ' Visible unless the parameter exists and says False.
    Me.chkListino1.Visible = True
    If visibility IsNot Nothing Then Me.chkListino1.Visible = CType(visibility, Boolean)
    ' cntNoWidth accumulates the widths of hidden controls so that later controls slide left into
    ' the gap.
    If Not Me.chkListino1.Visible Then cntNoWidth += Me.chkListino1.Width

    Dim descrizioneListino11 As Object

    _IDListino11 = Vellelio.Utilities.Parameters.GetInteger(_database, _datasetSearch.Tables("Parametri"), sconti, "Listino d'acquisto", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione)

    descrizioneListino11 = Vellelio.Utilities.Parameters.GetOptionalObject( _
                             _database, _datasetSearch.Tables("Parametri"), sconti, "Descrizione listino d'acquisto in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                             Vellelio.Utilities.Parameters.ParameterTypes.String, False, "")

    ' Esiste il parametro / preferenza associabile al controllo? ?
    If descrizioneListino11 IsNot Nothing Then Me.chkListino11.Text = descrizioneListino11.ToString
    _prefixFieldListino11 = Me.chkListino11.Text.Replace(" ", "_")

    ' >>>  VISIBILITY
    visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_database, _datasetSearch.Tables("Parametri"), sconti, "Visualizza listino d'acquisto in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

    Me.chkListino11.Visible = True
    If visibility IsNot Nothing Then Me.chkListino11.Visible = CType(visibility, Boolean)
    If Me.chkListino11.Visible Then
      ' Worked example: if chkListino1 is hidden and 120 wide, this checkbox moves 120 left; if it
      ' is hidden too and 100 wide, chkListino21 later moves 220 left.
      Me.chkListino11.Left -= cntNoWidth
    Else
      cntNoWidth += Me.chkListino11.Width
    End If

    sconti = Sistema.Parameters.Listini.GetCategoryName

    Dim descrizioneListino21 As Object

    _IDListino21 = Vellelio.Utilities.Parameters.GetInteger(_database, _datasetSearch.Tables("Parametri"), sconti, "Listino di vendita", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione)

    descrizioneListino21 = Vellelio.Utilities.Parameters.GetOptionalObject( _
                             _database, _datasetSearch.Tables("Parametri"), sconti, "Descrizione listino di vendita in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                             Vellelio.Utilities.Parameters.ParameterTypes.String, False, "")

    ' Esiste il parametro / preferenza associabile al controllo? ?
    If descrizioneListino21 IsNot Nothing Then Me.chkListino21.Text = descrizioneListino21.ToString
    _prefixFieldListino21 = Me.chkListino21.Text.Replace(" ", "_")

    ' >>>  VISIBILITY
    visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_database, _datasetSearch.Tables("Parametri"), sconti, "Visualizza listino di vendita in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

    Me.chkListino21.Visible = True
    If visibility IsNot Nothing Then Me.chkListino21.Visible = CType(visibility, Boolean)
    If Me.chkListino21.Visible Then
      Me.chkListino21.Left -= cntNoWidth
    Else
      cntNoWidth += Me.chkListino21.Width
    End If

    visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_database, _datasetSearch.Tables("Parametri"), sconti, "Visualizza listino personalizzato in indagine articoli", BeldeDex.Env.Deposito, BeldeDex.Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

    ' The four custom-list controls share one visibility flag and are shifted or counted as a
    ' group.
    Me.lblListinoPersonalizzato.Visible = True
    Me.txtListinoPersonalizzato.Visible = True
    Me.btnSearchListinoPersonalizzato.Visible = True
    Me.txtListinoPersonalizzatoDescrizione.Visible = True
    If visibility IsNot Nothing Then
      Me.lblListinoPersonalizzato.Visible = CType(visibility, Boolean)
      Me.txtListinoPersonalizzato.Visible = CType(visibility, Boolean)
      Me.btnSearchListinoPersonalizzato.Visible = CType(visibility, Boolean)
      Me.txtListinoPersonalizzatoDescrizione.Visible = CType(visibility, Boolean)
    End If
    If Me.lblListinoPersonalizzato.Visible Then

      Me.lblListinoPersonalizzato.Left -= cntNoWidth
      Me.txtListinoPersonalizzato.Left -= cntNoWidth
      Me.btnSearchListinoPersonalizzato.Left -= cntNoWidth
      Me.txtListinoPersonalizzatoDescrizione.Left -= cntNoWidth

    Else
      cntNoWidth += Me.lblListinoPersonalizzato.Width
      cntNoWidth += Me.txtListinoPersonalizzato.Width
      cntNoWidth += Me.btnSearchListinoPersonalizzato.Width
      cntNoWidth += Me.txtListinoPersonalizzatoDescrizione.Width
    End If

    ' Lo shift sx lo dobbiamo applicare anche alla data validita'
    Me.lblDataValidita.Left -= cntNoWidth
    Me.dtpDataValidita.Left -= cntNoWidth


    ' Gestione in caso di nessun listino visibile
    If Me.chkListino1.Visible OrElse _
    Me.chkListino11.Visible OrElse _
    Me.chkListino21.Visible OrElse _
    Me.lblListinoPersonalizzato.Visible Then


      ' The bottom panel is hidden only when no price list at all is visible.
      Me.pnlBottom.Visible = True
    Else
      Me.pnlBottom.Visible = False
    End If

    Me._queryArt = New Data.FdQuery(_database, 30)
    Me._dstQuery = New DataSet
    Me._procBuilder = New Listino(_database)

    ' Validity date starts at the work date and is passed into every price-list lookup criterion.
    Me.dtpDataValidita.FdValue = Vellelio.Configuration.Env.Workdate

    ' With no argument CostruzioneSelect emits TOP(0), so this run fetches only the column schema
    ' with no rows.
    Me._queryArt.CommandText = CostruzioneSelect()
    Me._queryArt.Execute()

    ' The schema is copied into a separate DataSet so columns can be added without touching the
    ' query's own table.
    Me._dstQuery.Tables.Add(Me._queryArt.Table.Copy)

    ' Six Decimal columns per visible list: the price and discounts 1 to 5, filled by
    ' ComputeListino and zeroed by ClearFieldsListino.
    If Me.chkListino1.Visible Then
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino1, GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino1 & "_Sconto1", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino1 & "_Sconto2", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino1 & "_Sconto3", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino1 & "_Sconto4", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino1 & "_Sconto5", GetType(Decimal))
    End If

    If Me.chkListino11.Visible Then
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino11, GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino11 & "_Sconto1", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino11 & "_Sconto2", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino11 & "_Sconto3", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino11 & "_Sconto4", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino11 & "_Sconto5", GetType(Decimal))
    End If

    If Me.chkListino21.Visible Then
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino21, GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino21 & "_Sconto1", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino21 & "_Sconto2", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino21 & "_Sconto3", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino21 & "_Sconto4", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add(Me._prefixFieldListino21 & "_Sconto5", GetType(Decimal))
    End If

    If Me.lblListinoPersonalizzato.Visible Then
      Me._dstQuery.Tables(0).Columns.Add(PrefixFieldListinoPers, GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto1", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto2", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto3", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto4", GetType(Decimal))
      Me._dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto5", GetType(Decimal))
    End If

    ' Renamed so the table matches the name cntSearch looks it up by.
    Me._dstQuery.Tables(0).TableName = Me._tableName

    Me.cntSearch.FdDataset = Me._dstQuery
    Me.cntSearch.FdTableName = Me._tableName

    ' Example: a control filter "Attivo = 1" and AdSqlFilter "Produttore = 'X'" become "Attivo = 1
    ' AND Produttore = 'X'".
    If Me._sqlFilter <> String.Empty Then
      If Me.cntSearch.FdSQLFilter = String.Empty Then
        Me.cntSearch.FdSQLFilter = Me._sqlFilter
      Else
        Me.cntSearch.FdSQLFilter &= " AND " & Me._sqlFilter
      End If
    End If

    ' Loads the saved layout and settings for this table and context; Closed writes them back
    ' under the same keys.
    Me.cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearch.FdTableName, Me._context, , , , )

    ' Adds a record context-menu entry that opens the information view for the selected article.
    Me.cntSearch.FdAddRecordMenuItem("Visualizza Informazioni", AddressOf VisualizzaInfo_ClickEventHandler)

    Me.cntSearch.Visible = True

    Me._selRow = Nothing
  End Sub

  Private Sub SearchProduttoreArticoloConListiniSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    ' Persists the control's settings before the query, DataSet and builder are released.
    Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearch, Me.cntSearch.FdTableName, Me._context, "", False, False)

    Me._queryArt.Dispose()
    Me._queryArt = Nothing
    Me._dstQuery.Dispose()
    Me._dstQuery = Nothing
    Me._procBuilder.Dispose()
    Me._procBuilder = Nothing

  End Sub

#End Region

#Region "cntSearch"

  Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
    ' On the modal form this closes it.
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
  End Sub

  ''' <summary>
  ''' The form refills the bound table itself: it re-runs the query with the configured maximum,
  ''' empties the rows and exports the new result; Clear drops rows but keeps the price-list columns
  ''' added in Load.
  ''' </summary>
  Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchBegin
    Me.cntSearch.FdQuerySuDatasetInternoEseguita = True

    Me._queryArt.CommandText = CostruzioneSelect(Me.cntSearch.FdConfiguration.MaxRecords)
    Me._queryArt.Execute()
    Me._dstQuery.Tables(0).Clear()
    Me._queryArt.Export(Me._dstQuery.Tables(0))


    ' Unchecking a checkbox raises its CheckedChanged handler, which zeroes that list's columns
    ' when rows exist; the custom list is reset by emptying its code and running its validation.
    If Me._deselezionaListiniAfterSearch Then

      If Me.chkListino1.Visible Then
        Me.chkListino1.Checked = False
      End If

      If Me.chkListino11.Visible Then
        Me.chkListino11.Checked = False
      End If

      If Me.chkListino21.Visible Then
        Me.chkListino21.Checked = False
      End If

      If Me.lblListinoPersonalizzato.Visible Then
        Me.txtListinoPersonalizzato.Text = ""
        Me.txtListinoPersonalizzato.FdPerformValidating()
      End If

    End If


  End Sub

  ''' <summary>
  ''' After each search every visible list is either recomputed or zeroed for all rows, then the
  ''' list view is rebuilt from the updated rows.
  ''' </summary>
  Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
    Dim ndx As Integer

    Dim temp As Vellelio.UI.WaitClass = New Vellelio.UI.WaitClass
    temp.Show(Me, "Aggiornamento Listini", "Operazione in corso...", False, False)

    Me.UpdateFromListini(Me.cntSearch.FdRows)
    ndx = Me.cntSearch.FdRowsCount

    Me.cntSearch.lsvSearchResults.Items.Clear()
    Me.cntSearch.FdFillListView(ndx, True)

    temp.Close()

  End Sub

  ''' <summary>
  ''' Takes only the first selected row even when several are selected.
  ''' </summary>
  Private Sub cntSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick

    If Me.cntSearch.FdSelectedRowsCount > 0 Then
      Me._selRow = Me.cntSearch.FdSelectedRowAt(0)
    Else
      Me._selRow = Nothing
    End If
    ' On the modal form this closes it.
    Me.DialogResult = System.Windows.Forms.DialogResult.OK

  End Sub

#End Region

#Region "Listini Click"

  ''' <summary>
  ''' Recomputes or zeroes just this list's columns for the rows already found; with no rows, or a
  ''' disabled checkbox, nothing happens and the next search picks up the state.
  ''' </summary>
  Private Sub chkListino1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkListino1.CheckedChanged

    Dim queryOK As Boolean
    Dim ndx As Integer

    ndx = Me.cntSearch.FdRowsCount


    queryOK = Me.chkListino1.Enabled AndAlso ndx > 0

    If queryOK Then

      Dim temp As Vellelio.UI.WaitClass = New Vellelio.UI.WaitClass
      temp.Show(Me, "Aggiornamento " & Me.chkListino1.Text, "Operazione in corso...", False, False)

      If Me.chkListino1.Checked Then
        Me.ComputeListino(Me._IDListino1, Me.cntSearch.FdRows)
      Else
        Me.ClearFieldsListino(Me._IDListino1, Me.cntSearch.FdRows)
      End If
      Me.cntSearch.lsvSearchResults.Items.Clear()
      Me.cntSearch.FdFillListView(ndx, False)

      temp.Close()

    End If

  End Sub

  ''' <summary>
  ''' Same pattern as chkListino1, for the purchase price list and its ID.
  ''' </summary>
  Private Sub chkListino11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkListino11.CheckedChanged

    Dim queryOK As Boolean
    Dim ndx As Integer

    ndx = Me.cntSearch.FdRowsCount


    queryOK = Me.chkListino11.Enabled AndAlso ndx > 0

    If queryOK Then

      Dim temp As Vellelio.UI.WaitClass = New Vellelio.UI.WaitClass
      temp.Show(Me, "Aggiornamento " & Me.chkListino11.Text, "Operazione in corso...", False, False)

      If Me.chkListino11.Checked Then
        Me.ComputeListino(Me._IDListino11, Me.cntSearch.FdRows)
      Else
        Me.ClearFieldsListino(Me._IDListino11, Me.cntSearch.FdRows)
      End If
      Me.cntSearch.lsvSearchResults.Items.Clear()
      Me.cntSearch.FdFillListView(ndx, False)

      temp.Close()


    End If

  End Sub

  ''' <summary>
  ''' Same pattern as chkListino1, for the sales price list and its ID.
  ''' </summary>
  Private Sub chkListino21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkListino21.CheckedChanged

    Dim queryOK As Boolean
    Dim ndx As Integer

    ndx = Me.cntSearch.FdRowsCount

    queryOK = Me.chkListino21.Enabled AndAlso ndx > 0

    If queryOK Then

      Dim temp As Vellelio.UI.WaitClass = New Vellelio.UI.WaitClass
      temp.Show(Me, "Aggiornamento " & Me.chkListino21.Text, "Operazione in corso...", False, False)


      If Me.chkListino21.Checked Then
        Me.ComputeListino(Me._IDListino21, Me.cntSearch.FdRows)
      Else
        Me.ClearFieldsListino(Me._IDListino21, Me.cntSearch.FdRows)
      End If

      Me.cntSearch.lsvSearchResults.Items.Clear()
      Me.cntSearch.FdFillListView(ndx, False)

      temp.Close()


    End If

  End Sub

  Private Sub chkTutti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTutti.CheckedChanged

  End Sub

#End Region

#Region "dtpDataValidita"

  ''' <summary>
  ''' An empty date cancels validation so focus stays on the field; otherwise all lists are
  ''' recomputed because the date is part of every lookup criterion.
  ''' </summary>
  Private Sub dtpDataValidita_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpDataValidita.Validating

    Dim ndx As Integer

    If Me.dtpDataValidita.Text = "" Then
      MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(Me.lblDataValidita.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
      e.Cancel = True
      Exit Sub
    End If

    ndx = Me.cntSearch.FdRowsCount

    If ndx > 0 Then

      Dim temp As Vellelio.UI.WaitClass = New Vellelio.UI.WaitClass
      temp.Show(Me, "Aggiornamento Listini", "Operazione in corso...", False, False)

      Me.UpdateFromListini(Me.cntSearch.FdRows)

      Me.cntSearch.lsvSearchResults.Items.Clear()
      Me.cntSearch.FdFillListView(ndx, False)

      temp.Close()


    End If
  End Sub



#End Region

#Region "Listino personalizzato"

  ''' <summary>
  ''' The lookup excludes the three configured lists, so with IDs 1, 11 and 21 the filter is
  ''' "Listino NOT IN (1,11,21)" and the custom list can never share their columns.
  ''' </summary>
  Private Sub btnSearchListinoPersonalizzato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListinoPersonalizzato.Click
    Dim filtrolistino As String


    filtrolistino = String.Format("Listino NOT IN ({0},{1},{2})", Me._IDListino1, Me._IDListino11, Me._IDListino21)

    Dim row As DataRow = Vellelio.UI.Common.Base.Search(Me, "vwListini", Me._database, Me._datasetSearch, Me._context, _
                                            "Indagine Listini", _
                                            filtrolistino, _
                                            "Chiudi", _
                                            False)
    If row IsNot Nothing Then
      Try
        ' Copying the code and validating immediately fills the description and recomputes the
        ' Listino_PE columns without waiting for the user to leave the field.
        Me.txtListinoPersonalizzato.Text = row.Item(DBT.FdvwListiniSchema.GetListinoColumnName).ToString
        Me.AdValidateListinoPersonalizzato()
      Catch ex As Exception
        MsgBox_Fatto.Error(Me, Shortcut.Traduci("Errore nel trasferimento dei dati sul record.") & Shortcut.CrLfDoppio & ex.Message, False)
      End Try
    Else
      Me.txtListinoPersonalizzato.Focus()
    End If

  End Sub

  ''' <summary>
  ''' A False result keeps focus on the code field.
  ''' </summary>
  Private Sub txtListinoPersonalizzato_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtListinoPersonalizzato.Validating
    e.Cancel = Not Me.AdValidateListinoPersonalizzato()
  End Sub

  ''' <summary>
  ''' Checks the typed code against vwListini, shows its description and then recomputes or zeroes
  ''' the Listino_PE columns for the current rows.
  ''' </summary>
  Private Function AdValidateListinoPersonalizzato() As Boolean

    Dim ndx As Integer
    Dim filtroSQL As String
    Dim idListino As Integer

    ' Before the handle exists the function returns Nothing, which a Boolean function turns into
    ' False.
    If Not Me.IsHandleCreated Then Return Nothing

    Me.txtListinoPersonalizzatoDescrizione.Text = String.Empty

    ' Il campo non e' vuoto
    If Me.txtListinoPersonalizzato.Text <> String.Empty Then
      ' Non-numeric text becomes -1, so the query, for example " Listino = -1 AND Listino NOT IN
      ' (1,11,21)", loads no row and the warning below is shown.
      If Not Integer.TryParse(Me.txtListinoPersonalizzato.Text, idListino) Then idListino = -1
      filtroSQL = String.Format(" Listino = {0} AND Listino NOT IN ({1},{2},{3})", idListino, Me._IDListino1, Me._IDListino11, Me._IDListino21)
      ' Loads the matching row into the shared vwListini table; a return of 0 means no acceptable
      ' list, including one of the three fixed ones.
      If Me._database.Load(Me._datasetSearch.Tables("vwListini"), filtroSQL) = 0 Then
        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il listino") & Shortcut.TraApici(Me.txtListinoPersonalizzato.Text, "'", "'", True) & Shortcut.Traduci("non è un listino valido"), False)
        Me.txtListinoPersonalizzato.Focus()
        Return False
      Else
        Me.txtListinoPersonalizzatoDescrizione.Text = Me._datasetSearch.Tables("vwListini").Rows(0)("Descrizione").ToString
      End If
    End If

    ndx = Me.cntSearch.FdRowsCount

    If ndx > 0 Then

      Dim temp As Vellelio.UI.WaitClass = New Vellelio.UI.WaitClass
      temp.Show(Me, "Aggiornamento Listino personalizzato", "Operazione in corso...", False, False)

      If Me.txtListinoPersonalizzato.Text <> String.Empty Then
        Me.ComputeListino(CInt(Me.txtListinoPersonalizzato.Text), Me.cntSearch.FdRows)
      Else
        ' -1 sends ClearFieldsListino to the Listino_PE columns unless it happens to equal one of
        ' the three configured IDs.
        Me.ClearFieldsListino(-1, Me.cntSearch.FdRows)
      End If

      Me.cntSearch.lsvSearchResults.Items.Clear()
      Me.cntSearch.FdFillListView(ndx, False)

      temp.Close()

    End If

    Return True

  End Function


#End Region

#Region "Info"

  Private Sub VisualizzaInfo_ClickEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Uses the first selected row of the search control.
    Dim temp As DataRow = Me.cntSearch.FdSelectedRowAt(0)

    Vellelio.Commerce.UI.Info.ArticoliInformazioniManager.VisualizeInfoArticolo(Me._database, Me._datasetSearch, temp, Me._context, True)

  End Sub

#End Region

#Region "Private Functions"

  ''' <summary>
  ''' Queues one lookup per row in row order, with the same list as both range bounds and the
  ''' current validity date, so output entry i later matches rows(i).
  ''' </summary>
  Private Sub FillListiniTableInput(ByVal listino As Integer, ByVal rows() As DataRow)

    Dim dtRighe As DataTable

    Dim oggi As Date

    ' La tabella di input è condivisa e va quindi ripulita
    oggi = Today

    ' Sets the builder's execution mode before the input table is fetched and cleared.
    Me._procBuilder.ExecutioMode = BeldeDex.StoredProcedures.Listino.ExecutionType.UltimoPrezzoEUltimoSconto
    dtRighe = Me._procBuilder.GetListInput()
    dtRighe.Clear()

    For i As Integer = 0 To rows.Length - 1
      Me._procBuilder.AddSearchCriteria(listino, listino, rows(i)("Produttore").ToString, rows(i)("Articolo").ToString, Nothing, Nothing, Nothing, Nothing, Me.dtpDataValidita.FdValue)
    Next i

  End Sub

  ''' <summary>
  ''' Fills the input, runs the procedure and copies price and five discounts from output entry i
  ''' into rows(i); an empty row array does nothing.
  ''' </summary>
  Private Sub ComputeListino(ByVal listino As Integer, ByVal rows() As DataRow)

    Dim nomeCampi As String


    Dim datarow As DataRow

    If rows.Length > 0 Then


      Me.FillListiniTableInput(listino, rows)

      Try

        ' Only ApplicationException is caught and shown; the list's columns are then cleared,
        ' and any other exception leaves this method.
        Me._procBuilder.Execute()

      Catch ex As System.ApplicationException
        ' On an ApplicationException the user is warned and this list's columns are zeroed, so no
        ' stale values remain.
        MsgBox.Warning(Me, ex.Message, False)
        Me.ClearFieldsListino(listino, rows)
        Exit Sub
      End Try

      ' Aggiorna i risultati
      If listino = Me._IDListino1 Then
        nomeCampi = Me._prefixFieldListino1
      ElseIf listino = Me._IDListino11 Then
        nomeCampi = Me._prefixFieldListino11
      ElseIf listino = Me._IDListino21 Then
        nomeCampi = Me._prefixFieldListino21
      Else
        nomeCampi = PrefixFieldListinoPers
      End If

      For i As Integer = 0 To rows.Length - 1
        datarow = rows(i)

        datarow(nomeCampi) = Me._procBuilder.GetListOutPut()(i).LI_Prezzo
        datarow(nomeCampi & "_Sconto1") = Me._procBuilder.GetListOutPut()(i).LI_Sconto1
        datarow(nomeCampi & "_Sconto2") = Me._procBuilder.GetListOutPut()(i).LI_Sconto2
        datarow(nomeCampi & "_Sconto3") = Me._procBuilder.GetListOutPut()(i).LI_Sconto3
        datarow(nomeCampi & "_Sconto4") = Me._procBuilder.GetListOutPut()(i).LI_Sconto4
        datarow(nomeCampi & "_Sconto5") = Me._procBuilder.GetListOutPut()(i).LI_Sconto5

      Next i

    End If

  End Sub

  ''' <summary>
  ''' Each visible fixed list is computed when its own checkbox or chkTutti is checked and zeroed
  ''' otherwise; the custom list is computed when a code is entered.
  ''' </summary>
  Private Sub UpdateFromListini(ByVal rows() As DataRow)

    If Me.chkListino1.Visible Then
      If Me.chkListino1.Checked OrElse Me.chkTutti.Checked Then
        Me.ComputeListino(Me._IDListino1, rows)
      Else
        Me.ClearFieldsListino(Me._IDListino1, rows)
      End If
    End If

    If Me.chkListino11.Visible Then
      If Me.chkListino11.Checked OrElse Me.chkTutti.Checked Then
        Me.ComputeListino(Me._IDListino11, rows)
      Else
        Me.ClearFieldsListino(Me._IDListino11, rows)
      End If
    End If

    If Me.chkListino21.Visible Then
      If Me.chkListino21.Checked OrElse Me.chkTutti.Checked Then
        Me.ComputeListino(Me._IDListino21, rows)
      Else
        Me.ClearFieldsListino(Me._IDListino21, rows)
      End If
    End If

    If Me.lblListinoPersonalizzato.Visible Then
      If Me.txtListinoPersonalizzato.Text <> String.Empty Then
        ' CInt converts the code typed in the field; validation has already matched it against
        ' vwListini.
        Me.ComputeListino(CInt(Me.txtListinoPersonalizzato.Text), rows)
      Else
        Me.ClearFieldsListino(-1, rows)
      End If
    End If

  End Sub

  ''' <summary>
  ''' Writes 0 rather than DBNull into the price and five discount columns, using the same prefix
  ''' choice as ComputeListino.
  ''' </summary>
  Private Sub ClearFieldsListino(ByVal listino As Integer, ByVal rows() As DataRow)

    Dim nomeCampi As String

    Dim datarow As DataRow

    If listino = Me._IDListino1 Then
      nomeCampi = Me._prefixFieldListino1
    ElseIf listino = Me._IDListino11 Then
      nomeCampi = Me._prefixFieldListino11
    ElseIf listino = Me._IDListino21 Then
      nomeCampi = Me._prefixFieldListino21
    Else
      nomeCampi = PrefixFieldListinoPers
    End If

    For i As Integer = 0 To rows.Length - 1

      datarow = rows(i)
      datarow(nomeCampi) = 0
      datarow(nomeCampi & "_Sconto1") = 0
      datarow(nomeCampi & "_Sconto2") = 0
      datarow(nomeCampi & "_Sconto3") = 0
      datarow(nomeCampi & "_Sconto4") = 0
      datarow(nomeCampi & "_Sconto5") = 0
    Next

  End Sub

  ''' <summary>
  ''' The default 999999999 is a marker producing TOP(0) for a schema-only query; a positive value
  ''' limits rows, and zero or less adds no TOP at all.
  ''' </summary>
  Private Function CostruzioneSelect(Optional ByVal maxRec As Integer = 999999999) As String

    Dim temp As String
    Dim select_statement As String

    select_statement = "SELECT "

    If maxRec = 999999999 Then
      select_statement &= " TOP(0) "
    ElseIf maxRec > 0 Then
      select_statement &= " TOP(" & maxRec.ToString & ") "
    ElseIf maxRec <= 0 Then
      'Mai visto...
    End If

    select_statement &= " * FROM " & Me._tableName

    ' Uses the search control's current filter text as the WHERE clause; an empty filter selects
    ' the whole table.
    temp = Me.cntSearch.FdGetSQLFilter("", False, False)

    If temp <> "" Then
      select_statement &= " WHERE " & temp
    End If

    Return select_statement

  End Function

#End Region


  ''' <summary>
  ''' Escape and Enter are routed to the search control's cancel and confirm actions when the
  ''' control allows it; any other key, or a disabled option, goes to the base form.
  ''' </summary>
  Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

    If Not Me.DesignMode Then
      If keyData = Keys.Escape Then
        If Me.cntSearch.FdEnableCancelButtonOnEscape Then
          Me.cntSearch.FdPerformCancelClick()
          Return True
        End If
      ElseIf keyData = Keys.Enter Then
        If Me.cntSearch.FdEnableAcceptButtonOnEnter Then
          Me.cntSearch.FdPerformConfirmClick()
          Return True
        End If
      End If
    End If
    Return MyBase.ProcessDialogKey(keyData)

  End Function
End Class
