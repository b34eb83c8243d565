Option Strict On
Option Explicit On

Imports Vellelio.Configuration
Imports System.ComponentModel

Partial Public Class FdSearchControl
    Inherits UserControl


#Region " Disposazione "


    ''' <summary>
    ''' This undoes FdPerformLoad. Removing the handlers stops MDIEnv.Forms and FdLanguageForm from
    ''' calling into a control that has been torn down. It exits in design mode because load never
    ''' added them.
    ''' </summary>
    Private Sub FdDispose()

        If DesignMode Then Exit Sub

        ' Disconnette l'evento che utilizziamo per la traduzione
        '
        RemoveHandler MDIEnv.Forms.MDIChildClosed, AddressOf OnMDIChildClosed
        RemoveHandler FdLanguageForm.LanguageChanged, AddressOf FdTranslate

        ' Se la query è ancora in esecuzione la disconnettiamo e la liberiamo
        If Not _query Is Nothing Then
            _query.Dispose()
            _query = Nothing
        End If

        ' Libera le risorse dei risultati dell'ultima ricerca
        If Not _searchResults Is Nothing Then
            _searchResults.Dispose()
            _searchResults = Nothing
        End If

        ' Se c'è da modificare liberiamo le risorse del backup dei risultati da verificare
        If Not _tableCheckOnModifyBefore Is Nothing Then
            _tableCheckOnModifyBefore.Dispose()
            _tableCheckOnModifyBefore = Nothing
        End If

        _recordEditorFormFullTypeName = String.Empty

        ' Dealloca l'editor form del dettaglio
        FdDisposeRecordEditorForm()

        lsvSearchResults.Items.Clear()

        ' Filter, sort and command text are emptied before FdUpdateConfiguration runs, so it sees
        ' the cleared state.
        FdSQLFilter = ""
        FdSQLSort = ""
        FdSQLSortBefore = ""
        _queryCommandText = ""

        FdUpdateConfiguration()

        If Not _columnTranslator Is Nothing Then
            _columnTranslator.Dispose()
            _columnTranslator = Nothing
        End If

        If Not _tableInfo Is Nothing Then
            _tableInfo.Dispose()
            _tableInfo = Nothing
        End If

        If Not _tableInfo_Visualization Is Nothing Then
            _tableInfo_Visualization.Dispose()
            _tableInfo_Visualization = Nothing
        End If

        _database = Nothing
        _dataset = Nothing
        _config = Nothing
        _searchResults = Nothing
        _dataset_Visualization = Nothing
        _tableName = Nothing
        _tableName_Visualization = Nothing
        _recordEditorFormFullTypeName = Nothing
        _recursion = False

        ' Ripulisco l'array con i nomi delle tabelle da gestire nell'history
        Array.Clear(_historyManagedTablesNames, 0, _historyManagedTablesNames.Length)

        'RowsHeight
        If Not timerRefreshAutomatic Is Nothing Then
            timerRefreshAutomatic.Enabled = False
            timerRefreshAutomatic.Dispose()
            timerRefreshAutomatic = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The form is skipped if it was already disposed, for example as an MDI child closed together
    ''' with its container. In that case FdOnDisposedEditorForm is not raised either.
    ''' </summary>
    Private Sub FdDisposeRecordEditorForm()

        ' Se l'editor form non è già in fase di disposazione automatica della form
        ' come figlia MDI, ossia se stò chiudendo il contenitore 
        ' (per esempio chiudendo la FdAdvancedSearchForm)
        If Not _recordEditorForm Is Nothing AndAlso Not _recordEditorForm.IsDisposed Then

            ' Unhook before Dispose so the disposed form no longer calls FdSetRecursiveBehavior.
            RemoveHandler _recordEditorForm.FdRecursion, AddressOf FdSetRecursiveBehavior

            _recordEditorForm.Dispose()
            _recordEditorForm = Nothing

            FdOnDisposedEditorForm(Me, New EventArgs)

        End If

    End Sub

#End Region

#Region " Gestione del dettaglio "

    ''' <summary>
    ''' The editor is created lazily, only when there is none or the old one is disposed. Otherwise
    ''' the existing instance is reused. Its type is resolved at run time from
    ''' _recordEditorFormFullTypeName.
    ''' </summary>
    Private Sub FdCreateRecordEditorForm()

        ' Dichiarazione delle variabili locali
        '
        Dim recordEditorFormTemp As FdEditorBaseForm = Nothing

        ' Logica della funzione
        '
        If _recordEditorForm Is Nothing OrElse _recordEditorForm.IsDisposed Then

            _recordEditorForm = CType(MDIEnv.Utils.CreateFormInstanceFromFullTypeName(_recordEditorFormFullTypeName), FdEditorBaseForm)

            If _recordEditorForm Is Nothing Then
                MsgBox_Fatto.Stop(ParentForm, _
                                       Shortcut.Traduci("Impossibile creare la form del tipo") & _
                                         Shortcut.TraApici(_recordEditorFormFullTypeName, "'", "'", True) & "." & Shortcut.CrLfDoppio & _
                                         Shortcut.Traduci("Verificare che i riferimenti all'assembly contenente il tipo siano corretti."), _
                                       Shortcut.Traduci("Errore di programmazione"), True)
                Exit Sub
            End If

            AddHandler _recordEditorForm.FdRecursion, AddressOf FdSetRecursiveBehavior
            ' A new form starts with the control's current recursion state.
            _recordEditorForm.FdCaricamentoRicorsivoChecked = _recursion

            _recordEditorForm.FdSetOwnerControl(Me)

            ' In modal mode the editor's own close is turned off.
            If FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal Then _
               CType(_recordEditorForm, FdFormBase).FdCloseEnabled = False


            ' A second, throwaway instance of the same type is created and only its Height is
            ' copied. CreateGraphics forces its handle to be created first. Any failure is only
            ' reported, and the editor form is kept and used anyway.
            Try
                recordEditorFormTemp = CType(MDIEnv.Utils.CreateFormInstanceFromFullTypeName(_recordEditorFormFullTypeName), FdEditorBaseForm)
                recordEditorFormTemp.CreateGraphics().Dispose()
                _recordEditorForm.Height = recordEditorFormTemp.Height
            Catch excepGen As Exception
                MsgBox.Stop(Nothing, _
                                "Errore durante la misurazione verticale della 'FdEditorBaseForm' utilizzando la 'recordEditorFormTemp'" & _
                                Shortcut.CrLfDoppio & _
                                excepGen.Message & _
                                Shortcut.CrLfDoppio & _
                                "Avvertire il programmatore", True)
            Finally
                If Not recordEditorFormTemp Is Nothing Then
                    recordEditorFormTemp.Dispose()
                    recordEditorFormTemp = Nothing
                End If
            End Try

            ' Lancio l'evento per permettere all'utente di personalizzare la form di dettaglio
            RaiseEvent FdInitializeEditorForm(_recordEditorForm, EventArgs.Empty)

        End If

    End Sub

