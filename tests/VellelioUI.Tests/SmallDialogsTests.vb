Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>
''' The small dialogs of 006 opened as their callers open them and answered as a user would,
''' in the Italian culture the programs run in.
''' </summary>
Public Class SmallDialogsTests
    Implements IDisposable

    Private ReadOnly _messages As New MessageBoxes
    Private ReadOnly _culture As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Thread.CurrentThread.CurrentCulture = _culture
    End Sub

    ''' <summary>OK closes the question with OK and the check box is read back.</summary>
    <Fact>
    Public Sub QuestionFormAnswersOkWithItsCheckBox()
        Using question As New FdQuestionForm With {.FdMessage = "Sovrascrivere il file?"}
            Using Answer(Of FdQuestionForm)(
                Sub(f)
                    f.chkDontAskAgain.Checked = True
                    f.btnOK.PerformClick()
                End Sub)
                Assert.Equal(DialogResult.OK, question.ShowDialog())
            End Using
            Assert.True(question.FdChecked)
        End Using
    End Sub

    ''' <summary>
    ''' A double click with no row selected warns and keeps the dialog open; a double click on a row
    ''' copies its format string (the pattern column of the date list) and closes with OK.
    ''' </summary>
    <Fact>
    Public Sub FormatStringsFormCopiesThePickedFormat()
        Dim standard As String = Nothing
        Using form As New FdFormatStringsForm
            Using Answer(Of FdFormatStringsForm)(
                Sub(f)
                    Raise(f.lsvNumericStandard, "OnDoubleClick", EventArgs.Empty)
                    Dim item = f.lsvNumericStandard.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "N4")
                    standard = item.SubItems(2).Text
                    f.tbcStringFormats.SelectedTab = f.tbpDateTime
                    f.lsvDateTime.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "dd/MM/yyyy").Selected = True
                    Raise(f.lsvDateTime, "OnDoubleClick", EventArgs.Empty)
                End Sub)
                Assert.Equal(DialogResult.OK, form.ShowDialog())
            End Using
        End Using
        Assert.StartsWith("Non è stata selezionata la riga", _messages.Texts.Single)
        Assert.Equal("123.456.789,0000", standard)
        Assert.Equal("dd/MM/yyyy", Clipboard.GetText)
    End Sub

    ''' <summary>
    ''' The help panel of the status bar lists the program's guides of the working folder and
    ''' the form's own help file; the one double-clicked is handed on to be opened.
    ''' </summary>
    <Fact>
    Public Sub HelpPanelOpensThePickedGuide()
        Dim name = Vellelio.Configuration.Env.ApplicazioneNome
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Dim form As New FdExtensionBaseForm
        Using opener As New Opener
            Try
                ' The guides are looked for in the working folder, the opener's.
                File.WriteAllText(Path.Combine(opener.Folder, "Programma_Guida1.pdf"), "")
                File.WriteAllText(Path.Combine(opener.Folder, "Programma_Guida2.pdf"), "%PDF-1.4")
                ' The desktop's opener, a recorder first on PATH.
                opener.Expect("bin/xdg-open")
                Environment.SetEnvironmentVariable("PATH", Path.Combine(opener.Folder, "bin") & ":" & searchPath)
                File.WriteAllText(Path.Combine(opener.Folder, "Vendite.pdf"), "")
                ' As Env.Initialize names the program: its guides are <program>_Guida*.*
                Vellelio.Configuration.Env.ApplicazioneNome = "Programma.exe"
                form.FdHelpFileName = Path.Combine(opener.Folder, "Vendite.pdf")
                form.Show()
                Dim listed As String() = Nothing
                Using Answer(Of FdHelpSelectForm)(
                    Sub(f)
                        listed = f.lsvHelpFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray
                        f.lsvHelpFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Programma_Guida2.pdf").Selected = True
                        Raise(f.lsvHelpFiles, "OnDoubleClick", EventArgs.Empty)
                        f.Close()
                    End Sub)
                    Raise(form.stbMain, "OnPanelClick", New StatusBarPanelClickEventArgs(form.stpMainHelp, MouseButtons.Left, 1, 0, 0))
                End Using
                Assert.Equal({"Programma_Guida1.pdf", "Programma_Guida2.pdf", "Vendite.pdf"}, listed)
                Assert.Equal(1, opener.Runs(1))
                Assert.Equal(Path.Combine(opener.Folder, "Programma_Guida2.pdf"), File.ReadAllText(Path.Combine(opener.Folder, "log")).Trim)
            Finally
                Environment.SetEnvironmentVariable("PATH", searchPath)
                form.Close()
                Vellelio.Configuration.Env.ApplicazioneNome = name
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The language panel opens the language dialog; a choice applies at once (Cancel goes
    ''' back to the language of the start), OK with "persistent" also stores it for the user.
    ''' </summary>
    <Fact>
    Public Sub LanguagePanelChangesTheLanguage()
        Dim user = UseNewUser()
        Scalar("SelveLia", "DELETE FROM LingueFrasiTradotte WHERE Lingua = @0", "DE")
        Scalar("SelveLia", "DELETE FROM Lingue WHERE Lingua = @0", "DE")
        Scalar("SelveLia", "INSERT INTO Lingue (Lingua, Descrizione) VALUES (@0, @1)", "DE", "Deutsch")
        Scalar("SelveLia", "INSERT INTO LingueFrasiTradotte (Lingua, Progressivo, Frase, Traduzione, Automatico) VALUES (@0, 1, @1, @2, 0)", "DE", "Lingua in uso", "Sprache")
        Dim form As New FdExtensionBaseForm With {.FdLanguageAllowChange = True}
        Dim label As String = Nothing
        Dim changes = 0
        Dim changed As FdLanguageForm.LanguageChangedEventHandler = Sub() changes += 1
        AddHandler FdLanguageForm.LanguageChanged, changed
        Try
            form.Show()
            Dim startLanguage = Vellelio.Configuration.Env.LanguageUsed
            Using Answer(Of FdLanguageForm)(
                Sub(f)
                    f.cmbLanguage.SelectedValue = "DE"
                    f.btnCancel.PerformClick()
                End Sub)
                Raise(form.stbMain, "OnPanelClick", New StatusBarPanelClickEventArgs(form.stpMainLanguage, MouseButtons.Left, 1, 0, 0))
            End Using
            Assert.Equal(startLanguage, Vellelio.Configuration.Env.LanguageUsed)
            Assert.Equal(0, changes)
            Using Answer(Of FdLanguageForm)(
                Sub(f)
                    f.cmbLanguage.SelectedValue = "DE"
                    label = f.lblUsedLanguage.Text
                    f.chkModificaPersistente.Checked = True
                    f.btnOK.PerformClick()
                End Sub)
                Raise(form.stbMain, "OnPanelClick", New StatusBarPanelClickEventArgs(form.stpMainLanguage, MouseButtons.Left, 1, 0, 0))
            End Using
            Assert.Equal("Sprache", label)
            Assert.Equal("DE", Vellelio.Configuration.Env.LanguageUsed)
            Assert.Equal("DE", form.stpMainLanguage.Text)
            Assert.Equal(1, changes)
            Assert.Equal("DE", Scalar("SelveLia", "SELECT Lingua FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", user))
        Finally
            RemoveHandler FdLanguageForm.LanguageChanged, changed
            form.Close()
            Vellelio.Configuration.Env.LanguageUsed = "IT"
            Vellelio.Language.Change("IT", False)
            Scalar("SelveLia", "DELETE FROM LingueFrasiTradotte WHERE Lingua = @0", "DE")
            Scalar("SelveLia", "DELETE FROM Lingue WHERE Lingua = @0", "DE")
            ForgetUser(user)
        End Try
    End Sub

    ''' <summary>
    ''' A double click on a date box opens the calendar on the box's date, its month grids showing
    ''' their days (dark ink in the lower half of the first month); the day picked comes back into the
    ''' box, which is marked modified.
    ''' </summary>
    <Fact>
    Public Sub CalendarPicksTheDateOfADateBox()
        Dim form As New Form
        Dim box As New FdDateBoxExt
        form.Controls.Add(box)
        form.Show()
        Try
            box.Text = "5/3/2024"
            Dim shown As Date
            Dim ink As Integer
            Using Answer(Of FdCalendarEditorForm)(
                Sub(f)
                    shown = f.cntCalendar.SelectionStart
                    Dim month = f.cntCalendar.SingleMonthSize
                    Using image As New Bitmap(f.cntCalendar.Width, f.cntCalendar.Height)
                        f.cntCalendar.DrawToBitmap(image, New Rectangle(Point.Empty, image.Size))
                        For x = 0 To month.Width - 1
                            For y = month.Height \ 2 To month.Height - 1
                                If image.GetPixel(x, y).GetBrightness < 0.3 Then ink += 1
                            Next
                        Next
                    End Using
                    Raise(f.cntCalendar, "OnDateSelected", New DateRangeEventArgs(New Date(2024, 3, 20), New Date(2024, 3, 20)))
                End Sub)
                Raise(box, "OnDoubleClick", EventArgs.Empty)
            End Using
            Assert.Equal(New Date(2024, 3, 5), shown)
            Assert.NotEqual(0, ink)
            Assert.Equal(New Date(2024, 3, 20), box.FdValue)
            Assert.True(box.FdModified)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>OK on an empty date warns and stays open, unless a null date is allowed.</summary>
    <Fact>
    Public Sub DateModifyFormRefusesAnEmptyDate()
        Using form As New FdDateModifyForm
            Using Answer(Of FdDateModifyForm)(
                Sub(f)
                    f.btnOk.PerformClick()
                    f.dtpData.FdValue = New Date(2024, 3, 5)
                    f.btnOk.PerformClick()
                End Sub)
                Assert.Equal(DialogResult.OK, form.ShowDialog())
            End Using
            Assert.Equal("Valori nulli non ammessi", _messages.Texts.Single)
            Assert.Equal(New Date(2024, 3, 5), form.dtpData.FdValue)
        End Using
        Using form As New FdDateModifyForm With {.FdAllowNullValue = True}
            Using Answer(Of FdDateModifyForm)(Sub(f) f.btnOk.PerformClick())
                Assert.Equal(DialogResult.OK, form.ShowDialog())
            End Using
        End Using
        Assert.Single(_messages.Texts)
    End Sub

    ''' <summary>
    ''' The data set viewer shows the table asked for, exports the data set to an Excel
    ''' workbook and the shown table to an Excel sheet, and Avanti returns True.
    ''' </summary>
    <Fact>
    Public Sub DatasetViewerExportsToExcel()
        Dim ds As New DataSet
        ds.Tables.Add("Negozi").Columns.Add("Codice", GetType(Integer))
        ds.Tables.Add("Articoli").Columns.Add("Descrizione")
        ds.Tables("Articoli").Rows.Add("Vite M4")
        ds.Tables("Articoli").Rows.Add("Dado M4")
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "dataset" & Guid.NewGuid.ToString("N"))).FullName
        Dim shown As DataTable = Nothing
        Try
            Using Answer(Of FdVisualizzaDataset)(
                Sub(f)
                    shown = CType(f.dgrMain.DataSource, DataTable)
                    Using AnswerSaveDialog(Path.Combine(folder, "Dataset.xls"))
                        f.btnEsportaDataset.PerformClick()
                    End Using
                    Using AnswerSaveDialog(Path.Combine(folder, "Tabella.xls"))
                        f.btnEsportaTabella.PerformClick()
                    End Using
                    f.btnAvanti.PerformClick()
                End Sub)
                Assert.True(FdVisualizzaDataset.Visualizza(ds, "Articoli"))
            End Using
            Assert.Same(ds.Tables("Articoli"), shown)
            Dim workbook = File.ReadAllText(Path.Combine(folder, "Dataset.xls"))
            Assert.Contains("ss:Name=""Negozi""", workbook)
            Assert.Contains("Dado M4", workbook)
            Assert.Contains("<td>Vite M4</td>", File.ReadAllText(Path.Combine(folder, "Tabella.xls")))
            Assert.Equal("Operazione completata", _messages.Texts.Single)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' A table number typed out of range empties the viewer (the box reads -1); exporting the table then
    ''' says that the table does not exist and writes no file, instead of failing.
    ''' </summary>
    <Fact>
    Public Sub DatasetViewerExportsNoTableForANumberOutOfRange()
        Dim ds As New DataSet
        ds.Tables.Add("Articoli").Columns.Add("Descrizione")
        Dim target = Path.Combine(Path.GetTempPath, "tabella" & Guid.NewGuid.ToString("N") & ".xls")
        Dim failure As Exception = Nothing
        Dim typed As String = Nothing
        Using Answer(Of FdVisualizzaDataset)(
            Sub(f)
                f.txtTabella.Text = "5"
                Raise(f.txtTabella, "OnValidating", New System.ComponentModel.CancelEventArgs)
                typed = f.txtTabella.Text
                Using AnswerSaveDialog(target)
                    Try
                        f.btnEsportaTabella.PerformClick()
                    Catch ex As Exception
                        failure = ex
                    End Try
                End Using
                f.btnChiudi.PerformClick()
            End Sub)
            FdVisualizzaDataset.Visualizza(ds, "Articoli")
        End Using
        Assert.Equal("-1", typed)
        Assert.Null(failure)
        Assert.False(File.Exists(target))
        Assert.Equal({"La tabella indicata non esiste nel dataset", "La tabella indicata non esiste nel dataset"}, _messages.Texts)
    End Sub

    ''' <summary>The viewer closed by its window, after a showing ended with Avanti, returns False.</summary>
    <Fact>
    Public Sub DatasetViewerClosedByItsWindowAfterAvantiReturnsFalse()
        Dim table As New DataTable("Articoli")
        Using Answer(Of FdVisualizzaDataset)(Sub(f) f.btnAvanti.PerformClick())
            Assert.True(FdVisualizzaDataset.Visualizza(table))
        End Using
        Using Answer(Of FdVisualizzaDataset)(Sub(f) f.Close())
            Assert.False(FdVisualizzaDataset.Visualizza(table))
        End Using
    End Sub

    ''' <summary>
    ''' "Adatta larghezza colonne" gives each column of the shown table the width of its widest
    ''' cell and a space, and shows the grid again.
    ''' </summary>
    <Fact>
    Public Sub DatasetViewerFitsTheColumns()
        Dim ds As New DataSet
        Dim table = ds.Tables.Add("Articoli")
        table.Columns.Add("Codice")
        table.Columns.Add("Descrizione")
        table.Columns.Add("Prezzo", GetType(Decimal))
        table.Rows.Add("V4", "Vite a testa esagonale M4", 0.12D)
        table.Rows.Add("D4", "Dado M4", 1250.5D)
        Dim widths As Integer() = Nothing
        Dim expected As Integer() = Nothing
        Dim visible = False
        Using Answer(Of FdVisualizzaDataset)(
            Sub(f)
                f.btnAdattaLarghezzaColonne.PerformClick()
                widths = f.dgrMain.TableStyles("Articoli").GridColumnStyles.Cast(Of DataGridColumnStyle).Select(Function(c) c.Width).ToArray
                visible = f.dgrMain.Visible
                Using g = f.dgrMain.CreateGraphics
                    Dim space = CInt(Math.Ceiling(g.MeasureString(" ", f.dgrMain.Font).Width))
                    expected = {"V4", "Vite a testa esagonale M4", "1250,5"}.Select(Function(t) CInt(Math.Ceiling(g.MeasureString(t, f.dgrMain.Font).Width)) + space).ToArray
                End Using
                f.btnChiudi.PerformClick()
            End Sub)
            Assert.True(FdVisualizzaDataset.Visualizza(ds, "Articoli"))
        End Using
        Assert.Equal(expected, widths)
        Assert.True(visible)
    End Sub

    ''' <summary>
    ''' After a table number typed out of range has emptied the viewer, "Adatta larghezza colonne" has
    ''' no table to fit: it leaves the grid shown, instead of failing with the grid hidden.
    ''' </summary>
    <Fact>
    Public Sub DatasetViewerFitsNoColumnsForANumberOutOfRange()
        Dim ds As New DataSet
        ds.Tables.Add("Articoli").Columns.Add("Descrizione")
        Dim failure As Exception = Nothing
        Dim visible = False
        Using Answer(Of FdVisualizzaDataset)(
            Sub(f)
                f.txtTabella.Text = "5"
                Raise(f.txtTabella, "OnValidating", New System.ComponentModel.CancelEventArgs)
                Try
                    f.btnAdattaLarghezzaColonne.PerformClick()
                Catch ex As Exception
                    failure = ex
                End Try
                visible = f.dgrMain.Visible
                f.btnChiudi.PerformClick()
            End Sub)
            FdVisualizzaDataset.Visualizza(ds, "Articoli")
        End Using
        Assert.Null(failure)
        Assert.True(visible)
        Assert.Equal("La tabella indicata non esiste nel dataset", _messages.Texts.Single)
    End Sub

    ''' <summary>
    ''' The middle button of a decimal box opens the calculator on the box's value; the result
    ''' comes back cut to the box's decimals.
    ''' </summary>
    <Fact>
    Public Sub CalculatorComputesTheValueOfADecimalBox()
        Dim form As New Form
        Dim box As New FdDecimalBoxExt With {.FdScale = 2, .FdPrecision = 18}
        form.Controls.Add(box)
        form.Show()
        Try
            box.FdValue = 10D
            Using Answer(Of FdCalculatorForm)(
                Sub(f)
                    For Each key In {"cmdDivide", "cmd3", "cmdEqual"}
                        CType(f.Controls.Find(key, True)(0), Button).PerformClick()
                    Next
                    f.btnOk.PerformClick()
                End Sub)
                Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Middle, 1, 2, 2, 0))
            End Using
            Assert.Equal(3.33D, box.FdValue)
            Assert.True(box.FdModified)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>A power pressed after a pending addition raises the box's value, not zero.</summary>
    <Fact>
    Public Sub CalculatorRaisesToAPowerAfterAnAddition()
        Dim form As New Form
        Dim box As New FdDecimalBoxExt With {.FdScale = 2, .FdPrecision = 18}
        form.Controls.Add(box)
        form.Show()
        Try
            box.FdValue = 2D
            Using Answer(Of FdCalculatorForm)(
                Sub(f)
                    For Each key In {"cmdAdd", "cmdPowerOf", "cmd3", "cmdEqual"}
                        CType(f.Controls.Find(key, True)(0), Button).PerformClick()
                    Next
                    f.btnOk.PerformClick()
                End Sub)
                Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Middle, 1, 2, 2, 0))
            End Using
            Assert.Equal(8D, box.FdValue)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A new mail is handed to the desktop's opener as its mailto: address, a web page as its http://
    ''' address; a page that can't be opened gives a warning and False.
    ''' </summary>
    <Fact>
    Public Sub MailAndPagesAreHandedOnAsAddresses()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Using opener As New Opener
            Try
                ' The desktop's opener, a recorder alone on PATH.
                opener.Expect("bin/xdg-open")
                Environment.SetEnvironmentVariable("PATH", Path.Combine(opener.Folder, "bin"))
                FdMailExt.NewMail("mario@example.com", "<SOGGETTO>Ordine 12<CORPO>Da spedire")
                Assert.Equal(1, opener.Runs(1))
                Assert.True(FdWWWExt.OpenPage("www.example.com"))
                Assert.Equal(2, opener.Runs(2))
                Assert.Equal({"mailto:mario@example.com?subject=Ordine 12&body=Da spedire&", "http://www.example.com"}, File.ReadAllLines(Path.Combine(opener.Folder, "log")))
                ' Without an opener the page can't be opened.
                File.Delete(Path.Combine(opener.Folder, "bin", "xdg-open"))
                Assert.False(FdWWWExt.OpenPage("www.example.org"))
                Assert.StartsWith("Non è possibile avviare", _messages.Texts.Single)
            Finally
                Environment.SetEnvironmentVariable("PATH", searchPath)
            End Try
        End Using
    End Sub

    ''' <summary>An ampersand and a line break of the subject and body reach the mail client inside their values.</summary>
    <Fact>
    Public Sub MailValuesKeepTheirAmpersandsAndLines()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Using opener As New Opener
            Try
                opener.Expect("bin/xdg-open")
                Environment.SetEnvironmentVariable("PATH", Path.Combine(opener.Folder, "bin"))
                FdMailExt.NewMail("mario@example.com", "<SOGGETTO>Ordini 12 & 13<CORPO>Da spedire" & vbCrLf & "oggi")
                Assert.Equal(1, opener.Runs(1))
                Assert.Equal({"mailto:mario@example.com?subject=Ordini 12 %26 13&body=Da spedire%0D%0Aoggi&"}, File.ReadAllLines(Path.Combine(opener.Folder, "log")))
            Finally
                Environment.SetEnvironmentVariable("PATH", searchPath)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Answers the next save dialog that opens (Mono's file dialog) with a file name and Save, as
    ''' a user types it; dispose to stop.
    ''' </summary>
    Private Shared Function AnswerSaveDialog(ByVal fileName As String) As IDisposable
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                If form Is Nothing Then Return
                timer.Stop()
                Dim dialog = form.GetType.GetField("owner", flags).GetValue(form)
                CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
                CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Mono's Process.Start runs what it is given as a program (found as a path, in the working folder
    ''' or on PATH): the program hands documents and addresses to xdg-open (FdShellOpen). Recorders named as the
    ''' program expected to be run, in a working folder of their own, write down what they were handed;
    ''' dispose to put the working folder back.
    ''' </summary>
    Friend Class Opener
        Implements IDisposable

        Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "opener" & Guid.NewGuid.ToString("N"))).FullName
        Private ReadOnly _current As String = Directory.GetCurrentDirectory

        Public Sub New()
            Directory.SetCurrentDirectory(Folder)
        End Sub

        ''' <summary>A recorder run by the name (a path, or a name looked up in the working folder).</summary>
        Public Sub Expect(ByVal name As String)
            Dim recorder = Path.Combine(Folder, name)
            Directory.CreateDirectory(Path.GetDirectoryName(recorder))
            File.WriteAllText(recorder, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & Path.Combine(Folder, "log") & """" & vbLf)
            Process.Start("chmod", "+x """ & recorder & """").WaitForExit()
        End Sub

        ''' <summary>How many recorders have run, once there are count of them (5 s at most).</summary>
        Public Function Runs(ByVal count As Integer) As Integer
            Dim log = Path.Combine(Folder, "log")
            Dim until = Now.AddSeconds(5)
            Do
                Dim lines = If(File.Exists(log), File.ReadAllLines(log).Length, 0)
                If lines >= count OrElse Now > until Then Return lines
                Threading.Thread.Sleep(50)
            Loop
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Directory.SetCurrentDirectory(_current)
            Directory.Delete(Folder, True)
        End Sub

    End Class

End Class
