Imports System.Windows.Forms
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' The stored SQL commands of VellelioComandiSQL (SelveLia on the SQL Server stand-in): a
''' command's ##name#type#suggestion## blocks asked on the console and run, its rows shown; any
''' table or view of the database browsed, and the stored commands listed from there.
''' </summary>
Public Class StoredSqlCommandsTests
    Implements IDisposable

    Private ReadOnly _categoria As String = StandIn.NewName("Comandi_")
    ' The search controls read and save their layouts for the user of Env.
    Private ReadOnly _user As String = Logins.UseNewUser("comandi")
    ' The new user has no saved layout: each search control offers those of other contexts, and the
    ' user goes on without one (Annulla).
    Private ReadOnly _layouts As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler _layouts.Tick,
            Sub()
                For Each form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType.Name = "FdLeggiSalvaImpostazioniForm").ToArray
                    form.Controls.OfType(Of Button).First(Function(b) b.Text = "Annulla").PerformClick()
                Next
            End Sub
        _layouts.Start()
        Dim elenco = "SELECT Nome, Descrizione FROM VellelioComandiSQL WHERE Categoria = '##Categoria#String#nessuna##' ORDER BY Nome"
        Dim scrive = "UPDATE VellelioComandiSQL SET Descrizione = 'cambiata' WHERE Categoria = '" & _categoria & "'"
        For Each row In {({"Elenco", elenco}), ({"Scrive", scrive})}
            StandIn.Execute("SelveLia", "INSERT INTO VellelioComandiSQL (Categoria, Nome, Deposito, Postazione, Descrizione, Comando) VALUES (@0, @1, -1, 'Sistema', @1, @2)", _categoria, row(0), row(1))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _layouts.Dispose()
        StandIn.Execute("SelveLia", "DELETE FROM VellelioComandiSQL WHERE Categoria = @0", _categoria)
        Logins.ForgetUser(_user)
    End Sub

    ''' <summary>SelveLia with the SQL login kept in the string, as the programs' strings are (the stored commands' search opens its own connection from it).</summary>
    Private Shared Function ConnectionString() As String
        Return StandIn.ConnectionString("SelveLia").Replace("Persist Security Info=False", "Persist Security Info=True")
    End Function

    ''' <summary>The index of this run's command nome in a search control's list.</summary>
    Private Function IndexOf(ByVal search As FdSearchControl, ByVal nome As String) As Integer
        Return Enumerable.Range(0, search.FdRowsCount).First(Function(i) search.FdRowAt(i)("Categoria").ToString = _categoria AndAlso search.FdRowAt(i)("Nome").ToString = nome)
    End Function

    <Fact>
    Public Sub AStoredCommandAsksItsValuesRunsAndShowsItsRowsAndACommandThatWritesIsRefused()
        Dim shownSql As String = Nothing
        Dim shownRows As New List(Of String)
        Using messages As New MessageBoxes, form As New EsecuzioneComandiSQLForm
            form.AdDatabase = New FdDatabase(ConnectionString())
            form.AdDataset = New SelveLia.DB.FdDataset
            form.Show()
            Application.DoEvents()
            Dim search = CType(form.Controls.Find("cntSearch", True)(0), FdSearchControl)
            Dim filtri = form.Controls.Find("pnlFiltri", True)(0)
            Dim conferma = CType(form.Controls.Find("btnConferma", True)(0), Button)

            ' A click on the row draws a box for each block of the command, with its suggestion.
            ClickRow(search, IndexOf(search, "Elenco"))
            Dim box = filtri.Controls.OfType(Of FdTextBoxExt).Single()
            Assert.Equal("nessuna", box.Text)
            Assert.Contains(filtri.Controls.OfType(Of Label), Function(l) l.Text = "Categoria")
            box.Text = _categoria
            Using Answer(Of VisualizzaQueryComandiSQLForm)(
                Sub(f)
                    Dim result = CType(f.Controls.Find("cntSearch", True)(0), FdSearchControl)
                    shownSql = f.Controls.Find("txtComandoSQL", True)(0).Text
                    ' The search of the command runs as the form shows: its rows come a moment later.
                    Dim until = Now.AddSeconds(10)
                    Do While result.FdRowsCount = 0 AndAlso Now < until
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    Loop
                    shownRows.AddRange(Enumerable.Range(0, result.FdRowsCount).Select(Function(i) result.FdRowAt(i)("Nome").ToString))
                    f.Close()
                End Sub,
                Function(f) f.Controls.Find("cntSearch", True)(0).Visible)
                conferma.PerformClick()
            End Using
            Assert.Equal("SELECT Nome, Descrizione FROM VellelioComandiSQL  WHERE 1=1 AND Categoria = '" & _categoria & "' ORDER BY Nome", shownSql)
            Assert.Equal({"Elenco", "Scrive"}, shownRows)

            ' A command that writes is refused before it runs.
            CType(form.Controls.Find("btnAnnulla", True)(0), Button).PerformClick()
            ClickRow(search, IndexOf(search, "Scrive"))
            conferma.PerformClick()
            Application.DoEvents()
            Assert.Contains("All'interno del comando esiste una clausola non ammessa", messages.Texts)
            Assert.Equal(0, StandIn.Query("SelveLia", "SELECT Nome FROM VellelioComandiSQL WHERE Categoria = @0 AND Descrizione = 'cambiata'", _categoria).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ATableOfTheDatabaseIsBrowsedAndTheStoredCommandsListedFromThere()
        Dim tabelle As New List(Of String)
        Dim viste As New List(Of String)
        Dim browsed As New List(Of String)
        Dim comando As String = Nothing
        Using Answer(Of FdVisualizzaDBInSearchControlForm)(
            Sub(f)
                Dim cmbTabelle = CType(f.Controls.Find("cmbNomiTabelle", True)(0), ComboBox)
                tabelle.AddRange(cmbTabelle.Items.Cast(Of String))
                viste.AddRange(CType(f.Controls.Find("cmbNomiViste", True)(0), ComboBox).Items.Cast(Of String))
                cmbTabelle.Text = "VellelioComandiSQL"
                CType(f.Controls.Find("btnTabella", True)(0), Button).PerformClick()
                Dim search = CType(f.Controls.Find("cntSearch", True)(0), FdSearchControl)
                search.FdPerformSearch()
                browsed.AddRange(Enumerable.Range(0, search.FdRowsCount).Where(Function(i) search.FdRowAt(i)("Categoria").ToString = _categoria).Select(Function(i) search.FdRowAt(i)("Nome").ToString))

                ' "Query": the stored commands in a search form, the selected one shown by its custom action.
                Using Answer(Of FdSearchForm)(
                    Sub(s)
                        s.cntSearch.FdPerformSearch()
                        s.cntSearch.FdSelectItem(IndexOf(s.cntSearch, "Elenco"))
                        Using Answer(Of VisualizzaQueryComandiSQLForm)(
                            Sub(v)
                                comando = v.Controls.Find("txtComandoSQL", True)(0).Text
                                v.Close()
                            End Sub)
                            Raise(s.cntSearch.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(s.cntSearch.tbbCustomAction))
                        End Using
                        s.Close()
                    End Sub)
                    CType(f.Controls.Find("btnQuery", True)(0), Button).PerformClick()
                End Using
                f.Close()
            End Sub)
            FdVisualizzaDBInSearchControlForm.FdVisualizza(Nothing, New FdDatabase(ConnectionString()), New SelveLia.DB.FdDataset, False, True)
        End Using

        Assert.Contains("VellelioComandiSQL", tabelle)
        Assert.Contains("vwVellelioFilesBinary", viste)
        Assert.DoesNotContain("vwVellelioFilesBinary", tabelle)
        Assert.Equal({"Elenco", "Scrive"}, browsed.OrderBy(Function(n) n))
        Assert.Equal("SELECT Nome, Descrizione FROM VellelioComandiSQL  WHERE 1=1 AND Categoria = '##Categoria#String#nessuna##' ORDER BY Nome", comando)
    End Sub

    <Fact>
    Public Sub ABlockWithAOneLetterNameAsksItsValue()
        StandIn.Execute("SelveLia", "INSERT INTO VellelioComandiSQL (Categoria, Nome, Deposito, Postazione, Descrizione, Comando) VALUES (@0, 'Lettera', -1, 'Sistema', 'Lettera', @1)",
                        _categoria, "SELECT Nome FROM VellelioComandiSQL WHERE Categoria = '##C#String#nessuna##'")
        Using messages As New MessageBoxes, form As New EsecuzioneComandiSQLForm
            form.AdDatabase = New FdDatabase(ConnectionString())
            form.AdDataset = New SelveLia.DB.FdDataset
            form.Show()
            Application.DoEvents()
            Dim search = CType(form.Controls.Find("cntSearch", True)(0), FdSearchControl)
            Dim filtri = form.Controls.Find("pnlFiltri", True)(0)
            ClickRow(search, IndexOf(search, "Lettera"))
            Assert.Empty(messages.Texts)
            Assert.Equal("nessuna", filtri.Controls.OfType(Of FdTextBoxExt).Single().Text)
            Assert.Contains(filtri.Controls.OfType(Of Label), Function(l) l.Text = "C")
        End Using
    End Sub

    ''' <summary>A left click on a row of the list, as the user's mouse gives it.</summary>
    Private Shared Sub ClickRow(ByVal search As FdSearchControl, ByVal index As Integer)
        search.FdSelectItem(index)
        Dim bounds = search.lsvSearchResults.Items(index).Bounds
        Raise(search.lsvSearchResults, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, bounds.X + 5, bounds.Y + bounds.Height \ 2, 0))
        Raise(search.lsvSearchResults, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Runs action on the first visible form of type T that opens (every 100 ms) and is ready, once; dispose to stop.</summary>
    Private Shared Function Answer(Of T As Form)(ByVal action As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing) As IDisposable
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso (ready Is Nothing OrElse ready(f)))
                If form Is Nothing Then Return
                timer.Stop()
                action(form)
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a click of the user does.</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType}, Nothing).Invoke(control, {e})
    End Sub

End Class
