' Drives the search-results ListView of FdSearchControl: selection events, mouse tracking,
' overflow tooltips, sorting by header click, and the context-menu commands on records and single
' cells. Mouse moves and mouse downs both pass through ImpostaRigaColonna, which stores the row,
' column index and column name under the pointer in shared fields. The cell commands (copy field,
' open in Notepad or WordPad, column sum) later read the "MouseMove" fields, while FdCellClick and
' the field copy take their row from the "MouseDown" fields. Several commands first raise an event
' whose handler can set Cancel to stop them. Showing the control or the list runs any pending
' reload, restores the horizontal scroll position saved by MemorizzaPosizioneColonnaCorrente, and
' brings the first or last row into view.
#Region " Imports "

Imports System.IO
Imports System.Text
Imports System.Drawing.Drawing2D
Imports Vellelio.Data
Imports Vellelio.Utility

#End Region

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

#Region " Gestione del ListView "

    ''' <summary>
    ''' Memorizza la posizione corrente dello scrollbar orizzontale
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MemorizzaPosizioneColonnaCorrente()
        ' Uses the Win32 GetScrollInfo call: cbSize must hold the marshalled size of the
        ' structure, and SIF_ALL asks for every field. Bar 0 is the horizontal bar.
        Dim scrInfo As SCROLLINFO = New SCROLLINFO
        scrInfo.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(scrInfo)
        scrInfo.fMask = SIF_ALL
        GetScrollInfo(lsvSearchResults.Handle, 0, scrInfo)
        ' The saved position is replayed through LVM_SCROLL in lsvSearchResults_VisibleChanged
        ' once the list is shown again with items.
        posizioneScrollOrizzontale = scrInfo.nPos
    End Sub

    ''' <summary>
    ''' Gestisce gli aspetti dell'interfaccia utente legati al ricercatore
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lsvSearchResults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSearchResults.SelectedIndexChanged
        'Gestione dei comandi del form
        FdUpdateUI()
        'Controlli
        Dim c As Boolean = (Not lsvSearchResults.MultiSelect) AndAlso (lsvSearchResults.SelectedItems.Count > 0)
        ' c holds only for a single-select list that has a selection. The four branches cover
        ' single or multi select, each with or without a selection. Events for the multiselect
        ' cases are raised only while _raiseSelectionEventsOnMultiselect is set.
        If c Then
            ' If an item has focus but is not among the selected items, no event is raised for
            ' this change.
            If (lsvSearchResults.FocusedItem IsNot Nothing) AndAlso (Not lsvSearchResults.SelectedItems.Contains(lsvSearchResults.FocusedItem)) Then Exit Sub
            ' In single-select mode the first selected item is the only one.
            RaiseEvent FdItemSelected(Me, New FdListViewItemEventArgs(lsvSearchResults.SelectedItems(0)))
        ElseIf (Not lsvSearchResults.MultiSelect) AndAlso (lsvSearchResults.SelectedItems.Count = 0) Then
            RaiseEvent FdItemSelectionCleared(Me, New EventArgs())
        ElseIf lsvSearchResults.MultiSelect AndAlso lsvSearchResults.SelectedItems.Count > 0 Then
            If _raiseSelectionEventsOnMultiselect Then
                If (lsvSearchResults.FocusedItem IsNot Nothing) AndAlso (Not lsvSearchResults.SelectedItems.Contains(lsvSearchResults.FocusedItem)) Then Exit Sub
                RaiseEvent FdItemSelectedOnMultiselect(Me, New EventArgs())
            End If
        ElseIf lsvSearchResults.MultiSelect AndAlso lsvSearchResults.SelectedItems.Count = 0 Then
            If _raiseSelectionEventsOnMultiselect Then
                RaiseEvent FdItemSelectionClearedOnMultiselect(Me, New EventArgs())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Propaga l'evento "FdCellClick" e controlla se deve essere visualizzato il menù relativo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lsvSearchResults_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvSearchResults.MouseDown
        ' Records the cell under the pointer in both the move and the mouse-down fields.
        ' FdCellClick below is built from the mouse-down ones.
        ImpostaRigaColonna(e.X, e.Y, True)
        'Context Menù
        If lsvSearchResults.GetItemAt(e.X, e.Y) Is Nothing Then
            ' The record menu is attached only when the click lands on an item, so a right click
            ' on empty space shows no menu.
            lsvSearchResults.ContextMenu = Nothing
        Else
            lsvSearchResults.ContextMenu = Me.cmnRecords
        End If
        ' Left is the default for buttons not matched below, such as the extra mouse buttons.
        Me.ultimoClick = ButtonClickEnum.Left
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left : Me.ultimoClick = ButtonClickEnum.Left
            Case Windows.Forms.MouseButtons.Right : Me.ultimoClick = ButtonClickEnum.Right
            ' A middle click runs the column sum at once, on the cell just stored.
            Case Windows.Forms.MouseButtons.Middle : Me.ultimoClick = ButtonClickEnum.Middle : Me.SommaValoriColonna()
        End Select
        Dim row As DataRow = Nothing
        Try
            ' _ultimaRigaMouseDown changes only when the click hits an item, so a click on empty
            ' space reuses the previous row. If that index no longer reads, the lookup throws and
            ' no FdCellClick is raised.
            row = FdRows(_ultimaRigaMouseDown)
        Catch ex As Exception
            ' non serve segnalarlo: la selezione è stata cancellata
            Exit Sub
        End Try
        RaiseEvent FdCellClick(Me, New FdRowClickEventArgs(row, _ultimaRigaMouseDown, _ultimaColonnaMouseDown, _ultimoNomeColonnaMouseDown))
    End Sub

    ''' <summary>
    ''' Cattura un determinato campo nel clibBoard
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CatturaCampoNelClipboard()
        Try
            ' The row comes from the last mouse down and the column from the last mouse move. An
            ' empty column name means the pointer was on no item.
            If FdRowAt(_ultimaRigaMouseDown) Is Nothing Then Exit Sub
            If _ultimoNomeColonnaMouseMove <> "" Then
                'Verifica se è stata richiesta l'annullamento dell'operazione
                Dim args As New FdRowClickEventArgs(FdRowAt(_ultimaRigaMouseDown), _ultimaRigaMouseMove, _ultimaColonnaMouseMove, _ultimoNomeColonnaMouseMove)
                ' A handler of FdClipboardFieldCopyTo can set Cancel to stop the copy.
                RaiseEvent FdClipboardFieldCopyTo(Me, args)
                If args.Cancel Then Exit Sub
                'Cattura il valore associato alla cella.
                Dim stringaDaMettereInClipBoard As String = FdRowAt(_ultimaRigaMouseDown).Item(_ultimoNomeColonnaMouseMove).ToString
                ' The text is the DataRow value's ToString, read by column name, not the displayed
                ' subitem text. Any failure, such as a name missing from the row's table, ends
                ' silently.
                Clipboard.SetDataObject(stringaDaMettereInClipBoard)
            End If
        Catch ex As Exception
            ' messaggio non utile
        End Try
    End Sub

    ''' <summary>
    ''' Visualizza un determinato campo con Notepad o WordPad
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VisualizzaCampoConNotepadOWordPad(ByVal notepad As Boolean)
        'Crea la directory temporanea.
        Dim fPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Vellelio\Temp")
        ' Files go in Vellelio\Temp under the user's roaming application-data folder. If the
        ' folder cannot be created, a warning is shown and nothing opens.
        If Not Directory.Exists(fPath) Then
            Try
                Directory.CreateDirectory(fPath)
            Catch ex As Exception
                MsgBox_Fatto.Warning(Me, Traduci("Impossibile creare la cartella") & TraApici(fPath, "'", "'", True), False)
                Exit Sub
            End Try
        End If
        'Cancella tutti i file temporanei
        Dim fileTmp As String = "VellelioNoteAlVolo"
        ' Every earlier file whose name starts with VellelioNoteAlVolo is deleted first. Delete
        ' errors are swallowed, so a file still held open stays behind.
        Dim ff() As String = Directory.GetFiles(fPath, fileTmp & "*")
        For i As Integer = 0 To ff.Length
            Try
                File.Delete(ff(i))
            Catch ex As Exception
            End Try
        Next
        'Crea il file Temporaneo recuperando il nome del campo corrente
        If FdSelectedRowAt(0) IsNot Nothing Then
            ' Takes the value from the first selected row, but the column from the last mouse-move
            ' position.
            If _ultimoNomeColonnaMouseMove <> "" Then
                'Crea file temporaneo
                fPath = IO.Path.Combine(fPath, fileTmp & "_" & Now.Ticks.ToString)
                ' The Now.Ticks suffix gives each call a new file name, for example
                ' VellelioNoteAlVolo_<ticks>. The value is written with StreamWriter's default
                ' UTF-8 encoding, overwriting any file of that name.
                Dim sw As New IO.StreamWriter(fPath, False)
                sw.Write(FdSelectedRowAt(0).Item(_ultimoNomeColonnaMouseMove).ToString)
                sw.Close()
                'Avvia notepad passando il file come parametro di startup
                Dim prc As New Process
                If notepad Then
                    prc.StartInfo.FileName = "notepad.exe"
                Else
                    prc.StartInfo.FileName = "wordpad.exe"
                End If
                ' The path is wrapped in double quotes so that a path with spaces reaches the
                ' editor as one argument.
                prc.StartInfo.Arguments = TraApici(fPath, """", """", True)
                prc.StartInfo.CreateNoWindow = True
                prc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                Try
                    ' If the program cannot be started, a warning naming it is shown.
                    prc.Start()
                Catch ex As Exception
                    MsgBox_Fatto.Warning(Me, Traduci("Impossibile avviare il programma") & TraApici(prc.StartInfo.FileName, "'", "'", True), False)
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Somma tutti i valori delle colonne selezionate
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SommaValoriColonna()
        ' A selected row and a column under the pointer are both required.
        If FdSelectedRowAt(0) Is Nothing Then Exit Sub
        If _ultimoNomeColonnaMouseMove = "" Then Exit Sub
        'Verifica se è stata richiesta la cancellazione dell'evento
        Dim args As New FdRowClickEventArgs(FdSelectedRowAt(0), _ultimaRigaMouseMove, _ultimaColonnaMouseMove, _ultimoNomeColonnaMouseMove)
        ' A handler of FdSumColumns can cancel the sum.
        RaiseEvent FdSumColumns(Me, args)
        If args.Cancel Then Exit Sub
        ' Only Decimal, Integer, Short, Single, Long and Double DataTable columns are summed. Any
        ' other type, such as String, gets the warning below.
        If FdSelectedRowAt(0).Table.Columns(_ultimoNomeColonnaMouseMove).DataType Is GetType(Decimal) OrElse FdSelectedRowAt(0).Table.Columns(_ultimoNomeColonnaMouseMove).DataType Is GetType(Integer) OrElse FdSelectedRowAt(0).Table.Columns(_ultimoNomeColonnaMouseMove).DataType Is GetType(Short) OrElse FdSelectedRowAt(0).Table.Columns(_ultimoNomeColonnaMouseMove).DataType Is GetType(Single) OrElse FdSelectedRowAt(0).Table.Columns(_ultimoNomeColonnaMouseMove).DataType Is GetType(Long) OrElse FdSelectedRowAt(0).Table.Columns(_ultimoNomeColonnaMouseMove).DataType Is GetType(Double) Then
            Dim totale As Decimal = 0
            Dim contatore As Decimal = 0
            Dim testo As String
            ' With multiselect allowed, only the selected list items are summed; otherwise every
            ' item is. Each value is parsed from the displayed subitem text with CType to Decimal,
            ' which follows the current culture. Text that does not convert is skipped and not
            ' counted. Example with a dot decimal separator: "1.5", "" and "2" give totale 3.5 and
            ' contatore 2.
            If FdAllowMultiSelect Then
                'Utilizza gli elementi selezionati
                For i As Integer = 0 To FdRowsCount - 1
                    If lsvSearchResults.Items.Item(i).Selected Then
                        Try
                            totale += CType(lsvSearchResults.Items.Item(i).SubItems(_ultimaColonnaMouseMove).Text, Decimal)
                            contatore += 1
                        Catch ex As Exception

                        End Try
                    End If
                Next
                testo = Traduci("Somma dei valori presenti nelle righe selezionate")
            Else
                'Utilizza tutti gli elementi presenti nell'elenco
                For i As Integer = 0 To FdRowsCount - 1
                    Try
                        totale += CType(lsvSearchResults.Items.Item(i).SubItems(_ultimaColonnaMouseMove).Text, Decimal)
                        contatore += 1
                    Catch ex As Exception

                    End Try
                Next
                testo = Traduci("Nel presente elenco non è permesso selezionare più di una riga:") & CrLf()
                testo &= Traduci("la somma viene eseguite su tutte le righe.") & CrLfDoppio()
                testo &= Traduci("Somma dei valori presenti in tutte le righe")
            End If
            'Verifica il nome della colonna
            Dim nomeDellaCOlonna As String = ""
            ' Looks up the configured header text for the column; if several configs match, the
            ' last one wins.
            For i As Integer = 0 To Me._config.ColumnConfigs.Count - 1
                If Me._config.ColumnConfigs(i).ColumnName = _ultimoNomeColonnaMouseMove Then
                    nomeDellaCOlonna = Me._config.ColumnConfigs(i).Text
                End If
            Next
            ' If the header text equals the column name, nothing is added. Otherwise it is shown
            ' in parentheses, e.g. column IMPORTO with text "Importo" gives " (Importo)".
            If nomeDellaCOlonna = _ultimoNomeColonnaMouseMove Then
                nomeDellaCOlonna = ""
            Else
                nomeDellaCOlonna = " (" & nomeDellaCOlonna & ")"
            End If
            'Visualizza il messaggio
            Dim tott As String = totale.ToString("#,###.###")
            If tott = "" Then tott = "0"
            If tott.StartsWith(",") Then tott = "0" & tott
            ' AutoSize is switched on before the message box is shown.
            MsgBox_Fatto.AutoSize = True ' patch
            ' The count is formatted "#,##0" inside parentheses, e.g. 1234 gives "(1,234)" with a
            ' comma group separator.
            MsgBox_Fatto.Information(Me.ParentForm, testo & TraApici(contatore.ToString("#,##0"), "(", ")", True) & CrLfDoppio() & Traduci("Campo") & ": " & _ultimoNomeColonnaMouseMove & nomeDellaCOlonna & CrLf() & Traduci("Somma") & ": " & tott)
        Else
            MsgBox_Fatto.Warning(Me.ParentForm, "Non è possibile eseguire la somma su questo tipo di colonna.", False)
        End If
    End Sub

    ''' <summary>
    ''' Mostra il tooltip se il campo non è visibile
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lsvSearchResults_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvSearchResults.MouseMove
        ' Calls the base OnMouseMove so that the UserControl's own MouseMove also fires for moves
        ' over the list.
        MyBase.OnMouseMove(e)
        ' Updates only the move fields (mouseDown False), which the cell commands read.
        ImpostaRigaColonna(e.X, e.Y, False)
        'Tooltip
        If Me.mniSettingsTooltipEnabled.Checked Then
            Dim tooltip As Boolean = False
            Dim cfg As FdColumnHeaderEx = Nothing
            Dim itm As ListViewItem = Nothing
            'Verifica se devo visualizzare o no il tooltip
            Dim htr As FdListView.FdHitTestInfo = FdListView.FdHitTest(Me.lsvSearchResults, e.X, e.Y)
            If htr.OnItem Then
                itm = Me.lsvSearchResults.Items(htr.Row)
                cfg = CType(Me.lsvSearchResults.Columns(htr.Column), FdColumnHeaderEx)
                ' A tooltip is wanted only when FdIsTextExceedColumnWidth reports that the cell
                ' text overflows its column.
                tooltip = FdListView.FdIsTextExceedColumnWidth(itm, cfg)
            End If
            If tooltip Then
                ' SetToolTip is called only when the row, column or text differs from the last
                ' stored values. Otherwise every pixel of movement inside the same cell would
                ' reset the tooltip.
                If _tooltipTestoPrecedente <> itm.SubItems(htr.Column).Text Or _tooltipRigaPrecedente <> htr.Row Or _tooltipColonnaPrecedente <> htr.Column Then
                    Me.tltMain.SetToolTip(Me.lsvSearchResults, itm.SubItems(htr.Column).Text)
                End If
            Else
                ' Clears the tooltip when the pointer is no longer over overflowing text.
                Me.tltMain.RemoveAll()
            End If
            Try
                If htr.OnItem Then
                    _tooltipRigaPrecedente = htr.Row
                    _tooltipColonnaPrecedente = htr.Column
                    _tooltipTestoPrecedente = itm.SubItems(htr.Column).Text
                Else
                    ' Off an item, the stored values are reset to -1 and a marker text, so the
                    ' next overflowing cell always counts as different and sets its tooltip.
                    _tooltipRigaPrecedente = -1
                    _tooltipColonnaPrecedente = -1
                    _tooltipTestoPrecedente = "zzzAAAzzz"
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Gestione della selezione di una colonna dell'elenco
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lsvSearchResults_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvSearchResults.ColumnClick
        ' Every column must be an FdColumnHeaderEx; otherwise the CType throws.
        Dim cfg As FdColumnHeaderEx = CType(Me.lsvSearchResults.Columns(e.Column), FdColumnHeaderEx)
        Dim newValue As Boolean
        ' After the loop, only the clicked column's sort config is checked, and all the others are
        ' cleared and ascending. A newly clicked column starts ascending. Clicking the already
        ' checked column flips its direction, except on the first such click in the control's
        ' life: that click only sets _eseguitoPrimoSortSuColumnHeader and keeps the current
        ' direction.
        For Each sort As FdSearchConfiguration.SortConfig In FdConfiguration.SortConfigs
            If cfg.FdColumnName = sort.ColumnName Then
                If sort.CheckedTemp Then
                    'Colonna già selezionata in precedenza: inverto l'ordinamento corrente
                    If Not Me._eseguitoPrimoSortSuColumnHeader Then
                        Me._eseguitoPrimoSortSuColumnHeader = True
                    Else
                        sort.DescendingOrderTemp = Not sort.DescendingOrderTemp
                    End If
                Else
                    'Nuova colonna selezionata
                    sort.DescendingOrderTemp = False
                End If
                sort.CheckedTemp = True
                ' newValue is the direction reported in FdColumnHeaderClickAfter. It stays False
                ' when no sort config matches the column.
                newValue = sort.DescendingOrderTemp
            Else
                'Deseleziona le restanti colonne
                sort.CheckedTemp = False
                sort.DescendingOrderTemp = False
            End If
        Next
        ' The search reruns with the temporary sort before the event is raised, so handlers see
        ' the list already re-sorted.
        Me.FdPerformSearch(False, True)
        'propaga evento
        Dim args As New FdColumnHeaderClickEventArgs(cfg.FdColumnName, newValue)
        RaiseEvent FdColumnHeaderClickAfter(Me, args)
    End Sub

    ''' <summary>
    ''' Memorizza la riga e la colonna che si trovano sotto il puntatore del mouse
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImpostaRigaColonna(ByVal x As Integer, ByVal y As Integer, ByVal mouseDown As Boolean)
        Dim htr As FdListView.FdHitTestInfo = FdListView.FdHitTest(lsvSearchResults, x, y)
        ' When the hit reports column 0, the test is repeated at x = 2 to 100 at the same y until
        ' an item is hit. If none is hit, htr keeps the result at x = 100.
        If htr.Column = 0 Then
            For i As Integer = 2 To 100
                htr = FdListView.FdHitTest(lsvSearchResults, i, y)
                If htr.OnItem Then Exit For
            Next
        End If
        ' The move fields are reset first, so a miss leaves -1 and an empty name, which the
        ' callers check. The mouse-down fields change only on a hit with mouseDown True, and
        ' otherwise keep their earlier values.
        _ultimaRigaMouseMove = -1
        _ultimaColonnaMouseMove = -1
        _ultimoNomeColonnaMouseMove = String.Empty
        If htr.OnItem Then
            _ultimaRigaMouseMove = htr.Row
            _ultimaColonnaMouseMove = htr.Column
            _ultimoNomeColonnaMouseMove = CType(lsvSearchResults.Columns(htr.Column), FdColumnHeaderEx).FdColumnName
            If mouseDown Then
                _ultimaRigaMouseDown = htr.Row
                _ultimaColonnaMouseDown = htr.Column
                _ultimoNomeColonnaMouseDown = CType(lsvSearchResults.Columns(htr.Column), FdColumnHeaderEx).FdColumnName
            End If
        End If
        htr = Nothing
    End Sub

#End Region

#Region " Menù di scelta rapida su record o su celle "

#Region " Record "

    Private Sub mniRecordDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordDelete.Click
        FdDelete()
    End Sub

    Private Sub mniRecordDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordDuplicate.Click
        FdDuplicate()
    End Sub

    Private Sub mniRecordModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordModify.Click
        FdModify()
    End Sub

    Private Sub mniRecordVisualize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordVisualize.Click
        FdVisualize()
    End Sub

    Private Sub mniRecordSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordSelectAll.Click
        FdSelectAll()
    End Sub

    Private Sub mniRecordShowFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordShowFields.Click
        FdShowFields(False)
    End Sub

    Private Sub mniRecordShowAllFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordShowAllFields.Click
        FdShowFields(True)
    End Sub

    ''' <summary>
    ''' The first argument limits the copy to selected rows; the second adds a header line of column
    ''' texts.
    ''' </summary>
    Private Sub mniRecordCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordCopyToClipboard.Click
        CatturaClipboard(True, False)
    End Sub

    Private Sub mniRecordCopyToClipboardWithColumnsHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordCopyToClipboardWithColumnsHeader.Click
        CatturaClipboard(True, True)
    End Sub

    Private Sub mniRecordCopyAllRowsToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordCopyAllRowsToClipboard.Click
        CatturaClipboard(False, False)
    End Sub

    Private Sub mniRecordCopyAllRowsToClipboardWithColumnsHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniRecordCopyAllRowsToClipboardWithColumnsHeader.Click
        CatturaClipboard(False, True)
    End Sub

    ''' <summary>
    ''' Cattura degli elementi da visualizzare nel ClipBoard
    ''' </summary>
    ''' <param name="onlySelected"></param>
    ''' <param name="conIntestazioni"></param>
    ''' <remarks></remarks>
    Private Sub CatturaClipboard(ByVal onlySelected As Boolean, ByVal conIntestazioni As Boolean)
        ' Builds tab-separated text with one CrLf-ended line per item. Tabs and CrLf inside cell
        ' or header text become "(TAB)" and "(CrLf)" so they don't split the grid: "a<tab>b"
        ' becomes "a(TAB)b". An item with fewer subitems than columns makes SubItems(j) throw, and
        ' the warning replaces the copy.
        Try
            Dim str As Text.StringBuilder = New Text.StringBuilder
            If conIntestazioni Then
                'Intestazione
                For i As Integer = 0 To Me.lsvSearchResults.Columns.Count - 1
                    str.Append(Me.lsvSearchResults.Columns.Item(i).Text.Replace(Chr(9), "(TAB)").Replace(ControlChars.CrLf, "(CrLf)"))
                    If Not i = Me.lsvSearchResults.Columns.Count - 1 Then str.Append(Chr(9)) 'aggiunge l'indicatore di separazione delle colonne
                Next
                str.Append(ControlChars.CrLf)
            End If
            'Tutti gli elementi da mettere nel ClipBoard
            For i As Integer = 0 To Me.lsvSearchResults.Items.Count - 1
                Dim mettiElementoCorrente As Boolean = True
                ' With onlySelected, unselected items are skipped; otherwise every item is copied.
                If onlySelected And Not Me.lsvSearchResults.Items(i).Selected Then mettiElementoCorrente = False
                If mettiElementoCorrente Then
                    For j As Integer = 0 To Me.lsvSearchResults.Columns.Count - 1
                        str.Append(Me.lsvSearchResults.Items(i).SubItems(j).Text.Replace(Chr(9), "(TAB)").Replace(ControlChars.CrLf, "(CrLf)"))
                        If Not j = Me.lsvSearchResults.Columns.Count - 1 Then str.Append(Chr(9)) 'aggiunge l'indicatore di separazione delle colonne
                    Next
                    str.Append(ControlChars.CrLf)
                End If
            Next
            Clipboard.SetDataObject(str.ToString)
        Catch ex As Exception
            MsgBox_Fatto.Warning(Me.ParentForm, Traduci("Si è verificato un'errore durante la copia dei dati negli appunti") & CrLfDoppio() & ex.Message, False)
        End Try
    End Sub

#End Region

#Region " Campo "


    ''' <summary>
    ''' Visualizza lo storico della riga selezionata, a seconda della tabella eventualmente associata al sistema di storico
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub mniShowHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniShowHistory.Click
        ' Nothing happens when no tables are managed by the history system.
        If _historyManagedTablesNames.Length = 0 Then Exit Sub
        'Verifica quale tabella deve essere passata
        Dim tabella As String
        ' With several tables the user picks one in a dialog. An empty FdReturnValue stops at the
        ' check below.
        If _historyManagedTablesNames.Length > 1 Then
            'Esiste più di una tabella: permetti all'utente di sceliere la tabella.
            Dim f As New Global.FdHistorySelectTableForm
            f.FdHistoryTablesNames = Me._historyManagedTablesNames
            f.FdDatabase = Me._database
            f.FdOwnerDataSet = Me._dataset
            f.ShowDialog(Me)
            tabella = f.FdReturnValue
            f.Dispose()
            f = Nothing
        Else
            'Esiste soltanto una tabella
            tabella = Me._historyManagedTablesNames(0)
        End If
        If tabella = "" Then Exit Sub
        'Reperisce la stringa di connessione del database
        Dim setStorico As String = Me._database.ConnectionString
        'Reperisce la riga corrente
        Dim rigaOriginale As DataRow = Me.FdSelectedRowAt(0)
        'Mofica, se previsto, i nomi delle colonne
        If _historyChangedNameColumns IsNot Nothing Then
            ' Renames columns of the selected row's table from their original to their modified
            ' names, so they line up with the history table. The table is shared, so the list's
            ' data carries these names until RipristinaNomiColonne runs, which each Exit Sub below
            ' and the normal end do.
            For i As Integer = 0 To _historyChangedNameColumns.Length - 1
                rigaOriginale.Table.Columns(_historyChangedNameColumns(i).ColumnNameOriginal).ColumnName = _historyChangedNameColumns(i).ColumnNameModified
            Next
        End If
        'Reperisce il riferimento della tabella di origine
        Dim tabellaDipendenteOriginale As DataTable = Me._dataset.Tables(tabella)
        'Verifica che la struttura delle tabelle sia conforme
        'Verifica eventuali PrimaryKey
        For Each c As DataColumn In tabellaDipendenteOriginale.PrimaryKey
            ' Every primary-key column of the history-managed table must exist by name, after the
            ' renaming, in the row's table.
            If Not rigaOriginale.Table.Columns.Contains(c.ColumnName) Then
                MsgBox_Fatto.Error(Me.ParentForm, Traduci("Errore di programmazione. Impossibile visualizzare lo storico della tabella") & TraApici(tabella, "'", "'", True) & Traduci("poichè la struttura della stessa non è valida"), False)
                RipristinaNomiColonne(rigaOriginale.Table)
                Exit Sub
            End If
        Next
        Dim fhs As New FdHistorySearchForm
        fhs.FdSourceRow = rigaOriginale
        fhs.FdOriginalTable = tabellaDipendenteOriginale
        'Reperisce il reference corretto (Rimpiazzando il database tra /Initial Catalog= e ;)
        Dim chiaveCatalogo As String = "initial catalog="
        ' The history connection string is the current one with "__Storico" inserted right after
        ' the database name. The name is found after "initial catalog=" or, failing that,
        ' "database=", searched case-insensitively. Example: "Data Source=srv;Initial
        ' Catalog=Ditta;User ID=u" becomes "...Initial Catalog=Ditta__Storico;User ID=u". If no
        ' ";" follows the name, the suffix is appended to the end of the whole string.
        Dim firstIndex As Integer = setStorico.ToLower.IndexOf(chiaveCatalogo)
        If firstIndex = -1 Then
            chiaveCatalogo = "database="
            firstIndex = setStorico.ToLower.IndexOf(chiaveCatalogo)
        End If
        If firstIndex = -1 Then
            MsgBox_Fatto.Error(Me.ParentForm, Traduci("Impossibile individuare il database nella stringa di connessione"), False)
            fhs.Dispose()
            RipristinaNomiColonne(rigaOriginale.Table)
            Exit Sub
        End If
        Dim dbName As String = setStorico.Substring(firstIndex + chiaveCatalogo.Length)
        Dim secondIndex As Integer = dbName.ToLower.IndexOf(";")
        If secondIndex = -1 Then
            setStorico &= "__Storico"
        Else
            dbName = setStorico.Substring(firstIndex + chiaveCatalogo.Length, secondIndex)
            setStorico = setStorico.Insert(firstIndex + chiaveCatalogo.Length + secondIndex, "__Storico")
        End If
        ' The history database connection is disposed together with the form once the dialog
        ' closes.
        Dim db As FdDatabase = New FdDatabase(setStorico)
        fhs.FdDatabase = db 'Questa maschera è l'unica che non crea il database in automatico: deve essere passato nelle proprietà.
        fhs.ShowDialog(Me)
        'Rilascio le risorse - Questa maschera non è stata gestita con il cestino automatico.
        fhs.Dispose()
        fhs = Nothing
        db.Dispose()
        db = Nothing
        'Ripristino eventuali nomi originali delle colonne
        RipristinaNomiColonne(rigaOriginale.Table)
    End Sub

    ''' <summary>
    ''' Reverses the renaming done in mniShowHistory_Click, from modified names back to original
    ''' ones, and does nothing when no renames are configured. If it were skipped, the shared table
    ''' would keep the modified column names.
    ''' </summary>
    Private Sub RipristinaNomiColonne(ByVal tabella As DataTable)
        If _historyChangedNameColumns Is Nothing Then Exit Sub
        For i As Integer = 0 To _historyChangedNameColumns.Length - 1
            tabella.Columns(_historyChangedNameColumns(i).ColumnNameModified).ColumnName = _historyChangedNameColumns(i).ColumnNameOriginal
        Next
    End Sub

#Region " Sommatoria "

    Private Sub mniShowSQLCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniShowSQLCommand.Click
        ' An empty CommandText shows a placeholder instead of a blank message.
        MsgBox_Fatto.AutoSize = True ' patch, perchè è un messaggio molto lungo
        Dim s As String = _query.CommandText
        If s = "" Then s = "Il comando non è ancora stato compilato"
        MsgBox_Fatto.Information(Me.ParentForm, s, Traduci("Comando SQL utilizzato"))
    End Sub

    ''' <summary>
    ''' Runs the same sum as a middle click, on the last cell under the pointer.
    ''' </summary>
    Private Sub mniSumColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSumColumns.Click
        'Controlla che sia valorizzabile
        SommaValoriColonna()
    End Sub

#End Region

    Private Sub mniFieldCopyToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFieldCopyToClipboard.Click
        CatturaCampoNelClipboard()
    End Sub

    Private Sub mniFieldShowWithNotepad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFieldShowWithNotepad.Click
        VisualizzaCampoConNotepadOWordPad(True)
    End Sub

    Private Sub mniFieldShowWithWordpad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniFieldShowWithWordpad.Click
        VisualizzaCampoConNotepadOWordPad(False)
    End Sub

#End Region

#Region " Pop-Up Configurazione "

    ''' <summary>
    ''' Runs FdUpdateConfiguration before the menu opens, as HandleDestroyed does when the control
    ''' goes away.
    ''' </summary>
    Private Sub cmnFields_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        FdUpdateConfiguration()
    End Sub

    Private Sub cmnColumns_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        FdUpdateConfiguration()
    End Sub

#End Region

#End Region

    Private Sub FdSearchControl_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed
        'Aggiorna la configurazione corrente.
        FdUpdateConfiguration()
    End Sub

    Private Sub FdSearchControl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' A pending reset forces a full reload. The flag is cleared first, so the reload
            ' happens once per reset, and _loaded is cleared so that FdPerformLoad runs again.
            If _forceLoadAfterReset Then
                _forceLoadAfterReset = False
                _loaded = False
                Me.FdPerformLoad()
            End If
            ' Column-width measurement is switched on, and the grey top-right label takes its
            ' font, colour and text from the stored fields each time the control is shown.
            Me._larghezzaDelleColonneDelListview_MisurazioneAttivata = True
            ' Testo grigio
            Me.lblTestoInAltoADestra.Font = _testoInAltoADestraFont
            Me.lblTestoInAltoADestra.ForeColor = _testoInAltoADestraColore
            Me.lblTestoInAltoADestra.Text = _testoInAltoADestraTesto
        End If
    End Sub

    Private Sub lsvSearchResults_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvSearchResults.VisibleChanged
        ' Mono's ListView lays out its header and rows again at EndUpdate; laid out while the list is hidden (FdFillListView),
        ' the rows' area stays over the header, blank until a resize: it is laid out again once shown.
        If Me.lsvSearchResults.Visible Then
            Me.lsvSearchResults.BeginUpdate()
            Me.lsvSearchResults.EndUpdate()
        End If
        If Me.lsvSearchResults.Items.Count > 0 Then
            ' LVM_SCROLL scrolls by an offset, so passing the saved nPos lands on the earlier
            ' position when the list starts from horizontal 0.
            SendMessageColPos(lsvSearchResults.Handle, LVM_SCROLL, posizioneScrollOrizzontale, 0)
            ' Mono's ListView, just made visible after a fill, can work out a scroll value below its
            ' minimum and throw: the rows stay where they are.
            Try
                ' _lastRowIntoView chooses whether the last or the first row is scrolled into
                ' view.
                If _lastRowIntoView Then
                    Me.lsvSearchResults.EnsureVisible(Me.lsvSearchResults.Items.Count - 1)
                Else
                    Me.lsvSearchResults.EnsureVisible(0)
                End If
            Catch ex As ArgumentOutOfRangeException
            End Try
        End If
    End Sub


End Class
