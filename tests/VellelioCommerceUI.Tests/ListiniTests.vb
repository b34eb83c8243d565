Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' ListiniForm lists an article's price on every price list (dbo.ListinoGlobaleDaQuery through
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
    Public Sub TheArticlesPriceOnEachListIsShownWithTheListsDescriptionTheFirstTime()
        ' The entry control's price-list button opens the form (ShowDialog) for the article typed in; the user has
        ' no layout of the list of their own yet: the developer's one of SelveLia gives the columns.
        Dim columns As String() = Nothing, rows As String() = Nothing, header As Integer() = Nothing
        Using host As New Form, control As New SearchProduttoreArticoloControl With {.AdShowListinoButton = True}
            control.AdDatabase = CommerceDatabase()
            control.AdDataset = New DataSet
            host.Controls.Add(control)
            host.Show()
            control.Visible = True
            control.AdTextBoxProducer.Text = _produttore
            control.AdTextBoxArticle.Text = "GIACCA"
            Using Answer(Of ListiniForm)(
                Sub(f)
                    Dim list = Find(Of Vellelio.UI.FdSearchControl)(f, "cntListini").lsvSearchResults
                    columns = list.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray
                    rows = list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).
                        Where(Function(r) r.StartsWith(_listino & "|") OrElse r.StartsWith(_listino + 1 & "|")).OrderBy(Function(r) r).ToArray
                    ' What the screen shows across the columns' header (under Mono the list, filled while hidden, left it blank).
                    For i As Integer = 1 To 5
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    Next
                    Dim strip = list.RectangleToScreen(New Rectangle(0, 6, 200, 1))
                    Using shot As New Bitmap(strip.Width, 1), screen = Graphics.FromImage(shot)
                        screen.CopyFromScreen(strip.Location, Point.Empty, strip.Size)
                        header = Enumerable.Range(0, strip.Width).Select(Function(x) shot.GetPixel(x, 0).ToArgb).ToArray
                    End Using
                    f.Close()
                End Sub)
                control.FdButtonListinoPerformClick()
            End Using
        End Using
        Assert.Equal({"Listino", "Descrizione", "Prezzo", "Sconto 1", "Sconto 2", "Dal", "Al"}, columns)
        Assert.Contains(SystemColors.Control.ToArgb, header)
        Assert.Equal({_listino & "|Pubblico|120|0|0|01-01-2000|31-12-2099", _listino + 1 & "|Rivenditori|80|10|0|01-01-2000|31-12-2099"}, rows)
    End Sub

End Class
