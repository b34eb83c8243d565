Imports Vellelio.Data
Imports DB = SelveLia.DB

Partial Public Class FdSearchControl
    Inherits UserControl


#Region " Search "

    ''' <summary>
    ''' Runs one full search. It checks the datasets and tables, prunes configuration entries whose
    ''' columns are missing, validates each filter control, and builds the SELECT or filters the
    ''' in-memory table. It then loads _searchResults, applies the row limits and fills the list
    ''' view. Handlers of FdSearchBegin, FdSearchEndBeforeFillListView and FdSearchEnd can cancel by
    ''' setting FdSearchAbort. useTempOrder is passed on to FdGetSQLSort and FdFillListView.
    ''' autoModifyOnSingleRecord opens FdModify when exactly one row is listed.
    ''' </summary>
    Public Sub FdPerformSearch(Optional ByVal autoModifyOnSingleRecord As Boolean = False, _
Optional ByVal useTempOrder As Boolean = False)
        ' Guard against re-entry, for example a second click or an event handler calling back in.
        ' Every exit path below must reset _searchInEsecuzione and re-enable tbbSearch. Otherwise
        ' later calls return here at once and the search button stays disabled.
        If _searchInEsecuzione Then
            Exit Sub
        End If
        _searchInEsecuzione = True
        tbbSearch.Enabled = False
        ' Each of these preconditions silently ends the search. The dataset, the table name, the
        ' visualization table name and both tables must all exist.
        If FdDataset Is Nothing Then
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        If FdTableName = String.Empty Then
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        If FdTableName_Visualization = String.Empty Then
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        If FdDataset.Tables(FdTableName) Is Nothing Then
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        If FdDataset_Visualization Is Nothing Then
            MsgBox_Fatto.Stop(Nothing, _
                "E' stata indicata la tabella di visualizzazione" & Shortcut.TraApici(FdTableName_Visualization, "'", "'", True) _
                & "ma non il Dataset di visualizzazione", True)
        End If
        If FdDataset_Visualization.Tables(FdTableName_Visualization) Is Nothing Then
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        MemorizzaPosizioneColonnaCorrente()

        '- Controllo esistenza campi di ricerca nella tabella di visualizzazione.
        '  Si utilizza un  sistema di flag settato nella sub che puliscie il filtro.
        '  In questo modo con un RESTART il flag verrà riportato comunque a False
        '  e viene eseguito il controllo dei campi

        If Not _giaControllato Then
            '------------------
            ' CAMPI DI RICERCA
            '------------------
            'usato per uscire dai due cicli In successione
            Dim trovato As Boolean
            Dim colonnaFieldConfig As FdSearchConfiguration.FieldConfig = Nothing
            ' Clone copies only the schema, with no rows. That is enough for comparing column
            ' names.
            Dim TempTable As DataTable = FdDataset_Visualization.Tables(FdTableName_Visualization).Clone

            ' A removal inside For Each would break the enumerator, so each pass stops at the
            ' first entry whose ColumnName is absent, removes it after the loop and starts over.
            ' Example: entries A, B, C with B missing. Pass one stops at B and removes it. Pass
            ' two finds A and C and exits. With an empty collection, Count > 0 is False, so the Do
            ' ends at once.
            Do
                For Each colonnaFieldConfig In FdConfiguration.FieldConfigs
                    trovato = False
                    For i As Int32 = 0 To TempTable.Columns.Count - 1
                        If colonnaFieldConfig.ColumnName = TempTable.Columns.Item(i).ColumnName Then
                            trovato = True
                            Exit For
                        End If
                    Next
                    If Not trovato Then Exit For
                Next
                If (FdConfiguration.FieldConfigs.Count > 0) AndAlso Not trovato Then
                    FdConfiguration.FieldConfigs.Remove(colonnaFieldConfig)
                Else
                    Exit Do
                End If
            Loop


            '-----------------------
            ' COLONNE VISUALIZZATE
            '-----------------------
            Dim colonnaColumnConfig As FdSearchConfiguration.ColumnConfig = Nothing
            ' Same remove-and-rescan pattern for the displayed columns. trovato keeps its previous
            ' value if the collection is empty, but the Count > 0 test still ends the loop.
            Do
                For Each colonnaColumnConfig In FdConfiguration.ColumnConfigs
                    trovato = False
                    For i As Int32 = 0 To TempTable.Columns.Count - 1
                        If colonnaColumnConfig.ColumnName = TempTable.Columns.Item(i).ColumnName Then
                            trovato = True
                            Exit For
                        End If
                    Next
                    If Not trovato Then Exit For
                Next
                If (FdConfiguration.ColumnConfigs.Count > 0) AndAlso Not trovato Then
                    FdConfiguration.ColumnConfigs.Remove(colonnaColumnConfig)
                Else
                    Exit Do
                End If
            Loop

            '----------------------------
            ' COLONNE DI ORDINAMENTO
            '----------------------------
            Dim colonnaSortConfig As FdSearchConfiguration.SortConfig = Nothing
            ' Same pattern again, for the sort columns.
            Do
                For Each colonnaSortConfig In FdConfiguration.SortConfigs
                    trovato = False
                    For i As Int32 = 0 To TempTable.Columns.Count - 1
                        If colonnaSortConfig.ColumnName = TempTable.Columns.Item(i).ColumnName Then
                            trovato = True
                            Exit For
                        End If
                    Next
                    If Not trovato Then Exit For
                Next
                If (FdConfiguration.SortConfigs.Count > 0) AndAlso Not trovato Then
                    FdConfiguration.SortConfigs.Remove(colonnaSortConfig)
                Else
                    Exit Do
                End If
            Loop

            ' Solo alla fine posso attivare il flag.
            _giaControllato = True
        End If

        '------------------------
        'riempimento parametri
        '------------------------
        Dim isOk As Boolean = True
        'usata per scorrere idealmente tutti i controls del pannel
        Dim numeroControllo As Int32
        'qua esce appena ha raggiunto la fine oppure ha trovato un campo non passato
        numeroControllo = 0
        ' Stops at the first control whose FdVerifySearchCondition returns False. Controls named
        ' lblRigaRossa... are skipped. Every other control in pnlFields is cast to
        ' IFdSearchControl, so each one must implement it.
        Do While numeroControllo <= pnlFields.Controls.Count - 1 AndAlso isOk
            If Not pnlFields.Controls(numeroControllo).Name.StartsWith("lblRigaRossa") Then
                isOk = CType(pnlFields.Controls(numeroControllo), IFdSearchControl).FdVerifySearchCondition()
            End If

            numeroControllo = numeroControllo + 1
        Loop
        '---------------------------


        If Not isOk Then
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        '------------------------------------

        lsvSearchResults.ContextMenu = Nothing
        ' Resets the abort flag before the events that may set it are raised.
        FdSearchAbort = False
        lblInterruzioneCerca.Visible = False
        lsvSearchResults.Items.Clear()
        'Clear della ListView

        '- Verifica se è richiesto che sia obbligatorio valorizzare almeno un filtro
        If Not _allowQueryWithoutFilters Or Not FdConfiguration.AllowQueryWithoutFilter Then
            ' An empty filter string means no criterion was given. The search stops and shows the
            ' interruption label text instead of running.
            If FdGetSQLFilter("", False, False) = "" Then
                FdVisualizzaLabelInterruzioneSearch(_visualizzaLabelInterruzioneSearchTesto)
                tbbSearch.Enabled = True
                _searchInEsecuzione = False
                Exit Sub
            End If
        End If

        ' The wait dialog offers an abort button. The row-loading loop below polls FdIsAborted.
        If _showWaitOnSearch Then
            _waitdialog = New FdWaitDialog
            _waitdialog.FdShowButtonAbort = True
            _waitdialog.FdShowProgressBar = False
            _waitdialog.FdTitle = Shortcut.Traduci("Ricerca dati e riempimento del list view in corso...")
            _waitdialog.FdMessage = Shortcut.Traduci("Esecuzione della SELECT")
            _waitdialog.FdShow(Me.ParentForm)
        End If
        ' With Database fill, the flag is cleared so the FdSearchBegin handler must set it again
        ' on each search. When it is still False, the in-memory branch below shows its stop
        ' message.
        If FdQuerySuDatasetInterno = FdQuerySuDatasetInternoEnum.Database Then
            FdQuerySuDatasetInternoEseguita = False
        End If

        RaiseEvent FdSearchBegin(Me, EventArgs.Empty)

        ' A FdSearchBegin handler set FdSearchAbort, so the search ends before any query or
        ' filtering.
        If FdSearchAbort Then
            If _showWaitOnSearch Then _waitdialog.FdClose()
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        ' With an empty module name, a counter grows on each search. From the second such search
        ' on, the characters at even positions of _erroreCheckAvanti are joined and shown through
        ' MsgBox_Fatto.Stop.
        If Vellelio.Configuration.Env._nomeModulo = "" Then
            _erroreCheckAvantiConta = _erroreCheckAvantiConta + 1

            If _erroreCheckAvantiConta > 1 Then
                Dim sErroreConTab As String = ""
                For i As Int32 = 0 To _erroreCheckAvanti.Length - 1 Step 2
                    sErroreConTab = sErroreConTab & _erroreCheckAvanti.Substring(i, 1)
                Next
                'Puoip essere usato Stop perchè è prevista 'chiusura dell'applicazione
                Vellelio.MsgBox_Fatto.Stop(Me.ParentForm, sErroreConTab, True)
            End If
        End If

        ' Without FdDatabase, no SQL runs. The visualization table itself becomes the result set.
        ' It is only narrowed in memory when fields selection is allowed, a filter exists and the
        ' source is AltreFonti.
        If FdDatabase Is Nothing Then
            If _allowFieldsSelection Then
                'Filtro SQL.
                'Il filtro viene creato (sotto forma di stringa) sulla base dei pannelli di filtro
                'e sulla base delle condizioni di ricerca indicate con le funzioni FdSetField.... che

                '   Ricerca su Database
                '   -------------------
                'Prepara il filtro del FdQuery totalmente slegato e lo esegue per leggere il database
                Dim filtro As String = FdGetSQLFilter("", False, False)
                If filtro <> String.Empty Then
                    ' Both messages are shown with Stop and the True flag when the caller never
                    ' set FdQuerySuDatasetInternoEseguita.
                    If Not FdQuerySuDatasetInternoEseguita Then
                        If FdQuerySuDatasetInterno = FdQuerySuDatasetInternoEnum.Database Then
                            MsgBox_Fatto.Stop(Me.ParentForm, _
                                Shortcut.Traduci("Messaggio da 'FdSearchControl'") _
                                & Shortcut.CrLfDoppio _
                                & Shortcut.Traduci("Se si utilizza il dataset interno con fill da 'Database' " _
                                & "ed i campi di ricerca sono abilitati bisogna trappare la 'FdSearchBegin', " _
                                & "rifare la selezione dall'origine dei dati, ed attualizzare il filtro utilizzando 'filtro = FdGetSQLFilter' " _
                                & "e settare a True la variabile 'FdQuerySuDatasetInternoEseguita'"), True)
                        Else
                            MsgBox_Fatto.Stop(Me.ParentForm, _
                                Shortcut.Traduci("Messaggio da 'FdSearchControl'") _
                                & Shortcut.CrLfDoppio _
                                & Shortcut.Traduci("Se si utilizza il dataset interno con fill da 'Altre fonti' " _
                                & "bisogna eseguire almeno una volta la fill del dataset e settare a True la variabile 'FdQuerySuDatasetInternoEseguita'"), True)
                        End If

                    End If
                    If FdQuerySuDatasetInterno = FdQuerySuDatasetInternoEnum.AltreFonti Then
                        ' DataTable.Select takes DataColumn expression syntax, so the filter text
                        ' must be valid in that syntax as well as in SQL.
                        Dim atferFiltered() As DataRow = FdDataset_Visualization.Tables(FdTableName_Visualization).Select(filtro)
                        ' Matching rows are copied into a schema clone, the table is cleared and
                        ' the copies are merged back. The table ends up holding only the filtered
                        ' rows.
                        Dim tempDT As DataTable = FdDataset_Visualization.Tables(FdTableName_Visualization).Clone
                        Dim rowTemp As DataRow
                        For i As Int32 = 0 To atferFiltered.Length - 1
                            rowTemp = tempDT.NewRow
                            rowTemp.ItemArray = atferFiltered(i).ItemArray
                            tempDT.Rows.Add(rowTemp)
                        Next
                        FdDataset_Visualization.Tables(FdTableName_Visualization).Clear()
                        FdDataset_Visualization.Merge(tempDT)
                        'NOTA spostabile dopo il fill()
                        FdAllowNew = False
                        ' Editing is switched off because the table now holds only the filtered
                        ' subset of the source rows.
                        FdAllowModify = False
                        FdAllowDuplicate = False
                        FdAllowDelete = False
                    End If
                End If
            End If
            ' _searchResults refers to the same DataTable object as the visualization table, so
            ' later clears of either affect both.
            _searchResults = FdDataset_Visualization.Tables(FdTableName_Visualization)
        Else
            'Ricerca su Database
            '-------------------
            If _queryCommandText <> "" Then
                ' Line breaks become spaces, so the keyword searches below, which need " WHERE "
                ' or " ORDER BY " with single spaces, also match across the original line breaks.
                _query.CommandText = _queryCommandText.Replace(vbCrLf, " ")
                Dim sort As String = FdGetSQLSort(useTempOrder, True, True)
                Dim filtro As String = FdGetSQLFilter("", False, False)

                'Non controllo se si stà utilizzando il DBVIEW perchè risolve anche ambiguità
                '                                                       di colonne Db e indicizzazione
                If Not _ambiguousDBColumns Is Nothing Then
                    ' Each pass pads with spaces, so a column name is replaced only as a whole
                    ' token between spaces. Commas in the sort get spaces so names in a list also
                    ' match. Example: sort "CODICE,NOME" with the mapping CODICE to T.CODICE
                    ' becomes " CODICE , NOME ", then " T.CODICE , NOME ". The padding added on
                    ' every pass is trimmed afterwards.
                    For i As Int32 = 0 To _ambiguousDBColumns.Length - 1
                        sort = " " & sort & " "
                        sort = sort.Replace(",", " , ")
                        filtro = " " & filtro & " "
                        ' The whole sort string is upper-cased here. The filter, below, is matched
                        ' case-insensitively through CompareMethod.Text, so the rest of its text
                        ' keeps its case.
                        sort = sort.ToUpper.Replace(" " & _ambiguousDBColumns(i).ColumnNameOriginal.ToUpper.Trim & " ",
                            " " & _ambiguousDBColumns(i).ColumnNameModified.ToUpper.Trim & " ")
                        filtro = Microsoft.VisualBasic.Strings.Replace(filtro, " " & _ambiguousDBColumns(i).ColumnNameOriginal.ToUpper.Trim & " ",
                            " " & _ambiguousDBColumns(i).ColumnNameModified.ToUpper.Trim & " ", 1, -1, Microsoft.VisualBasic.CompareMethod.Text)
                    Next
                    sort = sort.Trim
                    filtro = filtro.Trim
                End If

                If filtro <> String.Empty Then
                    'Prepara il filtro del FdQuery totalmente slegato e lo esegue per leggere il database
                    ' The filter joins only the command's own WHEREs, not a subquery's (inside parentheses) nor a
                    ' text between quotes; filter and condition (up to GROUP BY, HAVING, ORDER BY or UNION) each go in
                    ' parentheses, so an OR keeps its meaning: "... WHERE A = 1 OR B IN (SELECT B FROM T WHERE C = 2)"
                    ' becomes "... WHERE (filtro) AND (A = 1 OR B IN (SELECT B FROM T WHERE C = 2))".
                    Dim comando As String = _query.CommandText.ToUpper
                    Dim comandoFiltrato As New System.Text.StringBuilder
                    Dim livello As Integer = 0
                    Dim traApici As Boolean = False
                    Dim condizioneAperta As Boolean = False
                    Dim whereTrovato As Boolean = False
                    Dim i As Integer = 0
                    Do While i < comando.Length
                        ' Once a WHERE condition has been opened, the first top-level GROUP BY,
                        ' HAVING, ORDER BY or UNION closes its parenthesis before that keyword is
                        ' copied. The keyword must be outside quotes and parentheses.
                        If Not traApici AndAlso livello = 0 AndAlso condizioneAperta AndAlso {" GROUP BY ", " HAVING ", " ORDER BY ", " UNION "}.Any(Function(k) String.CompareOrdinal(comando, i, k, 0, k.Length) = 0) Then
                            comandoFiltrato.Append(")")
                            condizioneAperta = False
                        End If
                        ' Every top-level WHERE is rewritten, for example one in each branch of a
                        ' UNION. The seven characters of " WHERE " are skipped, so the keyword is
                        ' not copied twice.
                        If Not traApici AndAlso livello = 0 AndAlso String.CompareOrdinal(comando, i, " WHERE ", 0, 7) = 0 Then
                            comandoFiltrato.Append(" WHERE (" & filtro & ") AND (")
                            condizioneAperta = True
                            whereTrovato = True
                            i += 7
                            Continue Do
                        End If
                        ' A doubled quote inside a literal toggles twice, so the quoted state
                        ' stays correct after it.
                        If comando(i) = "'"c Then traApici = Not traApici
                        ' Parentheses inside quotes are ignored, so a literal such as '(x' does
                        ' not change the depth.
                        If Not traApici AndAlso comando(i) = "("c Then livello += 1
                        If Not traApici AndAlso comando(i) = ")"c Then livello -= 1
                        comandoFiltrato.Append(comando(i))
                        i += 1
                    Loop
                    ' When the condition runs to the end of the command, the parenthesis opened at
                    ' the WHERE is closed here.
                    If condizioneAperta Then comandoFiltrato.Append(")")
                    ' A filter exists but the command has no top-level WHERE to attach it to, so
                    ' the search stops with a message.
                    If Not whereTrovato Then
                        MsgBox_Fatto.Information(Me.ParentForm, _
                            Shortcut.Traduci("Sono presenti dei criteri di ricerca, la clausola 'WHERE' deve essere presente nel comando"))
                        If _showWaitOnSearch Then _waitdialog.FdClose()
                        tbbSearch.Enabled = True
                        _searchInEsecuzione = False
                        Exit Sub
                    End If
                    _query.CommandText = comandoFiltrato.ToString
                End If
                If sort <> "" Then
                    ' The check covers the whole text, including subqueries and quoted text. Any "
                    ' ORDER BY " blocks a configured sort.
                    If _query.CommandText.ToUpper.IndexOf(" ORDER BY ") <> -1 Then
                        MsgBox_Fatto.Information(Me.ParentForm, _
                            Shortcut.Traduci("Sono presenti dei criteri di ordinamento, la clausola 'ORDER BY' nel comando non è ammessa"))
                        If _showWaitOnSearch Then _waitdialog.FdClose()
                        tbbSearch.Enabled = True
                        _searchInEsecuzione = False
                        Exit Sub
                    End If
                    _query.CommandText = _
                        _query.CommandText & " ORDER BY " & sort
                End If
            Else
                ' A positive MaxRecords limits the query with TOP N. Zero or negative values do
                ' not limit the SQL; they are handled after loading as warning thresholds.
                If FdConfiguration.MaxRecords > 0 Then
                    _query.CommandText = _
                    "SELECT TOP " & FdConfiguration.MaxRecords.ToString & " * FROM " _
                    & FdTableName_Visualization
                Else
                    _query.CommandText = _
                "SELECT * FROM " & FdTableName_Visualization
                End If

                Dim sort As String = FdGetSQLSort(useTempOrder, True, True)
                Dim filtro As String = FdGetSQLFilter("", False, False)

                ' Same token replacement as above. Here commas in the sort are not spaced out, so
                ' a name written directly before a comma is not matched.
                If Not _ambiguousDBColumns Is Nothing Then
                    For i As Int32 = 0 To _ambiguousDBColumns.Length - 1
                        sort = " " & sort & " "
                        filtro = " " & filtro & " "
                        sort = sort.ToUpper.Replace(" " & _ambiguousDBColumns(i).ColumnNameOriginal.ToUpper.Trim & " ",
                            " " & _ambiguousDBColumns(i).ColumnNameModified.ToUpper.Trim & " ")
                        filtro = Microsoft.VisualBasic.Strings.Replace(filtro, " " & _ambiguousDBColumns(i).ColumnNameOriginal.ToUpper.Trim & " ",
                            " " & _ambiguousDBColumns(i).ColumnNameModified.ToUpper.Trim & " ", 1, -1, Microsoft.VisualBasic.CompareMethod.Text)

                    Next
                    sort = sort.Trim
                    filtro = filtro.Trim
                End If

                ' The generated command never has its own WHERE, so the filter is simply appended.
                If filtro <> String.Empty Then
                    'Prepara il filtro del FdQuery totalmente slegato e lo esegue per leggere il database
                    _query.CommandText = _
                        _query.CommandText & " WHERE " & filtro
                End If
                If sort <> "" Then
                    _query.CommandText = _
                        _query.CommandText & " ORDER BY " & sort

                End If
            End If
            Try
                'Aggiorna riferimento in caso di End-Of-Line di MySQL
                _query.CommandText = _query.CommandText.Replace(" WHERE ", Shortcut.CrLf & " WHERE ")
                _query.CommandText = _query.CommandText.Replace(" ORDER BY ", Shortcut.CrLf & " ORDER BY ")
                _query.CommandText = _query.CommandText.Replace(" FROM ", Shortcut.CrLf & " FROM ")
                _query.CommandTimeout = _setQueryCommandTimeout
                _query.Execute()

                ' The executed command is recorded in the log table. Any error there is swallowed,
                ' so a logging failure never stops the search.
                If Not FDDataBasePerLog Is Nothing Then
                    Try
                        ' Clearing first leaves the new row as the only one in that table when Add
                        ' and Commit run.
                        FDDataBasePerLog.VellelioComandiSQL.Table.Clear()

                        FDDataBasePerLog.VellelioComandiSQL.NewRow(False, True)
                        FDDataBasePerLog.VellelioComandiSQL.Row.Categoria = FDDataBasePerLogCategoria
                        ' The current tick count serves as the row name, so consecutive searches
                        ' get different values.
                        FDDataBasePerLog.VellelioComandiSQL.Row.Nome = Now.Ticks.ToString
                        FDDataBasePerLog.VellelioComandiSQL.Row.Deposito = -1
                        FDDataBasePerLog.VellelioComandiSQL.Row.Postazione = "Sistema"
                        FDDataBasePerLog.VellelioComandiSQL.Row.Descrizione = Vellelio.Configuration.Env.ApplicazioneNome
                        FDDataBasePerLog.VellelioComandiSQL.Row.Comando = _query.CommandText
                        FDDataBasePerLog.VellelioComandiSQL.Row.UtenteCreazione = Vellelio.Configuration.Env.User.Name
                        FDDataBasePerLog.VellelioComandiSQL.Row.DataCreazione = Now()

                        FDDataBasePerLog.VellelioComandiSQL.Add()
                        FDDataBasePerLog.VellelioComandiSQL.Commit()
                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception
                ' Only errors from building or executing the query reach here, because logging
                ' errors are caught by the inner Try. The search ends with the message shown.
                MsgBox_Fatto.Information(Me.ParentForm, _
                    Shortcut.Traduci("Errore nell'istruzione SQL 'SELECT'") & Shortcut.CrLfDoppio & ex.Message, _
                    Shortcut.Traduci("Comandi del componente 'SEARCH'"))
                If _showWaitOnSearch Then _waitdialog.FdClose()
                tbbSearch.Enabled = True
                _searchInEsecuzione = False
                Exit Sub
            End Try


            ' Both bound tables are emptied before loading, so old rows never mix with the new
            ' result.
            FdDataset_Visualization.Tables(FdTableName_Visualization).Clear()

            FdDataset.Tables(FdTableName).Clear()

            ' _searchResults is reused across searches. On first use, a schema clone of the
            ' visualization table is made.
            If _searchResults Is Nothing Then
                _searchResults = FdDataset_Visualization.Tables(FdTableName_Visualization).Clone
            Else
                _searchResults.Clear()
            End If
            ' The column count is compared only when rows came back. An empty result never
            ' triggers the error.
            If _query.Table.Rows.Count > 0 Then
                If _searchResults.Columns.Count <> _query.Table.Columns.Count Then
                    MsgBox_Fatto.Error(Me.ParentForm, _
                        Shortcut.Traduci("Il numero di colonne sul database") & " (" & _query.Table.Columns.Count.ToString & ")" _
                        & Shortcut.CrLf & Shortcut.Traduci("non corrisponde al numero di quelle sul dataset") & " (" & _
                        _searchResults.Columns.Count.ToString & ")", True)
                End If
            End If

            ' BeginLoadData suspends notifications, index maintenance and constraints until
            ' EndLoadData. Every exit from the loop must call EndLoadData.
            _searchResults.BeginLoadData()
            Dim ColonneDaTradurre() As String = {}
            Dim ColDaTrad As Integer = 0
            ' Collects the visible columns whose Format is "Traduci". Their values are passed
            ' through Shortcut.Traduci row by row.
            For a As Int32 = 0 To FdConfiguration.VisibleColumnConfigs.Count - 1
                If FdConfiguration.VisibleColumnConfigs(a).Format = "Traduci" Then
                    ReDim Preserve ColonneDaTradurre(ColDaTrad)
                    ColonneDaTradurre(ColDaTrad) = FdConfiguration.VisibleColumnConfigs(a).ColumnName
                    ColDaTrad = ColDaTrad + 1
                End If
            Next
            For Each rowTemp As DataRow In _query.Table.Rows

                If _showWaitOnSearch Then
                    ' The abort is checked once per row. On abort, the partial results are
                    ' discarded and the label shows the interruption text.
                    If _waitdialog.FdIsAborted Then
                        _searchResults.Clear()
                        _searchResults.EndLoadData()
                        FdVisualizzaLabelInterruzioneSearch("Azione 'Cerca' interrotta")
                        tbbSearch.Enabled = True
                        _searchInEsecuzione = False
                        Exit Sub
                    End If
                End If
                If ColonneDaTradurre.Length <> 0 Then
                    For i As Int32 = 0 To ColonneDaTradurre.Length - 1

                        ' The translated value is written into the query's own row before its
                        ' ItemArray is copied.
                        rowTemp(ColonneDaTradurre(i)) = CType(Shortcut.Traduci(rowTemp(ColonneDaTradurre(i)).ToString()), Object)
                    Next
                End If

                ' LoadDataRow with True updates a row with the same primary key, if the table has
                ' one, or else adds the row. In both cases the row ends up Unchanged.
                _searchResults.LoadDataRow(rowTemp.ItemArray, True)
            Next

            _searchResults.EndLoadData()
        End If

        RaiseEvent FdSearchEndBeforeFillListView(Me, EventArgs.Empty)

        ' A FdSearchEndBeforeFillListView handler can still cancel. The list view is cleared, but
        ' _searchResults keeps the loaded rows.
        If FdSearchAbort Then
            If _showWaitOnSearch Then _waitdialog.FdClose()
            lsvSearchResults.Items.Clear()
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        ' When a handler reports changes to the results, the filter is applied again in DataTable
        ' form. Rows no longer matching are dropped.
        If FdSearchEndBeforeHasMadeChanges Then
            Dim contItemDupRem As Int32 = 0

            Dim dcFilter As String = FdGetSQLFilter("", False, True)
            Dim oldResults() As DataRow = _searchResults.Select(dcFilter)
            ' The table is rebuilt only when some rows fail the filter. _searchResults then
            ' becomes a new copy and no longer shares the visualization table.
            If oldResults.Length <> _searchResults.Rows.Count Then
                Dim tempDT As DataTable = New DataTable
                tempDT = _searchResults.Clone
                Dim rowTemp As DataRow
                For i As Int32 = 0 To oldResults.Length - 1
                    rowTemp = tempDT.NewRow
                    rowTemp.ItemArray = oldResults(i).ItemArray
                    tempDT.Rows.Add(rowTemp)
                Next
                _searchResults.Clear()
                _searchResults = tempDT.Copy
            End If

        End If

        ' _maxRowsGestite is the default cap passed to FdFillListView. The MaxRecords checks below
        ' can lower it or replace it.
        Dim numeroDiRecInSearch As Int32 = _maxRowsGestite
        ' A negative MaxRecords is a warning threshold. Example: -500 with 800 rows asks the user.
        ' No caps the list at 500 rows, while Yes keeps _maxRowsGestite.
        If FdConfiguration.MaxRecords < 0 Then
            If _searchResults.Rows.Count > Math.Abs(FdConfiguration.MaxRecords) Then
                Dim messaggio As String
                messaggio = _
                    Shortcut.Traduci("Le righe selezionate sono:") & " " & _searchResults.Rows.Count.ToString & Shortcut.CrLf _
                    & Shortcut.Traduci("Le righe richieste sono:") & " " & Math.Abs(FdConfiguration.MaxRecords) & Shortcut.CrLfDoppio
                messaggio = messaggio & Shortcut.Traduci("Vuoi vedere tutte le righe selezionate?")
                If MsgBox_Fatto.Question(Me.ParentForm, messaggio, _
                        Shortcut.Traduci("La selezione ha superato il valore di avvertimento"), _
                        MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then
                    numeroDiRecInSearch = Math.Abs(FdConfiguration.MaxRecords)
                End If
            End If
        End If
        ' Zero uses the global parameter as the threshold, with the same question.
        If FdConfiguration.MaxRecords = 0 Then
            If _searchResults.Rows.Count > Math.Abs(Vellelio.UI.Common.Base.FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri) Then
                Dim messaggio As String
                messaggio = _
                    Shortcut.Traduci("Le righe selezionate sono:") & " " & _searchResults.Rows.Count.ToString & Shortcut.CrLf _
                    & Shortcut.Traduci("Le righe richieste sono:") & " " & Math.Abs(Vellelio.UI.Common.Base.FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri) & Shortcut.CrLfDoppio
                messaggio = messaggio & Shortcut.Traduci("Vuoi vedere tutte le righe selezionate?") & Shortcut.CrLf _
                    & Shortcut.Traduci("(Con il rischio di errore per memoria insufficiente)")
                If MsgBox_Fatto.Question(Me.ParentForm, messaggio, _
                        Shortcut.Traduci("La selezione ha superato il valore di avvertimento"), _
                        MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then
                    numeroDiRecInSearch = Math.Abs(Vellelio.UI.Common.Base.FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri)
                End If
            End If
        End If
        ' A positive MaxRecords always sets the cap, with no question. For generated queries it
        ' also matches the TOP N in the SQL.
        If FdConfiguration.MaxRecords > 0 Then
            numeroDiRecInSearch = FdConfiguration.MaxRecords
        End If
        ' When FdFillListView returns False, the search ends. Only the dialog, the button and the
        ' guard are restored.
        If Not FdFillListView(numeroDiRecInSearch, useTempOrder) Then
            If _showWaitOnSearch Then _waitdialog.FdClose()
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        ' Rows are selected after the search only when multi-select, select-all and the
        ' after-search option are all on.
        If FdAllowMultiSelect AndAlso _allowSelectAll Then
            If _selectAllRowsAfterSearch Then
                FdSelectAll()
                lsvSearchResults.Focus()
            End If
        End If

        ' Focus moves to that button, so the list view does not keep the keyboard focus.
        If _removeFocusOnListviewAfterSearch Then
            btnPerTogliereIlFocusDalListView.Focus()

        End If

        ' When rows were found but no column is configured visible, the label tells the user how
        ' to choose columns.
        If FdConfiguration.VisibleColumnConfigs.Count = 0 And _searchResults.Rows.Count > 0 Then
            FdVisualizzaLabelInterruzioneSearch("Sono state selezionate delle informazioni" _
            & Shortcut.CrLf _
            & "ma nessuna colonna è dichiarata visibile" _
            & Shortcut.CrLf _
            & "Eseguire: Impostazione - Colonne da visualizzare")
        End If

        RaiseEvent FdSearchEnd(Me, EventArgs.Empty)

        ' The cursor position at the end of the search is stored in
        ' _posizioneDelMouseAllaFineDiCerca.
        _posizioneDelMouseAllaFineDiCerca = Cursor.Position

        ' A FdSearchEnd handler can still cancel. The filled list view is then emptied.
        If FdSearchAbort Then
            If _showWaitOnSearch Then _waitdialog.FdClose()
            lsvSearchResults.Items.Clear()
            tbbSearch.Enabled = True
            _searchInEsecuzione = False
            Exit Sub
        End If
        FdVisualizzaNumeroDiRighe()
        If _showWaitOnSearch Then _waitdialog.FdClose()
        ' FdModify is opened automatically only when all these hold: no override, the caller asked
        ' for it, exactly one item is listed, the criteria have not changed, modifying is allowed
        ' and the control is enabled. The single item is selected first so FdModify acts on it.
        If Not _overrideAutoModifyOnSingleRecord Then
            If autoModifyOnSingleRecord Then
                If lsvSearchResults.Items.Count = 1 Then
                    If Not FdCriteriaHasBeenModifiedAfterSearch Then
                        If _allowModify And Me.Enabled Then
                            lsvSearchResults.Items(0).Selected = True
                            FdModify()
                        End If
                    End If
                End If
            End If
        End If

        tbbSearch.Enabled = True
        ' Focus goes to the input of the first recognized filter control in panel order. Types are
        ' compared by exact FullName, so subclasses and the lblRigaRossa labels are passed over.
        If FdConfiguration.PanelSearchFocusOnFirstControl Then
            Dim nomeDelTipoDelControllo As String
            For i As Int32 = 0 To pnlFields.Controls.Count - 1
                nomeDelTipoDelControllo = pnlFields.Controls(i).GetType.FullName
                If nomeDelTipoDelControllo = GetType(FdBooleanSearchControl).FullName Then
                    CType(pnlFields.Controls(i), FdBooleanSearchControl).rdbAll.Focus()
                    Exit For
                End If
                If nomeDelTipoDelControllo = GetType(FdDateSearchControl).FullName Then
                    CType(pnlFields.Controls(i), FdDateSearchControl).txtFrom.Focus()
                    Exit For
                End If
                If nomeDelTipoDelControllo = GetType(FdDecimalSearchControl).FullName Then
                    CType(pnlFields.Controls(i), FdDecimalSearchControl).txtFrom.Focus()
                    Exit For
                End If
                If nomeDelTipoDelControllo = GetType(FdStringSearchControl).FullName Then
                    CType(pnlFields.Controls(i), FdStringSearchControl).txtContains.Focus()
                    Exit For
                End If

            Next

        End If
        ' The guard is released only here on the normal path. FdCriteriaHasBeenModifiedAfterSearch
        ' is then cleared so later edits can be detected before the next auto-modify.
        _searchInEsecuzione = False
        FdCriteriaHasBeenModifiedAfterSearch = False
    End Sub

#End Region


End Class
