Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' The favourite articles of a customer (the list of codes in its ClientiDettaglio record of the
''' favourites' type) in SearchProduttoreArticolo_ArticoliPreferitiForm; one is removed from the list, a double
''' click returns another.
''' </summary>
Public Class PreferitiTests
    Implements IDisposable

    ''' <summary>
    ''' A new code per test instance (xUnit builds one for each fact), so the articles PS, PC and PG
    ''' made from it meet no other run's rows, and Dispose can remove them all by Produttore.
    ''' </summary>
    Private ReadOnly _produttore As String = NewCode("F")
    ''' <summary>
    ''' The customer that the constructor inserts and that Dispose deletes by, in both
    ''' ClientiDettaglio and Clienti.
    ''' </summary>
    Private ReadOnly _cliente As Integer = NewKey()
    ''' <summary>
    ''' Its timer starts at construction, so a confirmation shown by any step of a test is answered
    ''' without a separate setup call.
    ''' </summary>
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        ' After the first call in the run it returns at once, so every test instance can call it.
        UseCommerceEnvironment()
        ' Three articles but only two favourites, so the hat PC shows that the list holds just the
        ' stored codes.
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status) VALUES (@0, @1, 'Sciarpa', 'Attivo'), (@0, @2, 'Cappello', 'Attivo'), (@0, @3, 'Guanti', 'Attivo')",
                 _produttore, _produttore & "S", _produttore & "C", _produttore & "G")
        ' Contact 0 matches the form's ArticoliPreferitiContatto in both tests.
        Commerce("INSERT INTO Clienti (Cliente, Contatto, RagioneSociale) VALUES (@0, 0, 'Cliente di prova')", _cliente)
        ' The favourites are one string of codes: with producer P it is "PS  PG", two spaces
        ' apart, of the detail type the form is given as ArticoliPreferitiDettaglioDescrizione.
        Commerce("INSERT INTO ClientiDettaglio (Cliente, Contatto, Progressivo, DettaglioTipoRecord, DatoStringa, Attivo) VALUES (@0, 0, 1, 'Articoli preferiti', @1, 1)",
                 _cliente, _produttore & "S  " & _produttore & "G")
    End Sub

    ''' <summary>
    ''' The answering timer stops first, and the detail rows go by Cliente before the customer row
    ''' itself.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Commerce("DELETE FROM ClientiDettaglio WHERE Cliente = @0", _cliente)
        Commerce("DELETE FROM Clienti WHERE Cliente = @0", _cliente)
        Commerce("DELETE FROM Articoli WHERE Produttore = @0", _produttore)
    End Sub

    <Fact>
    Public Sub TheCustomersFavouritesAreListedAndTheOneDoubleClickedReturned()
        ' Filled inside the callback, which runs on a timer tick inside ShowDialog's loop, and
        ' checked only after ShowDialog returns.
        Dim listed As String() = Nothing, left As String() = Nothing
        Dim until = Now.AddSeconds(20)
        ' These values point the form at the rows the constructor inserted: customer ("C")
        ' _cliente, contact 0, and the "Articoli preferiti" detail.
        Using form As New SearchProduttoreArticolo_ArticoliPreferitiForm With {
                .DatabaseSoloPerConnessione = CommerceDatabase(), .ArticoliPreferitiConto = _cliente, .ArticoliPreferitiContatto = 0,
                .ArticoliPreferitiClienteOFornitore = "C", .ArticoliPreferitiDettaglioDescrizione = "Articoli preferiti",
                .ArticoliPreferitiGiorniStorico = 30, .ArticoliPreferitiPercentualeHeightPannelloStorico = 50}
            ' The action runs once, when the form is on top and its list is visible; End Using
            ' disposes the returned timer.
            Using Answer(Of SearchProduttoreArticolo_ArticoliPreferitiForm)(
                Sub(f)
                    Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearchPreferiti")
                    search.FdPerformSearch(False, False)
                    ' Sorted, so the order of the stored string does not matter: PG comes before
                    ' PS.
                    listed = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("Articolo").ToString).OrderBy(Function(a) a).ToArray
                    ' Cancella on the scarf (the question answered Sì): the list keeps the gloves alone.
                    search.FdSelectItem(RowIndex(search, "Articolo", _produttore & "S"))
                    ' Set before FdDelete, so the confirmation is answered with its "Sì" button
                    ' instead of its first.
                    _messages.Reply = "Sì"
                    search.FdDelete()
                    ' Read unsorted, since only one row is expected to remain.
                    left = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("Articolo").ToString).ToArray
                    ' The test then expects ShowDialog to return with the double-clicked row's
                    ' producer and article in Produttore and Articolo.
                    DoubleClickRow(search, RowIndex(search, "Articolo", _produttore & "G"))
                End Sub, Function(f) Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearchPreferiti").Visible)
                form.ShowDialog()
            End Using
            Assert.Equal({_produttore & "G", _produttore & "S"}, listed)
            Assert.Equal({_produttore & "G"}, left)
            Assert.Equal(_produttore, form.Produttore)
            Assert.Equal(_produttore & "G", form.Articolo)
        End Using
    End Sub

    <Fact>
    Public Sub RemovingTheLastCodeKeepsACodeThatBeginsWithIt()
        ' The list "G SC S": Cancella on the scarf S, last, leaves SC, whose code begins with S's.
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status) VALUES (@0, @1, 'Sciarpa corta', 'Attivo')", _produttore, _produttore & "SC")
        ' Replaces the constructor's string with three codes one space apart. The customer has one
        ' detail row, so matching on Cliente is enough.
        Commerce("UPDATE ClientiDettaglio SET DatoStringa = @1 WHERE Cliente = @0", _cliente, _produttore & "G " & _produttore & "SC " & _produttore & "S")
        Dim left As String() = Nothing
        Using form As New SearchProduttoreArticolo_ArticoliPreferitiForm With {
                .DatabaseSoloPerConnessione = CommerceDatabase(), .ArticoliPreferitiConto = _cliente, .ArticoliPreferitiContatto = 0,
                .ArticoliPreferitiClienteOFornitore = "C", .ArticoliPreferitiDettaglioDescrizione = "Articoli preferiti",
                .ArticoliPreferitiGiorniStorico = 30, .ArticoliPreferitiPercentualeHeightPannelloStorico = 50}
            Using Answer(Of SearchProduttoreArticolo_ArticoliPreferitiForm)(
                Sub(f)
                    Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearchPreferiti")
                    search.FdPerformSearch(False, False)
                    ' RowIndex compares whole values, so the row picked is PS and not PSC, whose
                    ' code begins with it.
                    search.FdSelectItem(RowIndex(search, "Articolo", _produttore & "S"))
                    _messages.Reply = "Sì"
                    search.FdDelete()
                    left = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("Articolo").ToString).OrderBy(Function(a) a).ToArray
                    ' No article is chosen here, so closing the form is what ends ShowDialog.
                    f.Close()
                End Sub, Function(f) Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearchPreferiti").Visible)
                form.ShowDialog()
            End Using
        End Using
        ' Only PS is gone: sorted, the rest is PG then PSC.
        Assert.Equal({_produttore & "G", _produttore & "SC"}, left)
    End Sub

End Class
