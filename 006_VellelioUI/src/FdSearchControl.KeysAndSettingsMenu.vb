' Handles the search control's keyboard shortcuts and its settings menu. ProcessCmdKey maps key
' combinations to clearing, deleting, duplicating, creating, modifying, searching, confirming and
' cancelling, and Up/Down move focus between the search fields by their sequence number. Each
' shortcut that acts first calls FdUpdateConfiguration and then the matching Fd action. Most
' settings handlers open a modal editor seeded from FdConfiguration or the colour fields. On OK
' they write the result back, rebuild the list view or search panel and, for columns, fields and
' sorting, persist through WriteToDocumentsAndSettings, ignoring any write error. A separate
' handler updates the remembered row and refreshes the list when an MDI editor child of the parent
' form closes.
#Region " Imports "

Imports Vellelio.Configuration
Imports Vellelio.Configuration.Env
Imports Vellelio.Configuration.DatabaseClass
Imports Vellelio.UI.Common.Base
Imports System.Threading
Imports System.Xml
Imports Vellelio.Sql
Imports Vellelio.Data
Imports System.Data.SqlTypes
Imports Vellelio.CultureManagement
Imports System.Runtime.InteropServices

#End Region

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

    Private Sub lblTestoInAltoADestra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTestoInAltoADestra.TextChanged
        ' Resizes the label to fit its new text, measured with its own font, then anchors it 8
        ' pixels from the right edge. For example, on a 400-pixel-wide control a text measured at
        ' 120 pixels gives Left = 400 - 120 - 8 = 272.
        lblTestoInAltoADestra.Width = FdMisuraLarghezzaTesto(lblTestoInAltoADestra.Text, lblTestoInAltoADestra.Font.Name, lblTestoInAltoADestra.Font.Size, 5)
        lblTestoInAltoADestra.Left = Me.Width - lblTestoInAltoADestra.Width - 8
    End Sub

