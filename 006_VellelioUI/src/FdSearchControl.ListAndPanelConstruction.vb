' Builds the result list view's columns and the search-field panel from the search configuration,
' checks the dataset and table properties, prunes configuration entries whose columns the
' visualization table lacks, and supplies find-or-create helpers for column, field and sort
' configurations. FdConstructListview turns the column configurations into headers and can start a
' search afterwards, while FdConstructSearchPanel disposes the old field controls and stacks new
' ones in 24-pixel rows. The show-all and width-adaptation flags are one-shot state that the list
' construction resets after its first use. FdCheckProperties defaults the visualization dataset
' and table to the working ones, which FdCheckConfiguration then reads.
#Region "Imports"
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Globalization
#End Region

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Objects"

#End Region

#Region "Sub e Funzioni"

    ''' <summary>
    ''' Rebuilds every column header from FdConfiguration, optionally widening the set to all
    ''' configured columns, then runs a search when doPerformSearch is True.
    ''' </summary>
    Public Sub FdConstructListview(Optional ByVal doPerformSearch As Boolean = False)

        ' Clear drops both items and column headers, so each call starts from an empty list;
        ' BeginUpdate here and EndUpdate below hold off repainting while columns are added.
        lsvSearchResults.Clear()
        lsvSearchResults.BeginUpdate()
        lsvSearchResults.Font = Me.FdConfiguration.Font

        ' Alcuni attributi delle colonne possono essere validi solo per la prima visualizzazione: in questi casi tali prop
        ' vengono utilizzate solo nella prima visualkizzazione, poi vengono inibite.

        ' Imposta la configurazione
        If (Me.FdConfiguration.ColumnConfigs.Count = 0) _
            AndAlso ((_showAllColumnsAtStart) OrElse (_showAllColumnsAlways) _
            OrElse _columnsToShowAtFirstVisualization.Length > 0) _
            Then
            ' Runs only when no column configuration exists yet and one of the show-all flags or
            ' the first-visualization column list asks for columns.
            FdUpdateConfiguration()
        End If
        If Me.FdConfiguration.ColumnConfigs.Count > 0 Then
            If _sortColumnsOnVisibleListview Then
                ' Sorts the stored collection in place, so the new order also persists for later
                ' calls, not just this build.
                Me.FdConfiguration.ColumnConfigs.Sort()
            End If
            ' Caso di colonne da mostrare al primo accesso oppure dopo tante ricerche in cui sono intervenute anche le "proprietà"
            Dim ilColumns As FdSearchConfiguration.ColumnConfigCollection = Me.FdConfiguration.VisibleColumnConfigs
            ' ilColumns is handed over before the show-all branch below may empty and refill it.
            FdConfigurationSetColumnsAtFirstVisualization(ilColumns)
            If _showAllColumnsAtStart OrElse _showAllColumnsAlways Then
                ' With a show-all flag set, the visible subset is discarded and replaced by every
                ' configured column.
                ilColumns.Clear()

                ' Caso di tutte le colonne al primo accesso o dopo tante ricerche in cui sono intervenute anche le "proprietà"
                If _showAllColumnsAtStart Then
                    ' The two width modes exclude each other; the message does not stop execution,
                    ' so with both set the second loop runs last and its -2 overwrites the -1.
                    If _showAllColumnsAtFirstVisualizationAdaptedInWidth And _showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader Then
                        MsgBox_Fatto.Stop(CType(Me.Parent, IWin32Window), Traduci("Errore di programmazione.") & CrLfDoppio() _
                        & Traduci("Non è ammesso impostare a TRUE le proprietà 'FdShowAllColumnsAtFirstVisualizationAdaptedInWidth' e 'FdShowAllColumnsAtFirstVisualizationAdaptedInWidthHeader' contemporaneamente"), True)
                    End If
                    If _showAllColumnsAtFirstVisualizationAdaptedInWidth Then
                        For Each tmpColumn As FdSearchConfiguration.ColumnConfig In Me.FdConfiguration.ColumnConfigs
                            ' In a WinForms ListView a width of -1 sizes the column to its longest
                            ' item, while -2 (below) also takes the header text into account.
                            tmpColumn.Width = -1
                        Next
                    End If
                    If (Me.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader) _
                        Then
                        For Each tmpColumn As FdSearchConfiguration.ColumnConfig In Me.FdConfiguration.ColumnConfigs
                            tmpColumn.Width = -2
                        Next
                    End If
                End If

                ilColumns.AddRange(Me.FdConfiguration.ColumnConfigs)
                Try
                    If Not _showAllColumnsAlways Then
                        ' Walks backwards so RemoveAt does not shift items that are still to be
                        ' visited; the system fields are dropped unless _showAllColumnsAlways is
                        ' set.
                        For i As Integer = ilColumns.Count - 1 To 0 Step -1
                            If (ilColumns(i).ColumnName = FdSearchConfiguration.SystemFieldEnum.rowguid.ToString _
                               Or ilColumns(i).ColumnName = FdSearchConfiguration.SystemFieldEnum.__AutoNodo.ToString _
                               Or ilColumns(i).ColumnName = FdSearchConfiguration.SystemFieldEnum.DataCreazione.ToString _
                               Or ilColumns(i).ColumnName = FdSearchConfiguration.SystemFieldEnum.DataModifica.ToString _
                               Or ilColumns(i).ColumnName = FdSearchConfiguration.SystemFieldEnum.UtenteCreazione.ToString _
                               Or ilColumns(i).ColumnName = FdSearchConfiguration.SystemFieldEnum.UtenteModifica.ToString) Then
                                ilColumns.RemoveAt(i)
                            End If
                        Next
                    End If
                Catch ex As Exception

                End Try
                ' The start flag is one-shot: later rebuilds use the visible subset again, while
                ' _showAllColumnsAlways keeps showing all columns on every call.
                _showAllColumnsAtStart = False
            End If

            ' Each column configuration becomes an FdColumnHeaderEx that carries the column name
            ' and format alongside the text, width and alignment.
            For i As Integer = 0 To ilColumns.Count - 1
                Dim tmpColumn As FdSearchConfiguration.ColumnConfig = ilColumns(i)
                Dim tmpColumnHeader As New FdColumnHeaderEx
                tmpColumnHeader.Text = tmpColumn.Text
                tmpColumnHeader.Width = tmpColumn.Width
                tmpColumnHeader.TextAlign = tmpColumn.TextAlign
                tmpColumnHeader.FdColumnName = tmpColumn.ColumnName
                tmpColumnHeader.FdColumnFormat = tmpColumn.Format
                lsvSearchResults.Columns.Add(tmpColumnHeader)
            Next
            ' Reset so the width loops above do not run on later calls; the -1 or -2 values
            ' already written stay in the column configurations.
            _showAllColumnsAtFirstVisualizationAdaptedInWidth = False
            _showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = False
            lsvSearchResults.GridLines = True

            ' Only promotes a header style of None to Clickable; an existing Clickable or
            ' Nonclickable style is left as it is.
            If _allowColumnsHeaderClickable AndAlso lsvSearchResults.HeaderStyle = ColumnHeaderStyle.None Then
                lsvSearchResults.HeaderStyle = ColumnHeaderStyle.Clickable
            End If
        Else
            ' Without any column configuration the header row is hidden.
            lsvSearchResults.GridLines = True
            lsvSearchResults.HeaderStyle = ColumnHeaderStyle.None
        End If
        ' Applies after either branch above, so it overrides the Clickable promotion; reading
        ' Handle also creates the window handle if it does not yet exist.
        If Not _allowColumnsHeaderClickable Then
            lsvSearchResults.HeaderStyle = ColumnHeaderStyle.Nonclickable
            _numeroDellHandleDelListView = lsvSearchResults.Handle
        End If

        lsvSearchResults.EndUpdate()

        ' Runs after EndUpdate, so the search fills a list whose columns are already in place.
        If doPerformSearch Then
            FdPerformSearch(False, False)
        End If

    End Sub

    ''' <summary>
    ''' Strips trailing fractional zeros from Decimal values, e.g. 12.500 gives "12.5" and 3.000
    ''' gives "3"; any other type is returned through ToString unchanged.
    ''' </summary>
    Private Function FdRemoveDecimalZero(ByVal value As Object) As String
        ' The separator comes from the current culture, the same culture Decimal.ToString uses, so
        ' with a comma culture "12,500" becomes "12,5".
        Dim separator As String = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        If TypeOf (value) Is Decimal Then
            Dim valueString As String = value.ToString
            ' Without this guard a value with no fraction such as 100 would lose its integer zeros
            ' and come out as "1".
            If valueString.IndexOf(separator) = (-1) Then Return value.ToString
            While valueString.EndsWith("0")
                valueString = valueString.Substring(0, valueString.Length - 1)
            End While
            ' When every decimal digit was a zero, the separator left at the end is cut too.
            If valueString.EndsWith(separator) Then
                Return valueString.Substring(0, valueString.Length - 1)
            Else
                Return valueString
            End If
        Else
            Return value.ToString
        End If
    End Function

    ''' <summary>
    ''' Removes the old field controls, except those whose names start with lblRigaRossa, and lays
    ''' out one search control per visible field configuration, one row each.
    ''' </summary>
    Private Sub FdConstructSearchPanel()
        ' Walks backwards because removing from Controls shifts the indexes of the later children.
        For i As Integer = Me.pnlFields.Controls.Count - 1 To 0 Step -1
            If Not Me.pnlFields.Controls(i).Name.StartsWith("lblRigaRossa") Then
                Dim ctrToRemove As Control
                ctrToRemove = pnlFields.Controls(i)
                If TypeOf ctrToRemove Is FdDateSearchControl Then
                    ' Detaches the handlers from each text box of the typed search control before
                    ' it is disposed, so the disposed text boxes no longer point at this instance.
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtFrom.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtTo.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtFrom.Leave, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtTo.Leave, AddressOf FdLeaveSearchFieldSub
                ElseIf TypeOf ctrToRemove Is FdDecimalSearchControl Then
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtFrom.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtTo.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtScattered.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtFrom.Leave, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtTo.Leave, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtScattered.Leave, AddressOf FdLeaveSearchFieldSub
                ElseIf TypeOf ctrToRemove Is FdStringSearchControl Then
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtContains.GotFocus, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtBegin.GotFocus, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtEqual.GotFocus, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtContains.GotFocus, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtBegin.GotFocus, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtEqual.GotFocus, AddressOf FdLeaveSearchFieldSub
                End If
                pnlFields.Controls.Remove(ctrToRemove)
                ctrToRemove.Dispose()

                ctrToRemove = Nothing
            End If
        Next

        Dim xPosition As Integer = 0
        Dim yPosition As Integer = 0
        ' Each row is 24 pixels, with a 4-pixel top margin: yPosition = 24 * counter + 4, so the
        ' third placed control (counter 2) sits at y = 52.
        Dim height As Integer = 24
        Dim counter As Integer = 0

        If Me.FdConfiguration.FieldConfigs.Count > 0 Then
            Me.FdConfiguration.FieldConfigs.Sort()
            Dim ilFields As FdSearchConfiguration.FieldConfigCollection = Me.FdConfiguration.VisibleFieldConfigs

            ' The panel is made tall enough for the controls while they are placed;
            ' PanelSearchResize runs after the loop.
            pnlFields.Height = 1000


            For i As Integer = 0 To ilFields.Count - 1
                Dim tmpField As FdSearchConfiguration.FieldConfig = ilFields(i)
                yPosition = height * counter + 4
                ' The column type comes from the visualization table info; when FdAddSearchControl
                ' returns Nothing the field is skipped and counter stays put, so no empty row is
                ' left.
                Dim tmpSearchControl As FdSearchControlBase = FdAddSearchControl(tmpField.Text, tmpField.ColumnName, Me._tableInfo_Visualization.GetColumnType(tmpField.ColumnName), xPosition, yPosition, height, tmpField.ShowTime)
                If Not tmpSearchControl Is Nothing Then
                    ' FdSequenza uses the loop index, not counter, so the sequence numbers have
                    ' gaps wherever a field produced no control.
                    tmpSearchControl.FdSequenza = i + 1
                    tmpSearchControl.FdQuanti = ilFields.Count
                    tmpSearchControl.FdLinkedSearchControl = Me
                    tmpSearchControl.FdCanClear = tmpField.CanClear

                    If Not tmpSearchControl Is Nothing Then
                        counter += 1
                    End If
                End If
            Next
            PanelSearchResize()
        Else
            ' With no field configuration at all, the panel and its splitter are hidden.
            FdHideFieldPanel()
        End If
        pnlFields.Refresh()

        ' A freshly built panel counts as unmodified since the last search.
        FdCriteriaHasBeenModifiedAfterSearch = False
    End Sub

    ''' <summary>
    ''' Same layout as FdConstructSearchPanel, but it takes every field configuration, including
    ''' unchecked ones, and leaves FdCriteriaHasBeenModifiedAfterSearch untouched.
    ''' </summary>
    Private Sub FdConstructSearchPanelAllFields_FOR_TEST_AmbiguosColumns()
        For i As Integer = Me.pnlFields.Controls.Count - 1 To 0 Step -1
            If Not Me.pnlFields.Controls(i).Name.StartsWith("lblRigaRossa") Then
                Dim ctrToRemove As Control
                ctrToRemove = pnlFields.Controls(i)
                If TypeOf ctrToRemove Is FdDateSearchControl Then
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtFrom.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtTo.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtFrom.Leave, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDateSearchControl).txtTo.Leave, AddressOf FdLeaveSearchFieldSub
                ElseIf TypeOf ctrToRemove Is FdDecimalSearchControl Then
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtFrom.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtTo.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtScattered.Enter, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtFrom.Leave, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtTo.Leave, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdDecimalSearchControl).txtScattered.Leave, AddressOf FdLeaveSearchFieldSub
                ElseIf TypeOf ctrToRemove Is FdStringSearchControl Then
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtContains.GotFocus, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtBegin.GotFocus, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtEqual.GotFocus, AddressOf FdEnterSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtContains.GotFocus, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtBegin.GotFocus, AddressOf FdLeaveSearchFieldSub
                    RemoveHandler CType(ctrToRemove, FdStringSearchControl).txtEqual.GotFocus, AddressOf FdLeaveSearchFieldSub
                End If
                pnlFields.Controls.Remove(ctrToRemove)
                ctrToRemove.Dispose()

                ctrToRemove = Nothing
            End If
        Next

        Dim xPosition As Integer = 0
        Dim yPosition As Integer = 0
        Dim height As Integer = 24
        Dim counter As Integer = 0

        If Me.FdConfiguration.FieldConfigs.Count > 0 Then
            Me.FdConfiguration.FieldConfigs.Sort()
            ' FieldConfigs, not VisibleFieldConfigs, so every configured field gets a control.
            Dim ilFields As FdSearchConfiguration.FieldConfigCollection = Me.FdConfiguration.FieldConfigs

            pnlFields.Height = 1000


            For i As Integer = 0 To ilFields.Count - 1
                Dim tmpField As FdSearchConfiguration.FieldConfig = ilFields(i)
                yPosition = height * counter + 4
                Dim tmpSearchControl As FdSearchControlBase = FdAddSearchControl(tmpField.Text, tmpField.ColumnName, Me._tableInfo_Visualization.GetColumnType(tmpField.ColumnName), xPosition, yPosition, height, tmpField.ShowTime)
                If Not tmpSearchControl Is Nothing Then
                    tmpSearchControl.FdSequenza = i + 1
                    tmpSearchControl.FdQuanti = ilFields.Count
                    tmpSearchControl.FdLinkedSearchControl = Me
                    tmpSearchControl.FdCanClear = tmpField.CanClear

                    If Not tmpSearchControl Is Nothing Then
                        counter += 1
                    End If
                End If
            Next
            PanelSearchResize()
        Else
            FdHideFieldPanel()
        End If
        pnlFields.Refresh()
    End Sub

    ''' <summary>
    ''' Puts fieldValue into one text box of a field's search control: the enum picks the text box
    ''' name, then the search goes from pnlFields to the child named fieldName and to its text box,
    ''' all compared case-insensitively.
    ''' </summary>
    Public Sub FdUpdateFieldSuggestion(ByVal searchType As FdSearchControl.FdFieldsSuggestionEnum, ByVal fieldName As String, ByVal fieldValue As String, Optional ByVal silenzioso As Boolean = True)
        Try
            Dim fieldEditControl As String
            Dim isSuggest As Boolean = False
            fieldEditControl = ""
            ' An enum value not listed leaves the name empty, so no text box matches and the value
            ' is not placed.
            If searchType = FdFieldsSuggestionEnum.Contains Then
                fieldEditControl = "txtContains"
            ElseIf searchType = FdFieldsSuggestionEnum.Equal Then
                fieldEditControl = "txtEqual"
            ElseIf searchType = FdFieldsSuggestionEnum.Begin Then
                fieldEditControl = "txtBegin"
            ElseIf searchType = FdFieldsSuggestionEnum.From Then
                fieldEditControl = "txtFrom"
            ElseIf searchType = FdFieldsSuggestionEnum.To Then
                fieldEditControl = "txtTo"
            ElseIf searchType = FdFieldsSuggestionEnum.Scattered Then
                fieldEditControl = "txtScattered"
            End If
            For counter As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls(counter).Name.ToUpper = Me.pnlFields.Name.ToUpper Then
                    For counter1 As Integer = 0 To Me.Controls(counter).Controls.Count - 1
                        If Me.Controls(counter).Controls(counter1).Name.ToUpper = fieldName.ToUpper Then

                            For counter2 As Integer = 0 To Me.Controls(counter).Controls(counter1).Controls.Count - 1
                                If Me.Controls(counter).Controls(counter1).Controls(counter2).Name.ToUpper = fieldEditControl.ToUpper Then
                                    ' A matching child that is not a TextBox throws here; the
                                    ' Catch below then shows its warning whatever silenzioso is.
                                    CType(Me.Controls(counter).Controls(counter1).Controls(counter2), TextBox).Text = fieldValue
                                    isSuggest = True
                                End If
                            Next
                        End If
                        ' Stops at the first field whose text box was filled.
                        If isSuggest Then Exit For
                    Next
                End If
                If isSuggest Then Exit For
            Next
            ' silenzioso defaults to True, so the warning about a field that is not shown appears
            ' only when the caller passes False.
            If Not isSuggest And Not silenzioso Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Warning(Me.ParentForm, Traduci("Il campo di ricerca") & TraApici(fieldName, "'", "'", True) & Traduci("dovrebbe essere visibile affinchè i valori possano essere automaticamente inseriti") & CrLfDoppio() & Traduci("I valori") & TraApici(fieldValue, "'", "'", True) & Traduci("non sono stati inseriti nel campo di ricerca") & TraApici(fieldName, "'", "'", True), False)
            End If

        Catch ex As Exception
            MsgBox_Fatto.Warning(Me.ParentForm, Traduci("Si è verificato il seguente errore nel tentativo di suggerire il valore") & TraApici(fieldValue, "'", "'", True) & Traduci("nel campo") & TraApici(fieldName, "'", "'", True) & ":" & CrLfDoppio() & ex.Message, False)
        End Try

    End Sub


    Private Sub AggiornaValoriDaMemorizzare(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs the property checks in order and returns False, after a warning, at the first one that
    ''' fails; along the way it fills in defaults for the visualization dataset and table name.
    ''' </summary>
    Private Function FdCheckProperties() As Boolean


        If FdTableName = String.Empty Then
            MsgBox_Fatto.Warning(Me.ParentForm, Traduci("La proprietà FdTableName non è stata impostata"), False)
            Return False
        End If

        ' A custom query bypasses the dataset checks; only the visualization table name is
        ' defaulted to the working table.
        If _queryCommandText <> "" Then
            'In this case dataset and table_name must not be controlled. Data are by-passed
            If _tableName_Visualization = String.Empty Then
                _tableName_Visualization = _tableName
            End If
            Return True
        End If

        If FdDataset Is Nothing Then
            MsgBox_Fatto.Warning(Me.ParentForm, Traduci("La proprietà FdDataset non è stata impostata"), False)
            Return False
        End If
        If FdDataset.Tables(FdTableName) Is Nothing Then
            MsgBox_Fatto.Warning(Me.ParentForm, Traduci("La tabella") & TraApici(FdTableName, "'", "'", True) & Traduci("non è presente nel dataset"), False)
            Return False
        End If

        ' With no separate visualization dataset, the working dataset serves for both.
        If _dataset_Visualization Is Nothing Then
            _dataset_Visualization = _dataset
        End If

        ' The visualization table is checked only when a name was given; an empty name is
        ' defaulted just below.
        If _tableName_Visualization <> String.Empty Then
            If _dataset_Visualization.Tables(_tableName_Visualization) Is Nothing Then
                MsgBox_Fatto.Warning(Me.ParentForm, Traduci("La tabella") & TraApici(_tableName_Visualization, "'", "'", True) & Traduci("non è presente nel dataset di visualizzazione"), False)
                Return False
            End If
        End If

        If _tableName_Visualization = String.Empty Then
            _tableName_Visualization = _tableName
        End If

        ' A separate visualization dataset therefore needs its own table name, e.g. leaving the
        ' name empty defaults it to _tableName and this check fails.
        If _dataset_Visualization IsNot _dataset AndAlso _tableName_Visualization = _tableName Then
            MsgBox_Fatto.Warning(Me.ParentForm, Traduci("La tabella di visualizzazione e quella di lavoro non possono avere lo stesso nome su dataset differenti."), False)
            Return False
        End If

        ' Every column of the working table must exist in the visualization table, except the
        ' names found in _tableName_Visualization_ColumnsUnchecked.
        If _tableName_Visualization <> String.Empty AndAlso _tableName_Visualization <> _tableName Then
            Dim tableVisualization As DataTable = FdDataset_Visualization.Tables(_tableName_Visualization)
            Dim exit_ As Boolean
            For Each columnT As DataColumn In FdDataset.Tables(_tableName).Columns
                If _tableName_Visualization_ColumnsUnchecked.IndexOf(columnT.ColumnName) = (-1) Then
                    exit_ = Not (tableVisualization.Columns.Contains(columnT.ColumnName))
                    If exit_ Then
                        MsgBox_Fatto.Warning(Me.ParentForm, Traduci("La tabella di visualizzazione deve contenere le colonne della tabella di lavoro."), False)
                        Return False
                    End If
                End If
            Next
        End If
        Return True

    End Function

    ''' <summary>
    ''' Drops column and field configurations whose columns the visualization table lacks, and
    ''' switches header localization off when its lookup tables are absent.
    ''' </summary>
    Private Sub FdCheckConfiguration()
        If FdConfiguration Is Nothing Then
            Exit Sub
        End If
        Dim tb As DataTable = FdDataset_Visualization.Tables(FdTableName_Visualization)

        If Not (FdConfiguration.ColumnConfigs Is Nothing) AndAlso FdConfiguration.ColumnConfigs.Count > 0 Then
            ' Walks backwards so RemoveAt does not skip entries.
            For i As Integer = FdConfiguration.ColumnConfigs.Count - 1 To 0 Step -1
                If Not tb.Columns.Contains(FdConfiguration.ColumnConfigs(i).ColumnName) Then
                    FdConfiguration.ColumnConfigs.RemoveAt(i)
                End If
            Next
            ' Nested inside the column check, so field configurations are pruned only when there
            ' is at least one column configuration.
            For i As Integer = FdConfiguration.FieldConfigs.Count - 1 To 0 Step -1
                If Not tb.Columns.Contains(FdConfiguration.FieldConfigs(i).ColumnName) Then
                    FdConfiguration.FieldConfigs.RemoveAt(i)
                End If
            Next
        End If

        ' Localization stays on only if FdExist reports true for both names.
        If FdConfiguration.EnableColumnHeaderLocalization Then
            If Not FdExist("VellelioTabelle") Then
                FdConfiguration.EnableColumnHeaderLocalization = False
            End If
            If Not FdExist("VellelioTabelleDettaglio") Then
                FdConfiguration.EnableColumnHeaderLocalization = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the existing configuration for the column or adds a new unchecked one, aligned by
    ''' column type: String left, the numeric types right, Date centred, anything else left; an
    ''' Integer column, for example, gets Right.
    ''' </summary>
    Private Function FdFindOrCreateColumnConfig(ByVal columnName As String) As FdSearchConfiguration.ColumnConfig
        Dim columnConfig As FdSearchConfiguration.ColumnConfig = Me.FdConfiguration.ColumnConfigs.FindByColumnName(columnName)
        If columnConfig Is Nothing Then
            columnConfig = New FdSearchConfiguration.ColumnConfig(columnName)
            columnConfig.Checked = False
            Dim tmpColumnType As Type = _tableInfo_Visualization.GetColumnType(columnName)
            If tmpColumnType Is GetType(String) Then
                columnConfig.TextAlign = HorizontalAlignment.Left
            ElseIf tmpColumnType Is GetType(Decimal) _
                  OrElse tmpColumnType Is GetType(Integer) _
                  OrElse tmpColumnType Is GetType(Short) _
                  OrElse tmpColumnType Is GetType(Single) _
                  OrElse tmpColumnType Is GetType(Long) _
                  OrElse tmpColumnType Is GetType(Double) Then
                columnConfig.TextAlign = HorizontalAlignment.Right
            ElseIf tmpColumnType Is GetType(Date) Then
                columnConfig.TextAlign = HorizontalAlignment.Center
            Else
                columnConfig.TextAlign = HorizontalAlignment.Left
            End If
            ' Adding it to the collection makes later lookups for the same name return this
            ' instance instead of creating a duplicate.
            Me.FdConfiguration.ColumnConfigs.Add(columnConfig)
        End If
        Return columnConfig
    End Function

    ''' <summary>
    ''' Returns the existing field configuration for the column, or adds a new unchecked one to the
    ''' collection.
    ''' </summary>
    Private Function FdFindOrCreateFieldConfig(ByVal columnName As String) As FdSearchConfiguration.FieldConfig
        Dim fieldConfig As FdSearchConfiguration.FieldConfig = Me.FdConfiguration.FieldConfigs.FindByColumnName(columnName)
        If fieldConfig Is Nothing Then
            fieldConfig = New FdSearchConfiguration.FieldConfig(columnName)
            fieldConfig.Checked = False
            Me.FdConfiguration.FieldConfigs.Add(fieldConfig)
        End If
        Return fieldConfig
    End Function

    ''' <summary>
    ''' Returns the existing sort configuration for the column, or adds a new unchecked one in
    ''' ascending order.
    ''' </summary>
    Private Function FdFindOrCreateSortConfig(ByVal columnName As String) As FdSearchConfiguration.SortConfig
        Dim sortConfig As FdSearchConfiguration.SortConfig = Me.FdConfiguration.SortConfigs.FindByColumnName(columnName)
        If sortConfig Is Nothing Then
            sortConfig = New FdSearchConfiguration.SortConfig(columnName)
            sortConfig.Checked = False
            sortConfig.DescendingOrder = False
            Me.FdConfiguration.SortConfigs.Add(sortConfig)
        End If
        Return sortConfig
    End Function

    ''' <summary>
    ''' _fieldPanelForceHide takes priority: the panel stays hidden and its fields are cleared
    ''' through FdClearFields, so no hidden criteria remain.
    ''' </summary>
    Private Sub FdShowFieldPanel()
        If _fieldPanelForceHide Then
            pnlFields.Visible = False
            splOrizzontale.Visible = False
            FdClearFields()
        Else
            pnlFields.Visible = True
            splOrizzontale.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The splitter is hidden with the panel so no empty divider stays on screen.
    ''' </summary>
    Private Sub FdHideFieldPanel()
        pnlFields.Visible = False
        splOrizzontale.Visible = False
    End Sub

#End Region

End Class
