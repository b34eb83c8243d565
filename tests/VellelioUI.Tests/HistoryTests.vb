Imports Vellelio.Data
Imports Xunit

''' <summary>
''' The record history a search opens (FdHistorySearchForm over the table's history copy in the
''' database "catalog__Storico", for a table listed in VellelioTabelleStorico) and the log of the
''' searches' SQL (VellelioComandiSQL); and the commerce dataset holding VellelioTabelleStorico.
''' </summary>
Public Class HistoryTests
    Implements IDisposable

    ''' <summary>
    ''' Answers each message box with its first button and keeps its text; the commerce test checks
    ''' those texts, so it is created before anything that might open a box.
    ''' </summary>
    Private ReadOnly _messages As New MessageBoxes
    Private ReadOnly _user As String = UseNewUser()
    ''' <summary>
    ''' "Storico" plus ten hex digits of a new GUID makes a 17-character group, within the
    ''' nvarchar(30) of the history table, that the filters and the LIKE on the SQL log find for
    ''' this run only.
    ''' </summary>
    Private ReadOnly _gruppo As String = "Storico" & Guid.NewGuid.ToString("N").Substring(0, 10)
    ''' <summary>
    ''' Random.Next(100000) gives 0 to 99999, so keys run from 4000000 to 4099999, apart from the 1,
    ''' 2 and 3 million ranges the other test classes use.
    ''' </summary>
    Private ReadOnly _key As Integer = 4000000 + New Random().Next(100000)
    Private ReadOnly _form As New Form With {.Width = 900, .Height = 600}
    Private ReadOnly _search As New FdSearchControl With {.Dock = DockStyle.Fill}

    Public Sub New()
        ' xUnit builds a new instance for each test, so each test gets its own Negozi row, deleted
        ' again in Dispose.
        Scalar("OrologioFULL", "INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, 'Centro')", _key, _gruppo)
        _form.Controls.Add(_search)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        _form.Close()
        Scalar("OrologioFULL", "DELETE FROM Negozi WHERE Negozio = @0", _key)
        ForgetUser(_user)
    End Sub

    ''' <summary>
    ''' The source is set in the order the programs' search forms use, with the control made visible
    ''' last; DoEvents lets it handle that before the search runs on the given catalog and SQL
    ''' filter.
    ''' </summary>
    Private Sub Show(ByVal catalog As String, ByVal dataset As DataSet, ByVal table As String, ByVal filter As String)
        _form.Show()
        _search.FdDatabase = New FdDatabase(ConnectionString(catalog))
        _search.FdDataset = dataset
        _search.FdTableName = table
        _search.FdTableName_Visualization = table
        _search.FdConfiguration = New FdSearchConfiguration
        _search.FdSQLFilter = filter
        _search.Visible = True
        Application.DoEvents()
        _search.FdPerformSearch()
    End Sub

    ''' <summary>
    ''' The history form opened from the records menu lists the selected row's versions, read from a
    ''' history database and table this test builds itself.
    ''' </summary>
    <Fact>
    Public Sub TheHistoryOfTheSelectedRowListsItsVersions()
        ' The history copy the database's triggers keep: the row as it was at each change.
        Try
            ' A SqlException, as when the database is already there, is ignored; the table below
            ' is likewise created only when missing.
            Scalar("OrologioFULL", "CREATE DATABASE OrologioFULL__Storico")
        Catch ex As SqlClient.SqlException
        End Try
        Scalar("OrologioFULL__Storico", "IF OBJECT_ID('Negozi__Storico') IS NULL CREATE TABLE Negozi__Storico (Negozio int NOT NULL, GruppoDiNegozi nvarchar(30) NOT NULL, Descrizione nvarchar(60) NOT NULL, __StoricoOperazione int NOT NULL, __StoricoUtente nvarchar(30) NULL, __StoricoData datetime NOT NULL)")
        ' Two versions a day apart, so the expected newest-first order is "Centro" and then
        ' "Centro vecchio".
        For Each version In {New With {.Descrizione = "Centro vecchio", .Operazione = 1, .Data = Now.AddDays(-2)}, New With {.Descrizione = "Centro", .Operazione = 2, .Data = Now.AddDays(-1)}}
            Scalar("OrologioFULL__Storico", "INSERT INTO Negozi__Storico VALUES (@0, @1, @2, @3, 'storico', @4)", _key, _gruppo, version.Descrizione, version.Operazione, version.Data)
        Next
        ' Deleting first leaves exactly one VellelioTabelleStorico row for Negozi, whatever an
        ' earlier run left.
        Scalar("OrologioFULL", "DELETE FROM VellelioTabelleStorico WHERE Tabella = 'Negozi'")
        Scalar("OrologioFULL", "INSERT INTO VellelioTabelleStorico (Tabella) VALUES ('Negozi')")
        Try
            ' For example, with _key 4012345 the filter is "Negozio = 4012345", which lists only
            ' this test's row.
            Show("OrologioFULL", New OrologioFULL.DB.FdDataset, "Negozi", "Negozio = " & _key)
            _search.FdSelectItem(0)
            Dim versions As String() = Nothing
            Dim failure As Exception = Nothing
            ' The saved layouts offered at the history form's first opening are closed; the history is
            ' read once the form has shown its list (at the end of its Load).
            Dim answer As New Timer With {.Interval = 100}
            ' A Windows Forms timer ticks on the UI thread, so it keeps firing while the history
            ' menu click below has not returned.
            AddHandler answer.Tick,
                Sub()
                    ' ToArray takes a copy, because closing a form changes Application.OpenForms.
                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToArray
                        ' Returns after closing the layouts list; a later tick finds the history
                        ' form.
                        If TypeOf f Is FdLeggiSalvaImpostazioniForm Then f.Close() : Return
                        Dim history = TryCast(f, FdHistorySearchForm)
                        If history Is Nothing OrElse Not history.cntSearch.Visible Then Continue For
                        ' Stopped before the search so that ticks pumped during it do not handle
                        ' the form again.
                        answer.Stop()
                        Try
                            history.cntSearch.FdPerformSearch()
                            versions = Enumerable.Range(0, history.cntSearch.FdRowsCount).Select(Function(i) history.cntSearch.FdRowAt(i)("Descrizione").ToString).ToArray
                        Catch ex As Exception
                            ' An exception inside a tick would not reach the test, so it is kept
                            ' and thrown once the click returns.
                            failure = ex
                        Finally
                            ' Closing the history form is what lets the menu click return.
                            history.Close()
                        End Try
                    Next
                End Sub
            answer.Start()
            _search.mniShowHistory.PerformClick()
            answer.Dispose()
            If failure IsNot Nothing Then Throw failure
            ' Newest first.
            Assert.Equal({"Centro", "Centro vecchio"}, versions)
        Finally
            Scalar("OrologioFULL", "DELETE FROM VellelioTabelleStorico WHERE Tabella = 'Negozi'")
            Scalar("OrologioFULL__Storico", "DELETE FROM Negozi__Storico WHERE Negozio = @0", _key)
        End Try
    End Sub

    <Fact>
    Public Sub EachSearchIsLoggedWithItsSql()
        ' The log database is shared state, so the Finally clears it and later searches are not
        ' logged.
        FdSearchControl.FDDataBasePerLogInitialize(ConnectionString("SelveLia"))
        Try
            Show("OrologioFULL", New OrologioFULL.DB.FdDataset, "Negozi", "GruppoDiNegozi = '" & _gruppo & "'")
        Finally
            FdSearchControl.FDDataBasePerLog = Nothing
        End Try
        ' The filter contains the run's group, so the LIKE finds this search's logged command
        ' alone.
        Dim comando = CStr(Scalar("SelveLia", "SELECT Comando FROM VellelioComandiSQL WHERE Categoria = 'StoricoSearch' AND Comando LIKE @0", "%" & _gruppo & "%"))
        Assert.Contains("FROM Negozi", comando)
        Scalar("SelveLia", "DELETE FROM VellelioComandiSQL WHERE Categoria = 'StoricoSearch' AND Comando LIKE @0", "%" & _gruppo & "%")
    End Sub

    ''' <summary>The commerce dataset holds VellelioTabelleStorico: no warning, the history is on for a listed table.</summary>
    <Fact>
    Public Sub ACommerceSearchFindsItsHistoryTables()
        Dim utilizzo = _gruppo
        ' The unique group string serves as the Utilizzo key, so the filter lists only this row.
        Scalar("VellelioCommerce", "INSERT INTO UISceltaArticoliUtilizzi (Utilizzo, Descrizione) VALUES (@0, 'Vendita')", utilizzo)
        Scalar("VellelioCommerce", "INSERT INTO VellelioTabelleStorico (Tabella) VALUES ('UISceltaArticoliUtilizzi')")
        Try
            Show("VellelioCommerce", New VellelioCommerce.DB.FdDataset, "UISceltaArticoliUtilizzi", "Utilizzo = '" & utilizzo & "'")
            _search.FdSelectItem(0)
            ' The records menu opening, as the right click does.
            GetType(ContextMenu).GetMethod("OnPopup", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(_search.cmnRecords, {EventArgs.Empty})
            ' One row listed, the history item enabled and no message naming
            ' VellelioTabelleStorico.
            Assert.Equal(1, _search.FdRowsCount)
            Assert.True(_search.mniShowHistory.Enabled)
            Assert.DoesNotContain(_messages.Texts, Function(t) t.Contains("VellelioTabelleStorico"))
        Finally
            Scalar("VellelioCommerce", "DELETE FROM VellelioTabelleStorico WHERE Tabella = 'UISceltaArticoliUtilizzi'")
            Scalar("VellelioCommerce", "DELETE FROM UISceltaArticoliUtilizzi WHERE Utilizzo = @0", utilizzo)
        End Try
    End Sub

End Class

''' <summary>
''' FdHistoryCommonClass drops the three history triggers of every user table and no other trigger.
''' </summary>
Public Class HistoryTriggersTests

    <Fact>
    Public Sub TheHistoryTriggersOfEveryTableAreDropped()
        ' A new database for each run, dropped in the Finally, so only these triggers are counted.
        Dim catalog = "Trigger" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Scalar("SelveLia", "CREATE DATABASE " & catalog)
        Try
            Scalar(catalog, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY, Descrizione nvarchar(60) NULL)")
            ' Three triggers named in the table__Storico_ pattern and one other, which must
            ' survive.
            For Each name In {"Ordini__Storico_Aggiorna", "Ordini__Storico_Inserisci", "Ordini__Storico_Cancella", "Ordini_Altro"}
                Scalar(catalog, "CREATE TRIGGER [dbo].[" & name & "] ON [dbo].[Ordini] AFTER INSERT, UPDATE, DELETE AS SET NOCOUNT ON")
            Next
            Assert.Equal(4, CInt(Scalar(catalog, "SELECT COUNT(*) FROM sys.triggers WHERE parent_id = OBJECT_ID('Ordini')")))

            Dim message As String = Nothing
            ' message becomes the assertion's text should the call return False.
            Assert.True(FdHistoryCommonClass.CancellaTriggersInTutteLeTabelle(New FdDatabase(ConnectionString(catalog)), True, True, message), message)

            ' Scalar reads the first row only; the count below confirms it is the only trigger
            ' left.
            Assert.Equal("Ordini_Altro", Scalar(catalog, "SELECT name FROM sys.triggers"))
            Assert.Equal(1, CInt(Scalar(catalog, "SELECT COUNT(*) FROM sys.triggers")))
        Finally
            Scalar("SelveLia", "DROP DATABASE " & catalog)
        End Try
    End Sub

End Class
