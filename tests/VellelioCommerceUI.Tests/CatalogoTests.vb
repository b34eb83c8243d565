Imports System.ComponentModel
Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' The article search by catalogue: with "Attiva ricerca per catalogo" on, a producer and part of a code in the entry control open the
''' catalogue; the group picked in its tree lists the group's active articles, the one double-clicked is taken.
''' </summary>
Public Class CatalogoTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance per test, so the constructor and Dispose run around each test
    ''' with a fresh producer code and group ID.
    ''' </summary>
    Private ReadOnly _produttore As String = NewCode("C")
    Private ReadOnly _gruppo As Integer = NewKey()
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        ' The commerce environment is set before any row is inserted.
        UseCommerceEnvironment()
        Commerce("INSERT INTO Produttori (Produttore, Descrizione, Status) VALUES (@0, 'Produttore del catalogo', 'Attivo')", _produttore)
        ' Of the four articles, GIACCA3 is in no group and GIACCA4 is Dismesso, so neither should
        ' be listed.
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status) VALUES (@0, 'GIACCA1', 'Giacca blu', 'Attivo'), (@0, 'GIACCA2', 'Giacca nera', 'Attivo'), " &
                 "(@0, 'GIACCA3', 'Giacca fuori gruppo', 'Attivo'), (@0, 'GIACCA4', 'Giacca dismessa', 'Dismesso')", _produttore)
        Commerce("INSERT INTO ArticoliInsiemiStrutture (ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello) VALUES (@0, 0, @0, 1, 'Giacche', 1)", _gruppo)
        ' GIACCA4 is linked to the group so that its exclusion comes from its status, not from a
        ' missing link.
        Commerce("INSERT INTO Articoli_ArticoliInsiemiStrutture (ID, Produttore, Articolo) VALUES (@0, @1, 'GIACCA1'), (@0, @1, 'GIACCA2'), (@0, @1, 'GIACCA4')", _gruppo, _produttore)
        ' Delete then insert leaves exactly one row turning on catalogue search for every depot
        ' (-1) and the system workstation.
        Commerce("DELETE FROM Parametri WHERE Categoria = 'Articoli' AND Parametro = 'Attiva ricerca per catalogo'")
        Commerce("INSERT INTO Parametri (Categoria, Parametro, Deposito, Postazione, ValoreBooleano) VALUES ('Articoli', 'Attiva ricerca per catalogo', -1, 'Sistema', 1)")
    End Sub

    ''' <summary>
    ''' Links and details go before the group and the articles, and the articles before their
    ''' producer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Commerce("DELETE FROM Parametri WHERE Categoria = 'Articoli' AND Parametro = 'Attiva ricerca per catalogo'")
        Commerce("DELETE FROM Articoli_ArticoliInsiemiStrutture WHERE ID = @0", _gruppo)
        ' The image rows from the second test are stored under this producer.
        Commerce("DELETE FROM ArticoliDettaglio WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM ArticoliInsiemiStrutture WHERE ID = @0", _gruppo)
        Commerce("DELETE FROM Articoli WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM Produttori WHERE Produttore = @0", _produttore)
    End Sub

    <Fact>
    Public Sub TheGroupPickedListsItsActiveArticlesAndTheOneDoubleClickedIsTaken()
        ' listed is filled inside the catalogue form's callback and checked after the dialogs
        ' close.
        Dim listed As String() = Nothing
        Dim taken As New CancelEventArgs
        ' The form is shown so the control is created and can validate.
        Using form As New Form With {.Width = 800, .Height = 200}, control As New SearchProduttoreArticoloControl With {.Width = 700}
            control.AdDatabase = CommerceDatabase()
            control.AdDataset = New DataSet
            form.Controls.Add(control)
            form.Show()
            control.Visible = True
            ' The producer together with the partial code GIACCA is what opens the catalogue.
            control.AdTextBoxProducer.Text = _produttore
            control.AdTextBoxArticle.Text = "GIACCA"
            ' The root of all groups is not among the test's rows: the user lets the tree create it.
            Using Answer(Of Form)(Sub(f) f.DialogResult = DialogResult.Yes, Function(f) f.GetType.Name = "MessageBoxForm")
                Using Answer(Of SearchProduttoreArticoloCatalogoSearchForm)(
                    Sub(f)
                        ' The tree of groups and the article grid are found by name on the
                        ' catalogue form.
                        Dim groups = Find(Of Vellelio.UI.FdTreeEditorControl)(f, "cntGroups")
                        Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntArticles")
                        ' Selecting the group's node loads the articles of that group into the
                        ' grid.
                        groups.FdTreeView.SelectedNode = groups.FdFindNodeByID(_gruppo)
                        ' The listed codes are captured before the double-click takes one.
                        listed = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("Articolo").ToString).ToArray
                        DoubleClickRow(search, RowIndex(search, "Articolo", "GIACCA2"))
                    End Sub, Function(f) Find(Of Vellelio.UI.FdSearchControl)(f, "cntArticles").Visible)
                    ' Raising validation on the article box runs the whole search, and the dialogs
                    ' above are answered during it.
                    Raise(control.AdTextBoxArticle, "OnValidating", taken)
                End Using
            End Using
            ' The codes are sorted because the grid's order is not part of the check.
            Assert.Equal({"GIACCA1", "GIACCA2"}, listed.OrderBy(Function(a) a))
            ' Cancel stays false, so the value taken passes validation.
            Assert.False(taken.Cancel)
            Assert.Equal("GIACCA2", control.AdTextBoxArticle.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The images of an article (the catalogue's menu item on a row): from a picture the user goes on to a stored document whose
    ''' extension is written in capitals, which gets no preview, and back to the picture.
    ''' </summary>
    <Fact>
    Public Sub AnArticlesImagesAreBrowsedOnToADocumentInCapitals()
        ' The folder is named after the producer, so its files are this test's own.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath, _produttore)
        IO.Directory.CreateDirectory(folder)
        Using picture As New Bitmap(40, 30)
            picture.Save(IO.Path.Combine(folder, "giacca.png"), Imaging.ImageFormat.Png)
        End Using
        ' Only a PDF header is written, under a name with a capital extension.
        IO.File.WriteAllText(IO.Path.Combine(folder, "SCHEDA.PDF"), "%PDF-1.4")
        ' Two image rows for GIACCA1: the picture in first place, the document in second.
        Commerce("INSERT INTO ArticoliDettaglio (Produttore, Articolo, Progressivo, DettaglioTipoRecord, DatoStringa, Sequenza, Attivo) VALUES (@0, 'GIACCA1', 1, 'Immagine', @1, 1, 1), (@0, 'GIACCA1', 2, 'Immagine', @2, 2, 1)",
                 _produttore, IO.Path.Combine(folder, "giacca.png"), IO.Path.Combine(folder, "SCHEDA.PDF"))
        Dim sizes As New List(Of Size)
        Dim failure As Exception = Nothing
        ' Producer, article and database are set before the form is shown, since the images are
        ' read for them.
        Using form As New ArticolIImmaginiForm With {.produttore = _produttore, .articolo = "GIACCA1", .database = CommerceDatabase()}
            Using Answer(Of ArticolIImmaginiForm)(
                Sub(f)
                    Try
                        Dim navigatore = Find(Of ForwardAndBackControl)(f, "cntForwardAndBackControl")
                        sizes.Add(Find(Of PictureBox)(f, "pcbImmagine").Image.Size)
                        ' Moving to the document must not throw. Any exception is captured here
                        ' because it would be raised inside the dialog.
                        failure = Record.Exception(Sub() navigatore.FdRecord = 2)
                        navigatore.FdRecord = 1
                        sizes.Add(Find(Of PictureBox)(f, "pcbImmagine").Image.Size)
                    Finally
                        ' Closing in Finally lets ShowDialog return even if a lookup fails.
                        f.Close()
                    End Try
                End Sub)
                form.ShowDialog()
            End Using
        End Using
        Assert.Null(failure)
        ' Both sizes are the picture's 40 by 30, so it was shown before going to the document and
        ' again after coming back.
        Assert.Equal({New Size(40, 30), New Size(40, 30)}, sizes)
    End Sub

End Class
