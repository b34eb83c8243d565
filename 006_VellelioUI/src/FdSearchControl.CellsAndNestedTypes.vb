' Formats data-row values into the cells of the search results list view, colours its rows and
' cells, and maps column names to list positions. It also handles settings-menu toggles, layout on
' resize and the forwarding of drag events. Filling a row runs from FdUpdateListViewRow through
' FdGetColumnPosition to FdCellTextFormatted, which takes the column's format from its
' FdColumnHeaderEx header and renders the text with FdFormatStringForListViewField. Row and cell
' colouring both depend on FdUseItemStyleForSubItems: restoring colours writes to the item when it
' is True and to each subitem when it is False, while cell colouring refuses to run when it is
' True. Every column header is cast to FdColumnHeaderEx, so a header of any other type makes the
' column lookups throw. A nested translator reads column display names from the database and
' caches the detail rows of the last table it was asked about.
Option Explicit On


Imports System
Imports System.ComponentModel

Imports Vellelio.Data
Imports Vellelio.Shortcut
Imports SelveLia.DB


Partial Public Class FdSearchControl
    Inherits UserControl

#Region " private "



    ''' <summary>
    ''' Flips the menu check and copies the new state into _selectAllRowsAfterSearch, so the field
    ''' matches what the menu shows after each click.
    ''' </summary>
    Private Sub mniSettingsSelectAllRowsAfterSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniSettingsSelectAllRowsAfterSearch.Click
        mniSettingsSelectAllRowsAfterSearch.Checked = Not mniSettingsSelectAllRowsAfterSearch.Checked
        _selectAllRowsAfterSearch = mniSettingsSelectAllRowsAfterSearch.Checked
    End Sub

    ''' <summary>
    ''' Same toggle pattern as the handler above, with the state kept in
    ''' _overrideAutoModifyOnSingleRecord.
    ''' </summary>
    Private Sub mniSettingsOverrideAutoModifyOnSingleRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniSettingsOverrideAutoModifyOnSingleRecord.Click
        mniSettingsOverrideAutoModifyOnSingleRecord.Checked = Not mniSettingsOverrideAutoModifyOnSingleRecord.Checked
        _overrideAutoModifyOnSingleRecord = mniSettingsOverrideAutoModifyOnSingleRecord.Checked
    End Sub

    ''' <summary>
    ''' Only the menu item's Checked state changes here and no field is written, so code that needs
    ''' this setting has to read the menu item itself.
    ''' </summary>
    Private Sub mniSettingsAllowQueryWithoutFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniSettingsAllowQueryWithoutFilter.Click
        mniSettingsAllowQueryWithoutFilter.Checked = Not mniSettingsAllowQueryWithoutFilter.Checked
    End Sub

    ''' <summary>
    ''' FdUpdateConfiguration runs each time the settings menu pops up, before the user sees its
    ''' items.
    ''' </summary>
    Private Sub cmnSettings_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnSettings.Popup
        FdUpdateConfiguration()
    End Sub

#End Region