#End Region

#Region " Gestione del checked della risorsa e della visualizzazione a schermo "

    Private Sub FdSearchControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FdPerformLoad()
    End Sub

    ''' <summary>
    ''' Everything after the test warning runs once per control, guarded by _loaded. The test
    ''' warning shows on every call.
    ''' </summary>
    Private Sub FdPerformLoad()

        ' Dichiarazione delle variabili locali
        '
        Dim findedFieldConfig As FdSearchConfiguration.FieldConfig
        Dim indexFontFieldConfig As Integer
        Dim indexFieldsSuggestion As Integer
        Dim historyLoaded As Boolean

        ' Logica della funzione
        '
        If DesignMode Then Exit Sub

        If _AAATestCampiRicerca Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, _
                                    Shortcut.Traduci("Attenzione la proprietà 'FdAAATestCampiRicerca' è a TRUE") & _
                                      Shortcut.CrLfDoppio & _
                                    Shortcut.Traduci("Per testare la ricerca su tutti i campi eseguire i seguenti passaggi:") & Shortcut.CrLf & _
                                    "1 - " & Shortcut.Traduci("selezionare 'Impostazioni' --> 'Campi di ricerca...' e premere 'OK'") & "," & Shortcut.CrLf & _
                                    "     " & Shortcut.Traduci("verranno visualizzati tutti i campi di ricerca con un valore preimpostato") & ";" & Shortcut.CrLf & _
                                    "2 - " & Shortcut.Traduci("premere 'Cerca' e assicurarsi che non venga visualizzato nessun messaggio di errore") & ";" & Shortcut.CrLf & _
                                    "3 - " & Shortcut.Traduci("uscire dall'esecuzione e mettere la proprietà 'FdAAATestCampiRicerca' = FALSE") & ";" & Shortcut.CrLf & _
                                    "4 - " & Shortcut.Traduci("eseguire il programma, selezionare 'Impostazioni' --> 'Campi di ricerca...',") & Shortcut.CrLf & _
                                    "     " & Shortcut.Traduci("togliere tutti i campi di ricerca premendo sull'intestazione della colonna 'Visibile' e premere 'OK'."), False)
        End If

        If Not _loaded Then

            AddHandler MDIEnv.Forms.MDIChildClosed, AddressOf OnMDIChildClosed
            AddHandler FdLanguageForm.LanguageChanged, AddressOf FdTranslate

            ' Se c'è da modificare salvo lo stato dei dati originale per controllare alla 
            ' fine della modifica cosa è stato cambiato
            '
            If Not _dataset.Tables(_tableName) Is Nothing Then _
                   _tableCheckOnModifyBefore = _dataset.Tables(_tableName).Clone()

            '
            '--------------------------------------------------------------------------
            ' Protezione delle proprietà
            ' Se non devo mostrare l'ordinamento, azzero le risorse
            '
            If Not _allowSortSelection Then
                FdConfiguration.SortConfigs.Clear()
                FdConfiguration.VisibleSortConfigs.Clear()
            End If

            ' Se non devo mostrare i campi, azzero le risorse
            '
            If Not _allowFieldsSelection Then
                FdConfiguration.FieldConfigs.Clear()
                FdConfiguration.VisibleFieldConfigs.Clear()
            End If

            ' Se non devo rendere modificabili il numero dei record di ritorno della query
            ' lo setto qui
            If Not _allowQueryMaxSelection Then
                ' Non esiste l'opzione 'nessun limite' nell'editor delle configurazioni
                ' Se la proprietà dichiarata è a ThreeNines allora non ci devono essere limiti di record
                If _maxSelectionEnforce = 999999999 Then
                    FdConfiguration.MaxRecords = 0
                Else
                    FdConfiguration.MaxRecords = _maxSelectionEnforce
                End If
            End If

            ' Suggestions depend on field selection, so any suggestion with field selection turned
            ' off is reported.
            If Not _allowFieldsSelection Then
                If _fieldsSuggestions.Length > 0 Then MsgBox_Fatto.Error(ParentForm, Shortcut.Traduci("Errore di programmazione!") & Shortcut.Traduci("Impossibile suggerire campi di ricerca quando la proprietà 'FdAllowFieldsSelection' è impostata a 'False'"), True)
            End If

            ' Verifico che tutti i fields di cui è stato scelta una configurazione esistano realmente
            '
            If FdConfiguration.FieldConfigs.Count > 0 Then
                For indexFontFieldConfig = 0 To CInt(_fieldsSuggestions.Length - 1)
                    findedFieldConfig = FdConfiguration.FieldConfigs.FindByColumnName(_fieldsSuggestions(indexFontFieldConfig).fieldName)
                    If findedFieldConfig Is Nothing Then
                        MsgBox_Fatto.Error(ParentForm, _
                                                Shortcut.Traduci("Errore di programmazione!") & _
                                                Shortcut.Traduci("Il campo di ricerca") & Shortcut.TraApici(_fieldsSuggestions(indexFontFieldConfig).fieldName, "'", "'", True) & Shortcut.Traduci("per cui è stato previsto un suggerimento non esiste nella tabella corrente.") & Shortcut.CrLfDoppio & _
                                                Shortcut.Traduci("Verificare che il Flag 'FdShowAllColumnAtFirstVisualization' sia attivo."), True)
                    Else
                        findedFieldConfig.Checked = True
                    End If
                Next
            End If

            If _allowHistoryVisualization AndAlso Not _database Is Nothing Then

                ' Se non è stato previsto un nome delle tabelle da gestire nell'history
                ' lo imposto qui su quello della tabella selezionata
                If _historyManagedTablesNames.Length = 0 Then
                    ReDim _historyManagedTablesNames(0)
                    If _tableName.ToLower.StartsWith("vw") Then
                        _historyManagedTablesNames(0) = _tableName.Substring(2)
                    ElseIf _tableName.ToLower.StartsWith("_vw") Then
                        _historyManagedTablesNames(0) = _tableName.Substring(3)
                    Else
                        _historyManagedTablesNames(0) = _tableName
                    End If
                End If

                ' Verifico chiamando il metodo 'Exists' che ne deve essere passata almeno una
                ' altrimenti disabilitiamo il check dell'history
                historyLoaded = False
                Try
                    If FdDataset.Tables.Contains("VellelioTabelleStorico") Then
                        For indexHistoryManagedTablesNames As Integer = 0 To _historyManagedTablesNames.Length - 1
                            If _database.Exists(FdDataset.Tables("VellelioTabelleStorico"), New Object() {_historyManagedTablesNames(indexHistoryManagedTablesNames)}) Then
                                historyLoaded = True
                                Exit For
                            End If
                        Next
                    Else
                        ' Non solleviamo un errore, ma un avviso
                        MsgBox_Fatto.Warning(ParentForm, _
                                                Shortcut.Traduci("Il flag dello storico sul componente è attivato, ma nel Dataset utilizzato non è presente la tabella 'VellelioTabelleStorico'") & _
                                                Shortcut.CrLfDoppio & _
                                                Shortcut.Traduci("Lo storico è stato disattivato") & Shortcut.CrLf & _
                                                Shortcut.Traduci("E' consigliato impostare la proprietà 'FdAllowHistoryVisualization' a False"), False)
                    End If
                Catch ex As Exception
                    historyLoaded = False
                End Try
                _isHistoryVisualizationEnabled = historyLoaded
            Else
                ' Se non vogliono la possibilità di fare lo ZoomInHistory allora non devo 
                ' compare il menu nella filiera della ricerca 
                ' (non è possibile leggere da una table che non c'è)
                _isHistoryVisualizationEnabled = False
            End If

            ' When history is off, the names are reset to an empty array so later code sees no
            ' managed tables.
            If Not _allowHistoryVisualization OrElse Not _isHistoryVisualizationEnabled Then _
                   _historyManagedTablesNames = New String() {}


            ' The refresh runs before _loaded is set. It waits for the window, which Mono may not have
            ' made yet when the control is loaded (made visible): it is made here.
            If Not IsHandleCreated Then CreateHandle()
            FdRefresh(False)

            If FdConfiguration.EnableColumnHeaderLocalization Then
                _columnTranslator = New ColumnHeaderTranslator(Env.ConfigurationDatabase)
            Else
                _columnTranslator = Nothing
            End If

            ' _loaded becomes True before the suggestions are applied and the first search runs,
            ' so code reached from those calls sees the control as loaded.
            _loaded = True

            ' Applico i suggerimenti dei campi di ricerca
            For indexFieldsSuggestion = 0 To CInt(_fieldsSuggestions.Length - 1)
                FdUpdateFieldSuggestion(_fieldsSuggestions(indexFieldsSuggestion).searchType, _
                                                    _fieldsSuggestions(indexFieldsSuggestion).fieldName, _
                                                    _fieldsSuggestions(indexFieldsSuggestion).fieldValue, _
                                                    True)
            Next
            ' Suggestions are applied only once. ReDim to -1 leaves an empty array, not Nothing,
            ' so later Length checks still work.
            ReDim _fieldsSuggestions(-1)

            ' Se richiesto eseguo la ricerca valorizzando la sql alle primitive
            If mniSettingsFindOnStart.Checked Or _forcePerformSearchOnLoad Then
                ' If the parent is an FdExtensionBaseForm whose fields are not yet set from XML,
                ' the search is queued on the parent so it runs after the XML load. Otherwise,
                ' including any other parent type, it runs now.
                If ParentForm.GetType.IsSubclassOf(GetType(FdExtensionBaseForm)) AndAlso Not CType(ParentForm, FdExtensionBaseForm).FdSetFormFieldsAfterLoadFromXMLEseguita Then _
                       CType(ParentForm, FdExtensionBaseForm).FdAggiungiAlVettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(Me) Else _
                       FdPerformSearch(False, False)
            End If

            '
            'RowsHeight
            'Eseguo un controllo sul set di proprieta SetRowHeight e sulla property FdRowsHeight
            'Applico la property se arriva valore
            'Eseguito su lsvSearchResults perche altrimenti mi seta per sfasamenti altezza errata
            If _setRowsHeight <> -1 Then
                ' A ListView row is at least as tall as its SmallImageList images, so a
                ' 1-pixel-wide image list sets the row height. _setRowsHeight wins over
                ' FdConfiguration.RowsHeight; -1 in either means unset, and with both at -1 the
                ' default height stays.
                _imageListFittiziaPerSetRowHeight.ImageSize = New Drawing.Size(1, _setRowsHeight)
                _imageListFittiziaPerSetRowHeight.TransparentColor = System.Drawing.Color.Transparent
                lsvSearchResults.SmallImageList = _imageListFittiziaPerSetRowHeight
            ElseIf FdConfiguration.RowsHeight <> -1 Then
                _imageListFittiziaPerSetRowHeight.ImageSize = New Drawing.Size(1, FdConfiguration.RowsHeight)
                _imageListFittiziaPerSetRowHeight.TransparentColor = System.Drawing.Color.Transparent
                lsvSearchResults.SmallImageList = _imageListFittiziaPerSetRowHeight
            End If


            '
            'Abilitazione delle property chiamate da Fuorimenu all'env
            If Env.NascondiPulsanteConfigura Then
                FdAllowSettingsChange = False
            End If
            If Env.NascondiPulsanteEsporta Then
                FdAllowExport = False
            End If

            '
            'timerRefreshAutomatic
            If FdConfiguration.RefreshAutomaticSeconds <> 0 Then
                timerRefreshAutomatic = New System.Windows.Forms.Timer
                'imposto il tempo in millisecondi
                timerRefreshAutomatic.Interval = FdConfiguration.RefreshAutomaticSeconds * 1000

                timerRefreshAutomatic.Enabled = True
            End If

            ' Lancio l'evento 
            '
            RaiseEvent FdLoaded(Me, EventArgs.Empty)

        End If

    End Sub

