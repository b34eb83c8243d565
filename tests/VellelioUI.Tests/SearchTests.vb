Imports System.Data.SqlClient
Imports System.IO
Imports Vellelio.Data
Imports Xunit

''' <summary>
''' The search with a filter, the list exported to CSV and the editor of a listed row, on table Negozi
''' of OrologioFULL on the SQL Server stand-in that .ci/test starts
''' (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD): FdSearchControl on a form,
''' as the programs' search forms set it up (database, typed dataset, table, editor type).
''' </summary>
Public Class SearchTests
    Implements IDisposable

    Private ReadOnly _gruppo As String = "UI" & Guid.NewGuid.ToString("N").Substring(0, 10)
    Private ReadOnly _form As New Form With {.Width = 900, .Height = 600}
    Private ReadOnly _search As New FdSearchControl With {.Dock = DockStyle.Fill}
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        For i As Integer = 1 To 3
            Execute("INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, @2)", BaseKey() + i, _gruppo, "Negozio " & i)
        Next
        Execute("INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, @2)", BaseKey() + 9, _gruppo & "X", "Altro gruppo")
        _form.Controls.Add(_search)
        _form.Show()
        ' As the programs' search forms do in Load: the source is set while the control is hidden,
        ' and showing it makes it read the table.
        _search.FdDatabase = New FdDatabase(ConnectionString())
        _search.FdDataset = New OrologioFULL.DB.FdDataset
        _search.FdTableName = "Negozi"
        _search.FdTableName_Visualization = "Negozi"
        _search.FdConfiguration = New FdSearchConfiguration
        _search.FdSQLFilter = "GruppoDiNegozi = '" & _gruppo & "'"
        _search.FdRecordEditorFormFullTypeName = GetType(NegozioEditorForm).FullName
        _search.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.Modal
        _search.FdEditorFormConfirmCommit = False
        _search.FdAllowModify = True
        _search.FdAllowExport = True
        _search.Visible = True
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        _form.Close()
        _form.Dispose()
        Execute("DELETE FROM Negozi WHERE GruppoDiNegozi = @0 OR GruppoDiNegozi = @1", _gruppo, _gruppo & "X")
    End Sub

    <Fact>
    Public Sub SearchListsTheRowsOfTheFilter()
        _search.FdPerformSearch()
        Assert.Equal(3, _search.FdRowsCount)
        Assert.Equal(3, _search.lsvSearchResults.Items.Count)
        Dim descrizioni = Enumerable.Range(0, 3).Select(Function(i) _search.FdRowAt(i)("Descrizione").ToString).OrderBy(Function(d) d)
        Assert.Equal({"Negozio 1", "Negozio 2", "Negozio 3"}, descrizioni)
    End Sub

    <Fact>
    Public Sub EditorOpenedForARowCommitsTheEdit()
        _search.FdPerformSearch()
        Dim index = Enumerable.Range(0, 3).First(Function(i) _search.FdRowAt(i)("Descrizione").ToString = "Negozio 2")
        _search.FdSelectItem(index)
        Dim seen As NegozioEditorForm = Nothing
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick,
            Sub()
                Dim editor = Application.OpenForms.OfType(Of NegozioEditorForm).FirstOrDefault(Function(f) f.Visible)
                If editor Is Nothing Then Return
                answer.Stop()
                seen = editor
                editor.txtDescrizione.Text = "Negozio 2 modificato"
                editor.PerformOk()
            End Sub
        answer.Start()
        _search.FdModify()
        answer.Dispose()

        Assert.NotNull(seen)
        Assert.Equal(FdEditorBaseForm.Mode.ModifyExistingRecord, seen.FdMode)
        Assert.Equal("Negozio 2", seen.DescrizioneMostrata)
        Assert.Equal("Negozio 2 modificato", Scalar("SELECT Descrizione FROM Negozi WHERE Negozio = @0", BaseKey() + 2))
        ' After OK the search runs again and lists the new text.
        Assert.Contains("Negozio 2 modificato", Enumerable.Range(0, _search.FdRowsCount).Select(Function(i) _search.FdRowAt(i)("Descrizione").ToString))
    End Sub

    ''' <summary>
    ''' Listed from the view vwNegozi, which lacks the columns rowguid and __AutoNodo of Negozi (left
    ''' unchecked), a row is edited as the Negozi row read from the database.
    ''' </summary>
    <Fact>
    Public Sub EditorOpenedForARowOfAViewWithFewerColumnsCommitsTheEdit()
        _search.FdTableName_Visualization_ColumnsUnchecked = "rowguid,__AutoNodo"
        _search.FdTableName_Visualization = "vwNegozi"
        _search.FdPerformSearch()
        _search.FdSelectItem(Enumerable.Range(0, 3).First(Function(i) _search.FdRowAt(i)("Descrizione").ToString = "Negozio 2"))
        Dim seen As NegozioEditorForm = Nothing
        Using Answer(Of NegozioEditorForm)(
            Sub(editor)
                seen = editor
                editor.txtDescrizione.Text = "Negozio 2 modificato"
                editor.PerformOk()
            End Sub)
            _search.FdModify()
        End Using
        Assert.NotNull(seen)
        Assert.Equal("Negozio 2", seen.DescrizioneMostrata)
        Assert.Equal("Negozio 2 modificato", Scalar("SELECT Descrizione FROM Negozi WHERE Negozio = @0", BaseKey() + 2))
    End Sub

    ''' <summary>
    ''' A loaded search named again (as 014's clipboard form does at each paste) refreshes and
    ''' searches, its rows' menu as it was (the items the first refresh removed are not removed again).
    ''' </summary>
    <Fact>
    Public Sub SearchNamedAgainAfterItsLoadStillSearches()
        Dim menu = Function() String.Join(",", _search.cmnRecords.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
        Dim items = menu()
        _search.FdTableName_Visualization = "Negozi"
        Assert.Equal(items, menu())
        _search.FdPerformSearch()
        Assert.Equal(3, _search.FdRowsCount)
    End Sub

    <Fact>
    Public Sub ListIsExportedToCsv()
        _search.FdPerformSearch()
        Dim folder = Path.Combine(Path.GetTempPath, "csv-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Dim opener As New SmallDialogsTests.Opener
        Try
            Dim export As New FdExportForm
            export.rdbCsv.Checked = True
            export.rdbTutteLeRighe.Checked = True
            export.rdbCampiTutti.Checked = True
            ' The file written is opened with the desktop's program (a recorder first on PATH).
            opener.Expect("bin/xdg-open")
            Environment.SetEnvironmentVariable("PATH", Path.Combine(opener.Folder, "bin") & ":" & searchPath)
            export.chkLancioApplicazioneAssociata.Checked = True
            export.txtPath.Text = folder
            export.txtFileName.Text = "negozi.csv"
            Assert.Equal("OK", _search.FdExport(export))
            Assert.Equal(1, opener.Runs(1))
            Assert.Equal(Path.Combine(folder, "negozi.csv"), File.ReadAllText(Path.Combine(opener.Folder, "log")).Trim)

            Dim lines = File.ReadAllLines(Path.Combine(folder, "negozi.csv"))
            Assert.Equal(4, lines.Length)
            Dim header = lines(0).Split(","c)
            Dim descrizione = Array.IndexOf(header, "Descrizione")
            Assert.True(descrizione >= 0)
            Assert.Equal({"Negozio 1", "Negozio 2", "Negozio 3"}, lines.Skip(1).Select(Function(l) l.Split(","c)(descrizione)).OrderBy(Function(d) d))
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
            opener.Dispose()
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>A value holding the separator and quotes is written between quotes, its quotes doubled.</summary>
    <Fact>
    Public Sub ValueWithACommaAndQuotesIsExportedWholeToCsv()
        Execute("UPDATE Negozi SET Descrizione = @0 WHERE Negozio = @1", "Negozio 2, il ""Centro""", BaseKey() + 2)
        _search.FdPerformSearch()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "csv-" & Guid.NewGuid.ToString("N"))).FullName
        Try
            Dim export As New FdExportForm
            export.rdbCsv.Checked = True
            export.rdbTutteLeRighe.Checked = True
            export.rdbCampiTutti.Checked = True
            export.chkLancioApplicazioneAssociata.Checked = False
            export.txtPath.Text = folder
            export.txtFileName.Text = "negozi.csv"
            Assert.Equal("OK", _search.FdExport(export))
            Dim line = File.ReadAllLines(Path.Combine(folder, "negozi.csv")).Single(Function(l) l.Contains("Centro"))
            Assert.Contains(",""Negozio 2, il """"Centro"""""",", line)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>A lone minus in a number field's scattered values is skipped, and the search still lists.</summary>
    <Fact>
    Public Sub NumberFieldWithALoneMinusStillSearches()
        Dim configuration As New FdSearchConfiguration
        configuration.FieldConfigs.Add(New FdSearchConfiguration.FieldConfig("Negozio", "Negozio"))
        _search.FdConfiguration = configuration
        _search.pnlFields.Controls.OfType(Of FdDecimalSearchControl).Single.txtScattered.Text = "-"
        _search.FdPerformSearch()
        Assert.Equal(3, _search.FdRowsCount)
    End Sub

    ''' <summary>The maximum rows chosen in the settings menu limit the next search.</summary>
    <Fact>
    Public Sub MaximumRowsLimitTheSearch()
        Using Answer(Of FdMaxRecordsForm)(
            Sub(f)
                f.rdbSetMaxRecords.Checked = True
                f.chkWarnIfMoreThanSetValue.Checked = False
                f.txtMaxShowRecords.Text = "2"
                ' The safety limit of the parameters (not read here: the search has its own configuration).
                f.txtMaxRecordsSystem.FdValue = 100000
                f.btnOK.PerformClick()
            End Sub)
            _search.mniSettingsMaxRecords.PerformClick()
        End Using
        Assert.Equal(2, _search.FdConfiguration.MaxRecords)
        _search.FdPerformSearch()
        Assert.Equal(2, _search.lsvSearchResults.Items.Count)
    End Sub

    ''' <summary>With an automatic refresh the list shows, by itself, a row added meanwhile.</summary>
    <Fact>
    Public Sub AutomaticRefreshListsNewRows()
        _search.FdPerformSearch()
        Using Answer(Of FdRefreshAutomaticForm)(
            Sub(f)
                f.txtSecondi.FdValue = 5
                f.btnOK.PerformClick()
            End Sub)
            _search.mniRefreshAutomatic.PerformClick()
        End Using
        Assert.Equal(5, _search.FdConfiguration.RefreshAutomaticSeconds)
        Execute("INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, @2)", BaseKey() + 4, _gruppo, "Negozio 4")
        Dim until = Now.AddSeconds(12)
        Do While _search.lsvSearchResults.Items.Count < 4 AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.Equal(4, _search.lsvSearchResults.Items.Count)
    End Sub

    ''' <summary>Two words in a field's 'contains' box, typed with two spaces between them, list the rows holding either.</summary>
    <Fact>
    Public Sub ContainsTwoWordsListsTheRowsOfEither()
        Dim config As New FdSearchConfiguration
        config.FieldConfigs.Add(New FdSearchConfiguration.FieldConfig("Descrizione"))
        _search.FdConfiguration = config
        Dim field = _search.pnlFields.Controls.OfType(Of FdStringSearchControl).Single
        field.txtContains.Text = "1  3"
        _search.FdPerformSearch()
        Assert.Equal({"Negozio 1", "Negozio 3"}, Enumerable.Range(0, _search.FdRowsCount).Select(Function(i) _search.FdRowAt(i)("Descrizione").ToString).OrderBy(Function(d) d))
    End Sub

    ''' <summary>A combined filter type (Contains with Equal) reads as its members' descriptions.</summary>
    <Fact>
    Public Sub CombinedFilterTypeReadsAsItsMembersDescriptions()
        Assert.Equal("Contiene, Uguale a", Enums.GetDescrizioneEnumerativoDaValore(GetType(Enums.FilterType), Enums.FilterType.Contains Or Enums.FilterType.Equal))
    End Sub

    ''' <summary>A command whose condition holds an OR lists, under the search's filter, only the filter's rows.</summary>
    <Fact>
    Public Sub CommandWithAnOrListsOnlyTheFiltersRows()
        Using form As New Form, search As New FdSearchControl With {.Dock = DockStyle.Fill}
            form.Controls.Add(search)
            form.Show()
            search.FdDatabase = New FdDatabase(ConnectionString())
            search.FdDataset = New DataSet
            search.FdQueryCommandText(False) = "SELECT * FROM Negozi WHERE 1=1 AND Negozio = " & (BaseKey() + 1) & " OR Negozio = " & (BaseKey() + 9)
            search.FdTableName = "_tmpNegozi"
            search.FdConfiguration = New FdSearchConfiguration
            search.FdSQLFilter = "GruppoDiNegozi = '" & _gruppo & "'"
            search.Visible = True
            Application.DoEvents()
            search.FdPerformSearch()
            Assert.Equal({"Negozio 1"}, Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("Descrizione").ToString))
        End Using
    End Sub

    ''' <summary>The modal search form returns the row the user selects and confirms.</summary>
    <Fact>
    Public Sub SearchFormReturnsTheSelectedRow()
        Using form As New FdSearchForm
            form.FdDatabase = New FdDatabase(ConnectionString())
            form.FdDataset = New OrologioFULL.DB.FdDataset
            form.FdTableName = "Negozi"
            form.FdTableName_Visualization = "Negozi"
            form.FdConfiguration = New FdSearchConfiguration
            form.FdSQLFilter = "GruppoDiNegozi = '" & _gruppo & "'"
            form.FdShowConfirmButton = True
            Using Answer(Of FdSearchForm)(
                Sub(f)
                    f.cntSearch.FdPerformSearch()
                    Dim index = Enumerable.Range(0, 3).First(Function(i) f.cntSearch.FdRowAt(i)("Descrizione").ToString = "Negozio 3")
                    f.cntSearch.FdSelectItem(index)
                    Raise(f.cntSearch.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(f.cntSearch.tbbConfirm))
                End Sub)
                Assert.Equal(DialogResult.OK, form.ShowDialog())
            End Using
            Assert.Equal(1, form.FdSelectedRowsCount)
            Assert.Equal("Negozio 3", form.FdSelectedRowAt(0)("Descrizione"))
        End Using
    End Sub

    ''' <summary>Negozio keys of this run (the tests share the database).</summary>
    Private Function BaseKey() As Integer
        Return Math.Abs(_gruppo.GetHashCode Mod 100000) * 10 + 1000000
    End Function

    Private Shared Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    Private Shared Function ConnectionString() As String
        Return "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=OrologioFULL;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") &
            ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
    End Function

    Private Shared Function Open() As SqlConnection
        Dim connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=OrologioFULL;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
        connection.Open()
        Return connection
    End Function

    Private Shared Sub Execute(ByVal statement As String, ParamArray values() As Object)
        Using connection = Open(), command As New SqlCommand(statement, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@" & i, values(i))
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Scalar(ByVal statement As String, ParamArray values() As Object) As Object
        Using connection = Open(), command As New SqlCommand(statement, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

End Class

''' <summary>
''' A record editor as the programs write theirs: the description of a Negozi row, moved between row
''' and screen with Common.Base.TextBoxMoveValue; the commit is FdEditorBaseForm's.
''' </summary>
Public Class NegozioEditorForm
    Inherits FdEditorBaseForm

    Public WithEvents txtDescrizione As New FdTextBoxExt With {.Location = New Point(10, 10), .Width = 300, .Name = "txtDescrizione", .MaxLength = 60, .FdMaxLengthManualSet = True}
    Public DescrizioneMostrata As String

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(txtDescrizione)
    End Sub

    Protected Overrides Sub FdFromRowToVideo()
        Common.Base.TextBoxMoveValue(Common.Base.DirectionEnum.FromRow, "Descrizione", FdWorkingRow, txtDescrizione)
        DescrizioneMostrata = txtDescrizione.Text
    End Sub

    Protected Overrides Sub FdFromVideoToRow()
        Common.Base.TextBoxMoveValue(Common.Base.DirectionEnum.ToRow, "Descrizione", FdWorkingRow, txtDescrizione)
    End Sub

    Public Sub PerformOk()
        btnOK.PerformClick()
    End Sub

End Class