#Region "public"


    ''' <summary>
    ''' Ripristina il colore di default ad una riga
    ''' </summary>
    ''' <param name="riga"></param>
    ''' <remarks></remarks>
    Public Sub FdRipristinaColoreRiga(ByVal riga As Integer)
        ' Passing the same index as both bounds restores a single row. Passing -1 restores every
        ' row, because the range overload treats a start of -1 as the whole list.
        Me.FdRipristinaColoreRiga(riga, riga)
    End Sub


    ''' <summary>
    ''' Ripristina il colore di default ad un insieme di righe
    ''' </summary>
    ''' <param name="daRiga"></param>
    ''' <param name="aRiga"></param>
    ''' <remarks></remarks>
    Public Sub FdRipristinaColoreRiga(ByVal daRiga As Integer, ByVal aRiga As Integer)
        ' Restores the alternating colours over a range of rows. Even indexes take the first
        ' colour pair and odd indexes the second, counted from the row index itself, so the stripe
        ' pattern does not depend on where the range starts.
        Dim colorBackground As Color
        Dim colorForeground As Color
        Dim numero As Integer
        Dim w As Integer


        ' An empty list or a start beyond the last row does nothing. An end beyond the last row is
        ' clamped, so a range of 5 to 100 on a list of 8 rows restores rows 5 to 7.
        If Me.lsvSearchResults.Items.Count = 0 Then Exit Sub
        If daRiga > Me.lsvSearchResults.Items.Count - 1 Then Exit Sub
        If aRiga > Me.lsvSearchResults.Items.Count - 1 Then aRiga = Me.lsvSearchResults.Items.Count - 1
        ' A start of -1 means the whole list and overrides whatever end was passed.
        If daRiga = -1 Then
            daRiga = 0
            aRiga = Me.lsvSearchResults.Items.Count - 1
        End If

        For w = daRiga To aRiga

            ' IEEERemainder rounds the quotient to the nearest even number, so odd indexes can
            ' give -1 instead of 1, and Math.Abs folds that back. For w = 3 the remainder is 3 -
            ' 2*2 = -1, which becomes 1 and selects the second pair; for w = 4 it is 0 and selects
            ' the first pair.
            numero = Math.Abs(CInt(Math.IEEERemainder(w, 2)))

            If numero = 0 Then
                colorBackground = _color1Background
                colorForeground = _color1Foreground
            Else
                colorBackground = _color2Background
                colorForeground = _color2Foreground
            End If


            ' When FdUseItemStyleForSubItems is False each cell is coloured one by one; otherwise
            ' only the item's own colours are set.
            If Me.FdUseItemStyleForSubItems = False Then

                ' The column count is taken from row 0 and used for every row, so each row must
                ' have at least as many subitems as the first one.
                For z As Integer = 0 To Me.lsvSearchResults.Items(0).SubItems.Count - 1

                    Me.lsvSearchResults.Items(w).SubItems(z).BackColor = colorBackground
                    Me.lsvSearchResults.Items(w).SubItems(z).ForeColor = colorForeground

                Next
            Else
                Me.lsvSearchResults.Items(w).BackColor = colorBackground
                Me.lsvSearchResults.Items(w).ForeColor = colorForeground

            End If

        Next

    End Sub


    ''' <summary>
    ''' Colora il background di una determinata cella
    ''' </summary>
    ''' <param name="riga"></param>
    ''' <param name="colonna"></param>
    ''' <param name="coloreSfondo"></param>
    ''' <remarks></remarks>
    Public Sub FdCellColor(ByVal riga As Integer, ByVal colonna As Integer, ByVal coloreSfondo As Color, Optional ByVal refreshEseguitoDalChiamante As Boolean = False)
        ' Passing Nothing for the text colour gives Color's default value, which equals
        ' Color.Empty. This overload therefore changes only the background of one cell.
        FdCellColor(riga, riga, colonna, colonna, coloreSfondo, Nothing, refreshEseguitoDalChiamante)
    End Sub

    ''' <summary>
    ''' Colora il background di un insieme di righe 
    ''' </summary>
    ''' <param name="daRiga"></param>
    ''' <param name="aRiga"></param>
    ''' <param name="daColonna"></param>
    ''' <param name="aColonna"></param>
    ''' <param name="coloreSfondo"></param>
    ''' <remarks></remarks>
    Public Sub FdCellColor(ByVal daRiga As Integer, ByVal aRiga As Integer, ByVal daColonna As Integer, ByVal aColonna As Integer, ByVal coloreSfondo As Color, Optional ByVal refreshEseguitoDalChiamante As Boolean = False)
        ' Same as the overload above, for a rectangle of cells: only the background changes.
        FdCellColor(daRiga, aRiga, daColonna, aColonna, coloreSfondo, Nothing, refreshEseguitoDalChiamante)
    End Sub

    ''' <summary>
    ''' Colora il background di un insieme di righe
    ''' </summary>
    ''' <param name="daRiga"></param>
    ''' <param name="aRiga"></param>
    ''' <param name="daColonna"></param>
    ''' <param name="aColonna"></param>
    ''' <param name="coloreSfondo"></param>
    ''' <remarks></remarks>
    Public Sub FdCellColor(ByVal daRiga As Integer, ByVal aRiga As Integer, ByVal daColonna As Integer, ByVal aColonna As Integer, ByVal coloreSfondo As Color, ByVal coloreCaratteri As Color, Optional ByVal refreshEseguitoDalChiamante As Boolean = False)
        ' Colours the rectangle of rows daRiga to aRiga by columns daColonna to aColonna. A colour
        ' equal to Color.Empty leaves that property of the cells untouched.
        Dim dRiga As Integer
        Dim dColonna As Integer
        Dim ns As Color

        ' Cell colours are refused with a message when the item style is used for subitems. This
        ' check comes before any bounds check, so nothing at all is coloured.
        If Me.FdUseItemStyleForSubItems = True Then
            MsgBox_Fatto.Information(Me.ParentForm, Traduci("Non si possono colorare le celle del LISTVIEW se il parametro 'FdUseItemStyleForSubItems' è a TRUE"))
            Exit Sub
        End If

        ' Bounds follow the same rules as row restoring: a start past the end exits, an end past
        ' the end is clamped, and column limits come from the subitem count of row 0. With 3 rows
        ' of 4 columns, asking for rows 1 to 9 and columns 2 to 9 colours rows 1 to 2 and columns
        ' 2 to 3.
        If Me.lsvSearchResults.Items.Count = 0 Then Exit Sub
        If daRiga > Me.lsvSearchResults.Items.Count - 1 Then Exit Sub
        If daColonna > Me.lsvSearchResults.Items(0).SubItems.Count - 1 Then Exit Sub
        If aRiga > Me.lsvSearchResults.Items.Count - 1 Then aRiga = Me.lsvSearchResults.Items.Count - 1
        If aColonna > Me.lsvSearchResults.Items(0).SubItems.Count - 1 Then aColonna = Me.lsvSearchResults.Items(0).SubItems.Count - 1
        ' -1 as the start row or start column selects every row or every column, replacing the
        ' matching end value.
        If daRiga = -1 Then
            daRiga = 0
            aRiga = Me.lsvSearchResults.Items.Count - 1
        End If
        If daColonna = -1 Then
            daColonna = 0
            aColonna = Me.lsvSearchResults.Items(0).SubItems.Count - 1
        End If


        For dRiga = daRiga To aRiga
            For dColonna = daColonna To aColonna


                ' When column 0 is in range its colour is also set on the item itself, and the
                ' list is repainted unless the caller will refresh it. With both colours set over
                ' ten rows, that means up to twenty repaints, which refreshEseguitoDalChiamante
                ' lets the caller avoid.
                If Not coloreSfondo.Equals(Color.Empty) Then
                    Me.lsvSearchResults.Items(dRiga).SubItems(dColonna).BackColor = coloreSfondo
                    If dColonna = 0 Then
                        Me.lsvSearchResults.Items(dRiga).BackColor = coloreSfondo
                        If Not refreshEseguitoDalChiamante Then
                            Me.lsvSearchResults.Refresh()
                        End If
                    End If
                End If

                ' Same handling as the background, applied to the text colour.
                If Not coloreCaratteri.Equals(Color.Empty) Then
                    Me.lsvSearchResults.Items(dRiga).SubItems(dColonna).ForeColor = coloreCaratteri
                    If dColonna = 0 Then
                        Me.lsvSearchResults.Items(dRiga).ForeColor = coloreCaratteri
                        If Not refreshEseguitoDalChiamante Then
                            Me.lsvSearchResults.Refresh()
                        End If
                    End If
                End If

            Next
        Next


    End Sub


    ''' <summary>
    ''' Aggiorna e formatta i campi di riga del LISTVIEW usando la configurazione correntemente caricata
    ''' </summary>
    ''' <param name="rowNumber"></param>
    Public Sub FdUpdateListViewRow(ByVal rowNumber As Integer, ByVal dataRow As DataRow)
        ' Rewrites each visible cell of one list row from a data row. Columns of the data row that
        ' have no list column are skipped, and nothing is written back to the table because
        ' alsoUnderlyingCntSearchTable is passed as False.
        Dim dataColumn As DataColumn
        Dim columnPosition As Integer = -1
        Dim columnFormat As String
        Dim itemText As String = ""


        For Each dataColumn In dataRow.Table.Columns

            columnPosition = Me.FdGetColumnPosition(dataColumn.ColumnName)
            itemText = ""

            If Not columnPosition = -1 Then

                columnFormat = DirectCast(Me.lsvSearchResults.Columns(columnPosition), FdColumnHeaderEx).FdColumnFormat
                ' The result of FdCellTextFormatted is not checked. A cell that fails shows its
                ' own error message, and the loop carries on with the next column.
                Me.FdCellTextFormatted(rowNumber, dataColumn.ColumnName, dataRow.Item(dataColumn.ColumnName), False, False)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Formatta un oggetto secondo un formato.
    ''' Nel caso il formato sia "DATE" o "TIME" la sourceValue può avere tipo Integer o String
    ''' </summary>
    ''' <param name="sourceValue"></param>
    ''' <param name="columnName"></param>
    ''' <param name="columnType"></param>
    ''' <param name="columnFormat"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FdFormatStringForListViewField(ByVal sourceValue As Object, ByVal columnName As String, ByVal columnType As System.Type, ByVal columnFormat As String) As String
        ' Picks the output first by the column type's name, then by the format string. Type names
        ' are matched as Type.Name returns them, so any type not listed here falls through to
        ' FdRemoveDecimalZero.
        Dim outputOggetto As String = ""
        Dim dateTime As DateTime
        Dim outputValue As String

        If columnType.Name = "Boolean" Then

            ' A Boolean counts as true when its text equals the translated word for true, "True"
            ' or "1"; any other text shows _booleanFalseValue.
            If sourceValue.ToString = Traduci("Vero") OrElse sourceValue.ToString = "True" OrElse sourceValue.ToString = "1" Then
                outputValue = _booleanTrueValue
            Else
                outputValue = _booleanFalseValue
            End If

            outputOggetto = outputValue

        ElseIf columnType.Name = "DateTime" Then

            ' Date keywords are matched without regard to case through ToUpper. DATE gives
            ' dd-MM-yyyy, TIME gives HH-mm, D gives the day only, DM gives day-month and DMY uses
            ' a two-digit year. DT skips date formatting, any other non-empty string goes straight
            ' to DateTime.ToString, and an empty format uses the current culture's short date
            ' pattern.
            If columnFormat.ToUpper = "DATE" Then
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToString("dd-MM-yyyy")
            ElseIf columnFormat.ToUpper = "TIME" Then
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToString("HH-mm")
            ElseIf columnFormat.ToUpper = "DT" Then
                'no format 
                outputOggetto = FdRemoveDecimalZero(sourceValue)

            ElseIf columnFormat.ToUpper = "D" Then
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToString("dd")
            ElseIf columnFormat.ToUpper = "DM" Then
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToString("dd-MM")
            ElseIf columnFormat.ToUpper = "DMY" Then
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToString("dd-MM-yy")
            ElseIf columnFormat.ToUpper <> "" Then
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToString(columnFormat)
            Else
                dateTime = CDate(sourceValue)
                outputOggetto = dateTime.ToShortDateString
            End If


        ElseIf columnType.Name = "Decimal" OrElse columnType.Name = "Single" OrElse columnType.Name = "Double" Then
            ' For numeric columns the format string chooses one of four paths, and unlike the date
            ' keywords these are compared exactly, without ToUpper. With no format, zero shows as
            ' "0" and other values go through VirgolaMobile.
            If columnFormat = "" Then

                If CDec(sourceValue) = 0 Then
                    outputOggetto = "0"
                Else
                    outputOggetto = VirgolaMobile(CDec(sourceValue))
                End If

            ElseIf columnFormat = "#" Then

                ' "#" sends every value, zero included, through VirgolaMobile.
                outputOggetto = VirgolaMobile(CDec(sourceValue))

            ElseIf columnFormat.StartsWith("!") Then

                ' A leading "!" blanks zero values and applies the rest of the string as a .NET
                ' numeric format. So "!0.00" shows 2.5 as 2.50 (with the culture's decimal
                ' separator) and shows 0 as an empty cell.
                If CDec(sourceValue) <> 0 Then
                    outputOggetto = CDec(sourceValue).ToString(columnFormat.Substring(1))
                Else
                    outputOggetto = ""
                End If

            Else

                ' Any other format is used as a .NET numeric format string on the value converted
                ' to Decimal.
                outputOggetto = CDec(sourceValue).ToString(columnFormat)

            End If


        ElseIf columnType.Name = "Int32" OrElse columnType.Name = "Integer" Then

            ' Integers are converted to Decimal before formatting. An empty format gives the plain
            ' digits, and a format such as "N0" adds group separators.
            outputOggetto = CDec(sourceValue).ToString(columnFormat)
        Else

            ' All other types, strings included, go through FdRemoveDecimalZero, and columnFormat
            ' is not used.
            outputOggetto = FdRemoveDecimalZero(sourceValue)
        End If

        Return outputOggetto

    End Function

    ''' <summary>
    ''' Restituisce True o False sè è riuscito a formattare e modificare la cella. 
    ''' Nessun messaggio di errore nel caso il parametro addressRow sia != -1
    ''' </summary>
    ''' <param name="rowNumber"></param>
    ''' <param name="columnName"></param>
    ''' <param name="sourceValue"></param>
    ''' <param name="alsoUnderlyingCntSearchTable"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FdCellTextFormatted(ByVal rowNumber As Integer, ByVal columnName As String, ByVal sourceValue As Object, Optional ByVal alsoUnderlyingCntSearchTable As Boolean = False, Optional ByVal showWarningIfColumnNotVisible As Boolean = False) As Boolean
        ' Updates one list cell and, if asked, the data row behind it. The data row is fetched
        ' first because both the column type lookup and the optional write-back use it.
        Dim columnPosition As Integer
        Dim listViewCellText As String
        Dim dataRow As DataRow
        Dim strMsg As String
        Dim columnFormat As String

        Try

            dataRow = Me.FdRowAt(rowNumber)
            listViewCellText = ""
            columnPosition = Me.FdGetColumnPosition(columnName)

            ' A column with no list position is an error only when the caller asks for a warning.
            ' The user may then end the whole process with exit code 1; otherwise False is
            ' returned. Without the warning the method moves on, so with
            ' alsoUnderlyingCntSearchTable the data row is still written even though no cell shows
            ' it.
            If columnPosition = -1 Then
                If showWarningIfColumnNotVisible Then

                    strMsg = Traduci("La colonna") & TraApici(columnName, "'", "'", True) & Traduci("non é visibile.") & CrLf()
                    strMsg &= Traduci("Impossibile modificarne il valore")
                    strMsg = strMsg & CrLfDoppio() & Traduci("Vuoi interrompere l'esecuzione del programma?")

                    If MsgBox_Fatto.Question(Nothing, strMsg, MsgBox_Fatto.QuestionBoxDefaultButton.No) = Windows.Forms.DialogResult.Yes Then
                        Environment.Exit(1)
                    End If

                    Return False

                End If
            Else

                ' DBNull becomes an empty cell without looking at the format, so the conversions
                ' in the formatter never receive DBNull.
                If (sourceValue Is DBNull.Value) Then
                    listViewCellText = ""
                Else
                    columnFormat = DirectCast(Me.lsvSearchResults.Columns(columnPosition), FdColumnHeaderEx).FdColumnFormat
                    ' The type comes from the column's DataType, not from the value now stored
                    ' in the data row, so a row that still holds DBNull is formatted by type.
                    listViewCellText = FdFormatStringForListViewField(sourceValue, columnName, dataRow.Table.Columns(columnName).DataType, columnFormat)
                End If

                Me.lsvSearchResults.Items(rowNumber).SubItems(columnPosition).Text = listViewCellText
            End If

            ' Before writing to a Boolean column, the translated words for true and false are
            ' turned into real Boolean values. Any other value is stored as passed, and a value
            ' the column cannot accept raises an exception that ends up in the catch block.
            If alsoUnderlyingCntSearchTable Then

                If dataRow.Table.Columns(columnName).DataType Is GetType(Boolean) Then
                    If sourceValue.ToString = Traduci("Vero") Then
                        sourceValue = True
                    ElseIf sourceValue.ToString = Traduci("Falso") Then
                        sourceValue = False
                    End If
                End If

                dataRow.Item(columnName) = sourceValue
            End If

        Catch ex As Exception
            ' Any exception, whether from the lookup, the formatting or the write-back, is shown
            ' to the user and turned into False, so callers see only the return value.
            MsgBox_Fatto.Stop(Nothing, Traduci("Impossibile modificare il valore della colonna") & TraApici(columnName, "'", "'", True) & CrLfDoppio() & ex.Message, True)
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Ritorna la posizione di una determinata colonna (numerazione parte da zero).
    ''' Nel caso la colonna non esista ritorna -1
    ''' </summary>
    ''' <param name="nomeColonna"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FdGetColumnPosition(ByVal nomeColonna As String) As Integer
        ' Scans the headers in order, and the first header whose FdColumnName equals the name
        ' wins. With duplicate names, later columns are never found. The result is a position in
        ' Columns, which is the same index the cell methods use for SubItems.
        Dim columnHeaderEx As FdColumnHeaderEx
        Dim i As Integer

        For i = 0 To Me.lsvSearchResults.Columns.Count - 1
            columnHeaderEx = DirectCast(Me.lsvSearchResults.Columns(i), FdColumnHeaderEx)
            If columnHeaderEx.FdColumnName = nomeColonna Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' Ritorna la colonna associata ad una determinata posizione (numerazione parte da zero).
    ''' Nel caso la colonna non esista ritorna String.Empty
    ''' </summary>
    ''' <param name="posizioneColonna"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FdGetColumnName(ByVal posizioneColonna As Integer) As String
        ' Only positions past the last column return String.Empty. A negative position goes
        ' straight to the Columns indexer.
        Dim columnHeaderEx As FdColumnHeaderEx

        If posizioneColonna > Me.lsvSearchResults.Columns.Count - 1 Then
            Return String.Empty
        Else
            columnHeaderEx = DirectCast(Me.lsvSearchResults.Columns(posizioneColonna), FdColumnHeaderEx)
            Return columnHeaderEx.FdColumnName
        End If
    End Function


