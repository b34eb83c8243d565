Imports System.IO
Imports Vellelio.Data
Imports Vellelio.UI
Imports Xunit

''' <summary>
''' Tests of the framework that run here without a database server.
''' </summary>
Public Class FrameworkTests

    ''' <summary>A base form opens under Xvfb and removes its close item through the Win32 stand-in.</summary>
    <Fact>
    Public Sub EnvFormOpensAndItsCloseItemCanBeRestoredAndRemoved()
        Dim form As New FdEnvForm
        form.FdShowApplicationInfo = False
        form.Show()
        Application.DoEvents()
        Assert.True(form.Visible)
        ' FdEnvForm closes through its own button: the system menu has no close item.
        Assert.False(form.FdSystemMenu.ExistClose())

        form.FdCloseEnabled = True
        Assert.True(form.FdSystemMenu.ExistClose())
        form.FdCloseEnabled = False
        Assert.False(form.FdSystemMenu.ExistClose())
        ' Close disposes the shown form.
        form.Close()
    End Sub

    Private Class CheckedForm
        Inherits FdFormBase

        Public Sub Watch(ByVal table As DataTable)
            FdHandlerDataTableColumnChanging.Add(table)
        End Sub

        Public Sub Unwatch(ByVal table As DataTable)
            FdHandlerDataTableColumnChanging.Remove(table)
        End Sub

        Protected Overrides Sub FdDataTable_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
            If e.Column.ColumnName = "Quantita" AndAlso CInt(e.ProposedValue) < 0 Then e.Row.SetColumnError(e.Column, "Negativa")
        End Sub
    End Class

    ''' <summary>The standard menu merged on load shows the on-line guide and its separator only while the
    ''' guide is enabled, and the File separator only above items of the form's own.</summary>
    <Fact>
    Public Sub MergedStandardMenuShowsTheOnLineGuideOnlyWhenEnabled()
        Using form As New FdFormBase
            form.Menu = New MainMenu({New MenuItem("&File") With {.MergeType = MenuMerge.MergeItems}})
            form.FdMergeMenuStandardOnLoad = True
            form.Show()
            Dim file = form.Menu.MenuItems(0)
            Dim help = form.Menu.MenuItems(1)
            Assert.False(file.MenuItems(0).Visible)
            Assert.False(help.MenuItems(0).Visible)
            Assert.False(help.MenuItems(1).Visible)

            form.FdOnLineGuideEnabled = True
            Assert.True(help.MenuItems(0).Visible)
            Assert.True(help.MenuItems(1).Visible)
        End Using
    End Sub

    ''' <summary>A table handed to the form runs the form's column check on each change, until it is taken back.</summary>
    <Fact>
    Public Sub FormColumnCheckRunsOnTheTablesItWatches()
        Dim table As New DataTable("Righe")
        table.Columns.Add("Quantita", GetType(Integer))
        Dim row = table.Rows.Add(1)
        Using form As New CheckedForm
            form.Watch(table)
            row("Quantita") = -5
            Assert.Equal("Negativa", row.GetColumnError("Quantita"))
            Assert.Equal("Valore non valido.", row.RowError)
            row("Quantita") = 3
            Assert.False(row.HasErrors)

            form.Unwatch(table)
            row("Quantita") = -1
            Assert.False(row.HasErrors)
        End Using
    End Sub

    ''' <summary>The filter builds the WHERE clause from the bound controls, with parameters.</summary>
    <Fact>
    Public Sub SqlQueryBuildsTheWhereClauseFromBoundControls()
        Dim negozio As New TextBox With {.Text = "N01"}
        Dim descrizione As New TextBox With {.Text = "Centro"}
        Dim vuoto As New TextBox
        Dim filter As New FdSqlFilter
        filter.FdSqlFilterItems.Add(New FdSqlFilterItemEqual With {.FdColumnName = "Negozio", .FdControl = negozio})
        filter.FdSqlFilterItems.Add(New FdSqlFilterItemContent With {.FdColumnName = "Descrizione", .FdControl = descrizione})
        filter.FdSqlFilterItems.Add(New FdSqlFilterItemEqual With {.FdColumnName = "Gruppo", .FdControl = vuoto})
        Dim query As New FdSqlQuery With {.FdFrom = "Negozi", .FdFilter = filter, .FdOrderBy = "Negozio"}
        query.FdQuery.Database = New FdDatabase("Provider=SQLOLEDB.1;User ID=sa;Initial Catalog=OrologioFULL;Data Source=127.0.0.1")

        query.FdUpdateCommandText()

        Dim text As String = query.FdQuery.CommandText.Replace(vbCrLf, " ")
        Assert.Matches("^SELECT \* +FROM Negozi +WHERE +Negozio = @1 +AND +Descrizione LIKE @2 +ORDER BY Negozio$", text)
    End Sub

    ''' <summary>A report is exported to a file (Crystal Reports stand-in).</summary>
    <Fact>
    Public Sub ReportIsExportedToPdf()
        Dim data As New DataSet("Timbrature")
        Dim table = data.Tables.Add("Presenti")
        table.Columns.Add("Nome")
        table.Rows.Add("Mario Rossi")
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".pdf")

        Vellelio.Report.FdReport.Export(New CrystalDecisions.CrystalReports.Engine.ReportDocument, data, file, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)

        Assert.True(IO.File.Exists(file))
        Assert.StartsWith("%PDF", IO.File.ReadAllText(file).Substring(0, 4))
        Assert.Contains("(Mario Rossi) Tj", IO.File.ReadAllText(file))
        IO.File.Delete(file)
    End Sub

    ''' <summary>The preview opens under Xvfb and its viewer shows the rows of the data set.</summary>
    <Fact>
    Public Sub ReportPreviewShowsTheRows()
        Dim data As New DataSet("Timbrature")
        Dim table = data.Tables.Add("Presenti")
        table.Columns.Add("Nome")
        table.Rows.Add("Mario Rossi")
        table.Rows.Add("Anna Bianchi")
        Dim shown As New List(Of String)
        Dim deadline = Now.AddSeconds(20)
        ' Preview is modal: the rows are read, and the form closed, once it is idle on screen.
        Dim look As EventHandler =
            Sub(sender, e)
                For Each form As Form In Application.OpenForms
                    Dim viewer = form.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().FirstOrDefault()
                    If form.Visible AndAlso (viewer IsNot Nothing OrElse Now > deadline) Then
                        If viewer IsNot Nothing Then
                            For Each row As DataGridViewRow In viewer.Controls.OfType(Of DataGridView)().First().Rows
                                shown.Add(CStr(row.Cells(0).Value))
                            Next
                        End If
                        form.Close()
                        Exit For
                    End If
                Next
            End Sub
        AddHandler Application.Idle, look
        Try
            Vellelio.Report.FdReport.Preview(New CrystalDecisions.CrystalReports.Engine.ReportDocument, data)
        Finally
            RemoveHandler Application.Idle, look
        End Try

        Assert.Equal({"Mario Rossi", "Anna Bianchi"}, shown)
    End Sub

    ''' <summary>The console makes one button a row and starts the row's program.</summary>
    <Fact>
    Public Sub ConsoleButtonsAreMadeFromTheirRows()
        Dim schema As New Vellelio.Console.FdConsoleSchema
        Dim row = schema.Buttons.NewButtonsRow()
        row.Text = "Timbrature"
        row.Top = 10
        row.Left = 20
        row.Bold = True
        schema.Buttons.AddButtonsRow(row)
        Dim clicks As Integer = 0
        Using form As New Form
            Assert.True(Vellelio.Console.FdConsoleButtons.Create(schema.Buttons, form, Sub(s, e) clicks += 1))
            form.Show()
            Dim button = DirectCast(form.Controls(0), Button)
            Assert.Equal("Timbrature", button.Text)
            Assert.Equal(New Point(20, 10), button.Location)
            Assert.Equal(New Size(100, 23), button.Size)
            Assert.True(button.Font.Bold)
            Assert.Same(row, Vellelio.Console.FdConsoleButtons.Buttons.Row(button))
            button.PerformClick()
            Assert.Equal(1, clicks)
            Vellelio.Console.FdConsoleButtons.Clear()
            Assert.Equal(0, form.Controls.Count)
        End Using
    End Sub

    ''' <summary>After the console's form is closed, its buttons are made again on a new form.</summary>
    <Fact>
    Public Sub ConsoleButtonsAreMadeAgainAfterTheirFormIsClosed()
        Dim schema As New Vellelio.Console.FdConsoleSchema
        Dim row = schema.Buttons.NewButtonsRow()
        row.Text = "Timbrature"
        schema.Buttons.AddButtonsRow(row)
        Dim clicks As Integer = 0
        Dim first As New Form
        Vellelio.Console.FdConsoleButtons.Create(schema.Buttons, first, Sub(s, e) clicks += 1)
        first.Show()
        first.Close()
        Using second As New Form
            Assert.True(Vellelio.Console.FdConsoleButtons.Create(schema.Buttons, second, Sub(s, e) clicks += 1))
            Assert.Equal("Timbrature", second.Controls(0).Text)
            Vellelio.Console.FdConsoleButtons.Clear()
        End Using
    End Sub

    ''' <summary>The file DSN dialog opens where the registry names no default DSN folder (none here); Annulla gives False.</summary>
    <Fact>
    Public Sub FileDsnDialogOpensWithoutTheOdbcRegistryKey()
        Dim seen As Boolean = False
        Dim look As EventHandler =
            Sub(sender, e)
                For Each form As Form In Application.OpenForms
                    If form.Visible AndAlso form.GetType.Name = "FdFormDSN" Then
                        seen = True
                        form.DialogResult = DialogResult.Cancel
                        Exit For
                    End If
                Next
            End Sub
        AddHandler Application.Idle, look
        Try
            Assert.False(New Vellelio.DAC.FdDSN().ShowDialog())
        Finally
            RemoveHandler Application.Idle, look
        End Try
        Assert.True(seen)
    End Sub

    ''' <summary>The licence check stays in force: a key that is not valid for the enterprise is refused.</summary>
    <Fact>
    Public Sub LicenceKeyNotMadeForTheEnterpriseIsRefused()
        Assert.False(Vellelio.Env.FdLicenseKey.CheckLicenseKey("12-34-56", 7, "Negozio Centrale"))
        Assert.False(Vellelio.Env.FdLicenseKey.CheckLicenseKey("chiave", 7, "Negozio Centrale"))
    End Sub

    ''' <summary>An ICMP echo to this machine is answered.</summary>
    <Fact>
    Public Sub PingOfTheLoopbackIsAnswered()
        Assert.True(Vellelio.Net.FdIcmpEcho.Request("127.0.0.1"), Vellelio.Net.FdIcmpEcho.ErrorMessage)
    End Sub

    ''' <summary>An echo whose payload holds bytes above 127 carries a right checksum and is answered.</summary>
    <Fact>
    Public Sub PingWithAccentedPayloadIsAnswered()
        Vellelio.Net.FdIcmpEcho.SetPacketData(32, "è"c)
        Try
            Assert.True(Vellelio.Net.FdIcmpEcho.Request("127.0.0.1"), Vellelio.Net.FdIcmpEcho.ErrorMessage)
        Finally
            Vellelio.Net.FdIcmpEcho.SetPacketData()
        End Try
    End Sub

    ''' <summary>A reply's IP header gives its 16-bit identification and an address ending above 127.</summary>
    <Fact>
    Public Sub IpHeaderIsReadInNetworkOrder()
        Dim header As New Vellelio.Net.FdIpPacket(New Byte() {&H45, 0, 0, 60, &H12, &H34, &H40, 0, 64, 1, 0, 0, 192, 168, 0, 200, 10, 0, 0, 1})
        Assert.Equal(&H1234, header.Identification)
        Assert.Equal("192.168.0.200", header.SourceIPAddress.ToString())
    End Sub

    ''' <summary>A folder copied into one of its own subfolders is copied once, without the copy itself.</summary>
    <Fact>
    Public Sub FolderIsCopiedIntoItsOwnSubfolder()
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Dati"))
        File.WriteAllText(Path.Combine(folder, "app.txt"), "1")
        File.WriteAllText(Path.Combine(folder, "Dati", "dati.txt"), "2")
        Dim copy = Directory.CreateDirectory(Path.Combine(folder, "Copia")).FullName
        Try
            Vellelio.FdIO.CopyDirectory(folder, copy, True, Vellelio.FdIO.FileCopyMode.Overwrite)
            Assert.True(File.Exists(Path.Combine(copy, "app.txt")))
            Assert.True(File.Exists(Path.Combine(copy, "Dati", "dati.txt")))
            Assert.False(Directory.Exists(Path.Combine(copy, "Copia")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>The application's data file keeps the rows that hold a value and drops the empty ones.</summary>
    <Fact>
    Public Sub ApplicationDataIsWrittenAndReadBack()
        Dim data As New DataSet("Dati")
        Dim table = data.Tables.Add("Impostazioni")
        table.Columns.Add("Stampante")
        table.Rows.Add("Ufficio")
        table.Rows.Add(DBNull.Value)
        Vellelio.Env.FdApplicationData.Data.Load(data)
        Vellelio.Env.FdApplicationData.Data.Write()
        Try
            Dim copy As DataSet = data.Clone()
            Assert.True(Vellelio.Env.FdApplicationData.Data.Read(copy))
            Assert.Equal(1, copy.Tables(0).Rows.Count)
            Assert.Equal("Ufficio", Vellelio.Env.FdApplicationData.Data.Row("Stampante"))
        Finally
            IO.File.Delete(Vellelio.Env.FdApplicationData.FilePath)
        End Try
    End Sub

    ''' <summary>An empty row ahead of a valued one is dropped and the valued row is still written.</summary>
    <Fact>
    Public Sub ApplicationDataDropsAnEmptyRowAheadOfAValuedOne()
        Dim data As New DataSet("Dati")
        Dim table = data.Tables.Add("Impostazioni")
        table.Columns.Add("Stampante")
        table.Rows.Add(DBNull.Value)
        table.Rows.Add("Ufficio")
        Vellelio.Env.FdApplicationData.Data.Load(data)
        Try
            Vellelio.Env.FdApplicationData.Data.Write()
            Dim copy As DataSet = data.Clone()
            Assert.True(Vellelio.Env.FdApplicationData.Data.Read(copy))
            Assert.Equal({"Ufficio"}, copy.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Finally
            IO.File.Delete(Vellelio.Env.FdApplicationData.FilePath)
        End Try
    End Sub

    ''' <summary>The list view makes one item a row, with the row's values in the columns.</summary>
    <Fact>
    Public Sub ListViewIsFilledFromATable()
        Dim table As New DataTable("Negozi")
        table.Columns.Add("Negozio")
        table.Columns.Add("Descrizione")
        table.Rows.Add("N01", "Centro")
        table.Rows.Add("N02", "Stazione")
        Dim filled As Integer = 0
        Using list As New FdListView
            list.Columns.Add("Negozio")
            list.Columns.Add("Descrizione")
            AddHandler list.FdItemFilled, Sub(s, e) filled += 1
            list.FdFill(table)
            For i As Integer = 1 To 50
                If list.Items.Count = 2 AndAlso filled = 2 Then Exit For
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            Assert.Equal(2, list.Items.Count)
            Assert.Equal("Stazione", list.Items(1).SubItems(1).Text)
            Assert.Equal(2, filled)

            ' The cell under a point (LVM_SUBITEMHITTEST through the Win32 stand-in).
            Using form As New Form
                list.View = View.Details
                list.Dock = DockStyle.Fill
                form.Controls.Add(list)
                form.Show()
                Application.DoEvents()
                Dim cell As Rectangle = list.Items(1).SubItems(1).Bounds
                Dim hit = FdListView.FdHitTest(list, cell.X + 3, cell.Y + cell.Height \ 2)
                Assert.Equal(1, hit.Row)
                Assert.Equal(1, hit.Column)
                Assert.Equal(-1, FdListView.FdHitTest(list, 2, list.ClientSize.Height - 2).Row)
            End Using
        End Using
    End Sub

    ''' <summary>An editable check cell's Indeterminate text differs from its Checked one, which the state is read back from.</summary>
    <Fact>
    Public Sub EditableCheckTextsTellIndeterminateFromChecked()
        Assert.NotEqual(FdListView.FdGetCheckText(CheckState.Checked, FdListView.FdCheckStyle.CheckEditable),
                        FdListView.FdGetCheckText(CheckState.Indeterminate, FdListView.FdCheckStyle.CheckEditable))
    End Sub

    ''' <summary>A combo box is filled from a table with a deleted row, which it leaves out.</summary>
    <Fact>
    Public Sub ComboBoxIsFilledFromATableWithoutItsDeletedRows()
        Dim table As New DataTable("Negozi")
        table.Columns.Add("Negozio")
        table.Columns.Add("Descrizione")
        table.Rows.Add("N01", "Centro")
        table.Rows.Add("N02", "Stazione")
        table.AcceptChanges()
        table.Rows(0).Delete()
        Using combo As New ComboBox
            FdComboBox.CreateDataSource(combo, table, "Negozio", "Descrizione", False)
            Assert.Equal({"N02"}, DirectCast(combo.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Value"))))
        End Using
    End Sub

    ''' <summary>A grid bound to an array gives the array's type name as its mapping name.</summary>
    <Fact>
    Public Sub GridBoundToAnArrayHasAMappingName()
        Using form As New Form, grid As New FdDataGrid
            form.Controls.Add(grid)
            grid.DataSource = New String() {"N01", "N02"}
            form.Show()
            Assert.Equal("String[]", FdDataGrid.FdGetCurrentMappingName(grid))
        End Using
    End Sub

    ''' <summary>A row deleted and not yet saved keeps its item's columns, blank.</summary>
    <Fact>
    Public Sub ListViewKeepsTheColumnsOfADeletedRow()
        Dim table As New DataTable("Negozi")
        table.Columns.Add("Negozio")
        table.Columns.Add("Descrizione")
        table.Rows.Add("N01", "Centro")
        table.AcceptChanges()
        table.Rows(0).Delete()
        Using list As New FdListView
            list.Columns.Add("Negozio")
            list.Columns.Add("Descrizione")
            list.FdFill(table)
            Assert.Equal(2, list.Items(0).SubItems.Count)
            Assert.Equal("", list.FdGetColumnValue(list.Columns(1), 0))
        End Using
    End Sub

    ''' <summary>A list filled again in background while its first fill runs ends with the second table's rows.</summary>
    <Fact>
    Public Sub ListViewFilledAgainInBackgroundShowsTheNewRowsOnly()
        Dim first As New DataTable("Negozi")
        first.Columns.Add("Negozio")
        For i As Integer = 1 To 300
            first.Rows.Add("A" & i)
        Next
        Dim second As DataTable = first.Clone()
        second.Rows.Add("B1")
        second.Rows.Add("B2")
        Using form As New Form, list As New FdListView
            list.Columns.Add("Negozio")
            form.Controls.Add(list)
            form.Show()
            list.FdFillBackground(first)
            Application.DoEvents()
            list.FdFillBackground(second)
            For i As Integer = 1 To 250
                If Not list.FdIsFillBackground Then Exit For
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            ' A first fill still running would go on adding its rows.
            For i As Integer = 1 To 10
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            Assert.False(list.FdIsFillBackground)
            Assert.Equal({"B1", "B2"}, list.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
        End Using
    End Sub

    ''' <summary>A task that throws still closes the wait dialog, gives its owner back and raises FdStop;
    ''' the waiting FdStart then throws the task's exception.</summary>
    <Fact>
    Public Sub WaitDialogTaskThatThrowsEndsAndItsExceptionReachesTheCaller()
        Using owner As New Form, dialog As New FdWaitDialog
            owner.Show()
            Dim stopped As Boolean = False
            AddHandler dialog.FdStop, Sub(sender, e) stopped = owner.Enabled
            Dim ex = Assert.Throws(Of IOException)(Sub() dialog.FdStart(owner, Sub() Throw New IOException("Archivio non trovato"), True))
            Assert.Equal("Archivio non trovato", ex.Message)
            Assert.True(stopped)
            Assert.False(dialog.FdIsVisible)
        End Using
    End Sub

    ''' <summary>Not waited for, a task that throws still raises FdStop, and its exception goes to the form's
    ''' thread as Application.ThreadException.</summary>
    <Fact>
    Public Sub WaitDialogNotWaitedForHandsTheTaskExceptionToTheFormThread()
        Using owner As New Form, dialog As New FdWaitDialog
            owner.Show()
            Dim stopped As Boolean = False
            Dim caught As Exception = Nothing
            Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) caught = e.Exception
            AddHandler Application.ThreadException, handler
            AddHandler dialog.FdStop, Sub(sender, e) stopped = True
            dialog.FdStart(owner, Sub() Throw New IOException("Archivio non trovato"), False)
            For i = 1 To 100
                If caught IsNot Nothing Then Exit For
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            RemoveHandler Application.ThreadException, handler
            Assert.True(stopped)
            Assert.Equal("Archivio non trovato", Assert.IsType(Of IOException)(caught).Message)
        End Using
    End Sub

    ''' <summary>A single-instance console button starts its program, and while
    ''' it runs finds it by its executable's file name in the console session (SESSIONNAME unset or "Console";
    ''' another name is a terminal session) and starts no second one. Mono gives the process no main window,
    ''' so it is not brought to the foreground: the button says the program is already active.</summary>
    <Fact>
    Public Sub SingleInstanceButtonFindsItsRunningProgramAndStartsNoOther()
        Dim folder = Path.Combine(Path.GetTempPath(), "single-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' A short name of this run only (Linux keeps 15 characters of a process name).
        Dim name = "single_" & Process.GetCurrentProcess.Id
        File.Copy("/bin/sleep", Path.Combine(folder, name))
        Dim schema As New Vellelio.Console.FdConsoleSchema
        Dim row = schema.Buttons.NewButtonsRow()
        row.Text = "Programma"
        row.Application = Path.Combine(folder, name)
        row.Parameters = "30"
        row.MultiInstance = False
        schema.Buttons.AddButtonsRow(row)
        Dim session = Environment.GetEnvironmentVariable("SESSIONNAME")
        Dim message As String = Nothing
        Try
            Environment.SetEnvironmentVariable("SESSIONNAME", "RDP-Tcp#0")
            Assert.Equal(Vellelio.Diagnostics.FdSession.SessionTypes.Terminal, Vellelio.Diagnostics.FdSession.Type)
            Environment.SetEnvironmentVariable("SESSIONNAME", "Console")
            Assert.Equal(Vellelio.Diagnostics.FdSession.SessionTypes.Console, Vellelio.Diagnostics.FdSession.Type)
            Environment.SetEnvironmentVariable("SESSIONNAME", Nothing)
            Assert.Equal(Vellelio.Diagnostics.FdSession.SessionTypes.Console, Vellelio.Diagnostics.FdSession.Type)

            Using form As New Form
                Vellelio.Console.FdConsoleButtons.Create(schema.Buttons, form, Sub(s, e) Vellelio.Console.FdConsoleButtons.OpenApplication(DirectCast(s, Button)))
                form.Show()
                Dim button = DirectCast(form.Controls(0), Button)
                button.PerformClick()
                ' Until the started program has its own name (just after the fork it has its parent's).
                Dim started As Process = Nothing
                For i = 1 To 50
                    started = Vellelio.Diagnostics.FdProcess.GetProcessByExecutableName(name & ".exe")
                    If started IsNot Nothing Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.NotNull(started)

                Dim timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick,
                    Sub()
                        For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray
                            If box.GetType.Name = "MessageBoxForm" AndAlso box.Visible Then
                                timer.Stop()
                                message = CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
                                box.Controls.OfType(Of Button).First.PerformClick()
                            End If
                        Next
                    End Sub
                timer.Start()
                button.PerformClick()
                timer.Dispose()
                Vellelio.Console.FdConsoleButtons.Clear()

                Assert.Equal({started.Id}, Process.GetProcessesByName(name).Select(Function(p) p.Id))
                ' The only match is index 0: the next index finds nothing.
                Assert.Null(Vellelio.Diagnostics.FdProcess.GetProcessByExecutableName(name & ".exe", 1))
            End Using
            Assert.Equal("L'applicazione è già attiva.", message)
        Finally
            Environment.SetEnvironmentVariable("SESSIONNAME", session)
            For Each p In Process.GetProcessesByName(name)
                p.Kill()
                p.WaitForExit()
            Next
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
