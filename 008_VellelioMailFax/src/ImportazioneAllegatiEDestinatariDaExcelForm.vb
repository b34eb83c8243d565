''' <summary>
''' Lets the user pick an .xls workbook, choose one of its sheets, view its rows in cntSearch, then
''' mark one column as email addresses and one as attachment paths and copy those pairs into
''' Globale.frmCompilazioneMail. Sheet names come from the Jet OLE DB schema through
''' LeggiStrutturaFileExcel, and rows come from a select on the chosen sheet through
''' LeggiFoglioExcel into the shared _ds DataSet, which is then bound to cntSearch. The form
''' switches between two modes held in statusScelta, sheet choice and column choice, and
''' ImpostaStatoControls enables only the controls of the current mode. Each column combo stores its
''' position in _indexIndirizzoMail or _indexIPathENomeFile and colours the matching cells, and
''' cntSearch_FdSearchEnd reapplies that colouring after every search; import reads the cell texts
''' at those two positions.
''' </summary>
Public Class ImportazioneAllegatiEDestinatariDaExcelForm

    Inherits Vellelio.UI.FdExtensionBaseForm

#Region " VARIABILI GLOBALI "

    'Stringa standard di misudazione per gli spazi degli oggetti
    Const Spazio As Integer = 8

    ''' <summary>
    ''' Holds the sheet last read by LeggiFoglioExcel; it is shared by btnSfoglia and btnVisualizza,
    ''' which clear it before reusing it, and it is bound to cntSearch as its dataset.
    ''' </summary>
    Dim _ds As DataSet
    ''' <summary>
    ''' The chosen sheet name without the trailing $; it names the DataTable through the adapter's
    ''' table mapping and is also passed to cntSearch as FdTableName.
    ''' </summary>
    Dim _nomeTabellaExcel As String

    ''' <summary>
    ''' Both indices are positions among the visible columns of cntSearch and are used directly as
    ''' ListView subitem indices; -1 means that combo has not yet picked a column.
    ''' </summary>
    Dim _indexIndirizzoMail As Integer = -1
    Dim _indexIPathENomeFile As Integer = -1

    ''' <summary>
    ''' True while a sheet is being chosen and False once a sheet is shown and columns are being
    ''' chosen; it is public and read in Load, so a caller can set it before the form opens.
    ''' </summary>
    Public statusScelta As Boolean = True

#End Region