#Region " Disattiva la visualizzazione del numero delle righe trovate, se il mouse si sposta rispetto alla fine della costruzione della ricerca "

    Private Sub FdSearchControl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' The cursor position recorded at the end of a search is compared with the current one as
        ' Point values, so any movement at all, even one pixel, hides the row-count label.
        If _posizioneDelMouseAllaFineDiCerca.Equals(Cursor.Position()) = False Then
            lblNumeroDiRighe.Visible = False
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Returning True marks the key as handled so it goes no further. Every other path falls
    ''' through to the base class. keyData carries the modifier bits, so Shift+Delete and a plain
    ''' Delete are different values here.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = (Keys.Shift Or Keys.Delete) Then
            If _showClearFieldsButton = True Then
                FdUpdateConfiguration()
                FdClearFields()
                Return True
            End If
        ElseIf keyData = Keys.Delete AndAlso lsvSearchResults.SelectedItems.Count > 0 Then
            ' Delete is ignored while the focused control derives from FdSearchControlBase, so
            ' that inside a search field the key keeps its normal text-editing meaning instead of
            ' deleting the selected records. The same check guards Shift+Insert below.
            If _allowDelete = True Then
                If Me.ActiveControl.GetType.IsSubclassOf(GetType(FdSearchControlBase)) = False Then
                    FdUpdateConfiguration()
                    FdDelete()
                    Return True
                End If
            End If
        ElseIf keyData = (Keys.Shift Or Keys.Insert) Then
            If _allowDuplicate = True Then
                If Me.ActiveControl.GetType.IsSubclassOf(GetType(FdSearchControlBase)) = False Then
                    FdUpdateConfiguration()
                    FdDuplicate()
                    Return True
                End If
            End If
        ElseIf keyData = (Keys.Insert) Then
            If _allowNew = True Then
                FdUpdateConfiguration()
                FdNew()
                Return True
            End If
        ElseIf keyData = (Keys.Control Or Keys.Enter) Then

            If _allowSearch = True Then

                ' The focused control is captured before the configuration update and the search,
                ' so that the selection reset further down acts on the control that had focus when
                ' the key was pressed.
                Dim FdControllo As Object = Me.ActiveControl
                FdUpdateConfiguration()

                If lsvSearchResults.ContainsFocus = True Then
                    ' In the result list, Ctrl+Enter opens the selection for editing only when the
                    ' Modify toolbar button is both visible and enabled; otherwise it searches
                    ' again. The panel branch and the fallback branch run the same search.
                    If tbbModify.Visible = True AndAlso tbbModify.Enabled = True Then
                        FdModify()
                    Else
                        FdPerformSearch(_singleRecordAutoModified, False)
                    End If
                ElseIf pnlFields.ContainsFocus = True Then
                    FdPerformSearch(_singleRecordAutoModified, False)
                Else
                    FdPerformSearch(_singleRecordAutoModified, False)
                End If


                If TypeOf FdControllo Is FdDecimalSearchControl Then
                    ' Select(0, 0) places the caret at the start of each of the decimal field's
                    ' three boxes with nothing selected.
                    CType(FdControllo, FdDecimalSearchControl).txtFrom.Select(0, 0)
                    CType(FdControllo, FdDecimalSearchControl).txtTo.Select(0, 0)
                    CType(FdControllo, FdDecimalSearchControl).txtScattered.Select(0, 0)
                End If

            End If

        ElseIf keyData = Keys.Enter Or keyData = Keys.Enter Then


            ' When confirm-on-Enter is active it takes precedence over searching. The event is
            ' raised with the toolbar as sender and the Confirm button in the arguments, the same
            ' shape as a toolbar click.
            If _showConfirmButton = True AndAlso _enableAcceptButtonOnEnter = True Then
                RaiseEvent FdConfirmRequested(tlbMain, New ToolBarButtonClickEventArgs(tbbConfirm))
                Return True
            Else
                Dim FdTrovato As Boolean = False

                ' Hosted in FdSearchForm or FdSearchQueryForm, Enter always acts. In any other
                ' host it acts only when both _allowEnterAsSearch and _allowSearch are set.
                If TypeOf Me.ParentForm Is FdSearchForm OrElse TypeOf Me.ParentForm Is FdSearchQueryForm Then
                    FdTrovato = True
                ElseIf _allowEnterAsSearch = True AndAlso _allowSearch = True Then
                    FdTrovato = True
                End If


                If FdTrovato = True Then
                    FdUpdateConfiguration()

                    ' Unlike Ctrl+Enter, a plain Enter in the result list calls FdModify without
                    ' checking the Modify button's state.
                    If lsvSearchResults.ContainsFocus = True Then
                        FdModify()
                    ElseIf pnlFields.ContainsFocus = True Then
                        FdPerformSearch(_singleRecordAutoModified, False)
                    Else
                        FdPerformSearch(_singleRecordAutoModified, False)
                    End If

                End If

            End If

        ElseIf keyData = Keys.Escape Then
            If _showCancelButton = True AndAlso _enableCancelButtonOnEscape = True Then
                RaiseEvent FdCancelRequested(tlbMain, New ToolBarButtonClickEventArgs(tbbCancel))
                Return True
            End If
        ElseIf keyData = Keys.Down Or keyData = Keys.Up Then
            ' Focus is moved, but the key is not marked as handled, so base processing still runs
            ' afterwards.
            SetFocusOnNextSearchControl(keyData)
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Moves focus to the search field whose FdSequenza is one above or below that of the active
    ''' field. FdSequenza is compared against 1 and FdQuanti, so movement stops at both ends and
    ''' never wraps. For example, with FdSequenza 3 and FdQuanti 5, Down targets 4, while with
    ''' FdSequenza 5 Down does nothing. -1 means no move.
    ''' </summary>
    Private Sub SetFocusOnNextSearchControl(ByVal keyData As Keys)

        Dim NuovoFuoco As Integer = -1

        If keyData = Keys.Down Then

            ' Types are matched by exact FullName, so a subclass of one of these four controls
            ' does not match and gets no arrow navigation.
            If Me.ActiveControl.GetType.FullName = GetType(FdBooleanSearchControl).FullName Then
                If CType(Me.ActiveControl, FdBooleanSearchControl).FdSequenza < CType(Me.ActiveControl, FdBooleanSearchControl).FdQuanti Then
                    NuovoFuoco = CType(Me.ActiveControl, FdBooleanSearchControl).FdSequenza + 1
                End If
            ElseIf Me.ActiveControl.GetType.FullName = GetType(FdDateSearchControl).FullName Then
                If CType(Me.ActiveControl, FdDateSearchControl).FdSequenza < CType(Me.ActiveControl, FdDateSearchControl).FdQuanti Then
                    NuovoFuoco = CType(Me.ActiveControl, FdDateSearchControl).FdSequenza + 1
                End If
            ElseIf Me.ActiveControl.GetType.FullName = GetType(FdDecimalSearchControl).FullName Then
                If CType(Me.ActiveControl, FdDecimalSearchControl).FdSequenza < CType(Me.ActiveControl, FdDecimalSearchControl).FdQuanti Then
                    NuovoFuoco = CType(Me.ActiveControl, FdDecimalSearchControl).FdSequenza + 1
                End If
            ElseIf Me.ActiveControl.GetType.FullName = GetType(FdStringSearchControl).FullName Then
                If CType(Me.ActiveControl, FdStringSearchControl).FdSequenza < CType(Me.ActiveControl, FdStringSearchControl).FdQuanti Then
                    NuovoFuoco = CType(Me.ActiveControl, FdStringSearchControl).FdSequenza + 1
                End If
            End If

        ElseIf keyData = Keys.Up Then

            If Me.ActiveControl.GetType.FullName = GetType(FdBooleanSearchControl).FullName Then
                If CType(Me.ActiveControl, FdBooleanSearchControl).FdSequenza > 1 Then
                    NuovoFuoco = CType(Me.ActiveControl, FdBooleanSearchControl).FdSequenza - 1
                End If
            ElseIf Me.ActiveControl.GetType.FullName = GetType(FdDateSearchControl).FullName Then
                If CType(Me.ActiveControl, FdDateSearchControl).FdSequenza > 1 Then
                    NuovoFuoco = CType(Me.ActiveControl, FdDateSearchControl).FdSequenza - 1
                End If
            ElseIf Me.ActiveControl.GetType.FullName = GetType(FdDecimalSearchControl).FullName Then
                If CType(Me.ActiveControl, FdDecimalSearchControl).FdSequenza > 1 Then
                    NuovoFuoco = CType(Me.ActiveControl, FdDecimalSearchControl).FdSequenza - 1
                End If
            ElseIf Me.ActiveControl.GetType.FullName = GetType(FdStringSearchControl).FullName Then
                If CType(Me.ActiveControl, FdStringSearchControl).FdSequenza > 1 Then
                    NuovoFuoco = CType(Me.ActiveControl, FdStringSearchControl).FdSequenza - 1
                End If
            End If

        End If


        ' Every control in pnlFields is scanned, and the loop does not stop at the first match.
        ' Each type receives focus on its first input: rdbAll for boolean fields and txtFrom for
        ' date and decimal fields.
        If NuovoFuoco <> -1 Then
            For i As Integer = 0 To pnlFields.Controls.Count - 1

                If pnlFields.Controls(i).GetType.FullName = GetType(FdBooleanSearchControl).FullName Then
                    If CType(pnlFields.Controls(i), FdBooleanSearchControl).FdSequenza = NuovoFuoco Then
                        CType(pnlFields.Controls(i), FdBooleanSearchControl).rdbAll.Focus()
                    End If
                End If

                If pnlFields.Controls(i).GetType.FullName = GetType(FdDateSearchControl).FullName Then
                    If CType(pnlFields.Controls(i), FdDateSearchControl).FdSequenza = NuovoFuoco Then
                        CType(pnlFields.Controls(i), FdDateSearchControl).txtFrom.Focus()
                    End If
                End If

                If pnlFields.Controls(i).GetType.FullName = GetType(FdDecimalSearchControl).FullName Then
                    If CType(pnlFields.Controls(i), FdDecimalSearchControl).FdSequenza = NuovoFuoco Then
                        CType(pnlFields.Controls(i), FdDecimalSearchControl).txtFrom.Focus()
                    End If
                End If

                If pnlFields.Controls(i).GetType.FullName = GetType(FdStringSearchControl).FullName Then
                    If CType(pnlFields.Controls(i), FdStringSearchControl).FdSequenza = NuovoFuoco Then
                        ' A string field focuses the first visible box in the order contains,
                        ' begins, equal. If none of the three is visible, focus stays where it
                        ' was.
                        If CType(pnlFields.Controls(i), FdStringSearchControl).txtContains.Visible = True Then
                            CType(pnlFields.Controls(i), FdStringSearchControl).txtContains.Focus()
                        ElseIf CType(pnlFields.Controls(i), FdStringSearchControl).txtBegin.Visible = True Then
                            CType(pnlFields.Controls(i), FdStringSearchControl).txtBegin.Focus()
                        ElseIf CType(pnlFields.Controls(i), FdStringSearchControl).txtEqual.Visible = True Then
                            CType(pnlFields.Controls(i), FdStringSearchControl).txtEqual.Focus()
                        End If
                    End If
                End If

            Next
        End If


    End Sub

