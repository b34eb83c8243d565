Imports Vellelio.Orologio.Library
Imports Vellelio.UI
Imports Xunit

''' <summary>
''' The archive screens of 010, opened as a user opens them: 009's "Gestione archivi"
''' (MainForm), the archive's button (X.Lancio: the search form with ShowDialog). In it the user adds a
''' row (saved with no warning, the editor closed), adds it again (refused, the editor cancelled),
''' lists the rows, modifies a row that was there and deletes the one added.
''' </summary>
<Collection("Forms")>
Public Class ArchiviTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each fact, so each test gets its own fresh shop
    ''' and person keys. Its rows do not clash with those of another test or of an earlier run.
    ''' </summary>
    Private ReadOnly negozio As Integer = NewKey()
    Private ReadOnly individuo As Integer = NewKey()

    ''' <summary>
    ''' Runs before every fact. The tests below treat the shop negozio, its group "G" &amp; negozio
    ''' and the person individuo as rows already present. They use them as the existing row to
    ''' modify, or as the values a new row points to.
    ''' </summary>
    Public Sub New()
        Ufficio.Avvia()
        AddShopAndPerson(negozio, individuo, "Rossi")
    End Sub

    ''' <summary>
    ''' From 009's window, MainForm's button, then in the search form (name + "SearchForm") listing the
    ''' rows of filtro: new, new again, search, modify the row whose colonna is esistente (field campo
    ''' set to valore), delete the row whose colonna is nuovo. Gives the messages met (answered yes) and
    ''' "annullato" for an editor left open, then cancelled.
    ''' </summary>
    Private Shared Function Archivio(ByVal bottone As String, ByVal nome As String, ByVal filtro As String, ByVal colonna As String,
                                     ByVal esistente As Object, ByVal nuovo As Object, ByVal compila As Action(Of Form),
                                     ByVal campo As String, ByVal valore As String) As List(Of String)
        ' Assigned only inside the UI-thread lambda and read after OnUiThread returns, so the
        ' function relies on that lambda having run by then.
        Dim visti As List(Of String) = Nothing
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           visti = risposte.Seen
                           ' Each entry of Altri answers the form of that name when it is shown.
                           ' MainForm's answer opens the archive, whose search form then opens the
                           ' editors handled below.
                           risposte.Altri("MainForm") = Sub(f) Clicca(f, bottone, True)
                           risposte.Altri(nome & "EditorForm") =
                               Sub(f)
                                   ' OK by default. It is switched to Annulla only when the same
                                   ' editor instance comes back still open, which happens after a
                                   ' refused save.
                                   Dim bottoneEditor = "btnOK"
                                   ' The user clicks OK and Annulla: they lie within the editor's client area.
                                   For Each b In {"btnOK", "btnCancel"}
                                       ' Index 0 throws if the button is missing. A button drawn
                                       ' outside the client area adds "btnOK fuori" or "btnCancel
                                       ' fuori", which makes the exact list check in Visti fail.
                                       Dim pulsante = f.Controls.Find(b, True)(0)
                                       If Not f.ClientRectangle.Contains(f.RectangleToClient(pulsante.RectangleToScreen(pulsante.ClientRectangle))) Then visti.Add(b & " fuori")
                                   Next
                                   ' The Tag set below survives on a form that stayed open.
                                   ' Meeting it again means the save was refused, as with the
                                   ' duplicate key, so the editor is cancelled instead of filled a
                                   ' second time.
                                   If f.Tag IsNot Nothing Then
                                       visti.Add("annullato")
                                       bottoneEditor = "btnCancel"
                                   ElseIf CType(f, FdEditorBaseForm).FdMode = FdEditorBaseForm.Mode.CreateNewRecord Then
                                       compila(f)
                                   Else
                                       f.Controls.Find(campo, True)(0).Text = valore
                                   End If
                                   ' Marks the form before the click, so that a second call for
                                   ' the same open form cancels it instead of looping on OK.
                                   f.Tag = "compilato"
                                   CType(f.Controls.Find(bottoneEditor, True)(0), Button).PerformClick()
                               End Sub
                           risposte.Altri(nome & "SearchForm") =
                               Sub(f)
                                   Dim search = CType(f.Controls.Find("cntSearch", True)(0), FdSearchControl)
                                   ' The Tag keeps the whole sequence to one run per search form.
                                   ' While the search control is disabled, the handler does
                                   ' nothing this time.
                                   If f.Tag IsNot Nothing OrElse Not search.Enabled Then Return
                                   f.Tag = "usato"
                                   ' The first New saves the row. The second fills the same key
                                   ' through compila again, which yields "Il record esiste già"
                                   ' and the cancelled editor.
                                   Premi(search.tbbNew)
                                   Premi(search.tbbNew)
                                   ' The filter lists just the existing row and the added one, so
                                   ' the selection loop below chooses between those two.
                                   search.FdSQLFilter = filtro
                                   Premi(search.tbbSearch)
                                   ' Modify comes before delete, and each step selects only the
                                   ' rows whose colonna equals the key. Equals on boxed values of
                                   ' different types is false, so the key must have the DataRow's
                                   ' own type, which is why Punches passes its ticks as Decimal.
                                   For Each passo In {Tuple.Create(esistente, search.tbbModify), Tuple.Create(nuovo, search.tbbDelete)}
                                       For Each item As ListViewItem In search.lsvSearchResults.Items
                                           item.Selected = CType(item.Tag, DataRow)(colonna).Equals(passo.Item1)
                                       Next
                                       Premi(passo.Item2)
                                   Next
                                   ' Closing the search form ends the archive screen, so the path
                                   ' started by Da009 can return.
                                   f.Close()
                               End Sub
                           Da009(risposte, "btnGestioneArchivi")
                       End Using
                   End Sub)
        ' The program goes on: nothing its screens left behind ends it when collected.
        GC.Collect()
        ' Waiting for finalizers makes anything the closed screens leave behind run its finalizer
        ' now, inside this test, not during a later one.
        GC.WaitForPendingFinalizers()
        Return visti
    End Function

    ''' <summary>
    ''' Finds the first control of that name at any depth. A renamed control throws at index 0
    ''' instead of being skipped silently.
    ''' </summary>
    Private Shared Sub Testo(ByVal f As Form, ByVal nome As String, ByVal valore As String)
        f.Controls.Find(nome, True)(0).Text = valore
    End Sub

    ''' <summary>The messages of a good run: the new row confirmed, the duplicate refused (its editor cancelled), the change confirmed, the delete confirmed.</summary>
    Private Shared Sub Visti(ByVal visti As List(Of String))
        ' The trace of one run is: New saved, "Confermare…"; New again refused with "Il record
        ' esiste già", after which the reopened editor adds "annullato"; Modify saved,
        ' "Confermare…"; Delete, "Sei sicuro…". Any extra "fuori" or "chiusa" entry, or a
        ' different order, fails here.
        Assert.Equal({"Confermare il salvataggio del record?", "Il record esiste già", "annullato", "Confermare il salvataggio del record?", "Sei sicuro di voler cancellare la/le righe selezionata/e e tutti le righe dalle tabelle correlate?"}, visti)
    End Sub

    <Fact>
    Public Sub Shops()
        Dim nuovo = NewKey()
        Dim lunghezza As Integer
        ' The filter takes both integer keys unquoted. The existing row gets txtDescrizione
        ' changed to "Modificato".
        Visti(Archivio("btnNegozi", "Negozi", "Negozio IN (" & negozio & ", " & nuovo & ")", "Negozio", negozio, nuovo,
                       Sub(f)
                           ' Read during compila, so the value comes from the new-record editor's
                           ' description box.
                           lunghezza = CType(f.Controls.Find("txtDescrizione", True)(0), TextBox).MaxLength
                           Testo(f, "txtNegozio", nuovo.ToString())
                           Testo(f, "txtGruppoDiNegozi", "G" & negozio)
                           Testo(f, "txtDescrizione", "Nuovo negozio")
                       End Sub, "txtDescrizione", "Modificato"))
        ' The description box takes as many characters as its column (Negozi.Descrizione nvarchar(60)).
        Assert.Equal(60, lunghezza)
        Assert.Equal("Modificato", Sql("OrologioFULL", "SELECT Descrizione FROM Negozi WHERE Negozio = @0", negozio))
        ' No description for the added key, since the delete step removed its row.
        Assert.Null(Sql("OrologioFULL", "SELECT Descrizione FROM Negozi WHERE Negozio = @0", nuovo))
    End Sub

    <Fact>
    Public Sub ShopGroups()
        ' The key is a string, so in the filter it and "G" & negozio are quoted. The existing
        ' group is the one the shop negozio belongs to.
        Dim nuovo = "N" & NewKey()
        Visti(Archivio("btnGruppiDiNegozi", "GruppiDiNegozi", "GruppoDiNegozi IN ('G" & negozio & "', '" & nuovo & "')", "GruppoDiNegozi", "G" & negozio, nuovo,
                       Sub(f)
                           Testo(f, "txtGruppoDiNegozi", nuovo)
                           Testo(f, "txtDescrizione", "Nuovo gruppo")
                       End Sub, "txtDescrizione", "Modificato"))
        Assert.Equal("Modificato", Sql("OrologioFULL", "SELECT Descrizione FROM GruppiDiNegozi WHERE GruppoDiNegozi = @0", "G" & negozio))
        Assert.Null(Sql("OrologioFULL", "SELECT Descrizione FROM GruppiDiNegozi WHERE GruppoDiNegozi = @0", nuovo))
    End Sub

    <Fact>
    Public Sub People()
        Dim nuovo = NewKey()
        Visti(Archivio("btnIndividui", "Individui", "Individuo IN (" & individuo & ", " & nuovo & ")", "Individuo", individuo, nuovo,
                       Sub(f)
                           Testo(f, "txtIndividuo", nuovo.ToString())
                           Testo(f, "txtNome", "Anna")
                           Testo(f, "txtCognome", "Verdi")
                           Testo(f, "txtCartellino", "C1")
                           ' The habitual shop is set to negozio, a shop that exists, so the new
                           ' person refers to a real row.
                           Testo(f, "txtNegozioAbituale", negozio.ToString())
                       End Sub, "txtCognome", "Bianchi"))
        Assert.Equal("Bianchi", Sql("OrologioFULL", "SELECT Cognome FROM Individui WHERE Individuo = @0", individuo))
        Assert.Null(Sql("OrologioFULL", "SELECT Cognome FROM Individui WHERE Individuo = @0", nuovo))
    End Sub

    <Fact>
    Public Sub Readers()
        ' Both reader codes come from fresh keys, so the existing one, inserted directly below,
        ' and the added one never collide.
        Dim lettore = Reader.Id(NewKey(), "81")
        Dim nuovo = Reader.Id(NewKey(), "81")
        Dim altro = NewKey()
        Sql("OrologioFULL", "INSERT INTO Lettori (CodiceLettore, Negozio) VALUES (@0, @1)", lettore, negozio)
        ' A second shop gives the modify step a different value to move the existing reader to.
        AddShopAndPerson(altro, NewKey(), "Neri")
        Visti(Archivio("btnLettori", "Lettori", "CodiceLettore IN ('" & lettore & "', '" & nuovo & "')", "CodiceLettore", lettore, nuovo,
                       Sub(f)
                           Testo(f, "txtCodiceLettore", nuovo)
                           Testo(f, "txtNegozio", negozio.ToString())
                       End Sub, "txtNegozio", altro.ToString()))
        ' Sql returns an Object, so CInt makes it comparable to the integer key.
        Assert.Equal(altro, CInt(Sql("OrologioFULL", "SELECT Negozio FROM Lettori WHERE CodiceLettore = @0", lettore)))
        Assert.Null(Sql("OrologioFULL", "SELECT Negozio FROM Lettori WHERE CodiceLettore = @0", nuovo))
    End Sub

    <Fact>
    Public Sub Keys()
        Dim chiave = Reader.Id(NewKey(), "01")
        Dim nuovo = Reader.Id(NewKey(), "01")
        Dim altro = NewKey()
        Sql("OrologioFULL", "INSERT INTO IButton (CodiceIButton, Individuo) VALUES (@0, @1)", chiave, individuo)
        ' A second person gives the modify step a different owner for the existing key.
        AddPerson(altro, negozio, "Neri")
        Visti(Archivio("btniButton", "iButton", "CodiceIButton IN ('" & chiave & "', '" & nuovo & "')", "CodiceIButton", chiave, nuovo,
                       Sub(f)
                           Testo(f, "txtCodiceIButton", nuovo)
                           Testo(f, "txtIndividuo", individuo.ToString())
                       End Sub, "txtIndividuo", altro.ToString()))
        Assert.Equal(altro, CInt(Sql("OrologioFULL", "SELECT Individuo FROM IButton WHERE CodiceIButton = @0", chiave)))
        Assert.Null(Sql("OrologioFULL", "SELECT Individuo FROM IButton WHERE CodiceIButton = @0", nuovo))
    End Sub

    <Fact>
    Public Sub Punches()
        ' The reader and key are inserted first, so the codes the new punch refers to exist.
        Dim lettore = Reader.Id(NewKey(), "81")
        Dim chiave = Reader.Id(NewKey(), "01")
        Sql("OrologioFULL", "INSERT INTO Lettori (CodiceLettore, Negozio) VALUES (@0, @1)", lettore, negozio)
        Sql("OrologioFULL", "INSERT INTO IButton (CodiceIButton, Individuo) VALUES (@0, @1)", chiave, individuo)
        Dim esistente = New Date(2024, 4, 2, 8, 0, 0)
        AddPunch(individuo, negozio, esistente, "E")
        ' This is fifteen minutes after the existing punch, so its Tick differs and the selection
        ' can tell the two rows apart.
        Dim nuovo = New Date(2024, 4, 2, 8, 15, 0)
        Visti(Archivio("btnTimbrature", "IndividuiTimbrature", "Individuo = " & individuo, "Tick", CDec(esistente.Ticks), CDec(nuovo.Ticks),
                       Sub(f)
                           Dim editor = CType(f, IndividuiTimbratureEditorForm)
                           editor.txtIndividuo.Text = individuo.ToString()
                           ' Tick, date and time are set separately from the same instant, so the
                           ' three fields agree.
                           editor.txtTick.FdValue = nuovo.Ticks
                           editor.dtpData.FdValue = nuovo.Date
                           editor.dtpOra.FdValue = nuovo
                           editor.txtCodiceLettore.Text = lettore
                           editor.txtCodiceIButton.Text = chiave
                           editor.txtNegozio.Text = negozio.ToString()
                           editor.dtpEstratta.FdValue = New Date(2000, 1, 1)
                       End Sub, "txtCodiceLettore", lettore))
        ' Single throws if the added punch survived the delete step. With only one row left, both
        ' its reader and its Tick are checked.
        Dim righe = Rows("OrologioFULL", "SELECT Tick, CodiceLettore FROM IndividuiTimbrature WHERE Individuo = @0", individuo)
        Assert.Equal(lettore, righe.Single()("CodiceLettore").ToString())
        Assert.Equal(CDec(esistente.Ticks), CDec(righe.Single()("Tick")))
    End Sub

    ''' <summary>
    ''' The saved search layout, on 010's shop search: a column hidden in the columns editor stays hidden when the screen
    ''' is opened again (its layout kept in SearchXML at closing, read back at loading).
    ''' </summary>
    <Fact>
    Public Sub ShopsKeepTheColumnsChosen()
        ' Adds another shop of group "G" & negozio, which the search filter below lists.
        Sql("OrologioFULL", "INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, @2)", NewKey(), "G" & negozio, "Altro")
        Dim colonne As New List(Of String())
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           risposte.Altri("FdColumnConfigEditorForm") =
                               Sub(f)
                                   ' Unchecks Descrizione in the columns editor's table before OK,
                                   ' so the layout saved at closing leaves that column hidden.
                                   CType(f, FdColumnConfigEditorForm).dvwMain.Table.Select("ColumnName = 'Descrizione'")(0)("Checked") = False
                                   CType(f, FdColumnConfigEditorForm).btnOK.PerformClick()
                               End Sub
                           For volta As Integer = 1 To 2
                               ' Declared inside the loop, each pass captures its own prima. Only
                               ' the first opening goes into the columns editor; the second
                               ' opening only reads the layout back.
                               Dim prima = volta = 1
                               ' The answers are set again on every pass, so the second opening
                               ' gets lambdas that capture its own prima.
                               risposte.Altri("MainForm") = Sub(f) Clicca(f, "btnNegozi", True)
                               risposte.Altri("NegoziSearchForm") =
                                   Sub(f)
                                       Dim search = CType(f.Controls.Find("cntSearch", True)(0), FdSearchControl)
                                       If f.Tag IsNot Nothing OrElse Not search.Enabled Then Return
                                       f.Tag = "usato"
                                       search.FdSQLFilter = "GruppoDiNegozi = 'G" & negozio & "'"
                                       Premi(search.tbbSearch)
                                       ' The menu item is not public, so it is read through
                                       ' reflection. Its click shows FdColumnConfigEditorForm,
                                       ' which is answered above.
                                       If prima Then CType(GetType(FdSearchControl).GetProperty("mniSettingsColumns", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(search), MenuItem).PerformClick()
                                       ' Records the column names in their display order after the
                                       ' search, one array per opening.
                                       colonne.Add(search.lsvSearchResults.Columns.Cast(Of FdColumnHeaderEx).Select(Function(c) c.FdColumnName).ToArray())
                                       f.Close()
                                   End Sub
                               Da009(risposte, "btnGestioneArchivi")
                           Next
                       End Using
                   End Sub)
        Assert.DoesNotContain("Descrizione", colonne(0))
        ' The second opening, with nothing changed, shows the same columns in the same order as
        ' the layout saved at the first closing.
        Assert.Equal(colonne(0), colonne(1))
    End Sub

End Class
