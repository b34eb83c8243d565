' Opens the configured record editor form for the rows shown in the search list and localizes the
' control's visible text. Before the editor opens it receives a mode and, depending on that mode,
' working copies of either every listed row or only the selected ones, each built by
' FdSearchWorkingRow from the table's primary key column names. Toolbar buttons are disabled
' around the opening and then restored, and the modal case refreshes the search and disposes the
' editor afterwards. FdTranslate fills column, field and sort texts from _columnTranslator and
' then the toolbar and menu texts, which are set only once. The editor's disposing and disposed
' notifications are passed on as this control's own events.
Imports Vellelio.Shortcut
Imports System.Runtime.InteropServices

Partial Public Class FdSearchControl
    Inherits UserControl

#Region "MethodsForEditorForm"
    ''' <summary>
    ''' Prepares FdRecordEditorForm for the given mode and shows it according to
    ''' FdRecordEditorFormOpenMode. When no editor form is set it shows a warning and returns before
    ''' touching the toolbar.
    ''' </summary>
    Private Sub FdPrivateOpenEditorForm(ByVal mode As FdEditorBaseForm.Mode)

        If FdRecordEditorForm Is Nothing Then
            'genero errore
            MsgBox_Fatto.Warning(Nothing, Traduci("Non è stata specificata la finestra per compilare la riga"), False)
            Exit Sub
        End If

        ' Only the SDI case acts at this point: an editor still visible from an earlier opening is
        ' closed before its mode and rows are changed. The Modal and MDI cases do nothing here.
        Select Case FdRecordEditorFormOpenMode
            Case FdEditorBaseForm.OpenMode.Modal
            Case FdEditorBaseForm.OpenMode.SDI
                If FdRecordEditorForm.Visible Then
                    FdRecordEditorForm.Close()
                End If
            Case FdEditorBaseForm.OpenMode.MDI
        End Select

        FdRecordEditorForm.FdMode = mode


        'seleziono le righe in base al fatto che visualizzo l mio search control in modalità 'SOLO VISUALIZZAZIONE' (INS, DEL,non posso modificare)
        If mode = FdEditorBaseForm.Mode.VisualizeRecord AndAlso Not Me._allowVisualizeDataFromDatabase Then
            'la searchcontrol in questo caso probabilmente è caricata con un solo record 
            'e se il numero di record impostato è maggiore di 1 probabilmente 
            'devo visualizzare il commonparentsolution degli elementi nella griglia del search control
            If FdRecordEditorForm.FdTableName Is Nothing Then
                ' This branch is for read-only viewing when data may not be read from the
                ' database, so the caller must already have given the editor its table name,
                ' dataset, database and rows. Each missing item only shows a stop message; none of
                ' these checks leaves the method.
                MsgBox_Fatto.Stop(Me, Traduci("Errore di programmazione:") & CrLfDoppio() & Traduci("Si sta lavorando in modalità 'VisualizeRecord' ed è stata impostata la proprietà FdTableName ma NON è stato indicato il nome della tabella per la RecordEditorForm"), True)
            End If
            If FdRecordEditorForm.FdDataset Is Nothing Then
                MsgBox_Fatto.Stop(Me, Traduci("Errore di programmazione:") & CrLfDoppio() & Traduci("Si sta lavorando in modalità 'VisualizeRecord' ed è stata impostata la proprietà FdDataset ma NON è stato indicato il dataset per la RecordEditorForm"), True)
            End If
            If FdRecordEditorForm.FdDatabase Is Nothing Then
                MsgBox_Fatto.Stop(Me, Traduci("Errore di programmazione:") & CrLfDoppio() & Traduci("Si sta lavorando in modalità 'VisualizeRecord' ed è stata impostata la proprietà FdDatabase ma NON è stato indicato il database per la RecordEditorForm"), True)
            End If
            If FdRecordEditorForm.FdRows Is Nothing OrElse FdRecordEditorForm.FdRows.Length = 0 Then
                MsgBox_Fatto.Stop(Me, Traduci("Errore di programmazione:") & CrLfDoppio() & Traduci("Si sta lavorando in modalità 'VisualizeRecord' ed è stata impostata la proprietà FdRows ma NON sono state caricate le righe (FdRows) per la RecordEditorForm"), True)
            End If
            ' The editor's current element follows the first selected list item. With nothing
            ' selected, FdCurrentElementIndex keeps whatever value it already had.
            If lsvSearchResults.SelectedItems.Count > 0 Then
                FdRecordEditorForm.FdCurrentElementIndex = lsvSearchResults.SelectedItems(0).Index
            End If
            'se sono in modalità 'SOLO VISUALIZZAZIONE' disabilito i controls 'AGGIORNA', 'CONFERMA E RESTA' e 'RICORSIVO'

            FdRecordEditorForm.FdAggiornaVisible(False)
            FdRecordEditorForm.FdConfermaVisible(False)
            FdRecordEditorForm.FdRicorsivoVisible(False)
            DisableAllControlsEditorForm(FdRecordEditorForm.Controls)

        Else
            'sono in modalità lavorativa, seleziono normalmente le righe e visualizzo i controls su cui gira l'editorform
            'imposto la tabella da lavorare sull'editorform
            FdRecordEditorForm.FdTableName = FdTableName
            ' Every other case lands here: new, modify and duplicate, plus VisualizeRecord when
            ' _allowVisualizeDataFromDatabase is true. The editor works on this control's own
            ' table, database and dataset.
            FdRecordEditorForm.FdDatabase = FdDatabase
            FdRecordEditorForm.FdDataset = FdDataset


            ' Modify and visualize pass every listed row, not just the selected ones, and point
            ' the editor at the selected one. For example, with 5 rows listed and the third
            ' selected, workingRows has 5 entries and FdCurrentElementIndex becomes 2.
            If mode = FdEditorBaseForm.Mode.ModifyExistingRecord Or mode = FdEditorBaseForm.Mode.VisualizeRecord Then
                'la proprietà FdRows di poseditor e orfaneditor è impostata quando si va a leggere il record al cambio del fde  e posseditor per cui in questa sub non è necessario leggere di nuovo l'elemento dal database
                'prima lo leggo e poi lo passo al posseditor che lo usa (con l'impostazione della proprietà fdrows)

                Dim colsNames() As String
                Dim colsValues() As Object

                'PRIMA LEGGO LA RIGA SELEZIONATA QUI E POI LA PASSO NELL'EDITOR FORM
                'creo un datarow temporaneo copia di quella che mi passano perchè voglio rinfrescare gli stati dei campi 
                Dim workingRows(lsvSearchResults.Items.Count - 1) As DataRow
                ' Both arrays are sized to the primary key of _tableName in _dataset; a key made
                ' of two columns gives arrays of length 2. colsValues is one buffer that is reused
                ' for every row passed to FdSearchWorkingRow.
                colsValues = New Object(_dataset.Tables(_tableName).PrimaryKey.Length - 1) {}
                colsNames = New String(_dataset.Tables(_tableName).PrimaryKey.Length - 1) {}

                'Ottengo i nomi delle chiavi primarie
                For i As Integer = 0 To _dataset.Tables(_tableName).PrimaryKey.Length - 1
                    colsNames(i) = _dataset.Tables(_tableName).PrimaryKey(i).ColumnName
                Next i

                ' Each list item's Tag must hold a DataRow, because DirectCast throws for any
                ' other type. An empty list gives a zero-length workingRows array.
                For i As Integer = 0 To lsvSearchResults.Items.Count - 1
                    Dim refRow As DataRow = DirectCast(lsvSearchResults.Items(i).Tag, DataRow)

                    workingRows(i) = FdSearchWorkingRow(refRow, colsValues, colsNames)
                Next i


                FdRecordEditorForm.FdRows = workingRows
                If lsvSearchResults.SelectedItems.Count > 0 Then
                    FdRecordEditorForm.FdCurrentElementIndex = lsvSearchResults.SelectedItems(0).Index
                End If

                'questo lo faccio qui e non nell'overridable del posseditor e orphanseditor perchè questa cosa deve essere fatta solo qua
                FdRecordEditorForm.FdAggiornaCheck(_editorFormAggiornaCheckBoxChecked)
                FdRecordEditorForm.FdAggiornaEnable(_editorFormAggiornaCheckBoxEnabled)
                FdRecordEditorForm.FdAggiornaVisible(_editorFormAggiornaCheckBoxVisible)
                FdRecordEditorForm.FdConfirmCommit = _editorFormConfirmCommit

                'se sono in modalità 'SOLO VISUALIZZAZIONE' disabilito i controls 'AGGIORNA', 'CONFERMA E RESTA' e 'RICORSIVO'
                If mode = FdEditorBaseForm.Mode.VisualizeRecord Then
                    ' This must follow the FdAggiornaVisible call above, because otherwise the
                    ' value from _editorFormAggiornaCheckBoxVisible would show the update option
                    ' again in read-only viewing.
                    FdRecordEditorForm.FdAggiornaVisible(False)
                    FdRecordEditorForm.FdConfermaVisible(False)
                    FdRecordEditorForm.FdRicorsivoVisible(False)
                    DisableAllControlsEditorForm(FdRecordEditorForm.Controls)
                End If
            ElseIf mode = FdEditorBaseForm.Mode.DuplicateRecord Then

                'la proprietà FdRows di poseditor e orfaneditor è impostata quando si va a leggere il record al cambio del form  e posseditor per cui in questa sub non è necessario leggere di nuovo l'elemento dal database
                'prima lo leggo e poi lo passo al posseditor che lo usa (con l'impostazione della proprietà fdrows)

                'PRIMA LEGGO LA RIGA SELEZIONATA QUI E POI LA PASSO NELL'EDITOR FORM
                'creo un datarow temporaneo copia di quella che mi passano perchè voglio rinfrescare gli stati dei campi 
                Dim workingRows(lsvSearchResults.SelectedItems.Count - 1) As DataRow
                ' Duplicate passes only the selected rows, built in the same way. With 2 of 10
                ' rows selected, workingRows has 2 entries, and no current index is set here.
                ' New-record mode passes no rows at all.
                Dim colsValues() As Object = New Object(_dataset.Tables(_tableName).PrimaryKey.Length - 1) {}
                Dim colsNames() As String = New String(_dataset.Tables(_tableName).PrimaryKey.Length - 1) {}

                'Ottengo i nomi delle chiavi primarie
                For i As Integer = 0 To _dataset.Tables(_tableName).PrimaryKey.Length - 1
                    colsNames(i) = _dataset.Tables(_tableName).PrimaryKey(i).ColumnName
                Next i

                For i As Integer = 0 To lsvSearchResults.SelectedItems.Count - 1
                    Dim refRow As DataRow = DirectCast(lsvSearchResults.SelectedItems(i).Tag, DataRow)

                    workingRows(i) = FdSearchWorkingRow(refRow, colsValues, colsNames)
                Next i
                FdRecordEditorForm.FdRows = workingRows
            End If
        End If

        'controllo gli header delle colonne da visualizzare coi valori standard perchè potrebbero essere cambiati dall'actions custom
        FdUpdateConfiguration()

        'sto per aprire l'editor form devo disabilitare tutte le toolbuttons della mia search form
        Dim tlbButtonsEnabled(tlbMain.Buttons.Count - 1) As Boolean
        ' Saves each button's enabled state by index and then disables it. The restore loop at the
        ' end relies on the button count staying the same in between.
        For i As Integer = 0 To tlbMain.Buttons.Count - 1
            tlbButtonsEnabled(i) = tlbMain.Buttons(i).Enabled
            tlbMain.Buttons(i).Enabled = False
        Next i

        Select Case FdRecordEditorFormOpenMode
            ' ShowDialog blocks until the editor closes, so the toolbar stays disabled for as long
            ' as the dialog is open. The editor is disposed once the dialog closes, whatever its
            ' result.
            Case FdEditorBaseForm.OpenMode.Modal
                ' Only an OK result reruns the search, so the list shows the changes that were
                ' saved.
                If FdRecordEditorForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    'per aggiornare la selection e visualizzare la riga modificata
                    If _selectLastRecordModified And mode = FdEditorBaseForm.Mode.ModifyExistingRecord Then
                        'seleziono prima l'indice
                        Dim li As Integer = lsvSearchResults.SelectedItems(0).Index
                        'prima cerco
                        FdPerformSearch(False, False)
                        'poi seleziono
                        If li <= lsvSearchResults.Items.Count - 1 Then
                            ' After a modify, the row at the previously selected position is
                            ' selected again only if that position still exists. For example, if
                            ' index 7 was selected and the new search returns 5 rows, nothing is
                            ' selected.
                            FdSelectItem(li)
                        End If
                    Else
                        ' For new, duplicate or visualize, or when _selectLastRecordModified is
                        ' off, the list is only refreshed.
                        FdPerformSearch(False, False)
                    End If


                End If
                'lo dispongo solo in caso di dialog show()
                FdDisposeRecordEditorForm()
            ' The SDI editor is hidden if it is still visible, attached to this control's parent
            ' form as its MDI parent, and shown without blocking.
            Case FdEditorBaseForm.OpenMode.SDI
                If FdRecordEditorForm.Visible Then
                    FdRecordEditorForm.Hide()
                End If
                FdRecordEditorForm.MdiParent = ParentForm
                FdRecordEditorForm.Show()

            Case FdEditorBaseForm.OpenMode.MDI
                ' Showing the editor in MDI mode is handed to MDIEnv.Forms.ShowMDI, together with
                ' the parent form and the hash code of the button that called it.
                MDIEnv.Forms.ShowMDI(1, FdRecordEditorForm, Me.ParentForm, MDIEnv.Forms.GetCallingButtonHashCode(Me.ParentForm))
        End Select

        ' Restores the saved states. In SDI and MDI mode Show returns at once, so the buttons are
        ' disabled only briefly.
        For i As Integer = 0 To tlbMain.Buttons.Count - 1
            tlbMain.Buttons(i).Enabled = tlbButtonsEnabled(i)
        Next i

    End Sub
    ''' <summary>
    ''' Walks a control tree recursively to make an editor read-only. Controls whose exact type is
    ''' FdSearchControl, and any control named pnlButtons (compared without regard to case), are
    ''' skipped together with all their children. A TextBox or subclass becomes ReadOnly rather than
    ''' disabled, so its text can still be selected. Panels and group boxes stay enabled, and every
    ''' other control is disabled. Because children are handled before their parent, a disabled
    ''' container's children have already been processed.
    ''' </summary>
    Private Sub DisableAllControlsEditorForm(ByVal ctrls As Control.ControlCollection)
        For Each c As Control In ctrls
            If c.GetType IsNot GetType(FdSearchControl) Then
                If c.Name.ToUpper <> "pnlButtons".ToUpper Then
                    If c.Controls.Count > 0 Then
                        DisableAllControlsEditorForm(c.Controls)
                    End If
                    ' This branch is left empty on purpose: panels and group boxes, including
                    ' subclasses, stay enabled, and only their children, handled above, are
                    ' changed.
                    If c.GetType Is GetType(Panel) OrElse c.GetType.IsSubclassOf(GetType(Panel)) _
                       OrElse c.GetType Is GetType(GroupBox) OrElse c.GetType.IsSubclassOf(GetType(GroupBox)) Then
                    ElseIf c.GetType Is GetType(System.Windows.Forms.TextBox) OrElse c.GetType.IsSubclassOf(GetType(System.Windows.Forms.TextBox)) Then
                        DirectCast(c, TextBox).ReadOnly = True
                    Else
                        c.Enabled = False
                    End If
                End If
            End If
        Next
    End Sub

#End Region

#Region "Translation"

    ''' <summary>
    ''' Runs once, guarded by traduzioneEseguita. Each button text or tooltip is passed through
    ''' Traduci only while its field still equals the Italian default. A custom value is used as it
    ''' stands: _confirmButtonText "OK" goes through Traduci("OK"), but "Salva" appears unchanged.
    ''' </summary>
    Private Sub FdTranslateToolbar()
        If Not traduzioneEseguita Then
            'imposto le traduzioni delle varie stringhe usate nell'interfaccia in stringhe contenute nell'assembly
            lblInterruzioneCerca.Text = Traduci("Interrotta l'azione 'Cerca'")


            If _confirmButtonText = "OK" Then
                tbbConfirm.Text = Traduci("OK")
            Else
                tbbConfirm.Text = _confirmButtonText
            End If


            ' The cancel text has two recognized defaults, each translated on its own; any other
            ' value is used as given.
            If _cancelButtonText = "Annulla" Then
                tbbCancel.Text = Traduci("Annulla")
            ElseIf _cancelButtonText = "Chiudi" Then
                tbbCancel.Text = Traduci("Chiudi")
            Else
                tbbCancel.Text = _cancelButtonText
            End If

            If _createButtonText = "Nuovo" Then
                tbbNew.Text = Traduci("Nuovo")
            Else
                tbbNew.Text = _createButtonText
            End If

            If _modifyButtonText = "Modifica" Then
                tbbModify.Text = Traduci("Modifica")
            Else
                tbbModify.Text = _modifyButtonText
            End If

            If _visualizeButtonText = "Visualizza" Then
                tbbVisualize.Text = Traduci("Visualizza")
            Else
                tbbVisualize.Text = _visualizeButtonText
            End If

            If _duplicateButtonText = "Duplica" Then
                tbbDuplicate.Text = Traduci("Duplica")
            Else
                tbbDuplicate.Text = _duplicateButtonText
            End If

            If _deleteButtonText = "Cancella" Then
                tbbDelete.Text = Traduci("Cancella")
            Else
                tbbDelete.Text = _deleteButtonText
            End If

            If _searchButtonText = "Cerca" Then
                tbbSearch.Text = Traduci("Cerca")
            Else
                tbbSearch.Text = _searchButtonText
            End If

            If _clearFieldsButtonText = "Pulisci campi di ricerca" Then
                tbbClearFields.Text = Traduci("Pulisci campi di ricerca")
            Else
                tbbClearFields.Text = _clearFieldsButtonText
            End If

            If _settingsButtonText = "Impostazione" Then
                tbbSettings.Text = Traduci("Impostazione")
            Else
                tbbSettings.Text = _settingsButtonText
            End If

            If _exportButtonText = "Esporta" Then
                tbbExport.Text = Traduci("Esporta")
            Else
                tbbExport.Text = _exportButtonText
            End If

            If _customActionText = "Azione personalizzata" Then
                tbbCustomAction.Text = Traduci("Azione personalizzata")
            Else
                tbbCustomAction.Text = _customActionText
            End If

            If _confirmButtonTextToolTip = "Conferma" Then
                tbbConfirm.ToolTipText = Traduci("Conferma")
            Else
                tbbConfirm.ToolTipText = _confirmButtonTextToolTip
            End If

            If _cancelButtonTextToolTip = "Chiude la schermata attuale annullando tutti i cambiamenti fatti" Then
                tbbCancel.ToolTipText = Traduci("Chiude la schermata attuale annullando tutti i cambiamenti fatti")
            Else
                tbbCancel.ToolTipText = _cancelButtonTextToolTip
            End If

            If _clearFieldsButtonTooltipText = "Pulisce tutti i campi di ricerca (SHIFT+CANC)" Then
                tbbClearFields.ToolTipText = Traduci("Pulisce tutti i campi di ricerca (SHIFT+CANC)")
            Else
                tbbClearFields.ToolTipText = _clearFieldsButtonTooltipText
            End If

            If _deleteButtonTooltipText = "Cancella la riga selezionata (CANC)" Then
                tbbDelete.ToolTipText = Traduci("Cancella la riga selezionata (CANC)")
            Else
                tbbDelete.ToolTipText = _deleteButtonTooltipText
            End If

            If _duplicateButtonTooltipText = "Crea una nuova riga partendo da quella selezionata (SHIFT+INS)" Then
                ' Traduci receives the field itself here, but it has just been found equal to the
                ' literal default, so the result is the same as passing the literal.
                tbbDuplicate.ToolTipText = Traduci(_duplicateButtonTooltipText)
            Else
                tbbDuplicate.ToolTipText = _duplicateButtonTooltipText
            End If

            If _modifyButtonTooltipText = "Modifica la riga selezionata (CTRL+ENTER fuoco su un elemento)" Then
                tbbModify.ToolTipText = Traduci("Modifica la riga selezionata (CTRL+ENTER fuoco su un elemento)")
            Else
                tbbModify.ToolTipText = _modifyButtonTooltipText
            End If

            If _visualizeButtonTooltipText = "Visualizza la riga selezionata" Then
                tbbVisualize.ToolTipText = Traduci("Visualizza la riga selezionata")
            Else
                tbbVisualize.ToolTipText = _visualizeButtonTooltipText
            End If

            If _createButtonToolTipText = "Crea una nuova riga (INS)" Then
                tbbNew.ToolTipText = Traduci(_createButtonToolTipText)
            Else
                tbbNew.ToolTipText = _createButtonToolTipText
            End If


            If _searchButtonTooltipText = "Cerca le righe che soddisfano i criteri impostati (CTRL+ENTER)" Then
                tbbSearch.ToolTipText = Traduci("Cerca le righe che soddisfano i criteri impostati (CTRL+ENTER)")
            Else
                tbbSearch.ToolTipText = _searchButtonTooltipText
            End If

            If _settingsButtonTooltipText = "Impostazioni" Then
                tbbSettings.ToolTipText = Traduci("Impostazioni")
            Else
                tbbSettings.ToolTipText = _settingsButtonTooltipText
            End If

            If _exportButtonTooltipText = "Esporta su file il risultato della ricerca" Then
                tbbExport.ToolTipText = Traduci("Esporta su file il risultato della ricerca")
            Else
                tbbExport.ToolTipText = _exportButtonTooltipText
            End If

            If _customActionToolTipText = "Esegui azione personalizzata" Then
                tbbCustomAction.ToolTipText = Traduci("Esegui azione personalizzata")
            Else
                tbbCustomAction.ToolTipText = _customActionToolTipText
            End If

            ' Settings menu items have no custom text fields and are always translated.
            mniSettingsMaxRecords.Text = Traduci("Massimo numero di righe per ricerca")
            mniSettingsSaveOnExit.Text = Traduci("Salva impostazioni all'uscita")
            mniSettingsFindOnStart.Text = Traduci("Cerca automatico entrando nella finestra")
            mniDontSaveSearchFieldContents.Text = Traduci("Non salvare i contenuti dei campi di ricerca")
            ' The label includes the current RefreshAutomaticSeconds in parentheses. Because
            ' traduzioneEseguita stops later runs, a later change to the seconds is not picked up
            ' by this method.
            mniRefreshAutomatic.Text = Traduci("Aggiornamento automatico ogni") & TraApici(FdConfiguration.RefreshAutomaticSeconds.ToString, "(", ")", True) & Traduci("secondi")
            mniVisualizzaComandoSQL.Text = Traduci("Visualizza comando SQL")
            mniLeggiSalvaImpostazioni.Text = Traduci("Leggi/salva impostazioni")
            mniSettingsExportInfo.Text = Traduci("Imposta informazioni suggerite per esportazioni ...")
            ' The current font name and size are built into the label at the time of translation,
            ' in the same way.
            mniSettingsFont.Text = Traduci("Imposta carattere") & " (" & FdConfiguration.Font.Name & "; " & FdConfiguration.Font.Size & ") ..."
            mniSettingsColors.Text = Traduci("Imposta colori") & " ..."
            mniSettingsColumns.Text = Traduci("Colonne da visualizzare") & " ..."
            mniSettingsFields.Text = Traduci("Campi di ricerca") & " ..."
            mniSettingsOrderBy.Text = Traduci("Ordinamento") & " ..."
            mniSettingsShowrealColumnNames.Text = Traduci("Mostra nomi reali alla selezione delle colonne")
            mniSettingsShowTotalRow.Text = Traduci("Visualizza il numero totale di righe")
            mniSettingsTooltipEnabled.Text = Traduci("Abilita tooltip sulla griglia")
            mniSettingsSelectAllRowsAfterSearch.Text = Traduci("Seleziona tutte le righe dopo la ricerca")
            mniSettingsOverrideAutoModifyOnSingleRecord.Text = Traduci("Disabilita la modifica automatica su riga singola")
            mniSettingsAllowQueryWithoutFilter.Text = Traduci("Consenti la ricerca senza il filtro obbligatorio")

            ' The record menu items copy the toolbar texts, so these lines must come after the
            ' toolbar texts are set above. Custom button texts therefore also appear in the
            ' context menu.
            mniRecordModify.Text = tbbModify.Text
            mniRecordDelete.Text = tbbDelete.Text
            mniRecordDuplicate.Text = tbbDuplicate.Text
            mniRecordVisualize.Text = tbbVisualize.Text
            mniRecordSelectAll.Text = Traduci("Seleziona tutto")
            mniRecordShowFields.Text = Traduci("Visualizza campi visibili")
            mniRecordShowAllFields.Text = Traduci("Visualizza tutti i campi")
            mniCopiaRighe.Text = Traduci("Copia le righe negli appunti")
            mniRecordCopyToClipboard.Text = Traduci("Solo quelle selezionate")
            mniRecordCopyToClipboardWithColumnsHeader.Text = Traduci("Solo quelle selezionate (Incluse intestazioni)")
            mniRecordCopyAllRowsToClipboard.Text = Traduci("Tutte")
            mniRecordCopyAllRowsToClipboardWithColumnsHeader.Text = Traduci("Tutte (Incluse intestazioni)")
            mniShowHistory.Text = Traduci("Visualizza storico")
            mniSumColumns.Text = Traduci("Esegui la somma sui campi selezionati")

            mniShowSQLCommand.Text = Traduci("Visualizza comando SQL")


            mniVisualizzaComandoSQL.Text = Traduci("Visualizza comando SQL")

            mniFieldCopyToClipboard.Text = Traduci("Copia il campo negli appunti")
            mniFieldShowWithNotepad.Text = Traduci("Visualizza il campo con NotePad")
            mniFieldShowWithWordpad.Text = Traduci("Visualizza il campo con WordPad")

            ' Setting the flag makes every later call, including later FdTranslate events, skip
            ' the toolbar and menu texts.
            traduzioneEseguita = True
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless header localization is on and a translator is present. Each column
    ''' config gets its display name from the translator, and is hidden when the translator reports
    ''' the column as unused for FdTableName_Visualization. The list headers are then updated by
    ''' matching FdColumnName, and a header with no matching config keeps its text.
    ''' </summary>
    Private Sub FdTranslateColumnConfigs()
        If Not FdConfiguration.EnableColumnHeaderLocalization OrElse _columnTranslator Is Nothing Then Exit Sub
        Dim cfg As FdSearchConfiguration = FdConfiguration
        For Each colConf As FdSearchConfiguration.ColumnConfig In cfg.ColumnConfigs
            colConf.Text = _columnTranslator.GetDisplayName(FdTableName_Visualization, colConf.ColumnName)
            colConf.Hidden = Not _columnTranslator.IsUsed(FdTableName_Visualization, colConf.ColumnName)

        Next

        ' BeginUpdate and EndUpdate hold back repainting while the headers change. Every column is
        ' cast to FdColumnHeaderEx by the For Each, so a column of any other header type would
        ' throw.
        lsvSearchResults.BeginUpdate()
        For Each col As FdColumnHeaderEx In lsvSearchResults.Columns
            Dim colConf As FdSearchConfiguration.ColumnConfig = cfg.ColumnConfigs.FindByColumnName(col.FdColumnName)
            If Not colConf Is Nothing Then
                col.Text = colConf.Text
            End If
        Next
        lsvSearchResults.EndUpdate()
    End Sub

    ''' <summary>
    ''' Updates the search field configs the same way as the column configs, then relabels each
    ''' FdSearchControlBase in pnlFields from its matching config.
    ''' </summary>
    Private Sub FdTranslateFieldConfigs()
        If Not FdConfiguration.EnableColumnHeaderLocalization OrElse _columnTranslator Is Nothing Then Exit Sub

        Dim cfg As FdSearchConfiguration = FdConfiguration
        For Each fldConf As FdSearchConfiguration.FieldConfig In cfg.FieldConfigs
            fldConf.Text = _columnTranslator.GetDisplayName(FdTableName_Visualization, fldConf.ColumnName)
            fldConf.Hidden = Not _columnTranslator.IsUsed(FdTableName_Visualization, fldConf.ColumnName)

        Next

        For Each ctrl As Control In Me.pnlFields.Controls
            If TypeOf (ctrl) Is FdSearchControlBase Then
                Dim scb As FdSearchControlBase = DirectCast(ctrl, FdSearchControlBase)
                Dim fldConf As FdSearchConfiguration.FieldConfig = cfg.FieldConfigs.FindByColumnName(scb.FdColumnName)
                If Not fldConf Is Nothing Then
                    scb.Text = fldConf.Text
                End If
                ' Every search field control is cleared, whether or not a config matched it, so
                ' any search value the user has typed is lost when translation runs.
                scb.FdClear()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the sort configs are updated; no visible control is refreshed here.
    ''' </summary>
    Private Sub FdTranslateSortConfigs()
        If Not FdConfiguration.EnableColumnHeaderLocalization OrElse _columnTranslator Is Nothing Then Exit Sub

        Dim cfg As FdSearchConfiguration = FdConfiguration
        For Each sortConf As FdSearchConfiguration.SortConfig In cfg.SortConfigs
            sortConf.Text = _columnTranslator.GetDisplayName(FdTableName_Visualization, sortConf.ColumnName)
            sortConf.Hidden = Not _columnTranslator.IsUsed(FdTableName_Visualization, sortConf.ColumnName)

        Next
    End Sub

    ''' <summary>
    ''' Event handler that runs the column, field, sort and toolbar translations in that order. The
    ''' toolbar step only has an effect on the first call.
    ''' </summary>
    Private Sub FdTranslate(sender As Object, e As EventArgs)
        FdTranslateColumnConfigs()
        FdTranslateFieldConfigs()
        FdTranslateSortConfigs()
        FdTranslateToolbar()
    End Sub

#End Region

#Region "Events"

#Region "EditorForm"


    ''' <summary>
    ''' Passes the editor form's disposing notification on to subscribers of this control, with the
    ''' original sender unchanged.
    ''' </summary>
    Friend Sub FdOnDisposingEditorForm(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent FdDisposingEditorForm(sender, e)
    End Sub

    ''' <summary>
    ''' Passes the editor's disposed notification on in the same way.
    ''' </summary>
    Friend Sub FdOnDisposedEditorForm(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent FdDisposedEditorForm(sender, e)
    End Sub

#End Region

#End Region

End Class