#End Region

#Region " events dei control"


    ''' <summary>
    ''' Keeps the row-count label 2 pixels inside the bottom-right corner of the list, but only
    ''' while the label is visible.
    ''' </summary>
    Private Sub lsvSearchResults_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvSearchResults.Resize
        If Me.lblNumeroDiRighe.Visible Then
            Me.lblNumeroDiRighe.Top = Me.lsvSearchResults.Bottom - Me.lblNumeroDiRighe.Height - 2
            Me.lblNumeroDiRighe.Left = Me.lsvSearchResults.Width - Me.lblNumeroDiRighe.Width - 2
        End If
    End Sub


    ''' <summary>
    ''' Lays out the search field panel first. Then, once after an MDI editor form has closed, it
    ''' gives focus back to the list and reselects the row that was last selected there.
    ''' </summary>
    Private Sub FdSearchControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.PanelSearchResize()

        If _MDIClosedEditorForm Then
            Try
                ' The flag is cleared first so the restore runs only once, even if a later step
                ' throws. Exceptions are swallowed, and in that case the stored index is not reset
                ' to -1.
                _MDIClosedEditorForm = False
                Me.lsvSearchResults.Focus()
                ' Only indexes from 0 up to the last row are reselected. -1 and out-of-range
                ' values select nothing.
                If _MDIEditorUltimarigaSelezionata = -1 Then
                    'nessuna riga selezionata, non viene selezionato niente
                ElseIf _MDIEditorUltimarigaSelezionata >= 0 AndAlso _
                        _MDIEditorUltimarigaSelezionata <= Me.lsvSearchResults.Items.Count - 1 Then
                    Me.FdSelectItem(_MDIEditorUltimarigaSelezionata)
                End If
                ' Resetting to -1 means a later resize reselects nothing unless a new index has
                ' been stored.
                _MDIEditorUltimarigaSelezionata = -1
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Sizes the search field panel from its control count. Each control after the first four adds
    ''' 24 pixels, capped at PanelSearchFieldsHeightMaxPercentage of the control's height when a
    ''' configuration is loaded, and 12 pixels are added on top. With 10 controls h is 144; at a
    ''' height of 400 and a 30 percent cap it becomes 120, so the panel is 132 pixels high.
    ''' </summary>
    Private Sub PanelSearchResize()
        Dim h As Integer


        h = (pnlFields.Controls.Count - 4) * 24

        If Not Me.FdConfiguration Is Nothing Then
            If h > Me.Height * (Me.FdConfiguration.PanelSearchFieldsHeightMaxPercentage / 100) Then
                h = CInt(Me.Height * (Me.FdConfiguration.PanelSearchFieldsHeightMaxPercentage / 100))
            End If
        End If

        ' With four controls or fewer there are no search fields to show, so the panel is hidden
        ' instead of sized.
        If pnlFields.Controls.Count - 4 > 0 Then
            Me.FdShowFieldPanel()
            pnlFields.Height = h + 12
        Else
            Me.FdHideFieldPanel()
        End If

    End Sub


