Imports SelveLia.DB
Imports Vellelio.Configuration

''' <summary>
''' Imports saved search-control configurations (SearchXML) from an XML file written by the
''' export: once the file is chosen, one line per user of the file says to whom its configurations
''' go (FdUtenteDestinazione, or the same user), whether to import them and whether to overwrite
''' the configurations the destination user already has. "Seleziona configurazioni" narrows the
''' file's rows in SearchXMLSelectionForm. Import saves the rows to FdDatabaseSystem.
''' </summary>
Public Class ImportaConfigurazioneComponenteSearchForm
    Inherits UI.FdExtensionBaseForm

    Private WithEvents grdElementi As New DataGridView
    Private WithEvents btnSeleziona As New Button
    Private WithEvents btnImporta As New Button
    Private WithEvents btnAnnulla As New Button
    ''' <summary>
    ''' Rows read from the chosen file. Both the grid lines and the import are built from these
    ''' rows, and a confirmed selection replaces them.
    ''' </summary>
    Private _configurazioni As New FdDataset
    ''' <summary>
    ''' Holds one line per source user. CaricaElementi rebuilds it from _configurazioni each time it
    ''' runs.
    ''' </summary>
    Private _elementi As New ImportConfigurazioneSearchEditorSchema

    ''' <summary>
    ''' When this is set, every line's destination starts as this user; otherwise each line starts
    ''' with the file's own user. The destination stays editable in the grid.
    ''' </summary>
    Public Property FdUtenteDestinazione As String = ""
    Public Property FdFilesDirectory As String = ""
    Public Property FdDatabaseSystem As AdDBSelveLia

    Public Sub New()
        Me.Text = "Importazione configurazioni componente search"
        Me.ClientSize = New Size(560, 382)
        Me.StartPosition = FormStartPosition.CenterScreen
        grdElementi.SetBounds(8, 8, 544, 308)
        grdElementi.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        grdElementi.AllowUserToAddRows = False
        grdElementi.AllowUserToDeleteRows = False
        grdElementi.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        btnSeleziona.SetBounds(208, 324, 160, 28)
        btnSeleziona.Text = "Seleziona configurazioni"
        btnSeleziona.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnImporta.SetBounds(396, 324, 75, 28)
        btnImporta.Text = "Importa"
        btnImporta.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAnnulla.SetBounds(477, 324, 75, 28)
        btnAnnulla.Text = "Annulla"
        btnAnnulla.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAnnulla.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {grdElementi, btnSeleziona, btnImporta, btnAnnulla})
        Me.CancelButton = btnAnnulla
    End Sub

    ''' <summary>
    ''' Asks for the file once the form is shown; no file, or one that cannot be read, closes the
    ''' form with Cancel.
    ''' </summary>
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
        Dim fileName As String = ImportExportXMLConfiguration.OpenImportFile(FdFilesDirectory)
        ' Setting DialogResult closes a modal form, so an unread or unchosen file never reaches
        ' the grid.
        If fileName = String.Empty OrElse Not ImportExportXMLConfiguration.ReadFileXML(_configurazioni, fileName, False) Then
            Me.DialogResult = DialogResult.Cancel
            Return
        End If
        Me.Text &= " - " & IO.Path.GetFileName(fileName)
        CaricaElementi()
    End Sub

    ''' <summary>
    ''' One line per user of the file's configurations, in the order they first appear.
    ''' </summary>
    Private Sub CaricaElementi()
        ' Clearing first lets the lines be rebuilt after a selection without counting rows twice.
        _elementi.Elements.Clear()
        For Each configurazione As FdDataset.SearchXMLRow In _configurazioni.SearchXML.Rows
            Dim elemento As ImportConfigurazioneSearchEditorSchema.ElementsRow = Nothing
            ' A user gets a line only on first sight, so this search finds at most one match.
            For Each esistente As ImportConfigurazioneSearchEditorSchema.ElementsRow In _elementi.Elements.Rows
                If esistente.UserSource = configurazione.Utente Then elemento = esistente
            Next
            If elemento Is Nothing Then
                ' A new line starts with import on, overwrite off, a count of 1 and the line count
                ' before adding as its index. For example, rows for users A, A, B give A with
                ' count 2 at index 0 and B with count 1 at index 1.
                _elementi.Elements.AddElementsRow(configurazione.Utente, If(FdUtenteDestinazione <> "", FdUtenteDestinazione, configurazione.Utente), _
                                                  True, False, 1, _elementi.Elements.Rows.Count)
            Else
                elemento.RecordsNumber += 1
            End If
        Next
        ' Only the source user and the count are locked, so the destination, import and overwrite
        ' choices remain editable.
        _elementi.Elements.UserSourceColumn.ReadOnly = True
        _elementi.Elements.RecordsNumberColumn.ReadOnly = True
        grdElementi.DataSource = _elementi.Elements
        ' The Index column is hidden only if the grid generated a column for it.
        If grdElementi.Columns.Contains(_elementi.Elements.IndexColumn.ColumnName) Then grdElementi.Columns(_elementi.Elements.IndexColumn.ColumnName).Visible = False
    End Sub

    Private Sub btnSeleziona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        Dim selezione As New SearchXMLSelectionForm
        selezione.AdDatasetSource = _configurazioni
        If selezione.ShowDialog(Me) = DialogResult.OK Then
            ' The lines are rebuilt from the narrowed rows, so destinations and flags already
            ' edited in the grid return to their starting values.
            _configurazioni = selezione.AdDatasetDestination
            CaricaElementi()
        End If
        selezione.Dispose()
    End Sub

    Private Sub btnImporta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImporta.Click
        ' EndEdit commits a cell still being edited, so a checkbox just ticked is seen by the loop
        ' below.
        grdElementi.EndEdit()
        Dim searchXML As FdSearchXML = FdDatabaseSystem.SearchXML
        For Each elemento As ImportConfigurazioneSearchEditorSchema.ElementsRow In _elementi.Elements.Rows
            If Not elemento.Import Then Continue For
            For Each configurazione As FdDataset.SearchXMLRow In _configurazioni.SearchXML.Rows
                ' The file's rows are matched to a line by source user. Rows of lines with import
                ' off are skipped entirely.
                If configurazione.Utente <> elemento.UserSource Then Continue For
                ' A configuration already existing for the destination user with the same database
                ' use, table and context only has its Dati replaced, and only when overwrite is
                ' on. Otherwise it is kept.
                If searchXML.Read(elemento.UserDestination, configurazione.UtilizzoDatabase, configurazione.NomeTabella, configurazione.Contesto) Then
                    If elemento.Overwrite Then searchXML.Row(FdSearchXMLSchema.GetDatiColumnName()) = configurazione.Dati
                Else
                    searchXML.NewRow(False, True)
                    ' A missing configuration is added as a new row with a fresh rowguid and the
                    ' destination user in place of the file's user.
                    searchXML.Row(FdSearchXMLSchema.GetrowguidColumnName()) = Guid.NewGuid()
                    searchXML.Row(FdSearchXMLSchema.GetUtenteColumnName()) = elemento.UserDestination
                    searchXML.Row(FdSearchXMLSchema.GetUtilizzoDatabaseColumnName()) = configurazione.UtilizzoDatabase
                    searchXML.Row(FdSearchXMLSchema.GetNomeTabellaColumnName()) = configurazione.NomeTabella
                    searchXML.Row(FdSearchXMLSchema.GetContestoColumnName()) = configurazione.Contesto
                    searchXML.Row(FdSearchXMLSchema.GetDatiColumnName()) = configurazione.Dati
                    searchXML.Add()
                End If
            Next
        Next
        Try
            ' All changes are committed together after the loops. On failure the message is shown
            ' and the form stays open without a result.
            DatabaseFunctions.CommitTable(FdDatabaseSystem, searchXML)
        Catch ex As Exception
            MsgBox.Error(Me, "Errore nell'importazione delle configurazioni" & Shortcut.CrLfDoppio() & ex.Message, False)
            Return
        End Try
        ' OK closes the form only after a successful commit.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