#End Region

#Region " Gestione del menu rapportistica e impostazioni all'esterno "

    ''' <summary>
    ''' Only the first top-level item whose text matches exactly is removed. Submenus are not
    ''' searched.
    ''' </summary>
    Public Function FdRemoveRecordMenuItem(ByVal menuItemText As String) As Boolean
        For Each wrkMenuItem As MenuItem In cmnRecords.MenuItems
            If wrkMenuItem.Text = menuItemText Then
                cmnRecords.MenuItems.Remove(wrkMenuItem)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Any exception from Remove is treated as "not removed" and returns False.
    ''' </summary>
    Public Function FdRemoveRecordMenuItem(ByVal item As MenuItem) As Boolean
        ' An item already removed is left alone, as .NET does: Mono would remove the item at its old index.
        If Not cmnRecords.MenuItems.Contains(item) Then Return False
        Try
            cmnRecords.MenuItems.Remove(item)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Adding is keyed by text. If an item with that text already exists it is returned as it is,
    ''' and clickEventHandler is not attached to it.
    ''' </summary>
    Public Function FdAddRecordMenuItem(ByVal menuItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        For Each wrkMenuItem As MenuItem In cmnRecords.MenuItems
            If wrkMenuItem.Text = menuItemText Then Return wrkMenuItem
        Next
        Return cmnRecords.MenuItems.Add(menuItemText, clickEventHandler)
    End Function

    ''' <summary>
    ''' The parent must be a top-level item of cmnRecords, otherwise Nothing is returned and nothing
    ''' is added.
    ''' </summary>
    Public Function FdAddRecordMenuItem(ByVal parentRecordMenuItem As MenuItem, ByVal menuSubItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        If Not cmnRecords.MenuItems.Contains(parentRecordMenuItem) Then Return Nothing
        For Each wrkMenuItem As MenuItem In parentRecordMenuItem.MenuItems
            If wrkMenuItem.Text = menuSubItemText Then Return wrkMenuItem
        Next
        Return parentRecordMenuItem.MenuItems.Add(menuSubItemText, clickEventHandler)
    End Function

    Public Sub FdAddRecordMenuSeparator()
        ' In Windows Forms a MenuItem with text "-" is shown as a separator. Separators are not
        ' deduplicated.
        cmnRecords.MenuItems.Add("-")
    End Sub

    Public Sub FdAddRecordMenuSeparator(ByVal parentRecordMenuItem As MenuItem)
        ' Does nothing if the parent is not a top-level item of cmnRecords.
        If Not cmnRecords.MenuItems.Contains(parentRecordMenuItem) Then Exit Sub
        parentRecordMenuItem.MenuItems.Add("-")
    End Sub

    ''' <summary>
    ''' Same rule as the record menu: an item with an existing text is returned and no handler is
    ''' added.
    ''' </summary>
    Public Function FdAddSettingsMenuItem(ByVal menuItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        For Each wrkMenuItem As MenuItem In cmnSettings.MenuItems
            If wrkMenuItem.Text = menuItemText Then Return wrkMenuItem
        Next
        Return cmnSettings.MenuItems.Add(menuItemText, clickEventHandler)
    End Function

    Public Function FdAddSettingsMenuItem(ByVal parentSettingsMenuItem As MenuItem, ByVal menuSubItemText As String, ByVal clickEventHandler As EventHandler) As MenuItem
        ' The parent must be a top-level item of cmnSettings, otherwise Nothing is returned.
        If Not cmnSettings.MenuItems.Contains(parentSettingsMenuItem) Then Return Nothing
        For Each wrkMenuItem As MenuItem In parentSettingsMenuItem.MenuItems
            If wrkMenuItem.Text = menuSubItemText Then Return wrkMenuItem
        Next
        Return parentSettingsMenuItem.MenuItems.Add(menuSubItemText, clickEventHandler)
    End Function

#End Region

End Class
