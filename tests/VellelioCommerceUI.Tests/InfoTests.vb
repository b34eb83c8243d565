Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' The info records of an article (Info.ArticoliInformazioniManager), listed in the search form they open, on the commerce data layer
''' (021's AdDBVellelioCommerce) as a program hands it in.
''' </summary>
Public Class InfoTests
    Implements IDisposable

    Private ReadOnly _produttore As String = NewCode("I")
    Private ReadOnly _cliente As Integer = NewKey()
    Private ReadOnly _commerce As New VellelioCommerce.DB.AdDBVellelioCommerce
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        UseCommerceEnvironment()
        _commerce.InitializeWithConnectionString(ConnectionString("VellelioCommerce"))
        Commerce("INSERT INTO Articoli (Produttore, Articolo, Descrizione, Status) VALUES (@0, 'BORSA', 'Borsa', 'Attivo')", _produttore)
        Commerce("INSERT INTO ArticoliDettaglio (Produttore, Articolo, Progressivo, DettaglioTipoRecord, DatoStringa, Sequenza, Attivo) VALUES (@0, 'BORSA', 1, 'Note', 'Pelle', 1, 1), (@0, 'BORSA', 2, 'Note', 'Nera', 2, 1)", _produttore)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Commerce("DELETE FROM ClientiDettaglio WHERE Cliente = @0", _cliente)
        Commerce("DELETE FROM Clienti WHERE Cliente = @0", _cliente)
        Commerce("DELETE FROM ArticoliDettaglio WHERE Produttore = @0", _produttore)
        Commerce("DELETE FROM Articoli WHERE Produttore = @0", _produttore)
    End Sub

    ''' <summary>
    ''' The rows the info form lists (column) with the search it runs when it opens (within 20
    ''' seconds); the form is then closed.
    ''' </summary>
    Private Function Listed(ByVal show As Action, ByVal column As String) As String()
        Dim rows As String() = Nothing
        Dim until = Now.AddSeconds(20)
        Using Answer(Of Vellelio.UI.FdSearchForm)(
            Sub(f)
                Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                rows = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)(column).ToString).OrderBy(Function(t) t).ToArray
                f.Close()
            End Sub, Function(f) SearchShown(f) AndAlso (Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch").FdRowsCount > 0 OrElse Now > until))
            show()
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub TheArticlesInfoRecordsAreListed()
        _commerce.Database.Load(_commerce.Articoli.Table, "Produttore = '" & _produttore & "'")
        Dim articolo As DataRow = _commerce.Articoli.Table.Rows(0)
        Assert.Equal({"Nera", "Pelle"}, Listed(Sub() Info.ArticoliInformazioniManager.VisualizeInfoArticolo(_commerce.Database, _commerce.DataSet, articolo, "InfoArticolo", True), "DatoStringa"))
    End Sub

    ''' <summary>
    ''' As the example's "Info articolo" opens them (the entry control's info button: modifiable, AdAllowModifyInfo's
    ''' default): in an article's info records Nuovo opens the editor on the record types a new commerce database has (021's script); a yes/no
    ''' record of one of them is saved and listed.
    ''' </summary>
    <Fact>
    Public Sub AnArticlesYesNoRecordChosenInTheEditorIsSavedAndListed()
        _commerce.Database.Load(_commerce.Articoli.Table, "Produttore = '" & _produttore & "'")
        Dim articolo As DataRow = _commerce.Articoli.Table.Rows(0)
        Dim rows As String() = Nothing
        Using editor = Answer(Of Info.ArticoliInformazioniEditorBaseForm)(
                  Sub(e)
                      Find(Of ComboBox)(e, "cmbDettaglioTipoRecord").SelectedValue = "Non sommare a Tot valore (ST.)"
                      Find(Of CheckBox)(e, "chkDatoBool").Checked = True
                      _messages.Reply = "Sì"
                      Find(Of Button)(e, "btnOK").PerformClick()
                  End Sub, Function(e) e.FdWorkingRow IsNot Nothing),
              list = Answer(Of Vellelio.UI.FdSearchForm)(
                  Sub(f)
                      Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                      Raise(search.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(search.tbbNew))
                      rows = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("DettaglioTipoRecord").ToString & " " & search.FdRowAt(i)("DatoBooleano").ToString).ToArray
                      f.Close()
                  End Sub, AddressOf SearchShown)
            Info.ArticoliInformazioniManager.VisualizeInfoArticolo(_commerce.Database, _commerce.DataSet, articolo, "InfoArticolo", False)
        End Using
        Assert.Contains("Non sommare a Tot valore (ST.) True", rows)
        Assert.Equal(True, Scalar("VellelioCommerce", "SELECT DatoBooleano FROM ArticoliDettaglio WHERE Produttore = @0 AND DettaglioTipoRecord = @1", _produttore, "Non sommare a Tot valore (ST.)"))
    End Sub

    ''' <summary>
    ''' In an article's info records an existing record of a type other than the editor's first one, with a note, is opened
    ''' (Modifica) and confirmed as it is: its note stays.
    ''' </summary>
    <Fact>
    Public Sub AnArticlesRecordOpenedAndConfirmedKeepsItsNote()
        Commerce("INSERT INTO ArticoliDettaglio (Produttore, Articolo, Progressivo, DettaglioTipoRecord, DatoBooleano, Note, Sequenza, Attivo) VALUES (@0, 'BORSA', 3, 'Non sommare a Tot valore (ST.)', 1, 'Da conservare', 3, 1)", _produttore)
        _commerce.Database.Load(_commerce.Articoli.Table, "Produttore = '" & _produttore & "'")
        Dim articolo As DataRow = _commerce.Articoli.Table.Rows(0)
        Using editor = Answer(Of Info.ArticoliInformazioniEditorBaseForm)(
                  Sub(e)
                      _messages.Reply = "Sì"
                      Find(Of Button)(e, "btnOK").PerformClick()
                  End Sub, Function(e) e.FdWorkingRow IsNot Nothing),
              list = Answer(Of Vellelio.UI.FdSearchForm)(
                  Sub(f)
                      Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                      search.FdSelectItem(RowIndex(search, "Progressivo", "3"))
                      Raise(search.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(search.tbbModify))
                      f.Close()
                  End Sub, Function(f) SearchShown(f) AndAlso Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch").FdRowsCount > 0)
            Info.ArticoliInformazioniManager.VisualizeInfoArticolo(_commerce.Database, _commerce.DataSet, articolo, "InfoArticolo", False)
        End Using
        Assert.Equal("Da conservare", Scalar("VellelioCommerce", "SELECT Note FROM ArticoliDettaglio WHERE Produttore = @0 AND Progressivo = 3", _produttore))
    End Sub

    ''' <summary>
    ''' As the example's "Info cliente": in a customer's info records Nuovo opens the editor, whose types are
    ''' those a new commerce database has (021's script); an address typed there is saved (through the view
    ''' vwClientiDettaglio) and listed.
    ''' </summary>
    <Fact>
    Public Sub ACustomersAddressTypedInTheEditorIsSavedAndListed()
        Commerce("INSERT INTO Clienti (Cliente, Contatto, RagioneSociale) VALUES (@0, 0, 'Rossi Spa')", _cliente)
        Dim row = _commerce.Database.Read(_commerce.DataSet.vwClienti, _cliente, 0)
        Dim rows As String() = Nothing
        Using editor = Answer(Of Info.SoggettiInformazioniEditorBaseForm)(
                  Sub(e)
                      Find(Of ComboBox)(e, "cmbDettaglioTipoRecord").SelectedValue = "Indirizzo email"
                      Find(Of TextBox)(e, "txtDatoString").Text = "rossi@example.com"
                      _messages.Reply = "Sì"
                      Find(Of Button)(e, "btnOK").PerformClick()
                      ' Refused (no such type): the user leaves the editor.
                      If e.DialogResult <> DialogResult.OK Then Find(Of Button)(e, "btnCancel").PerformClick()
                  End Sub, Function(e) e.FdWorkingRow IsNot Nothing),
              list = Answer(Of Vellelio.UI.FdSearchForm)(
                  Sub(f)
                      Dim search = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                      Raise(search.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(search.tbbNew))
                      rows = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("DettaglioTipoRecord").ToString & " " & search.FdRowAt(i)("DatoStringa").ToString).ToArray
                      f.Close()
                  End Sub, AddressOf SearchShown)
            Info.SoggettiInformazioniManager.VisualizeInfoCliente(_commerce.Database, _commerce.DataSet, row, "InfoCliente", False)
        End Using
        Assert.Equal({"Indirizzo email rossi@example.com"}, rows)
        Assert.Equal("rossi@example.com", Scalar("VellelioCommerce", "SELECT DatoStringa FROM ClientiDettaglio WHERE Cliente = @0", _cliente))
    End Sub

End Class