#End Region


    ''' <summary>
    ''' Shows the inner list's AllowDrop in the designer under the Vellelio category. The value is
    ''' stored only on the list view.
    ''' </summary>
    <Category("Vellelio")> _
    <Browsable(True)> _
    Public Property FdAllowDrop() As Boolean
        Get
            Return Me.lsvSearchResults.AllowDrop
        End Get
        Set(ByVal Value As Boolean)
            Me.lsvSearchResults.AllowDrop = Value
        End Set
    End Property

    ''' <summary>
    ''' Drag events of the inner list are raised again with the search control as sender, so
    ''' handlers see the control rather than the list view.
    ''' </summary>
    Private Sub lsvSearchResults_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lsvSearchResults.ItemDrag
        RaiseEvent FdDragItem(Me, e)
    End Sub

    Private Sub lsvSearchResults_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lsvSearchResults.DragDrop
        RaiseEvent FdDragDrop(Me, e)
    End Sub

    Private Sub lsvSearchResults_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lsvSearchResults.DragEnter
        RaiseEvent FdDragEnter(Me, e)
    End Sub

    Private Sub lsvSearchResults_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvSearchResults.DragLeave
        RaiseEvent FdDragLeave(Me, e)
    End Sub

    Private Sub lsvSearchResults_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lsvSearchResults.DragOver
        RaiseEvent FdDragOver(Me, e)
    End Sub


