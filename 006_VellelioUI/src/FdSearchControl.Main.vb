' Drives a search user control that lists database query results. FdRefresh rebuilds the table
' descriptions from a database table, an ad-hoc SELECT command or an in-memory dataset, then
' copies configuration into the menus, colours and panels. FdUpdateConfiguration does the reverse:
' it reads the current menu checks, colours, listview column order and widths, and search-field
' texts back into FdConfiguration. Both share _tableInfo_Visualization, the listview handle and
' the column-width measurement flag, so FdRefresh turns measurement off around its own
' FdUpdateConfiguration call. The remaining methods select rows, align columns, clear results and
' reset the control so the next refresh reloads.
Option Strict On
Option Explicit On
Option Infer On


Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Vellelio.Configuration
Imports Vellelio.VellelioStandard
Imports Vellelio.Utility
Imports DB.SelveLia
Imports Vellelio

Partial Public Class FdSearchControl
  Inherits System.Windows.Forms.UserControl


  ''' <summary>
  ''' Rebuilds table metadata only when forced or when the source has changed, then always reapplies
  ''' configuration, colours, panels and menu permissions; any failure sets FdHasErrors and returns
  ''' early.
  ''' </summary>
  Public Sub FdRefresh(Optional ByVal forceAlwaysUpdate As Boolean = False)
    ' Nothing is built in the designer or before the window handle exists, and FdHasErrors is left
    ' untouched in that case.
    If Me.DesignMode OrElse Me.IsHandleCreated = False Then Return
    FdHasErrors = False
    If FdCheckProperties() = False Then
      FdHasErrors = True
      Return
    End If

    ' Delete and duplicate start disabled on every refresh, whichever branch runs below.
    tbbDelete.Enabled = False
    tbbDuplicate.Enabled = False
    Me.Text = "Ricerca su " & FdTableName_Visualization
    Try
      If (FdDatabase IsNot Nothing) Then
        ' The previous connection string and table name act as a cache key, so repeated refreshes
        ' on the same source skip disposing and rebuilding the query and table infos.
        If forceAlwaysUpdate _
          OrElse FdDatabase.ConnectionString <> _prevDatabaseConnectionString _
          OrElse FdTableName <> _prevTablename Then

          If (_query IsNot Nothing) Then
            _query.Dispose()
            _query = Nothing
          End If

          If _tableInfo IsNot Nothing Then
            _tableInfo.Dispose()
            _tableInfo = Nothing
          End If
          If _tableInfo_Visualization IsNot Nothing Then
            _tableInfo_Visualization.Dispose()
            _tableInfo_Visualization = Nothing
          End If

          ' The query object is created for both the table-name path and the command-text path,
          ' but it only runs in the command-text path.
          _query = New Vellelio.Data.FdQuery(FdDatabase, 30)
          If (_queryCommandText = "") Then
            _tableInfo = New FdTableInfo(FdDatabase, FdTableName, _tableInfoAccessCompatibility, _tableInfoSQLBaseCompatibility)
            If (_tableInfo.FdIsInitialized = False) Then
              FdHasErrors = True
              Return
            End If
            ' A separate visualization table info is built only when a visualization name is set
            ' and differs from the main table; otherwise both fields point to the same object.
            If (_tableName_Visualization <> String.Empty) AndAlso (_tableName <> _tableName_Visualization) Then
              _tableInfo_Visualization = New FdTableInfo(FdDatabase, FdTableName_Visualization, _tableInfoAccessCompatibility, _tableInfoSQLBaseCompatibility)
              If (_tableInfo_Visualization.FdIsInitialized = False) Then
                FdHasErrors = True
                Return
              End If
            Else
              _tableInfo_Visualization = _tableInfo
            End If

          Else
            If FdConfiguration.XMLContesto.ToUpper = "" Then FdConfiguration.XMLQueryCommandText = _queryCommandText
            Const selectPattern As String = "SELECT "
            ' The WHERE rewrite below happens only when the command contains "SELECT " in any
            ' letter case.
            Dim selectPatternIndex As Integer = _queryCommandText.ToUpper.IndexOf(selectPattern)
            If selectPatternIndex <> -1 Then
              ' Line breaks become spaces so that " WHERE 1=1 " is found even when the clause is
              ' split across lines.
              Dim x As String = _queryCommandText.Replace(Shortcut.CrLf, " ")
              Dim whereIndex As Integer = x.ToUpper.IndexOf(" WHERE 1=1 ")
              If whereIndex = -1 Then
                Dim test As String = Shortcut.Traduci("Nel comando della 'Query al volo' non è presente la clausola ") & Shortcut.TraApici(" WHERE 1=1 ", "'", "'", True) & Shortcut.CrLfDoppio & Shortcut.Traduci("Questa clausola è obbligatoria")
                If _queryCommandTextStopMessageWithNoWhere1Equals1 Then
                  Vellelio.MsgBox_Fatto.Stop(Nothing, test, True)
                Else
                  Vellelio.MsgBox_Fatto.Warning(Nothing, test, False)
                  FdHasErrors = True
                  Return
                End If
              Else
                ' Swaps the 11-character " WHERE 1=1 " for "WHERE 1=2" so the query returns no
                ' rows, only its columns; e.g. "SELECT * FROM T WHERE 1=1 AND A=1" has the marker
                ' at 15 and becomes "SELECT * FROM T WHERE 1=2 AND A=1".
                _query.CommandText = x.Substring(0, whereIndex) & " " & "WHERE 1=2" & " " & x.Substring(whereIndex + 11)
              End If
            End If
            Try
              _query.Execute()
              ' In this path the table info comes from the schema of the empty result table, and
              ' the visualization info is the same object.
              _tableInfo = New FdTableInfo(_query.Table)
              If _tableInfo.FdIsInitialized = False Then
                FdHasErrors = True
                Return
              End If
              _tableInfo_Visualization = _tableInfo

              ' Walks backwards and stops at the first table with the same name, so the dataset
              ' never holds two tables named FdTableName after the add below.
              For i As Integer = FdDataset.Tables.Count - 1 To 0 Step -1
                If FdDataset.Tables(i).TableName = FdTableName Then
                  FdDataset.Tables.Remove(FdTableName)
                  Exit For
                End If
              Next
              _query.Table.TableName = FdTableName
              ' A copy is added, so the dataset table is a separate DataTable from the one owned
              ' by the query.
              FdDataset.Tables.Add(_query.Table.Copy)
            Catch ex As Exception
              Vellelio.MsgBox_Fatto.Warning(Nothing, ex.Message, False)
              FdHasErrors = True
              Return
            End Try
          End If
          ' The cache key is updated only after a full success, so a failed build is retried on
          ' the next refresh.
          _prevDatabaseConnectionString = FdDatabase.ConnectionString
          _prevTablename = FdTableName
        End If
      Else
        ' Without a database the query is always dropped, and metadata comes from FdDataset and
        ' FdDataset_Visualization instead.
        If (_query IsNot Nothing) Then
          _query.Dispose()
          _query = Nothing
        End If
        If (FdDataset IsNot Nothing) Then
          ' Only the table name matters here because there is no connection string to compare.
          If (forceAlwaysUpdate _
            OrElse FdTableName <> _prevTablename) Then
            If _tableInfo IsNot Nothing Then
              _tableInfo.Dispose()
              _tableInfo = Nothing
            End If
            If _tableInfo_Visualization IsNot Nothing Then
              _tableInfo_Visualization.Dispose()
              _tableInfo_Visualization = Nothing
            End If

            ' The dataset must already contain a table named FdTableName.
            _tableInfo = New FdTableInfo(FdDataset.Tables(FdTableName))
            If _tableInfo.FdIsInitialized = False Then
              FdHasErrors = True
              Return
            End If
            If (_tableName_Visualization <> String.Empty) AndAlso (_tableName <> _tableName_Visualization) Then
              _tableInfo_Visualization = New FdTableInfo(FdDataset_Visualization.Tables(FdTableName_Visualization))
              If _tableInfo_Visualization.FdIsInitialized = False Then
                FdHasErrors = True
                Return
              End If
            Else
              _tableInfo_Visualization = _tableInfo
            End If
            _prevTablename = FdTableName
          End If
        Else
          ' With neither a database nor a dataset, both table infos are released and nothing else
          ' is loaded.
          If _tableInfo IsNot Nothing Then
            _tableInfo.Dispose()
            _tableInfo = Nothing
          End If
          If _tableInfo_Visualization IsNot Nothing Then
            _tableInfo_Visualization.Dispose()
            _tableInfo_Visualization = Nothing
          End If
        End If
      End If
    Catch ex As System.NullReferenceException
      ' Any null dereference in the block above is reported as a failure to read table
      ' information, not with the exception text.
      Vellelio.MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Impossibile reperire le informazioni riguardanti la tabella"), False)
      FdHasErrors = True
      Return
    Catch ex As System.Exception
      Vellelio.MsgBox_Fatto.Warning(Nothing, ex.Message, False)
      FdHasErrors = True
      Return
    End Try

    ' Configuration is checked first, then mirrored into menu checks and cached flags that
    ' FdUpdateConfiguration later reads back.
    FdCheckConfiguration()
    mniSettingsSaveOnExit.Checked = FdConfiguration.SaveOnExit
    mniSettingsFindOnStart.Checked = FdConfiguration.FindOnStart
    mniDontSaveSearchFieldContents.Checked = FdConfiguration.DontSaveSearchFieldContents
    mniSettingsShowrealColumnNames.Checked = FdConfiguration.ShowRealColumnNames
    mniSettingsShowTotalRow.Checked = FdConfiguration.ShowTotalRow
    mniSettingsTooltipEnabled.Checked = FdConfiguration.TooltipEnabled
    mniSettingsSelectAllRowsAfterSearch.Checked = FdConfiguration.SelectAllRowsAfterSearch
    _selectAllRowsAfterSearch = FdConfiguration.SelectAllRowsAfterSearch
    mniSettingsOverrideAutoModifyOnSingleRecord.Checked = FdConfiguration.OverrideAutoModifyOnSingleRecord
    _overrideAutoModifyOnSingleRecord = FdConfiguration.OverrideAutoModifyOnSingleRecord
    mniSettingsAllowQueryWithoutFilter.Checked = FdConfiguration.AllowQueryWithoutFilter

    ' aggiornamento colore backcolor dei controlli
    _colorBackground = System.Drawing.ColorTranslator.FromHtml(FdConfiguration.ColorBackground)
    ' The value "#FFFFFF" maps to the system control colour instead of literal white.
    If FdConfiguration.ColorBackgroundControl = "#FFFFFF" Then
      _colorBackgroundControl = SystemColors.Control
    Else
      _colorBackgroundControl = System.Drawing.ColorTranslator.FromHtml(FdConfiguration.ColorBackgroundControl)
    End If
    _color1Background = System.Drawing.ColorTranslator.FromHtml(FdConfiguration.ColorBackground1)
    _color2Background = System.Drawing.ColorTranslator.FromHtml(FdConfiguration.ColorBackground2)
    _color1Foreground = System.Drawing.ColorTranslator.FromHtml(FdConfiguration.ColorForeground1)
    _color2Foreground = System.Drawing.ColorTranslator.FromHtml(FdConfiguration.ColorForeground2)

    Me.FdConstructSearchPanel()
    Me.FdConstructListview(False)
    ' Measurement is off while FdUpdateConfiguration runs, so stored widths of -1 or -2 are not
    ' replaced by the widths of the columns just built; it is switched on afterwards for later
    ' user changes.
    _larghezzaDelleColonneDelListview_MisurazioneAttivata = False
    Me.FdUpdateConfiguration()
    _larghezzaDelleColonneDelListview_MisurazioneAttivata = True

    Me.FdTranslate(Me, EventArgs.Empty)

    ' Permission flags remove record menu items outright rather than just disabling them.
    If Not FdAllowDelete Then FdRemoveRecordMenuItem(mniRecordDelete)
    If Not FdAllowDuplicate Then FdRemoveRecordMenuItem(mniRecordDuplicate)
    If Not FdAllowModify Then FdRemoveRecordMenuItem(mniRecordModify)
    ' Not binds tighter than Or, so the item is removed when visualize is not allowed, or whenever
    ' FdAllowVisualizeWithoutToolButton is set.
    If Not FdAllowVisualize Or FdAllowVisualizeWithoutToolButton Then FdRemoveRecordMenuItem(mniRecordVisualize)
    If Not FdAllowHistoryVisualization Then
      FdRemoveRecordMenuItem(mniShowHistory)
      FdRemoveRecordMenuItem(mniRecordSeparatorBeforeStorico)
    End If
    mniRecordSelectAll.Enabled = FdAllowMultiSelect AndAlso FdAllowSelectAll

    mniRecordShowFields.Enabled = FdAllowShowFields
    mniRecordShowAllFields.Enabled = FdAllowShowFields
    mniShowSQLCommand.Enabled = FdAllowShowSQLCommand
    mniVisualizzaComandoSQL.Enabled = FdAllowShowSQLCommand
    mniSumColumns.Enabled = FdAllowSumColumns
    mniSettingsColumns.Enabled = FdAllowColumnsSelection
    mniSettingsFields.Enabled = FdAllowFieldsSelection
    mniSettingsOrderBy.Enabled = FdAllowSortSelection
    mniSettingsMaxRecords.Enabled = FdAllowQueryMaxSelection

    mniRefreshAutomatic.Enabled = FdAllowRefreshAutomatic

    mniSettingsSaveOnExit.Enabled = FdAllowSaveOnExit
    If Not FdAllowSaveOnExit Then
      mniSettingsSaveOnExit.Checked = False
    End If
    mniSettingsFindOnStart.Enabled = FdAllowFindOnStart
    If Not FdAllowFindOnStart Then
      mniSettingsFindOnStart.Checked = False
    End If
    mniSettingsExportInfo.Enabled = FdAllowSetExportInfo AndAlso FdAllowExport

    ' Control-level switches override the saved configuration: a disabled feature is forced
    ' unchecked and cannot be re-enabled from the menu.
    If Not _showNumberOfRows Then
      mniSettingsShowTotalRow.Checked = False
      mniSettingsShowTotalRow.Enabled = False
    End If

    If Not _tooltipEnabled Then
      mniSettingsTooltipEnabled.Checked = False
      mniSettingsTooltipEnabled.Enabled = False
    End If

    If Not _allowQueryWithoutFilters Then
      mniSettingsAllowQueryWithoutFilter.Checked = False
      mniSettingsAllowQueryWithoutFilter.Enabled = False
    Else
      ' When queries without filters are allowed, the item is forced checked whatever the
      ' configuration said, and the interruption label is hidden.
      mniSettingsAllowQueryWithoutFilter.Enabled = True
      mniSettingsAllowQueryWithoutFilter.Checked = True
      lblInterruzioneCerca.Visible = False
    End If

    If Not _singleRecordAutoModified Then
      mniSettingsOverrideAutoModifyOnSingleRecord.Checked = False
      mniSettingsOverrideAutoModifyOnSingleRecord.Enabled = False
    Else
      mniSettingsOverrideAutoModifyOnSingleRecord.Enabled = True
    End If

    ' Loading and saving settings needs a configuration database, so the item is disabled without
    ' one.
    If (Env.ConfigurationDatabase Is Nothing) Then
      mniLeggiSalvaImpostazioni.Enabled = False
    End If
    Me.FdUpdateUI()

    ' The separator is only needed if at least one of the modify, duplicate, delete or visualize
    ' items can remain.
    If ( _
        Not FdAllowModify _
        And Not FdAllowDuplicate _
        And Not FdAllowDelete _
        And Not FdAllowVisualize) Then
      ' Removed only if still present (Mono keeps the old Index of a removed item, .NET gives -1).
      If cmnRecords.MenuItems.Contains(mniRecordSeparator1) Then
        cmnRecords.MenuItems.RemoveAt(mniRecordSeparator1.Index)
      End If
    End If

    Try
      ' Removes the history separator when it would be the last menu entry, leaving no trailing
      ' separator; errors here are ignored.
      If cmnRecords.MenuItems.Contains(mniRecordSeparatorBeforeStorico) Then
        If mniRecordSeparatorBeforeStorico.Index = cmnRecords.MenuItems.Count - 1 Then
          cmnRecords.MenuItems.RemoveAt(mniRecordSeparatorBeforeStorico.Index)
        End If
      End If
    Catch ex As Exception
    End Try

  End Sub


#Region "Metodi vecchi per la compatibilità"
  ''' <summary>
  ''' Writes the live UI state back into FdConfiguration, building one column config per
  ''' visualization column and marking Checked only for those actually shown.
  ''' </summary>
  Public Sub FdUpdateConfiguration()
    ' Needs an initialized visualization table info, since every column config is keyed on its
    ' column names.
    If _tableInfo_Visualization Is Nothing OrElse _tableInfo_Visualization.FdIsInitialized = False Then Return

    ' devo fare un controllo aggiuntivo per le moltiplicazioni del controllo
    ' altrimenti le configurazioni vengono infilate in ogni controllo
    If _numeroDellHandleDelListView.ToInt64 = 0 Then
      ' The first call records this listview's handle; later calls from a listview with a
      ' different handle stop here.
      _numeroDellHandleDelListView = lsvSearchResults.Handle
    Else
      If _numeroDellHandleDelListView.ToInt64 <> lsvSearchResults.Handle.ToInt64 Then
        Exit Sub
      End If
    End If

    Dim sc As FdSearchControlBase = New FdSearchControlBase
    Dim columnConfig As FdSearchConfiguration.ColumnConfig
    Dim fieldConfig As FdSearchConfiguration.FieldConfig = Nothing
    Dim sortConfig As FdSearchConfiguration.SortConfig = Nothing

    ' The reverse of the menu mapping in FdRefresh, so saved settings follow whatever the user
    ' toggled.
    FdConfiguration.SaveOnExit = mniSettingsSaveOnExit.Checked
    FdConfiguration.FindOnStart = mniSettingsFindOnStart.Checked
    FdConfiguration.DontSaveSearchFieldContents = mniDontSaveSearchFieldContents.Checked
    FdConfiguration.ShowRealColumnNames = mniSettingsShowrealColumnNames.Checked
    FdConfiguration.ShowTotalRow = mniSettingsShowTotalRow.Checked
    FdConfiguration.TooltipEnabled = mniSettingsTooltipEnabled.Checked
    FdConfiguration.SelectAllRowsAfterSearch = mniSettingsSelectAllRowsAfterSearch.Checked
    FdConfiguration.OverrideAutoModifyOnSingleRecord = mniSettingsOverrideAutoModifyOnSingleRecord.Checked
    FdConfiguration.AllowQueryWithoutFilter = mniSettingsAllowQueryWithoutFilter.Checked

    ' aggiornamento colore backcolor dei controlli
    FdConfiguration.ColorBackground = System.Drawing.ColorTranslator.ToHtml(_colorBackground)
    FdConfiguration.ColorBackgroundControl = System.Drawing.ColorTranslator.ToHtml(_colorBackgroundControl)
    FdConfiguration.ColorBackground1 = System.Drawing.ColorTranslator.ToHtml(_color1Background)
    FdConfiguration.ColorBackground2 = System.Drawing.ColorTranslator.ToHtml(_color2Background)
    FdConfiguration.ColorForeground1 = System.Drawing.ColorTranslator.ToHtml(_color1Foreground)
    FdConfiguration.ColorForeground2 = System.Drawing.ColorTranslator.ToHtml(_color2Foreground)

    ' A font is filled in only if missing, so the font menu text at the end always has a name and
    ' size.
    If FdConfiguration.Font Is Nothing Then FdConfiguration.Font = lsvSearchResults.Font


    ' elimino eventuali colonne fantasma rimaste in memoria
    For i As Integer = FdConfiguration.ColumnConfigs.Count - 1 To 0 Step -1
      ' Drops configs whose column no longer exists in the table; iterating backwards keeps
      ' RemoveAt from shifting entries not yet visited.
      If System.Array.IndexOf(_tableInfo_Visualization.ColumnNames, FdConfiguration.ColumnConfigs(i).ColumnName) = -1 Then
        FdConfiguration.ColumnConfigs.RemoveAt(i)
      End If
    Next

    For Each s As String In _tableInfo_Visualization.ColumnNames
      columnConfig = FdFindOrCreateColumnConfig(s)
      ' Every column starts unchecked; the listview and field-panel loops below re-check only what
      ' is on screen.
      columnConfig.Checked = False
      If _allowFieldsSelection Then
        fieldConfig = FdFindOrCreateFieldConfig(s)
        fieldConfig.Checked = False
      End If
      If _allowSortSelection Then
        sortConfig = FdFindOrCreateSortConfig(s)
      End If

      If Not _columnTranslator Is Nothing _
        AndAlso Not _columnTranslator Is Nothing Then
        ' Columns the translator does not report as used stay in the configuration but are hidden
        ' in columns, fields and sort.
        Dim fromDatabase As Boolean = _columnTranslator.IsUsed(FdTableName_Visualization, s)
        ' la colonna non è disponibile sul DB, l'utente l'ha comunque scelta in passato
        columnConfig.Hidden = Not fromDatabase
        If _allowFieldsSelection Then
          fieldConfig.Hidden = Not fromDatabase
        End If
        If _allowSortSelection Then
          sortConfig.Hidden = Not fromDatabase
        End If
      End If
    Next

    For Each i As FdColumnHeaderEx In lsvSearchResults.Columns
      Dim lvColumn As LV_COLUMN = New LV_COLUMN
      lvColumn.mask = LVCF_ORDER Or LVCF_WIDTH
      ' Asks the native listview for each column's display order and pixel width, so columns
      ' dragged into a new order are saved in that order.
      Dim result As Boolean = SendMessage(lsvSearchResults.Handle, LVM_GETCOLUMN, i.Index, lvColumn)
      If result Then
        columnConfig = FdConfiguration.ColumnConfigs.FindByColumnName(i.FdColumnName)
        columnConfig.Index = lvColumn.iOrder
        columnConfig.Checked = True
        ' For stored widths -1 or -2 the value is replaced only when measurement is on, the
        ' measured width is nonzero and differs from the last measured one; e.g. Width -1,
        ' PreviousWidth 120, cx 150 saves 150, while cx 120 keeps -1. Any other width always takes
        ' the measured value.
        If columnConfig.Width = -1 OrElse columnConfig.Width = -2 Then
          If _larghezzaDelleColonneDelListview_MisurazioneAttivata Then
            If Not lvColumn.cx = 0 AndAlso columnConfig.PreviousWidth <> lvColumn.cx Then
              columnConfig.Width = lvColumn.cx
            End If
          End If
        Else
          columnConfig.Width = lvColumn.cx
        End If
        ' PreviousWidth is always updated, so the next call compares against this measurement.
        columnConfig.PreviousWidth = lvColumn.cx
        columnConfig.TextAlign = i.TextAlign
      End If
    Next

    If _allowFieldsSelection Then
      ' salvataggio dell'editbox collegato
      For i As Integer = 0 To Me.pnlFields.Controls.Count - 1
        Dim c As Control = Me.pnlFields.Controls.Item(i)
        If TypeOf c Is FdSearchControlBase Then
          sc = CType(c, FdSearchControlBase)
          fieldConfig = FdConfiguration.FieldConfigs.FindByColumnName(sc.FdColumnName)
          ' Saves the text each search box reports for XML, so field contents return on the next
          ' load.
          fieldConfig.Text = sc.FdTestoDaSalvareInXML
          fieldConfig.Index = i
          fieldConfig.Checked = True
        End If
      Next
    End If

    ' maxrecords
    mniSettingsMaxRecords.Text = Shortcut.Traduci("Massimo numero di righe per ricerca")
    ' Negative MaxRecords means a limit with a warning and is shown by absolute value, so -500
    ' shows " (500 con avvertimento)"; zero means all rows.
    Select Case FdConfiguration.MaxRecords
      Case Is < 0
        mniSettingsMaxRecords.Text &= " (" & Math.Abs(FdConfiguration.MaxRecords) & " con avvertimento)"
      Case 0
        mniSettingsMaxRecords.Text &= " (Tutte)"
      Case Is > 0
        mniSettingsMaxRecords.Text &= " (" & FdConfiguration.MaxRecords & ")"
    End Select
    mniSettingsMaxRecords.Text &= " ..."

    mniRefreshAutomatic.Text = Shortcut.Traduci("Aggiornamento automatico ogni") & " " & FdConfiguration.RefreshAutomaticSeconds.ToString & " " & Shortcut.Traduci("secondi")
    mniLeggiSalvaImpostazioni.Text = Shortcut.Traduci("Leggi/salva impostazioni ...")
    mniSettingsExportInfo.Text = Shortcut.Traduci("Imposta informazioni suggerite per esportazioni ...")
    mniSettingsFont.Text = Shortcut.Traduci("Imposta carattere") & " (" & FdConfiguration.Font.Name & "; " & FdConfiguration.Font.Size & ") ..."
    mniSettingsColors.Text = Shortcut.Traduci("Imposta colori") & " ..."

  End Sub
#End Region


#Region "Metodi vecchi per la compatibilità"
  ''' <summary>
  ''' Uses the control's own FdClearFieldsOnControlClear setting to decide whether search fields are
  ''' cleared too.
  ''' </summary>
  Public Sub FdClear()
    FdClear(FdClearFieldsOnControlClear)
  End Sub


  Public Sub FdClear(ByVal clearFields_Override_FdClearFieldsOnControlClear As Boolean)
    ' Result rows are always removed and the cached results released; field clearing is optional.
    Me.lsvSearchResults.Items.Clear()
    If _searchResults IsNot Nothing Then
      _searchResults.Dispose()
      _searchResults = Nothing
    End If

    If clearFields_Override_FdClearFieldsOnControlClear Then
      Me.FdClearFields()
    End If
  End Sub
#End Region


  ''' <summary>
  ''' -1 clears the selection; other negatives or indexes past the last row leave the selection
  ''' unchanged.
  ''' </summary>
  Public Sub FdSelectItem(ByVal value As Integer)
    If (value = -1) Then
      lsvSearchResults.SelectedItems.Clear()
      Return
    End If
    If value >= 0 Then
      If (lsvSearchResults.Items.Count > value) Then
        ' Clearing first makes the given row the only selected one, which FdSetFocusOnItem relies
        ' on.
        lsvSearchResults.SelectedItems.Clear()
        lsvSearchResults.Items.Item(value).Selected = True
        ' Mono's ListView can work out a scroll value below its minimum here and throw: the row stays selected where it is.
        Try
          lsvSearchResults.EnsureVisible(value)
        Catch ex As ArgumentOutOfRangeException
        End Try
      End If
    End If
  End Sub


  ''' <summary>
  ''' Adds to the current selection without clearing it, except that a null or empty array clears
  ''' everything; out-of-range indexes are skipped.
  ''' </summary>
  Public Sub FdSelectItems(ByVal values() As Integer)
    If values Is Nothing OrElse values.Length = 0 Then
      lsvSearchResults.SelectedItems.Clear()
      Return
    End If

    ' BeginUpdate and EndUpdate wrap the loop so the list redraws once instead of once per row.
    lsvSearchResults.BeginUpdate()
    For i As Integer = 0 To values.Length - 1
      If values(i) >= 0 AndAlso lsvSearchResults.Items.Count > values(i) Then
        lsvSearchResults.Items.Item(values(i)).Selected = True
      End If
    Next
    lsvSearchResults.EndUpdate()
  End Sub


  Public Sub FdSetFocusOnItem(ByVal value As Integer)
    FdSelectItem(value)
    If (value >= 0) AndAlso (lsvSearchResults.Items.Count > value) Then
      ' After FdSelectItem the requested row is the only selected item, so SelectedItems(0) is
      ' that row.
      lsvSearchResults.SelectedItems.Item(0).Focused = True
      ' As in FdSelectItem: Mono's ListView may throw where the row can't be scrolled to.
      Try
        lsvSearchResults.EnsureVisible(value)
      Catch ex As ArgumentOutOfRangeException
      End Try
    End If
  End Sub


#Region "Metodi vecchi per la compatibilità"
  ''' <summary>
  ''' Only the first column whose FdColumnName matches is changed; an unknown name does nothing.
  ''' </summary>
  Public Sub FdSetColumnAlign(ByVal columnName As String, ByVal alignment As HorizontalAlignment)
    For i As Integer = 0 To lsvSearchResults.Columns.Count - 1
      Dim fdch As FdColumnHeaderEx = CType(lsvSearchResults.Columns.Item(i), FdColumnHeaderEx)
      If (fdch.FdColumnName = columnName) Then
        fdch.TextAlign = alignment
        Return
      End If
    Next
  End Sub


  Public Sub FdSetColumnAlign(ByVal columnIndex As Integer, ByVal alignment As HorizontalAlignment)
    ' An index at or beyond the column count is ignored.
    If columnIndex < lsvSearchResults.Columns.Count Then
      Dim fdch As FdColumnHeaderEx = CType(lsvSearchResults.Columns.Item(columnIndex), FdColumnHeaderEx)
      fdch.TextAlign = alignment
    End If
  End Sub


  ''' <summary>
  ''' Clamps the range to the existing columns of FdSearchResults; with 5 columns, the defaults give
  ''' 0 to 4, and from 2 to 10 gives 2 to 4.
  ''' </summary>
  Public Sub FdSetColumnReadOnly(ByVal readOnlySet As Boolean, Optional ByVal fromColumn As Integer = -1, Optional ByVal toColumn As Integer = -1)
    Dim fromColumnArgument As Integer = fromColumn
    Dim toColumnArgument As Integer = toColumn
    If (fromColumnArgument < 0) Then
      fromColumnArgument = 0
    End If
    If (fromColumnArgument > Me.FdSearchResults.Columns.Count - 1) Then
      fromColumnArgument = Me.FdSearchResults.Columns.Count - 1
    End If
    If (toColumnArgument < 0) Then
      toColumnArgument = Me.FdSearchResults.Columns.Count - 1
    End If
    If (toColumnArgument > Me.FdSearchResults.Columns.Count - 1) Then
      toColumnArgument = Me.FdSearchResults.Columns.Count - 1
    End If
    For i As Integer = fromColumnArgument To toColumnArgument
      FdSearchResults.Columns(i).ReadOnly = readOnlySet
    Next
  End Sub


  ''' <summary>
  ''' An unknown column name reports Left alignment.
  ''' </summary>
  Public Function FdGetColumnAlign(ByVal columnName As String) As HorizontalAlignment
    For i As Integer = 0 To lsvSearchResults.Columns.Count - 1
      Dim fdch As FdColumnHeaderEx = CType(lsvSearchResults.Columns.Item(i), FdColumnHeaderEx)
      If (fdch.FdColumnName = columnName) Then
        Return fdch.TextAlign
      End If
    Next
    Return HorizontalAlignment.Left
  End Function
#End Region


  Public Function FdGetColumnAlign(ByVal columnIndex As Integer) As HorizontalAlignment
    If columnIndex < lsvSearchResults.Columns.Count Then
      Dim fdch As FdColumnHeaderEx = CType(lsvSearchResults.Columns.Item(columnIndex), FdColumnHeaderEx)
      Return fdch.TextAlign
    End If
    ' An index at or beyond the column count also reports Left.
    Return HorizontalAlignment.Left
  End Function


  ''' <summary>
  ''' Appends one entry each call by growing the array by one; the array must already exist, and
  ''' repeated calls for the same field add further entries.
  ''' </summary>
  Public Sub FdFieldsSuggestionSetValue(ByVal searchType As FdFieldsSuggestionEnum, ByVal fieldName As String, ByVal value As String)
    ReDim Preserve _fieldsSuggestions(_fieldsSuggestions.Length)
    _fieldsSuggestions(_fieldsSuggestions.Length - 1).searchType = searchType
    _fieldsSuggestions(_fieldsSuggestions.Length - 1).fieldName = fieldName
    _fieldsSuggestions(_fieldsSuggestions.Length - 1).fieldValue = value
  End Sub

  ''' <summary>
  ''' Row back colours are saved by position, the search reruns, then colours are restored by
  ''' position; e.g. 10 rows before and 7 after restores the first 7, even if different records now
  ''' sit there.
  ''' </summary>
  Private Sub FdPerformSearchHoldPreviousColours()
    ' Mantiene il colore preimpostato delle righe dopo la ricerca
    Dim preBackColor(-1) As Color
    For i As Integer = 0 To lsvSearchResults.Items.Count - 1
      ReDim Preserve preBackColor(i)
      preBackColor(i) = lsvSearchResults.Items(i).BackColor
    Next

    ' Esegue la ricerca
    FdPerformSearch(False, False)

    ' Restoring stops at the shorter of the two lists, so a changed row count never indexes past
    ' either one.
    For i As Integer = 0 To Math.Min(lsvSearchResults.Items.Count, preBackColor.Length) - 1
      lsvSearchResults.Items(i).BackColor = preBackColor(i)
    Next
  End Sub

  ''' <summary>
  ''' Hides and disposes the control, and forces a load on the next use.
  ''' </summary>
  Public Sub FdResetToNothing()
    Me.Visible = False
    FdDispose()
    _forceLoadAfterReset = True
    _larghezzaDelleColonneDelListview_MisurazioneAttivata = False
    ' Clearing the stored handle lets the next FdUpdateConfiguration record the new listview
    ' handle instead of exiting.
    _numeroDellHandleDelListView = Nothing
    lblNumeroDiRighe.Text = ""
  End Sub

  Public Sub FdTableNameResetToStringEmpty()
    ' Only the field is cleared; nothing is refreshed here.
    _tableName = ""
  End Sub
End Class