#Region " FdOnMDIChildClosed "

    ''' <summary>
    ''' Reacts only when the closed child belongs to this control's parent form and its type derives
    ''' from FdEditorBaseForm. The flag is cleared first, so it ends up True only after a matching
    ''' close.
    ''' </summary>
    Private Sub OnMDIChildClosed(ByVal sender As Object, ByVal e As MDIEnv.MDIClosedEventArgs)
        _MDIClosedEditorForm = False

        If e.Parent Is Me.ParentForm Then
            If e.Type.IsSubclassOf(GetType(FdEditorBaseForm)) = True Then
                ' Remembers the selection at close time: the row index when exactly one row is
                ' selected, -2 when rows exist but none or several are selected, and -1 when the
                ' list is empty. For example, 3 rows selected out of 10 gives -2.
                If lsvSearchResults.SelectedIndices.Count = 1 Then
                    _MDIEditorUltimarigaSelezionata = lsvSearchResults.SelectedIndices.Item(0)
                ElseIf lsvSearchResults.Items.Count > 0 Then
                    _MDIEditorUltimarigaSelezionata = -2
                Else
                    _MDIEditorUltimarigaSelezionata = -1
                End If

                ' The list and UI are rebuilt only when the editor closed with OK. A cancelled
                ' editor leaves the current rows untouched.
                If e.DialogResult = DialogResult.OK Then
                    FdConstructListview(True)
                    FdUpdateUI()
                End If
                _MDIClosedEditorForm = True

            End If
        End If

    End Sub

    Private Sub FdSetRecursiveBehavior(ByVal sender As Object, ByVal e As FdRecursionEventArgs)
        ' Stores the recursion setting carried by the event in _recursion.
        _recursion = e.Recursive
    End Sub

#End Region

#Region "SEZIONE 001 - VISUALIZZA COLONNE"

    Private Sub mniSettingsColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSettingsColumns.Click

        ' The editor is given the ColumnConfigs collection itself, and on OK its FdCollection is
        ' assigned back. The list view is then rebuilt so column changes show immediately.
        Dim ColumnEditorForm As New FdColumnConfigEditorForm

        ColumnEditorForm.FdCollection = FdConfiguration.ColumnConfigs
        ColumnEditorForm.FdShowRealColumnNameColumn = FdConfiguration.ShowRealColumnNames
        ColumnEditorForm.FdShowAllColumnsAlways = FdShowAllColumnsAlways

        If ColumnEditorForm.ShowDialog(Me) = DialogResult.OK Then
            FdConfiguration.ColumnConfigs = ColumnEditorForm.FdCollection
            FdConstructListview(True)

            ' 24.01.2018
            If FdConfiguration.XMLContesto <> "" And FdConfiguration.XMLNomeTabella <> "" Then
                Try
                    WriteToDocumentsAndSettings(FdConfiguration, FdConfiguration.XMLNomeTabella, FdConfiguration.XMLContesto, FdConfiguration.XMLNomeUtente, False, False)
                Catch ex As Exception
                End Try
            End If

        End If

        ' The editor is disposed whatever the dialog result was.
        If Not ColumnEditorForm Is Nothing AndAlso Not ColumnEditorForm.IsDisposed Then
            ColumnEditorForm.Dispose()
            ColumnEditorForm = Nothing
        End If

    End Sub

#End Region

#Region "SEZIONE 002 - VISUALIZZA CAMPI DI RICERCA"

    Private Sub mniSettingsFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSettingsFields.Click

        Dim FieldEditorForm As New FdFieldConfigEditorForm

        ' 09.03.2017
        FieldEditorForm.campiDiCalcolo = _campiDiCalcolo
        ' 05.07.2017
        FieldEditorForm.absentOnDBColumns = _absentOnDBColumns

        ' ' AVVOLGIMENTO DELLE PARTE TERMINALI

        Dim x As Integer
        ' Before the editor opens, each field whose ColumnName matches a column takes that
        ' column's Text, cut at the first "##". For example, a column Text "Amount##EUR" gives the
        ' field "Amount", and a Text without "##" is copied whole. Fields with no matching column
        ' keep their text, and when several columns share a name the last one wins.
        Dim y As Integer
        Dim Punto As Integer

        For x = 0 To FdConfiguration.FieldConfigs.Count - 1
            For y = 0 To FdConfiguration.ColumnConfigs.Count - 1
                If FdConfiguration.FieldConfigs.Item(x).ColumnName = FdConfiguration.ColumnConfigs.Item(y).ColumnName Then
                    Punto = FdConfiguration.ColumnConfigs.Item(y).Text.IndexOf("##")
                    If Punto <> -1 Then
                        FdConfiguration.FieldConfigs.Item(x).Text = FdConfiguration.ColumnConfigs.Item(y).Text.Substring(0, Punto)
                    Else
                        FdConfiguration.FieldConfigs.Item(x).Text = FdConfiguration.ColumnConfigs.Item(y).Text
                    End If
                End If
            Next
        Next

        ' The editor is seeded with the current maximum panel height percentage, separator lines
        ' and first-field focus flags, which are read back on OK.
        FieldEditorForm.FdCollection = FdConfiguration.FieldConfigs
        FieldEditorForm.FdShowRealColumnNameColumn = FdConfiguration.ShowRealColumnNames
        FieldEditorForm.txtPercentuale.FdValue = FdConfiguration.PanelSearchFieldsHeightMaxPercentage
        FieldEditorForm.chkRigheDiSeparazione.Checked = FdConfiguration.PanelSearchFieldsLineSeparator
        FieldEditorForm.chkFuocoSulPrimoCampo.Checked = FdConfiguration.PanelSearchFocusOnFirstControl

        If FieldEditorForm.ShowDialog(Me) = DialogResult.OK Then

            ' SPOSTATO QUI: PER EVITARE CHE, AL 'DIALOG.OK', IL PROGRAMMSA RITORNI AL CHIAMANTE SENZA IL SALVATAGGIO

            FdConfiguration.FieldConfigs = FieldEditorForm.FdCollection
            FdConfiguration.PanelSearchFieldsHeightMaxPercentage = CInt(FieldEditorForm.txtPercentuale.FdValue)
            FdConfiguration.PanelSearchFieldsLineSeparator = FieldEditorForm.chkRigheDiSeparazione.Checked
            FdConfiguration.PanelSearchFocusOnFirstControl = FieldEditorForm.chkFuocoSulPrimoCampo.Checked

            ' _AAATestCampiRicerca selects an alternative panel builder; otherwise the normal
            ' search panel is rebuilt from the new field list.
            If _AAATestCampiRicerca = True Then
                FdConstructSearchPanelAllFields_FOR_TEST_AmbiguosColumns()
            Else
                FdConstructSearchPanel()
            End If


            ' Unlike the column handler, this save runs without checking that context and table
            ' name are set. Errors are swallowed in the same way.
            Try
                WriteToDocumentsAndSettings(FdConfiguration, FdConfiguration.XMLNomeTabella, FdConfiguration.XMLContesto, FdConfiguration.XMLNomeUtente, False, False)
            Catch ex As Exception
            End Try

        End If

        If Not FieldEditorForm Is Nothing AndAlso Not FieldEditorForm.IsDisposed Then
            FieldEditorForm.Dispose()
            FieldEditorForm = Nothing
        End If

    End Sub

#End Region

#Region "SEZIONE 003 - ORDINA PER   |   INDICA CRITERIO DI 'SORTING'"

    Private Sub mniSettingsOrderBy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSettingsOrderBy.Click

        Dim SortEditorForm As New FdSortConfigEditorForm

        ' ' 05.07.2017
        SortEditorForm.absentOnDBColumns = _absentOnDBColumns

        ' ' AVVOLGIMENTO DELLE PARTE TERMINALI

        Dim x As Integer
        ' Sort entries receive the same column-derived caption, cut at the first "##", as the
        ' search fields above, so the editor shows matching names.
        Dim y As Integer
        Dim Punto As Integer

        For x = 0 To FdConfiguration.SortConfigs.Count - 1
            For y = 0 To FdConfiguration.ColumnConfigs.Count - 1
                If FdConfiguration.SortConfigs.Item(x).ColumnName = FdConfiguration.ColumnConfigs.Item(y).ColumnName Then
                    Punto = FdConfiguration.ColumnConfigs.Item(y).Text.IndexOf("##")
                    If Punto <> -1 Then
                        FdConfiguration.SortConfigs.Item(x).Text = FdConfiguration.ColumnConfigs.Item(y).Text.Substring(0, Punto)
                    Else
                        FdConfiguration.SortConfigs.Item(x).Text = FdConfiguration.ColumnConfigs.Item(y).Text
                    End If
                End If
            Next
        Next

        SortEditorForm.FdCollection = FdConfiguration.SortConfigs
        SortEditorForm.FdShowRealColumnNameColumn = FdConfiguration.ShowRealColumnNames

        If SortEditorForm.ShowDialog(Me) = DialogResult.OK Then

            ' SPOSTATO QUI: PER EVITARE CHE, AL 'DIALOG.OK', IL PROGRAMMSA RITORNI AL CHIAMANTE SENZA IL SALVATAGGIO

            FdConfiguration.SortConfigs = SortEditorForm.FdCollection

            Try
                ' Only SortConfigs changes here and nothing is rebuilt. The new order is saved,
                ' with any write error ignored.
                WriteToDocumentsAndSettings(FdConfiguration, FdConfiguration.XMLNomeTabella, FdConfiguration.XMLContesto, FdConfiguration.XMLNomeUtente, False, False)
            Catch ex As Exception
            End Try
        End If

        If Not SortEditorForm Is Nothing AndAlso Not SortEditorForm.IsDisposed Then
            SortEditorForm.Dispose()
            SortEditorForm = Nothing
        End If

    End Sub

#End Region

#Region "SEZIONE 004 - TETTO MASSIMO PER RISULTATO DELLA RICERCA"

    Private Sub mniSettingsMaxRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSettingsMaxRecords.Click

        Dim FdMaxRecordsForm As New FdMaxRecordsForm

        ' The dialog receives this control through FdSearch together with the current limit. On OK
        ' the new limit is stored, but no search is run and nothing is saved.
        FdMaxRecordsForm.FdSearch = Me
        FdMaxRecordsForm.FdMaxRecords = FdConfiguration.MaxRecords

        If FdMaxRecordsForm.ShowDialog(Me) = DialogResult.OK Then
            FdConfiguration.MaxRecords = FdMaxRecordsForm.FdMaxRecords
            FdCriteriaHasBeenModifiedAfterSearch = True
        End If

        If Not FdMaxRecordsForm Is Nothing AndAlso Not FdMaxRecordsForm.IsDisposed Then
            FdMaxRecordsForm.Dispose()
            FdMaxRecordsForm = Nothing
        End If

        ' QUI OCCORRE SOLO SEGNARE CHE LA CONFIGURAZIONE DELLA RICERCA (NUMERO MAX PER RIGA) E' STATA MODIFICATA RISPETTO ALL'ULTIMA 'SEARCH'
        ' IL CONTROLLO SARA', SOLO SE L'UTENTE FA, POI, UNA RICERCA

    End Sub

#End Region

#Region "SEZIONE 005 - Impostazione del refresh continuo del Form di search"

    Private Sub mniRefreshAutomatic_Click(sender As Object, e As System.EventArgs) Handles mniRefreshAutomatic.Click
        Dim FdRefreshAutomaticForm As New FdRefreshAutomaticForm

        FdRefreshAutomaticForm.FdSearch = Me
        FdRefreshAutomaticForm.FdSeconds = FdConfiguration.RefreshAutomaticSeconds

        If FdRefreshAutomaticForm.ShowDialog(Me) = DialogResult.OK Then
            ' A value of 0 switches off an existing timer. Any other value creates the timer on
            ' first use and sets the interval in milliseconds, so 30 seconds gives 30000. The
            ' Handles clause on timerRefreshAutomatic.Tick implies a WithEvents field, and
            ' assigning a new Timer to it attaches the tick handler automatically.
            FdConfiguration.RefreshAutomaticSeconds = FdRefreshAutomaticForm.FdSeconds
            If FdConfiguration.RefreshAutomaticSeconds = 0 Then
                If timerRefreshAutomatic IsNot Nothing Then
                    timerRefreshAutomatic.Enabled = False
                End If
            Else
                If timerRefreshAutomatic Is Nothing Then
                    timerRefreshAutomatic = New System.Windows.Forms.Timer
                End If
                timerRefreshAutomatic.Interval = FdConfiguration.RefreshAutomaticSeconds * 1000
                timerRefreshAutomatic.Enabled = True
            End If
        End If

        If Not FdRefreshAutomaticForm Is Nothing AndAlso Not FdRefreshAutomaticForm.IsDisposed Then
            FdRefreshAutomaticForm.Dispose()
            FdRefreshAutomaticForm = Nothing
        End If
    End Sub

    Private Sub timerControllo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerRefreshAutomatic.Tick
        ' The timer is stopped while the search runs, so that no tick fires during a long search,
        ' and restarted afterwards. Auto-refresh passes False as the first argument instead of
        ' _singleRecordAutoModified.
        timerRefreshAutomatic.Enabled = False

        FdPerformSearch(False, False)

        timerRefreshAutomatic.Enabled = True
    End Sub

#End Region

#Region "SEZIONE 008 - VISUALIZZA COMANDO SQL   |   APERTURA FORM PER VISUALIZZAZIONE ED EVENTUALE MODIFICA DEL COMANDO SQL"

    Private Sub mniVisualizzaComandoSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniVisualizzaComandoSQL.Click
        Try
            MsgBox_Fatto.AutoSize = True
            ' Shows the last built SQL text, or a fixed notice when it is empty. Any exception,
            ' such as _query being Nothing, falls through to a generic message under the same
            ' caption.
            Dim FdTesto As String = _query.CommandText
            If FdTesto = "" Then
                FdTesto = "Il comando non è ancora stato compilato"
            End If
            MsgBox_Fatto.Information(Me.ParentForm, FdTesto, Traduci("Comando SQL utilizzato"))
        Catch ex As Exception
            MsgBox_Fatto.Information(Me.ParentForm, "Il comando non può essere visualizzato", Traduci("Comando SQL utilizzato"))
        End Try

    End Sub

#End Region

#Region "SEZIONE 010 - LEGGI SALVA CONFIGURAZIONI"

    Private Sub mniLeggiSalvaImpostazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniLeggiSalvaImpostazioni.Click

        ' Reading and saving shared settings needs both a configuration database and a
        ' resolved "SelveLia" database name. Without either, only a warning is shown.
        If ConfigurationDatabase Is Nothing Then
            MsgBox_Fatto.Warning(Nothing, _
                                 "Senza il database del tipo 'SelveLia' questa funzione non è abilitata" & CrLfDoppio() & _
                                 "Copiare manualmente o definire la stessa directory condivisa per il salvataggio dei file di configurazione '.XML'", False)
        ElseIf GetDBName("SelveLia", True) = "" Then
            MsgBox_Fatto.Warning(Nothing, "Senza la connessione al database del tipo 'SelveLia' questa funzione non è abilitata", False)
        Else
            Dim FdReadWriteSettingsForm As FdLeggiSalvaImpostazioniForm

            FdReadWriteSettingsForm = New FdLeggiSalvaImpostazioniForm

            FdReadWriteSettingsForm.FdSearch = Me
            Dim DialogReturnValue As DialogResult = FdReadWriteSettingsForm.ShowDialog(Me)

            ' OK replaces the configuration with the one chosen in the dialog. Abort resets both
            ' _config and FdConfiguration to new, empty configurations. Any other result leaves
            ' everything unchanged.
            If DialogReturnValue = DialogResult.OK Then
                FdConfiguration = FdReadWriteSettingsForm.destinationObject
            ElseIf DialogReturnValue = DialogResult.Abort Then
                _config = New FdSearchConfiguration
                FdConfiguration = New FdSearchConfiguration
            End If

            If Not FdReadWriteSettingsForm Is Nothing AndAlso Not FdReadWriteSettingsForm.IsDisposed Then
                FdReadWriteSettingsForm.Dispose()
                FdReadWriteSettingsForm = Nothing
            End If

        End If

    End Sub

#End Region

#Region "SALVATAGGIO CONFIGURAZIONI DI LISTVIEW     |     CARATTERE VISUALIZZATO"

    Private Sub mniSettingsFont_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniSettingsFont.Click

        ' The font dialog starts from the list view's current font. The list is rebuilt afterwards
        ' even when the dialog is cancelled.
        fdMain.Font = lsvSearchResults.Font

        If fdMain.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            FdConfiguration.Font = fdMain.Font
        End If

        FdConstructListview(True)

    End Sub

#End Region

#Region "Mostra tutte le proprietà delle configurazioni del search"

    Private Sub mniSettingsExportInfo_Click(sender As Object, e As System.EventArgs) Handles mniSettingsExportInfo.Click
        Dim FdExportConfigurationInfoForm As New FdExportConfigurationInfoForm

        ' A read-only view of the current configuration. The dialog result is ignored and the form
        ' is always disposed.
        FdExportConfigurationInfoForm.FdConfiguration = FdConfiguration
        FdExportConfigurationInfoForm.ShowDialog(Me)

        FdExportConfigurationInfoForm.Dispose()
        FdExportConfigurationInfoForm = Nothing
    End Sub

#End Region


    Private Sub mniSettingsColors_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniSettingsColors.Click

        Dim FdSetColorsForm As New FdSetColorsForm

        ' The six colour fields are copied into the dialog and copied back only on OK. The list
        ' rebuild at the end applies them.
        FdSetColorsForm.backgroundListView = _colorBackground
        FdSetColorsForm.backgroundControl = _colorBackgroundControl
        FdSetColorsForm.background1 = _color1Background
        FdSetColorsForm.background2 = _color2Background
        FdSetColorsForm.foreground1 = _color1Foreground
        FdSetColorsForm.foreground2 = _color2Foreground

        Dim AltezzaRiga As Integer

        ' -1 in _setRowsHeight means the program has not fixed the row height. The user may then
        ' edit it, starting from the configured value unless that is also -1. Otherwise the box is
        ' disabled with an explanatory tooltip.
        If _setRowsHeight = -1 Then
            If FdConfiguration.RowsHeight <> -1 Then
                FdSetColorsForm.txtAltezzaRighe.FdValue = FdConfiguration.RowsHeight
            End If
        Else
            FdSetColorsForm.txtAltezzaRighe.Enabled = False
            FdSetColorsForm.lblAltezzaRighe.FdTooltipText = "L'altezza delle righe è stata impostata dal programma"
        End If

        If FdSetColorsForm.ShowDialog(Me) = DialogResult.OK Then
            _colorBackground = FdSetColorsForm.backgroundListView
            _colorBackgroundControl = FdSetColorsForm.backgroundControl
            _color1Background = FdSetColorsForm.background1
            _color2Background = FdSetColorsForm.background2
            _color1Foreground = FdSetColorsForm.foreground1
            _color2Foreground = FdSetColorsForm.foreground2
            ' A list view's row height follows the height of its SmallImageList images, so a
            ' 1-pixel-wide image of the chosen height sets it. Values from 10 to 200 are accepted,
            ' so 25 gives 25-pixel rows. Anything else, such as 5, resets RowsHeight to -1 and
            ' uses a 1-pixel image. A value of 0 leaves the row height untouched.
            If FdSetColorsForm.txtAltezzaRighe.FdValue <> 0 Then
                If CInt(FdSetColorsForm.txtAltezzaRighe.FdValue) >= 10 And CInt(FdSetColorsForm.txtAltezzaRighe.FdValue) <= 200 Then
                    FdConfiguration.RowsHeight = CInt(FdSetColorsForm.txtAltezzaRighe.FdValue)
                    AltezzaRiga = FdConfiguration.RowsHeight
                Else
                    FdConfiguration.RowsHeight = -1
                    AltezzaRiga = 1
                End If
                _imageListFittiziaPerSetRowHeight.ImageSize = New Size(1, AltezzaRiga)
                _imageListFittiziaPerSetRowHeight.TransparentColor = Color.Transparent
                lsvSearchResults.SmallImageList = _imageListFittiziaPerSetRowHeight
            End If
        End If

        If Not FdSetColorsForm Is Nothing AndAlso Not FdSetColorsForm.IsDisposed Then
            FdSetColorsForm.Dispose()
            FdSetColorsForm = Nothing
        End If

        ' The list view is rebuilt whatever the dialog result, so it always reflects the current
        ' colours and height.
        FdConstructListview(True)

    End Sub

#Region " SEZIONE 012 - ALTRE CONFIGURAZIONI DI RICERCA "

    Private Sub mniSettingsSaveOnExit_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniSettingsSaveOnExit.Click

        ' These option handlers only flip the menu item's Checked state. Nothing else changes
        ' here.
        mniSettingsSaveOnExit.Checked = Not mniSettingsSaveOnExit.Checked

    End Sub

    Private Sub mniSettingsFindOnStart_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniSettingsFindOnStart.Click

        mniSettingsFindOnStart.Checked = Not mniSettingsFindOnStart.Checked

    End Sub

    Private Sub mniDontSaveSearchFieldContents_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniDontSaveSearchFieldContents.Click

        mniDontSaveSearchFieldContents.Checked = Not mniDontSaveSearchFieldContents.Checked

    End Sub

    Private Sub mniSettingsShowrealColumnNames_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniSettingsShowrealColumnNames.Click

        mniSettingsShowrealColumnNames.Checked = Not mniSettingsShowrealColumnNames.Checked

    End Sub

    Private Sub mniSettingsShowTotalRow_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mniSettingsShowTotalRow.Click

        mniSettingsShowTotalRow.Checked = Not mniSettingsShowTotalRow.Checked

    End Sub

    Private Sub mniSettingsTooltipEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniSettingsTooltipEnabled.Click

        ' The remembered tooltip column, row and text are reset together, and every tooltip is
        ' removed before the option is flipped.
        _tooltipColonnaPrecedente = -1
        _tooltipRigaPrecedente = -1
        _tooltipTestoPrecedente = "zzzAAAzzz"

        tltMain.RemoveAll()


        mniSettingsTooltipEnabled.Checked = Not mniSettingsTooltipEnabled.Checked


    End Sub

#End Region

End Class