#Region " tipi annidati"

    ''' <summary>
    ''' Looks up display names and usage flags for table columns. Per table it uses a Usata flag
    ''' from VellelioTabelle; per column it uses the Testo and Utilizzata values from
    ''' VellelioTabelleDettaglio. Only the table list is loaded up front, and detail rows are loaded
    ''' for one table at a time when first needed.
    ''' </summary>
    Private Class ColumnHeaderTranslator
        Implements IDisposable

        ''' <summary>
        ''' Set by Dispose(True) so the dataset is never disposed twice.
        ''' </summary>
        Private _isDisposed As Boolean
        Private _db As FdDatabase
        Private _dst As SelveLia.DB.FdDataset
        Private _vellelioTabelle As FdVellelioTabelle
        Private _vellelioTabelleDettaglio As FdVellelioTabelleDettaglio
        ''' <summary>
        ''' Name of the table whose detail rows are loaded now; it is checked before each detail
        ''' lookup.
        ''' </summary>
        Private _prevTableName As String

        Private Const USATA As String = "Usata"
        Private Const UTILIZZATA As String = "Utilizzata"
        Private Const TESTO As String = "Testo"

        Friend ReadOnly Property IsDisposed() As Boolean
            Get
                Return _isDisposed
            End Get
        End Property

        ''' <summary>
        ''' Reloads detail rows only when the table name changes. Repeated lookups for columns of
        ''' one table reuse the loaded rows, while switching back and forth between two tables
        ''' reloads each time.
        ''' </summary>
        Private Sub ChacheUpdate(ByVal tableName As String)
            If _prevTableName <> tableName Then
                _vellelioTabelleDettaglio.Load(tableName, Nothing)
                _prevTableName = tableName
            End If
        End Sub

        ''' <summary>
        ''' Returns the raw column name when the table is not found, its Usata flag is false, or the
        ''' column has no detail row. Otherwise it returns the Testo value passed through Traduci.
        ''' </summary>
        Public Function GetDisplayName(ByVal tableName As String, ByVal columnName As String) As String
            If Not _vellelioTabelle.Find(tableName) Then
                Return columnName
            ElseIf Not CBool(_vellelioTabelle.Row(USATA)) Then
                Return columnName
            Else
                ChacheUpdate(tableName)
                If _vellelioTabelleDettaglio.Find(tableName, columnName) Then
                    Return Traduci(_vellelioTabelleDettaglio.Row(TESTO).ToString)
                Else
                    Return columnName
                End If
            End If
        End Function

        ''' <summary>
        ''' Follows the same lookup chain as GetDisplayName, but returns False at each fallback and
        ''' the column's Utilizzata flag when the column is found.
        ''' </summary>
        Public Function IsUsed(ByVal tableName As String, ByVal columnName As String) As Boolean
            If Not _vellelioTabelle.Find(tableName) Then
                Return False
            ElseIf Not CBool(_vellelioTabelle.Row(USATA)) Then
                Return False
            Else
                ChacheUpdate(tableName)
                If _vellelioTabelleDettaglio.Find(tableName, columnName) Then
                    Return CBool(_vellelioTabelleDettaglio.Row(UTILIZZATA).ToString)
                Else
                    Return False
                End If
            End If
        End Function

        ''' <summary>
        ''' Any failure while creating the dataset or loading the table list is shown as an error
        ''' and swallowed. The object can therefore exist with fields unset or without its table
        ''' list loaded.
        ''' </summary>
        Public Sub New(ByVal database As FdDatabase)
            Try
                _db = database
                _dst = New SelveLia.DB.FdDataset()
                _vellelioTabelle = New FdVellelioTabelle(_db, _dst.VellelioTabelle)
                _vellelioTabelleDettaglio = New FdVellelioTabelleDettaglio(_db, _dst.VellelioTabelleDettaglio)
                _vellelioTabelle.Load()
            Catch ex As Exception
                MsgBox_Fatto.Error(Nothing, ex.Message, False)
            End Try
        End Sub

        ''' <summary>
        ''' Dispose(True) does the work, and SuppressFinalize stops any finalizer from running
        ''' later.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' Only the dataset is disposed. The database passed to the constructor is left alone,
            ' so it stays owned by the caller, and Dispose(False) does nothing.
            If disposing Then
                If Not _isDisposed Then
                    _dst.Dispose()
                    _dst = Nothing
                    _vellelioTabelle = Nothing
                    _vellelioTabelleDettaglio = Nothing
                    _isDisposed = True
                End If
            End If
        End Sub

    End Class

    ''' <summary>
    ''' The values are set explicitly, so reordering the members does not change the integers that
    ''' are stored or compared.
    ''' </summary>
    Public Enum ButtonClickEnum As Integer
        Right = 0
        Left = 1
        Middle = 2
    End Enum

    ''' <summary>
    ''' Explicit values keep each member's integer fixed if members are reordered or added.
    ''' </summary>
    Public Enum FdFieldsSuggestionEnum As Integer
        Contains = 0
        Begin = 1
        Equal = 2
        From = 3
        [To] = 4
        Scattered = 5
    End Enum

    ''' <summary>
    ''' Groups a field name, its value and a FdFieldsSuggestionEnum search type. Being a structure,
    ''' it is copied on each assignment.
    ''' </summary>
    Public Structure FdFieldsSuggestionParameter
        Public searchType As FdSearchControl.FdFieldsSuggestionEnum
        Public fieldName As String
        Public fieldValue As String
    End Structure

    ''' <summary>
    ''' Signatures for the control's events. Most follow the sender and event-arguments pattern,
    ''' with the argument type carrying the data, but the export begin and end handlers take no
    ''' parameters, so their subscribers get no sender.
    ''' </summary>
    Public Delegate Sub FdCancelRequestedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdCellClickEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdClipboardFieldCopyToEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdColumnHeaderClickAfterEventHandler(ByVal sender As Object, ByVal e As FdColumnHeaderClickEventArgs)
    Public Delegate Sub FdConfirmRequestedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdCreateBeforeEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Delegate Sub FdCustomActionRequestedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdDeleteAbortEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdDeleteBeforeEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Delegate Sub FdDeleteBeginEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Delegate Sub FdDeleteCommitAfterEventHandler(ByVal sender As Object, ByVal e As FdDeleteAfterCommitEventArgs)
    Public Delegate Sub FdDeleteCommitBeforeEventHandler(ByVal sender As Object, ByVal e As FdDeleteBeforeCommitEventArgs)
    Public Delegate Sub FdDeleteEndEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdDisposedEditorFormEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdDisposingEditorFormEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdDragDropEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
    Public Delegate Sub FdDragEnterEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
    Public Delegate Sub FdDragItemEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
    Public Delegate Sub FdDragLeaveEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdDragOverEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
    Public Delegate Sub FdDuplicateBeforeEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Delegate Sub FdEnterSearchFieldEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdExportBeginEventHandler()
    Public Delegate Sub FdExportEndEventHandler()
    Public Delegate Sub FdFieldsClearedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdInitializeEditorFormEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub FdItemAddedBeforeEventHandler(ByVal sender As Object, ByVal e As FdRowEventArgs)
    Public Delegate Sub FdItemAddedEventHandler(ByVal sender As Object, ByVal e As FdListViewItemEventArgs)
    Public Delegate Sub FdItemSelectedEventHandler(ByVal sender As Object, ByVal e As FdListViewItemEventArgs)
    Public Delegate Sub FdItemSelectedOnMultiselectEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

#End Region

End Class