#Region " PUBLIC PROCEDURES "

    ''' <summary>
    ''' Startup order: reset to sheet choice if requested, apply the enabled states, then open the
    ''' file dialog at once, which in turn shows the first sheet of the chosen file.
    ''' </summary>
    Private Sub SelezioneDestinatariDaExcelForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        If statusScelta Then Call btnCambiaFoglioExcel.PerformClick()
        ' Set before any combo handler colours single subitems, so each cell can show its own
        ' BackColor.
        Me.cntSearch.FdUseItemStyleForSubItems = False
        Call ImpostaStatoControls()
        Call Me.btnSfoglia.PerformClick()

    End Sub

    Private Sub FillListBox(ByVal listBox As ListBox, ByVal elencoFogli() As String)

        listBox.Items.Clear()

        For i As Integer = 0 To elencoFogli.Length - 1

            listBox.Items.Add(elencoFogli(i))

        Next

    End Sub

    ''' <summary>
    ''' Both combos get the same visible column names in the same order, so combo position i equals
    ''' visible column i and, in the handlers, subitem i of each row; each one starts with no
    ''' selection.
    ''' </summary>
    Private Sub FillCombo()

        cmbColonnaIndirizzi.Items.Clear()
        For i As Integer = 0 To Me.cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1

            cmbColonnaIndirizzi.Items.Add(Me.cntSearch.FdConfiguration.VisibleColumnConfigs(i).ColumnName)

        Next
        cmbColonnaIndirizzi.SelectedIndex = -1

        cmbColonnaAllegati.Items.Clear()
        For i As Integer = 0 To Me.cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1

            cmbColonnaAllegati.Items.Add(Me.cntSearch.FdConfiguration.VisibleColumnConfigs(i).ColumnName)

        Next
        cmbColonnaAllegati.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' The two control groups are mutually exclusive: sheet-choice controls are enabled only when
    ''' statusScelta is True, and the change-sheet button and both column combos only when it is
    ''' False.
    ''' </summary>
    Private Sub ImpostaStatoControls()

        btnSfoglia.Enabled = statusScelta
        btnVisualizzaFile.Enabled = statusScelta
        lsbFogli.Enabled = statusScelta
        btnVisualizza.Enabled = statusScelta
        btnCambiaFoglioExcel.Enabled = Not statusScelta
        cmbColonnaIndirizzi.Enabled = Not statusScelta

        cmbColonnaAllegati.Enabled = Not statusScelta

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Both combos must show a choice; the check uses the combo text, because deselecting a combo
    ''' leaves the stored index unchanged, for example after both combos picked the same column.
    ''' </summary>
    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporta.Click

        If cmbColonnaIndirizzi.Text = "" Then
            MsgBox.Warning(Me, "Non è stata selezionata la colonna che contiene gli indirizzi email", False)
            cmbColonnaIndirizzi.Focus()
            Return
        End If

        If cmbColonnaAllegati.Text = "" Then
            MsgBox.Warning(Me, "Non è stata selezionata la colonna che contiene il percorso degli allegati", False)
            cmbColonnaAllegati.Focus()
            Return
        End If

        ' The target list is emptied first, so a second import replaces rather than appends.
        Globale.frmCompilazioneMail.ClearLsvAllegatiEDestinatariDaExcel()

        ' With no row selected every listed row is imported; otherwise only the selected rows are,
        ' each as an (address cell, path cell) pair taken at the two stored subitem positions.
        If cntSearch.lsvSearchResults.SelectedItems.Count = 0 Then

            For i As Integer = 0 To cntSearch.lsvSearchResults.Items.Count - 1

                Globale.frmCompilazioneMail.AggiungRigaLsvAllegatiEDestinatariDaExcel(cntSearch.lsvSearchResults.Items(i).SubItems(_indexIndirizzoMail).Text, cntSearch.lsvSearchResults.Items(i).SubItems(_indexIPathENomeFile).Text)

            Next

        Else

            For i As Integer = 0 To cntSearch.lsvSearchResults.SelectedItems.Count - 1

                Globale.frmCompilazioneMail.AggiungRigaLsvAllegatiEDestinatariDaExcel(cntSearch.lsvSearchResults.SelectedItems(i).SubItems(_indexIndirizzoMail).Text, cntSearch.lsvSearchResults.SelectedItems(i).SubItems(_indexIPathENomeFile).Text)

            Next

        End If

        ' Setting DialogResult closes the form when it is shown modally and tells the caller to
        ' use the imported rows.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Opens the chosen workbook through the shell; any failure is shown as a warning instead of
    ''' being thrown.
    ''' </summary>
    Private Sub btnVisualizzaFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizzaFile.Click

        Dim ex As Exception

        Try

            If txtFile.Text <> "" Then Vellelio.UI.Common.Base.FdShellOpen(txtFile.Text)


        Catch ex

            MsgBox.Warning(Me, "E'stato rilevato il seguente errore:" & CrLfDoppio() & ex.ToString, False)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the sheet selected in lsbFogli into cntSearch and switches the form to column choice.
    ''' </summary>
    Private Sub btnVisualizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click

        If Me.lsbFogli.SelectedItems.Count = 0 Then

            MsgBox.Information(Me, "Nessun foglio selezionato")
            Return

        End If

        If Not _ds Is Nothing Then _ds.Clear()
        cntSearch.FdResetToNothing()
        ' Must be set before LeggiFoglioExcel, which names its table mapping from this field
        ' rather than from its sheet parameter.
        _nomeTabellaExcel = Me.lsbFogli.SelectedItem.ToString

        ' A read failure has already been reported by LeggiFoglioExcel, so the form simply stays
        ' in sheet-choice mode.
        If Not LeggiFoglioExcel(txtFile.Text, _nomeTabellaExcel, _ds) Then Return

        Me.cntSearch.FdDataset = _ds
        Me.cntSearch.FdTableName = _nomeTabellaExcel
        cntSearch.FdQuerySuDatasetInterno = UI.FdSearchControl.FdQuerySuDatasetInternoEnum.AltreFonti
        cntSearch.FdQuerySuDatasetInternoEseguita = True

        cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True

        Me.cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings("FITTIZIA", "FITTIZIA", "", 2, True, False)
        ' The control is refreshed only the first time it becomes visible.
        If Not Me.cntSearch.Visible Then
            Me.cntSearch.Visible = True
            Me.cntSearch.FdRefresh(True)
        End If

        Me.cntSearch.FdConfiguration.MaxRecords = -10000 'To Read all datas at start 
        Me.cntSearch.FdPerformSearch(False, False)

        statusScelta = False
        ImpostaStatoControls()

        ' Filled after the search so that the combos list the columns of the sheet just loaded.
        FillCombo()

    End Sub

    ''' <summary>
    ''' Picks a workbook, lists its sheets and, if any are found, shows the first one through
    ''' btnVisualizza.
    ''' </summary>
    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click

        'Pulisco le strutture per evitare memory leak
        If Not _ds Is Nothing Then _ds.Clear()

        Dim ofExcel As New OpenFileDialog
        ofExcel.Filter = "Foglio di Excel|*.xls"

        ' Cancelling keeps the previous file and sheet list; only _ds has been cleared.
        If ofExcel.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then
            ofExcel.Dispose()
            Exit Sub
        End If

        Dim directoryCartella As String = ofExcel.FileName.Substring(0, ofExcel.FileName.LastIndexOf("\"))
        Dim elencoFogli() As String = {}
        ' On a read failure the path and sheet list are emptied, so btnVisualizza cannot work on a
        ' stale file.
        If LeggiStrutturaFileExcel(ofExcel.FileName, True, elencoFogli) Then
            FillListBox(lsbFogli, elencoFogli)
            txtFile.Text = ofExcel.FileName
        Else
            txtFile.Text = ""
            lsbFogli.Items.Clear()
        End If

        lsbFogli.Enabled = True
        btnVisualizzaFile.Enabled = True

        ofExcel.Dispose()
        ofExcel = Nothing

        ' Selecting the first sheet and clicking btnVisualizza shows data at once; if the workbook
        ' lists no sheets the form stays in sheet choice.
        If lsbFogli.Items.Count > 0 Then
            lsbFogli.SelectedItem = lsbFogli.Items(0)
            Me.btnVisualizza.PerformClick()
        End If

    End Sub


    ''' <summary>
    ''' Reads every row of the sheet foglio into a new DataSet returned through ds and reports
    ''' failure with a warning and False; ds is replaced before the read, so after a failure it can
    ''' be empty.
    ''' </summary>
    Private Function LeggiFoglioExcel(ByVal pathFile As String, ByVal foglio As String, ByRef ds As DataSet) As Boolean

        Try

            ' The path is placed inside single quotes in the connection string, so each quote is
            ' doubled.
            pathFile = pathFile.Replace("'", "''")

            ds = New DataSet
            ' IMEX=1 makes the Jet Excel driver read mixed-type columns as text.
            Dim connection As New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & pathFile & " '; Extended Properties=""Excel 8.0; IMEX=1;""")
            Dim dataAdapter As New OleDb.OleDbDataAdapter("select * from [" & foglio & "$]", connection)
            ' The adapter's default table name "Table" is mapped so that the filled table carries
            ' the sheet name that cntSearch is given as FdTableName.
            dataAdapter.TableMappings.Add("Table", _nomeTabellaExcel)
            dataAdapter.Fill(ds)
            connection.Close()

            ' Spaces in column names become underscores, e.g. "Indirizzo mail" becomes
            ' "Indirizzo_mail", and these are the names FillCombo later lists.
            For i As Integer = 0 To ds.Tables(_nomeTabellaExcel).Columns.Count - 1

                ds.Tables(_nomeTabellaExcel).Columns(i).ColumnName = ds.Tables(_nomeTabellaExcel).Columns(i).ToString.Replace(" "c, "_"c)

            Next

        Catch ex As Exception
            MsgBox.Warning(Nothing, "Mancata lettura del file Excel: " & vbCrLf & ex.Message, "Attenzione", False)
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns through elencoFogli the sheet names found in the workbook schema, optionally leaving
    ''' out names that are not plain sheets; it returns True even when no name is kept and False
    ''' after showing a warning on any error.
    ''' </summary>
    Public Shared Function LeggiStrutturaFileExcel(ByVal pathFile As String, ByVal ignoraFogliDiSistema As Boolean, ByRef elencoFogli() As String) As Boolean

        Try

            pathFile = pathFile.Replace("'", "''")

            Dim connectionExcel As OleDb.OleDbConnection = New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & pathFile & " '; Extended Properties=Excel 8.0;")
            Dim schemaFileExcel As New DataTable()
            connectionExcel.Open()
            schemaFileExcel = connectionExcel.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)
            connectionExcel.Close()

            For Each singleRow As System.Data.DataRow In schemaFileExcel.Rows

                ' Names are cleaned in place, e.g. "'Foglio 1$'" loses both quotes and then the $
                ' to become "Foglio 1", and "Dati$" becomes "Dati".
                Dim nomeValore As String = singleRow.Item("TABLE_NAME").ToString

                If nomeValore.StartsWith("'") Then nomeValore = nomeValore.Substring(1)
                If nomeValore.EndsWith("'") Then nomeValore = nomeValore.Substring(0, nomeValore.Length - 1)
                If nomeValore.EndsWith("$") Then nomeValore = nomeValore.Substring(0, nomeValore.Length - 1)

                'Rielimino dalle apici the le tabelle possono "inkapsulare"
                singleRow.Item("TABLE_NAME") = nomeValore

            Next

            ' ReDim to -1 gives an empty array, which then grows by one slot for each name kept.
            Dim numeroFogliLetti As Integer = -1
            ReDim elencoFogli(numeroFogliLetti)

            For i As Integer = 0 To schemaFileExcel.Rows.Count - 1

                Dim daNonAggiungere As Boolean = False

                ' After cleaning, a name that still contains $, such as "Dati$Print_Area", or that
                ' starts with EXCEL_BUILTIN__ is skipped, while "Dati" is kept.
                If ignoraFogliDiSistema Then

                    'N.B.: Non sempre le tabelle create da Excel utilizzano la dicitura da cercare
                    'EXCEL_BUILTIN__#.
                    'Quindi non viene utilizzata bensì viene cercato il separtoro di tabella $
                    'accetando anche stringhe senza questo separatore
                    If Not (schemaFileExcel.Rows(i).Item("TABLE_NAME").ToString.IndexOf("$") = -1 AndAlso Not schemaFileExcel.Rows(i).Item("TABLE_NAME").ToString.ToUpper.StartsWith("EXCEL_BUILTIN__")) Then

                        daNonAggiungere = True

                    End If

                End If

                If daNonAggiungere Then Continue For

                numeroFogliLetti += 1

                ReDim Preserve elencoFogli(numeroFogliLetti)
                elencoFogli(numeroFogliLetti) = schemaFileExcel.Rows(i).Item("TABLE_NAME")

            Next

            Return True

        Catch ex As Exception
            MsgBox.Warning(Nothing, "Si è verificato il seguente errore durante la lettura del file Excel: " & CrLf() & "(forse il nome è composto anche da caratteri speciali)" & CrLfDoppio() & ex.Message, False)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns to sheet choice and empties the grid and both combos; confirmation is asked only if
    ''' a column has ever been picked, and answering No leaves everything as it is.
    ''' </summary>
    Private Sub btnCambiaFoglioExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaFoglioExcel.Click

        If _indexIndirizzoMail <> -1 Or _indexIPathENomeFile <> -1 Then

            If MsgBox.Question(Me, "Tutte le selezioni fatte andranno perse." & CrLfDoppio() & "Sei sicuro di voler proseguire?", MsgBox.QuestionBoxDefaultButton.No) = System.Windows.Forms.DialogResult.No Then

                Exit Sub

            End If

        End If

        cntSearch.FdResetToNothing()
        cmbColonnaIndirizzi.Items.Clear()
        cmbColonnaAllegati.Items.Clear()

        statusScelta = True
        ImpostaStatoControls()

    End Sub


    ''' <summary>
    ''' Colours the cells of the chosen address column with the combo's BackColor and whitens the
    ''' other columns, except the one chosen in the attachment combo so that its colour stays.
    ''' </summary>
    Private Sub cmbColonnaIndirizzi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColonnaIndirizzi.SelectedIndexChanged

        For i As Integer = 0 To Me.cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1

            If i = cmbColonnaIndirizzi.SelectedIndex Then

                For j As Integer = 0 To cntSearch.FdRowsCount - 1

                    cntSearch.lsvSearchResults.Items(j).SubItems(i).BackColor = cmbColonnaIndirizzi.BackColor

                Next

                ' If the same column is now chosen in both combos, the attachment combo is
                ' deselected, which runs its handler and whitens every cell except this column's.
                _indexIndirizzoMail = i

                'Se contemporaneamente delle due combo il valore selezionato è lo stesso la deseleziono
                If _indexIndirizzoMail = _indexIPathENomeFile Then cmbColonnaAllegati.SelectedIndex = -1

            Else

                ' Columns are skipped here when they are the one chosen in the attachment combo.
                For j As Integer = 0 To cntSearch.FdRowsCount - 1

                    If i = cmbColonnaAllegati.SelectedIndex Then Continue For
                    cntSearch.lsvSearchResults.Items(j).SubItems(i).BackColor = Color.White

                Next

            End If

        Next

    End Sub

    ''' <summary>
    ''' Mirror of the address handler: it colours the attachment column, keeps the address column's
    ''' colour and deselects the address combo if both choose the same column.
    ''' </summary>
    Private Sub cmbColonnaAllegati_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColonnaAllegati.SelectedIndexChanged

        For i As Integer = 0 To Me.cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1

            If i = cmbColonnaAllegati.SelectedIndex Then

                For j As Integer = 0 To cntSearch.FdRowsCount - 1

                    cntSearch.lsvSearchResults.Items(j).SubItems(i).BackColor = cmbColonnaAllegati.BackColor

                Next

                _indexIPathENomeFile = i

                'Se contemporaneamente delle due combo il valore selezionato è lo stesso la deseleziono
                If _indexIndirizzoMail = _indexIPathENomeFile Then cmbColonnaIndirizzi.SelectedIndex = -1

            Else

                For j As Integer = 0 To cntSearch.FdRowsCount - 1

                    If i = cmbColonnaIndirizzi.SelectedIndex Then Continue For
                    cntSearch.lsvSearchResults.Items(j).SubItems(i).BackColor = Color.White

                Next

            End If

        Next

    End Sub

    ''' <summary>
    ''' The handlers ignore their arguments, so calling them with Nothing reapplies the column
    ''' colouring to the rows a search has just produced.
    ''' </summary>
    Private Sub cntSearch_FdSearchEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd

        Call cmbColonnaIndirizzi_SelectedIndexChanged(Nothing, Nothing)
        Call cmbColonnaAllegati_SelectedIndexChanged(Nothing, Nothing)

    End Sub

#End Region

End Class
