Imports Vellelio.Orologio.Library
Imports Vellelio.UI
Imports Xunit

''' <summary>
''' OR7-OR12: the archive screens of 010 that MainForm opens (X.Lancio: the search form on the
''' program's database, the record editor from its "Nuovo"): each editor adds a row, and refuses a
''' second one with the same key (the warning, the editor left open, then cancelled).
''' </summary>
<Collection("Forms")>
Public Class ArchiviTests

    Private ReadOnly negozio As Integer = NewKey()
    Private ReadOnly individuo As Integer = NewKey()

    Public Sub New()
        Ufficio.Avvia()
        AddShopAndPerson(negozio, individuo, "Rossi")
    End Sub

    ''' <summary>
    ''' Opens the search form as Lancio does, then "Nuovo" twice with the same fields; gives the
    ''' messages met (the confirmation is answered yes).
    ''' </summary>
    Private Shared Function NuovoDueVolte(ByVal ricerca As Form, ByVal editor As String, ByVal compila As Action(Of Form)) As List(Of String)
        Dim visti As List(Of String) = Nothing
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           Dim volte As Integer = 0
                           risposte.Altri(editor) =
                               Sub(f)
                                   ' Filled and confirmed once; left open by a refusal, it is cancelled.
                                   Dim bottone = "btnCancel"
                                   If f.Tag Is Nothing Then
                                       compila(f)
                                       f.Tag = "compilato"
                                       bottone = "btnOK"
                                   End If
                                   CType(f.Controls.Find(bottone, True)(0), Button).PerformClick()
                               End Sub
                           ricerca.WindowState = FormWindowState.Maximized
                           ricerca.Show()
                           Pump()
                           Dim search = CType(ricerca.Controls.Find("cntSearch", True)(0), FdSearchControl)
                           search.FdNew()
                           search.FdNew()
                           visti = risposte.Seen
                           ricerca.Close()
                       End Using
                   End Sub)
        Return visti
    End Function

    Private Shared Sub Testo(ByVal f As Form, ByVal nome As String, ByVal valore As String)
        Dim box = f.Controls.Find(nome, True)(0)
        box.Text = valore
    End Sub

    <Fact>
    Public Sub ShopsAddAShopAndRefuseItsNumberTwice()
        Dim nuovo = NewKey()
        Dim visti = NuovoDueVolte(New NegoziSearchForm With {.AdDBOrologio = Vellelio.Orologio.Library.Globale.db}, "NegoziEditorForm",
                                  Sub(f)
                                      Testo(f, "txtNegozio", nuovo.ToString())
                                      Testo(f, "txtGruppoDiNegozi", "G" & negozio)
                                      Testo(f, "txtDescrizione", "Nuovo negozio")
                                  End Sub)
        Assert.Equal("Nuovo negozio", Sql("OrologioFULL", "SELECT Descrizione FROM Negozi WHERE Negozio = @0", nuovo))
        Assert.Contains("Il record esiste già", visti)
    End Sub

    <Fact>
    Public Sub ShopGroupsAddAGroupAndRefuseItsCodeTwice()
        Dim nuovo = "N" & NewKey()
        Dim visti = NuovoDueVolte(New GruppiDiNegoziSearchForm With {.AdDBOrologio = Vellelio.Orologio.Library.Globale.db}, "GruppiDiNegoziEditorForm",
                                  Sub(f)
                                      Testo(f, "txtGruppoDiNegozi", nuovo)
                                      Testo(f, "txtDescrizione", "Nuovo gruppo")
                                  End Sub)
        Assert.Equal("Nuovo gruppo", Sql("OrologioFULL", "SELECT Descrizione FROM GruppiDiNegozi WHERE GruppoDiNegozi = @0", nuovo))
        Assert.Contains("Il record esiste già", visti)
    End Sub

    <Fact>
    Public Sub PeopleAddAPersonAndRefuseTheNumberTwice()
        Dim nuovo = NewKey()
        Dim visti = NuovoDueVolte(New IndividuiSearchForm With {.AdDBOrologio = Vellelio.Orologio.Library.Globale.db}, "IndividuiEditorForm",
                                  Sub(f)
                                      Testo(f, "txtIndividuo", nuovo.ToString())
                                      Testo(f, "txtNome", "Anna")
                                      Testo(f, "txtCognome", "Verdi")
                                      Testo(f, "txtCartellino", "C1")
                                      Testo(f, "txtNegozioAbituale", negozio.ToString())
                                  End Sub)
        Assert.Equal("Verdi", Sql("OrologioFULL", "SELECT Cognome FROM Individui WHERE Individuo = @0", nuovo))
        Assert.Contains("Il record esiste già", visti)
    End Sub

    <Fact>
    Public Sub ReadersAddAReaderAndRefuseItsCodeTwice()
        Dim nuovo = Reader.Id(NewKey(), "81")
        Dim visti = NuovoDueVolte(New LettoriSearchForm With {.AdDBOrologio = Vellelio.Orologio.Library.Globale.db}, "LettoriEditorForm",
                                  Sub(f)
                                      Testo(f, "txtCodiceLettore", nuovo)
                                      Testo(f, "txtNegozio", negozio.ToString())
                                  End Sub)
        Assert.Equal(negozio, CInt(Sql("OrologioFULL", "SELECT Negozio FROM Lettori WHERE CodiceLettore = @0", nuovo)))
        Assert.Contains("Il record esiste già", visti)
    End Sub

    <Fact>
    Public Sub KeysAddAKeyAndRefuseItsCodeTwice()
        Dim nuovo = Reader.Id(NewKey(), "01")
        Dim visti = NuovoDueVolte(New iButtonSearchForm With {.AdDBOrologio = Vellelio.Orologio.Library.Globale.db}, "iButtonEditorForm",
                                  Sub(f)
                                      Testo(f, "txtCodiceIButton", nuovo)
                                      Testo(f, "txtIndividuo", individuo.ToString())
                                  End Sub)
        Assert.Equal(individuo, CInt(Sql("OrologioFULL", "SELECT Individuo FROM IButton WHERE CodiceIButton = @0", nuovo)))
        Assert.Contains("Il record esiste già", visti)
    End Sub

    <Fact>
    Public Sub PunchesAddAPunchAndRefuseItsPersonAndTickTwice()
        Dim lettore = Reader.Id(NewKey(), "81")
        Dim chiave = Reader.Id(NewKey(), "01")
        Sql("OrologioFULL", "INSERT INTO Lettori (CodiceLettore, Negozio) VALUES (@0, @1)", lettore, negozio)
        Sql("OrologioFULL", "INSERT INTO IButton (CodiceIButton, Individuo) VALUES (@0, @1)", chiave, individuo)
        Dim tick = New Date(2024, 4, 2, 8, 15, 0).Ticks
        Dim visti = NuovoDueVolte(New IndividuiTimbratureSearchForm With {.AdDBOrologio = Vellelio.Orologio.Library.Globale.db}, "IndividuiTimbratureEditorForm",
                                  Sub(f)
                                      Dim editor = CType(f, IndividuiTimbratureEditorForm)
                                      editor.txtIndividuo.Text = individuo.ToString()
                                      editor.txtTick.FdValue = tick
                                      editor.dtpData.FdValue = New Date(2024, 4, 2)
                                      editor.dtpOra.FdValue = New Date(2024, 4, 2, 8, 15, 0)
                                      editor.txtCodiceLettore.Text = lettore
                                      editor.txtCodiceIButton.Text = chiave
                                      editor.txtNegozio.Text = negozio.ToString()
                                      editor.dtpEstratta.FdValue = New Date(2000, 1, 1)
                                  End Sub)
        Assert.Contains("Il record esiste già", visti)
        Dim riga = Rows("OrologioFULL", "SELECT DataOra, Negozio, EntrataUscita FROM IndividuiTimbrature WHERE Individuo = @0 AND Tick = @1", individuo, CDec(tick)).Single()
        Assert.Equal(New Date(2024, 4, 2, 8, 15, 0), CDate(riga("DataOra")))
        Assert.Equal("E", riga("EntrataUscita").ToString())
    End Sub

End Class
