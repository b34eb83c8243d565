Imports System.ComponentModel
Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' SearchProduttoreArticoloControl on a form, on the commerce database of the stand-in, as a
''' document form hosts it (AdDatabase, AdDataset, barcode and size ruler shown): validation of
''' producer, article, barcode and size, and the article search it opens (the search with prices).
''' </summary>
Public Class EntryControlTests
    Implements IDisposable

    ''' <summary>
    ''' The producer code from NewCode("P") keys every row this class inserts and Dispose deletes,
    ''' and both barcodes are built from it by appending "01" and "06".
    ''' </summary>
    Private ReadOnly _produttore As String = NewCode("P")
    ''' <summary>
    ''' MAGLIA1 names this size ruler, and its two sizes are inserted under it in the constructor.
    ''' </summary>
    Private ReadOnly _righello As String = NewCode("R")
    Private ReadOnly _form As New Form With {.Width = 800, .Height = 200}
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own form, control, event
    ''' list and rows.
    ''' </summary>
    Private ReadOnly _control As New SearchProduttoreArticoloControl With {.Left = 8, .Top = 8, .Width = 700}
    ''' <summary>
    ''' Filled by the three handlers as "articolo X", "confermato X" and "taglia N", in the order
    ''' the control raises them, so tests can assert on the sequence.
    ''' </summary>
    Private ReadOnly _events As New List(Of String)
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        UseCommerceEnvironment()
        Commerce("INSERT INTO Produttori (Produttore, Descrizione, Status) VALUES (@0, 'Produttore di prova', 'Attivo')", _produttore)
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status, RighelloTGC) VALUES (@0, 'MAGLIA1', 'Maglia a righe', 'Attivo', @1)", _produttore, _righello)
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status) VALUES (@0, 'MAGLIA2', 'Maglia tinta unita', 'Attivo')", _produttore)
        ' Two info records for MAGLIA2; the partial-code test lists them through the info search
        ' and sorts them to "Blu", "Cotone".
        Commerce("INSERT INTO ArticoliDettaglio (Produttore, Articolo, Progressivo, DettaglioTipoRecord, DatoStringa, Sequenza, Attivo) VALUES (@0, 'MAGLIA2', 1, 'Note', 'Cotone', 1, 1), (@0, 'MAGLIA2', 2, 'Note', 'Blu', 2, 1)", _produttore)
        ' Progressivo 1 is S with Sequenza 2, and Progressivo 2 is M with Sequenza 1. The combo
        ' lists M before S, so index 1 is S, which is Progressivo 1.
        Commerce("INSERT INTO RighelliTGCDettaglio (RighelloTGC, Progressivo, Sequenza, Descrizione) VALUES (@0, 1, 2, 'S'), (@0, 2, 1, 'M')", _righello)
        ' A plain barcode for MAGLIA1 at size Progressivo 2, which is M.
        Commerce("INSERT INTO ArticoliBarCode (BarCode, Produttore, Articolo, ProgressivoRighelloTGC) VALUES (@0, @1, 'MAGLIA1', 2)", _produttore & "01", _produttore)
        ' A pack barcode: SCATOLA6 holds 6 of MAGLIA2, and the barcode test expects the parent
        ' MAGLIA2 to be shown, not SCATOLA6.
        Commerce("INSERT INTO ArticoliBarCodeConfezioni (BarCode, Produttore, Articolo, ProduttorePadre, ArticoloPadre, Pezzi, DescrizioneConfezione) VALUES (@0, @1, 'SCATOLA6', @1, 'MAGLIA2', 6, 'Scatola da 6')", _produttore & "06", _produttore)
        ' Deleted before the insert so a row left by an earlier run does not duplicate it; Dispose
        ' deletes it again.
        Commerce("DELETE FROM Parametri WHERE Categoria = 'Articoli' AND Parametro = 'Attiva gestione codice a barre su confezioni'")
        Commerce("INSERT INTO Parametri (Categoria, Parametro, Deposito, Postazione, ValoreBooleano) VALUES ('Articoli', 'Attiva gestione codice a barre su confezioni', -1, @0, 1)", "Sistema")

        _control.AdDatabase = CommerceDatabase()
        _control.AdDataset = New DataSet
        ' Both switches are on so the barcode box and the size combo, which the barcode and size
        ' tests drive, are in use.
        _control.AdUseBarCode = True
        _control.AdUseRighelloTGC = True
        ' Only the article code is recorded here, so the refusal test can add its own cancelling
        ' handler alongside this one.
        AddHandler _control.AdValidatingArticle, Sub(s, row, e) _events.Add("articolo " & row("Articolo").ToString)
        AddHandler _control.AdValidatingArticleCommitting, Sub(s, row) _events.Add("confermato " & row("Articolo").ToString)
        AddHandler _control.AdValidatingRighelloTGC, Sub(s, progressivo) _events.Add("taglia " & progressivo)
        _form.Controls.Add(_control)
        _form.Show()
        _control.Visible = True
        ' Pumps pending window messages so the shown form and its control are created and laid out
        ' before a test raises events on them.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        _form.Close()
        _form.Dispose()
        ' Rows go in the reverse order of the inserts, with children before the producer and
        ' article rows they name.
        Commerce("DELETE FROM Parametri WHERE Categoria = 'Articoli' AND Parametro = 'Attiva gestione codice a barre su confezioni'")
        Commerce("DELETE FROM ArticoliBarCodeConfezioni WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM ArticoliBarCode WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM RighelliTGCDettaglio WHERE RighelloTGC = @0", _righello)
        Commerce("DELETE FROM ArticoliDettaglio WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM Articoli WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM Produttori WHERE Produttore = @0", _produttore)
    End Sub

    ''' <summary>The user leaves a field: its Validating (CancelEventArgs.Cancel keeps the focus there).</summary>
    Private Function Leave(ByVal field As Control) As Boolean
        ' Stands in for the user tabbing away: the result is True when no Validating handler set
        ' Cancel, meaning focus could leave the field.
        Dim e As New CancelEventArgs
        Raise(field, "OnValidating", e)
        Return Not e.Cancel
    End Function

    <Fact>
    Public Sub KnownProducerAndArticleAreValidatedAsStoredAndTheirSizesListed()
        ' Typed in lower case; validation replaces it with the stored code, as the assert on the
        ' text shows.
        _control.AdTextBoxProducer.Text = _produttore.ToLowerInvariant
        Assert.True(Leave(_control.AdTextBoxProducer))
        _control.AdTextBoxArticle.Text = "maglia1"
        Assert.True(Leave(_control.AdTextBoxArticle))

        ' Validation raises AdValidatingArticle before AdValidatingArticleCommitting, once each.
        Assert.Equal({"articolo MAGLIA1", "confermato MAGLIA1"}, _events)
        Assert.Equal(_produttore, _control.AdTextBoxProducer.Text)
        Assert.Equal("MAGLIA1", _control.AdTextBoxArticle.Text)
        Assert.Equal("Maglia a righe", _control.AdArticleRow("Descrizione"))
        ' The sizes of the article's ruler, in their order.
        Assert.Equal({"M", "S"}, _control.AdComboBoxRighelloTGC.Items.Cast(Of DataRowView).Select(Function(r) r("Descrizione").ToString))
        ' Index 1 is S, so the control reports Progressivo 1 and raises AdValidatingRighelloTGC
        ' with it.
        _control.AdComboBoxRighelloTGC.SelectedIndex = 1
        Assert.Equal(1, _control.AdRighelloTGC)
        Assert.Equal("taglia 1", _events.Last)
    End Sub

    <Fact>
    Public Sub UnknownArticleIsRefusedWhenItsSearchIsNotOpened()
        ' Cancelling the dialog before it opens stands for a search the user never sees. The
        ' sender is recorded to prove the article box tried to open it.
        Dim opened As Object = Nothing
        AddHandler _control.AdInternalDialogBeforeOpen, Sub(s, e)
                                                            opened = s
                                                            e.Cancel = True
                                                        End Sub
        _control.AdTextBoxProducer.Text = _produttore
        _control.AdTextBoxArticle.Text = "NONESISTE"
        ' With no match and no search, the article is refused: focus stays, no event is raised and
        ' no row is taken.
        Assert.False(Leave(_control.AdTextBoxArticle))
        Assert.Same(_control.AdTextBoxArticle, opened)
        Assert.Empty(_events)
        Assert.Null(_control.AdArticleRow)
    End Sub

    <Fact>
    Public Sub ArticleRefusedByTheHostIsNotTaken()
        ' Added after the constructor's handler, so "articolo MAGLIA2" is still recorded. Only the
        ' commit event must be missing.
        AddHandler _control.AdValidatingArticle, Sub(s, row, e) e.Cancel = True
        _control.AdTextBoxProducer.Text = _produttore
        _control.AdTextBoxArticle.Text = "MAGLIA2"
        Assert.False(Leave(_control.AdTextBoxArticle))
        Assert.Null(_control.AdArticleRow)
        Assert.DoesNotContain("confermato MAGLIA2", _events)
    End Sub

    <Fact>
    Public Sub BarcodeGivesItsArticleAndSizeAndAPackGivesTheArticleItHolds()
        _control.AdTextBoxBarCode.Text = _produttore & "01"
        Assert.True(Leave(_control.AdTextBoxBarCode))
        Assert.Equal("MAGLIA1", _control.AdTextBoxArticle.Text)
        ' Barcode "01" is a plain barcode, so AdIsConfezione stays False and its size Progressivo
        ' 2 selects M in the combo.
        Assert.False(_control.AdIsConfezione)
        Assert.Equal(2, _control.AdRighelloTGC)
        Assert.Equal("M", _control.AdComboBoxRighelloTGC.Text)

        ' The same control is reused: the pack barcode must replace the article and reset the
        ' size.
        _control.AdTextBoxBarCode.Text = _produttore & "06"
        Assert.True(Leave(_control.AdTextBoxBarCode))
        Assert.Equal(_produttore, _control.AdTextBoxProducer.Text)
        Assert.Equal("MAGLIA2", _control.AdTextBoxArticle.Text)
        Assert.True(_control.AdIsConfezione)
        Assert.Equal(6D, _control.AdConfezionePezzi)
        Assert.Equal("Scatola da 6", _control.AdConfezioneDescrizione)
        ' MAGLIA2 has no ruler, so the size left at 2 by the first barcode falls back to 0.
        Assert.Equal(0, _control.AdRighelloTGC)
    End Sub

    ''' <summary>
    ''' An article typed in part opens the article search with prices on the codes starting with it;
    ''' its list's menu shows a row's info records (on the data set the control gives the search) in the
    ''' columns of the developer's layout of the search's context.
    ''' </summary>
    <Fact>
    Public Sub PartOfACodeOpensTheArticleSearchAndTheRowDoubleClickedIsTaken()
        ' Sentinels that make the asserts fail if the search or info handler never runs.
        Dim listed As Integer = -1
        Dim info As String() = Nothing
        Dim columns As String() = Nothing
        _control.AdTextBoxProducer.Text = _produttore
        ' A partial code: "MAGLIA" matches MAGLIA1 and MAGLIA2, so the search lists 2 rows.
        _control.AdTextBoxArticle.Text = "MAGLIA"
        ' The first lambda drives the search form when it appears; the second tells when it is
        ' ready. The form opens during the Leave below, inside this Using.
        Using Answer(Of SearchProduttoreArticoloConListiniSearchForm)(
            Sub(f)
                Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                search.FdPerformSearch(False, False)
                listed = search.FdRowsCount
                ' The row is selected first so the info menu item opens the records of MAGLIA2.
                search.FdSelectItem(RowIndex(search, "Articolo", "MAGLIA2"))
                ' Deadline for the info form's readiness check: it waits for rows, but after 20
                ' seconds it lets an empty list through so the test fails on the assert instead of
                ' hanging.
                Dim until = Now.AddSeconds(20)
                Using Answer(Of Vellelio.UI.FdSearchForm)(
                    Sub(i)
                        Dim records = Find(Of Vellelio.UI.FdSearchControl)(i, "cntSearch")
                        ' Sorted so the assert does not depend on the order the records come back.
                        info = Enumerable.Range(0, records.FdRowsCount).Select(Function(r) records.FdRowAt(r)("DatoStringa").ToString).OrderBy(Function(t) t).ToArray
                        columns = records.lsvSearchResults.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray
                        i.Close()
                    End Sub, Function(i) SearchShown(i) AndAlso (Find(Of Vellelio.UI.FdSearchControl)(i, "cntSearch").FdRowsCount > 0 OrElse Now > until))
                    ' The menu click opens the info form, which the inner Answer handles and
                    ' closes.
                    search.FdAddRecordMenuItem("Visualizza Informazioni", Nothing).PerformClick()
                End Using
                ' Double-clicking takes MAGLIA2 and closes the search, so validation then goes on
                ' with that article.
                DoubleClickRow(search, RowIndex(search, "Articolo", "MAGLIA2"))
            End Sub, AddressOf SearchShown)
            ' Leave raises Validating, which opens the search handled above, and it returns True
            ' once the double-clicked row is taken.
            Assert.True(Leave(_control.AdTextBoxArticle))
        End Using
        Assert.Equal(2, listed)
        Assert.Equal({"Blu", "Cotone"}, info)
        Assert.Equal({"Informazione", "Testo", "Intero", "Decimale", "Data", "Si/No", "Note"}, columns)
        Assert.Equal("MAGLIA2", _control.AdTextBoxArticle.Text)
        Assert.Equal({"articolo MAGLIA2", "confermato MAGLIA2"}, _events)
    End Sub

    ''' <summary>
    ''' The search with prices, with a price list ticked on the rows listed: Chiudi goes back to the entry control (nothing
    ''' taken), and so does the row double-clicked, which is taken (the program ended on both).
    ''' </summary>
    <Fact>
    Public Sub WithAPriceListTickedChiudiGoesBackAndTheRowDoubleClickedIsTaken()
        _control.AdTextBoxProducer.Text = _produttore
        _control.AdTextBoxArticle.Text = "MAGLIA"
        ' First pass: Chiudi, after which the article is refused and nothing is taken. Second
        ' pass: a double-click takes MAGLIA2. The price list is ticked both times.
        For Each pick In {False, True}
            Using Answer(Of SearchProduttoreArticoloConListiniSearchForm)(
                Sub(f)
                    Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                    search.FdPerformSearch(False, False)
                    Find(Of CheckBox)(f, "chkListino1").Checked = True
                    If pick Then DoubleClickRow(search, RowIndex(search, "Articolo", "MAGLIA2")) Else search.FdPerformCancelClick()
                End Sub, AddressOf SearchShown)
                Assert.Equal(pick, Leave(_control.AdTextBoxArticle))
            End Using
            ' The program goes on (an exception in the search ended it, its window closed).
            Assert.False(_form.IsDisposed)
        Next
        ' Only the second pass takes a row, so the events hold exactly one article/commit pair.
        Assert.Equal("MAGLIA2", _control.AdTextBoxArticle.Text)
        Assert.Equal({"articolo MAGLIA2", "confermato MAGLIA2"}, _events)
    End Sub

End Class
