Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' CU4: ListiniForm lists an article's price on every price list (dbo.ListinoGlobaleDaQuery through
''' 002's Listino), with the list's description, as the entry control's price-list button opens it.
''' </summary>
Public Class ListiniTests
    Implements IDisposable

    Private ReadOnly _produttore As String = NewCode("L")
    Private ReadOnly _listino As Integer = NewKey()
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        UseCommerceEnvironment()
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status) VALUES (@0, 'GIACCA', 'Giacca', 'Attivo')", _produttore)
        Commerce("INSERT INTO Listini (Listino, Descrizione) VALUES (@0, 'Pubblico'), (@1, 'Rivenditori')", _listino, _listino + 1)
        Commerce("INSERT INTO ListiniDettaglio (Listino, Produttore, Articolo, DataDaPrezzo, DataAPrezzo, Prezzo, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, MolPrezzo, DivQuantita, Provvigione) " &
                 "VALUES (@0, @2, 'GIACCA', '20000101', '20991231', 120, 0, 0, 0, 0, 0, 1, 1, 0), (@1, @2, 'GIACCA', '20000101', '20991231', 80, 10, 0, 0, 0, 0, 1, 1, 0)", _listino, _listino + 1, _produttore)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Commerce("DELETE FROM ListiniDettaglio WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM Listini WHERE Listino IN (@0, @1)", _listino, _listino + 1)
        Commerce("DELETE FROM Articoli WHERE Produttore = @0", _produttore)
    End Sub

    <Fact>
    Public Sub TheArticlesPriceOnEachListIsListedWithTheListsDescription()
        Dim form As New ListiniForm With {.AdProduttore = _produttore, .AdArticolo = "GIACCA"}
        Try
            form.Show()
            Application.DoEvents()
            Dim search = Find(Of Vellelio.UI.FdSearchControl)(form, "cntListini")
            Dim rows = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)).
                Where(Function(r) CInt(r("ListinoStandard")) >= _listino AndAlso CInt(r("ListinoStandard")) <= _listino + 1).
                OrderBy(Function(r) CInt(r("ListinoStandard"))).ToList
            Assert.Equal(2, rows.Count)
            Assert.Equal("Pubblico", rows(0)("DescrizioneListino"))
            Assert.Equal(120D, CDec(rows(0)("LI_Prezzo")))
            Assert.Equal("Rivenditori", rows(1)("DescrizioneListino"))
            Assert.Equal(80D, CDec(rows(1)("LI_Prezzo")))
            Assert.Equal(10D, CDec(rows(1)("LI_Sconto1")))
        Finally
            ' Closing a form shown without a dialog disposes it.
            form.Close()
        End Try
    End Sub

End Class
