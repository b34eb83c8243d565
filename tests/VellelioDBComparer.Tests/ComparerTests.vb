Imports Xunit

''' <summary>
''' The comparer's jobs (compare, align, table details, script, dataset copy) on two databases of the SQL Server stand-in, through SQL-DMO's stand-in.
''' </summary>
Public Class ComparerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own pair of databases and
    ''' its own message box watcher, and Dispose removes both.
    ''' </summary>
    Private ReadOnly _dbs As New TwoDatabases()
    Private ReadOnly _boxes As New MessageBoxes()

    Public Sub New()
        ' As DatabaseComparerControl with "Non controllare la Collation" ticked: the stand-in's text
        ' columns are SQL_Latin1_General_CP1_CI_AS, which the comparer would report column by column.
        Comparer.SetCheckNonControllareLaCollation(True)
    End Sub

    ''' <summary>
    ''' Compares source against destination and fills changes; the tests read a return of 0 as no
    ''' differences found.
    ''' </summary>
    Private Function Compare(ByVal changes As AdChangesList) As Integer
        Return Comparer.CompareDatabases(_dbs.Info(_dbs.Source), _dbs.Info(_dbs.Destination), changes, New AdCompareObjectList(), True, False)
    End Function

    ''' <summary>
    ''' Selects the item with exactly this text and deselects every other one, so a button that acts
    ''' on the selection handles that item alone.
    ''' </summary>
    Private Shared Sub SelectOnly(ByVal list As ListView, ByVal name As String)
        For Each item As ListViewItem In list.Items
            item.Selected = (item.Text = name)
        Next
    End Sub

    ''' <summary>
    ''' Rows sorted by Name as "name:difftype"; for example, a row named clienti with DiffType 2
    ''' gives "clienti:2", and an empty filter takes every row.
    ''' </summary>
    Private Shared Function Rows(ByVal table As DataTable, ByVal filter As String) As String()
        Return table.Select(filter, "Name").Select(Function(r) r("Name").ToString() & ":" & r("DiffType").ToString()).ToArray()
    End Function

    <Fact>
    Public Sub CompareReportsTheMissingTableColumnAndIndex()
        Environment.SetEnvironmentVariable("SQLDMO_SERVERS", _dbs.Server)
        Dim changes As AdChangesList
        Using form As New Form()
            Dim control As New DatabaseComparerControl With {.AdSilentMode = True}
            form.Controls.Add(control)
            ' Show raises the control's Load, and DoEvents runs pending messages before the fields
            ' are filled.
            form.Show()
            Application.DoEvents()
            control.rdbSQLAutSource.Checked = True
            control.txtUserSource.Text = _dbs.User
            control.txtPasswordSource.Text = _dbs.Password
            control.cmbServerSource.SelectedItem = _dbs.Server
            control.cmbDatabaseSource.Text = _dbs.Source
            ' The source is verified before the destination, and both must be connected before the
            ' compare button is clicked.
            Assert.True(control.AdSourceConnection())
            control.rdbSQLAutDestination.Checked = True
            control.txtUserDestination.Text = _dbs.User
            control.txtPasswordDestination.Text = _dbs.Password
            control.cmbServerDestination.SelectedItem = _dbs.Server
            control.cmbDataBaseDestination.Text = _dbs.Destination
            Assert.True(control.AdDestinationConnection())
            control.chkNonControllareLaCollation.Checked = True
            ' "There are differences between databases. Visualize changes?" No.
            _boxes.Answer = DialogResult.No
            ' The click runs the compare, and the message box watcher answers its question with
            ' No.
            control.btnCompareDB.PerformClick()
            ' Read before the Using block ends while the control still exists.
            changes = control.dstChanges
        End Using
        ' Exactly one box is expected, the question about the differences.
        Assert.Single(_boxes.Texts)
        Assert.Contains("There are differences between databases.", _boxes.Texts(0))
        ' 0 Added (only in the source), 2 Changed.
        Assert.Equal({"clienti:2", "ordini:0"}, Rows(changes._Tables, ""))
        ' Email is the only column found in the source Clienti and not in the destination.
        Assert.Equal({"email:0"}, Rows(changes.TableColumns, "TableName = 'clienti'"))
        Assert.Equal({"ix_clienti_nome:0"}, Rows(changes.TableIndexes, "TableName = 'clienti'"))
        ' Only the column and the index differ for Clienti, so every other kind of table change
        ' stays empty.
        For Each other As DataTable In {changes.TablePKeys, changes.TableUKeys, changes.TableFKeys, changes.TableChecks, changes.TableTriggers}
            Assert.Empty(other.Select("TableName = 'clienti'"))
        Next
        ' Neither database has functions, procedures or views, so none are reported.
        Assert.Equal(0, changes.Functions.Count + changes.Procedures.Count + changes.Views.Count)
    End Sub

    <Fact>
    Public Sub AligningTheDestinationInTheChangesFormMakesTheDatabasesIdentical()
        Dim changes As New AdChangesList()
        Dim objects As New AdCompareObjectList()
        Dim source = _dbs.Info(_dbs.Source)
        Dim destination = _dbs.Info(_dbs.Destination)
        Comparer.CompareDatabases(source, destination, changes, objects, True, False)
        Using form As New ChangesForm()
            form.DatasetChanges = changes
            ' The form gets the same compare object list that the compare filled.
            form.DatasetCompareObjectList = objects
            form.SourceDAInfo = source
            form.DestinationDAInfo = destination
            form.Show()
            Application.DoEvents()
            ' Ordini is only in the source: copied. Clienti differs and is empty: dropped and made again.
            SelectOnly(form.lsvTablesSource, "ordini")
            ' Copy acts on the selection in the source list, and Align on the selection in the
            ' destination list, so each click handles one table.
            form.btnCopy.PerformClick()
            SelectOnly(form.lsvTablesDestination, "clienti")
            form.btnAlignDestination.PerformClick()
            ' The form's log must hold no FAIL line from either action.
            Assert.DoesNotContain("FAIL", form.lgdInfo.FdText)
        End Using
        Dim again As New AdChangesList()
        ' Compare again: after alignment it must find no differences.
        Assert.Equal(0, Compare(again))
        Assert.Equal(0, again._Tables.Count + again.TableColumns.Count + again.TableIndexes.Count)
        ' Subtracting one means exactly one index of that name exists in the destination after
        ' Clienti has been remade.
        Assert.Equal(0, CInt(_dbs.Scalar(_dbs.Destination, "SELECT COUNT(*) FROM sys.indexes WHERE name = 'IX_Clienti_Nome'")) - 1)
    End Sub

    <Fact>
    Public Sub TableDetailsCopyTheMissingColumnAndIndex()
        ' The whole compare's changes, as ChangesForm's Detail hands them: Ordini's columns too.
        Dim changes As New AdChangesList()
        ' The return value is not needed; the form reads the filled changes.
        Compare(changes)
        Using form As New TablesDetailsForm()
            form.DatasetChanges = changes
            form.SourceDAInfo = _dbs.Info(_dbs.Source)
            form.DestinationDAInfo = _dbs.Info(_dbs.Destination)
            form.TableName = "clienti"
            form.Show()
            Application.DoEvents()
            SelectOnly(form.lsvTableSource, "Email")
            form.mniCopy.PerformClick()
            ' Switching tabs and running DoEvents lets the index page load its lists before they
            ' are used.
            form.tbcAlignTable.SelectedTab = form.tbpIndexes
            Application.DoEvents()
            ' The index action must be enabled before its button is clicked.
            Assert.True(form.cntIndexesSource.AdIsActionEnabled)
            SelectOnly(form.cntIndexesSource.lsvElements, "ix_clienti_nome")
            form.cntIndexesSource.btnAction.PerformClick()
        End Using
        ' Neither copy showed a message box.
        Assert.Empty(_boxes.Texts)
        Dim again As New AdChangesList()
        Compare(again)
        ' Only Ordini is left, still with type 0; Clienti no longer differs once its column and
        ' index have been copied.
        Assert.Equal({"ordini:0"}, Rows(again._Tables, ""))
    End Sub

    <Fact>
    Public Sub AlignmentScriptIsWritten()
        Dim changes As New AdChangesList()
        Dim source = _dbs.Info(_dbs.Source)
        Dim destination = _dbs.Info(_dbs.Destination)
        Comparer.CompareDatabases(source, destination, changes, New AdCompareObjectList(), True, False)
        ' The test reads the script back from this path after Generate.
        Const file As String = "C:\Temp\AllineamentoAutomaticoDatabaseScripts.txt"
        Dim folder = IO.Path.GetDirectoryName(file)
        ' The folder is created so that writing the empty file cannot fail on a missing directory.
        If folder <> "" Then IO.Directory.CreateDirectory(folder)
        ' Under MONO_IOMAP the job's File.Exists does not see the file its AppendText writes, so an
        ' earlier file is emptied here.
        IO.File.WriteAllText(file, "")
        ScriptClass.Generate(source, destination, changes, New AdCompareObjectList())
        Dim script = IO.File.ReadAllText(file)
        ' Emptied again so the next script starts from an empty file.
        IO.File.WriteAllText(file, "")
        ' Generate shows exactly one message box.
        Assert.Single(_boxes.Texts)
        Assert.Contains("' Database Destinazione: '" & _dbs.Destination & "'", script)
        ' The new table as VB lines that build the command and run it.
        Assert.Contains("StringaComando = ""CREATE TABLE [dbo].[Ordini] ("" & Vellelio.CrLf", script)
        Assert.Contains("[Totale] [decimal] (12, 2) NULL CONSTRAINT [DF_Ordini_Totale] DEFAULT (0)", script)
        Assert.Contains("CONSTRAINT [PK_Ordini] PRIMARY KEY CLUSTERED ([Ordine])", script)
        ' Clienti differs: dropped, then made again with its index.
        Assert.Contains("StringaComando = ""DROP TABLE [dbo].[Clienti]"" & Vellelio.CrLf", script)
        Assert.Contains("CREATE NONCLUSTERED INDEX [IX_Clienti_Nome] ON [dbo].[Clienti] ([Nome])", script)
        Assert.Contains("FunzioniFisseClass.EsecuzioneComando(StringaComando)", script)
    End Sub

    ''' <summary>The script file of the whole compare, as AlignmentScriptIsWritten makes it.</summary>
    Private Function GenerateScript() As String
        Dim changes As New AdChangesList()
        Dim source = _dbs.Info(_dbs.Source)
        Dim destination = _dbs.Info(_dbs.Destination)
        Comparer.CompareDatabases(source, destination, changes, New AdCompareObjectList(), True, False)
        Const file As String = "C:\Temp\AllineamentoAutomaticoDatabaseScripts.txt"
        Dim folder = IO.Path.GetDirectoryName(file)
        If folder <> "" Then IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(file, "")
        ScriptClass.Generate(source, destination, changes, New AdCompareObjectList())
        ' Assigning to the function name sets the return value, and the file is still emptied
        ' after it is read.
        GenerateScript = IO.File.ReadAllText(file)
        IO.File.WriteAllText(file, "")
    End Function

    <Fact>
    Public Sub AlignmentScriptDoublesTheQuotesOfAViewsText()
        ' The view exists only in the source, and its alias contains double quotes.
        _dbs.Execute(_dbs.Source, "CREATE VIEW [dbo].[vwClienti] AS SELECT Nome AS ""Nome cliente"" FROM dbo.Clienti")
        ' Inside the VB string literal the view's quotes are doubled.
        Assert.Contains("SELECT Nome AS """"Nome cliente"""" FROM dbo.Clienti"" & Vellelio.CrLf", GenerateScript())
    End Sub

    <Fact>
    Public Sub AlignmentScriptDropsTheKeysThatReferenceARemadeTable()
        ' Righe exists only in the destination and has a foreign key to Clienti.
        _dbs.Execute(_dbs.Destination, "CREATE TABLE [dbo].[Righe] ([Riga] [int] NOT NULL, [Cliente] [int] NOT NULL," &
            " CONSTRAINT [PK_Righe] PRIMARY KEY ([Riga]), CONSTRAINT [FK_Righe_Clienti] FOREIGN KEY ([Cliente]) REFERENCES [dbo].[Clienti] ([Cliente]))")
        ' Clienti differs, so it is dropped: first the key of Righe, the table that holds it.
        Assert.Contains("OBJECT_ID(N'[dbo].[FK_Righe_Clienti]') AND parent_object_id = OBJECT_ID(N'[dbo].[Righe]')", GenerateScript())
    End Sub

    Private Sub AddDataset()
        ' Dataset Base names Clienti, which exists, and Fatture, which exists in neither database.
        _dbs.Execute(_dbs.Source,
            "INSERT INTO VellelioDataset (DataSet, ProgettoNome, ProgettoPath) VALUES ('Base', 'Clienti e ordini', 'C:\Progetti\Base')" & vbCrLf &
            "INSERT INTO VellelioDatasetDettaglio (DataSet, OggettoNome, OggettoTipo) VALUES ('Base', 'Clienti', 'Tables')" & vbCrLf &
            "INSERT INTO VellelioDatasetDettaglio (DataSet, OggettoNome, OggettoTipo) VALUES ('Base', 'Fatture', 'Tables')")
    End Sub

    <Fact>
    Public Sub DatasetDefinitionIsCopiedToTheDestination()
        AddDataset()
        ' Copies the definition of Base from the source to the destination.
        Common.AlignSourceDestinationDataset("Base", _dbs.Info(_dbs.Source), _dbs.Info(_dbs.Destination))
        Assert.Equal({"Dataset alignement correctly execute."}, _boxes.Texts)
        ' The copied header is found by its creation user, System.
        Assert.Equal("Clienti e ordini", _dbs.Scalar(_dbs.Destination, "SELECT ProgettoNome FROM VellelioDataset WHERE DataSet = 'Base' AND UtenteCreazione = 'System'"))
        ' Both detail rows arrive in the destination, each with a creation date.
        Assert.Equal(2, CInt(_dbs.Scalar(_dbs.Destination, "SELECT COUNT(*) FROM VellelioDatasetDettaglio WHERE DataSet = 'Base' AND DataCreazione IS NOT NULL")))
    End Sub

    <Fact>
    Public Sub DatasetCopiedAgainIntoTheCommerceDatabaseReplacesItsDefinition()
        ' 021's schema, as the README's example compares it: the details hang on their header.
        Dim name = "Copia" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Both statements run as one batch and share @p0, the random dataset name.
        _dbs.Execute(_dbs.Source,
            "INSERT INTO VellelioDataset (DataSet, ProgettoNome, ProgettoPath) VALUES (@p0, 'Clienti', 'C:\Progetti')" & vbCrLf &
            "INSERT INTO VellelioDatasetDettaglio (DataSet, OggettoNome, OggettoTipo) VALUES (@p0, 'Clienti', 'Tables')", name)
        ' The commerce database is shared, unlike the per-test pair, so the name is random and the
        ' rows are removed in Finally.
        Dim commerce = _dbs.Info("VellelioCommerce")
        Try
            Common.AlignSourceDestinationDataset(name, _dbs.Info(_dbs.Source), commerce)
            ' The second copy must replace the first definition instead of adding to it.
            Common.AlignSourceDestinationDataset(name, _dbs.Info(_dbs.Source), commerce)
            Assert.Equal({"Dataset alignement correctly execute.", "Dataset alignement correctly execute."}, _boxes.Texts)
            ' One detail row after two copies shows the first definition was replaced.
            Assert.Equal(1, CInt(_dbs.Scalar("VellelioCommerce", "SELECT COUNT(*) FROM VellelioDatasetDettaglio WHERE DataSet = @p0", name)))
        Finally
            ' Runs even when an assertion fails, so no rows of this dataset stay in the shared
            ' database.
            _dbs.Execute("VellelioCommerce", "DELETE FROM VellelioDatasetDettaglio WHERE DataSet = @p0" & vbCrLf & "DELETE FROM VellelioDataset WHERE DataSet = @p0", name)
        End Try
    End Sub

    <Fact>
    Public Sub ObjectsOutsideDatasetsAndDatasetEntriesWithoutObjectsAreListed()
        AddDataset()
        Dim source = _dbs.Info(_dbs.Source)
        ' Sorted so the comparison does not depend on order; Clienti is missing because Base names
        ' it.
        Dim notInDatasets = Common.GetDatabaseObjectsNotInDatasets(source).Select(Function(r) r.OggettoNome & ":" & r.OggettoTipo).OrderBy(Function(n) n)
        Assert.Equal({"Ordini:Tables", "VellelioDataset:Tables", "VellelioDatasetDettaglio:Tables"}, notInDatasets)
        Dim notInDatabase = Common.GetDatasetObjectsNotInDatabase(source).Select(Function(r) r.OggettoNome)
        ' Fatture is named by the dataset but exists in no table of the source.
        Assert.Equal({"Fatture"}, notInDatabase)
    End Sub

    <Fact>
    Public Sub ATableWithAQuoteInItsNameIsComparedAndListedOutsideDatasets()
        ' The brackets allow the quote in the table name.
        _dbs.Execute(_dbs.Source, "CREATE TABLE [dbo].[Clienti'Esteri] ([Cliente] [int] NOT NULL)")
        Dim changes As New AdChangesList()
        Compare(changes)
        ' The compare lists the name in lower case, like its other table rows.
        Assert.Contains("clienti'esteri:0", Rows(changes._Tables, ""))
        Dim notInDatasets = Common.GetDatabaseObjectsNotInDatasets(_dbs.Info(_dbs.Source)).Select(Function(r) r.OggettoNome & ":" & r.OggettoTipo)
        ' The list of objects outside datasets keeps the name's original case.
        Assert.Contains("Clienti'Esteri:Tables", notInDatasets)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        _dbs.Dispose()
    End Sub
End Class
