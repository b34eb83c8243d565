Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>
''' The enquiry (IndagineInformazioniManager.Lancio) over the customers of a group: in the group view the
''' group picked in the tree lists its customers only, and the first one's info records below, the first time and the next;
''' the lists show their columns (the developer's layouts of SelveLia the first time, the user's then), for suppliers too.
''' </summary>
Public Class IndagineTests
    Implements IDisposable

    Private ReadOnly _gruppo As Integer = NewKey()
    Private ReadOnly _messages As New MessageBoxes

    Public Sub New()
        UseCommerceEnvironment()
        Commerce("INSERT INTO Clienti (Cliente, Contatto, RagioneSociale) VALUES (@0, 0, 'Nel gruppo'), (@1, 0, 'Fuori dal gruppo')", _gruppo, _gruppo + 1)
        Commerce("INSERT INTO ClientiInsiemiStrutture (ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello) VALUES (@0, 0, @0, 1, 'Grossisti', 1)", _gruppo)
        Commerce("INSERT INTO Clienti_ClientiInsiemiStrutture (ID, Cliente, Contatto) VALUES (@0, @0, 0)", _gruppo)
        Commerce("INSERT INTO ClientiDettaglio (Cliente, Contatto, Progressivo, DettaglioTipoRecord, DatoStringa, Attivo) VALUES (@0, 0, 1, 'Note', 'Paga puntuale', 1)", _gruppo)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Commerce("DELETE FROM ClientiDettaglio WHERE Cliente = @0", _gruppo)
        Commerce("DELETE FROM Clienti_ClientiInsiemiStrutture WHERE ID = @0", _gruppo)
        Commerce("DELETE FROM ClientiInsiemiStrutture WHERE ID = @0", _gruppo)
        Commerce("DELETE FROM Clienti WHERE Cliente IN (@0, @1)", _gruppo, _gruppo + 1)
    End Sub

    <Fact>
    Public Sub TheGroupPickedListsItsCustomersAndTheFirstOnesInfoRecordsEachTimeTheEnquiryIsOpened()
        ' The second time the user's layouts saved by the first are read back.
        For use = 1 To 2
            Dim customers As String() = Nothing, info As String() = Nothing, customerColumns As String() = Nothing, supplierColumns As String() = Nothing
            Dim shown = Function(list As Vellelio.UI.FdSearchControl) String.Join("|", list.lsvSearchResults.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
            ' The form is ready when its Load has set its saving mode (its last step).
            Using Answer(Of IndagineInformazioniSearchWithGroupForm)(
                Sub(f)
                    Dim header = Find(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                    Raise(header.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(header.tbbCustomAction))
                    Dim groups = Find(Of Vellelio.UI.FdTreeEditorControl)(f, "cntGroups")
                    groups.FdTreeView.SelectedNode = groups.FdFindNodeByID(_gruppo)
                    customers = Enumerable.Range(0, header.FdRowsCount).Select(Function(i) header.FdRowAt(i)("RagioneSociale").ToString).ToArray
                    Dim detail = Find(Of Vellelio.UI.FdSearchControl)(f, "cntDettaglioSearch")
                    info = Enumerable.Range(0, detail.FdRowsCount).Select(Function(i) detail.FdRowAt(i)("DatoStringa").ToString).ToArray
                    customerColumns = {shown(header), shown(detail)}
                    ' The last time the user turns to suppliers (the form keeps the choice for its next use).
                    If use = 2 Then Find(Of RadioButton)(f, "rdbFornitori").PerformClick() : supplierColumns = {shown(header), shown(detail)}
                    f.Close()
                End Sub, Function(f) f.FdDataSavingMode = Vellelio.UI.FdExtensionBaseForm.DataSavingMode.AutomaticWithoutPopup)
                ' The root of all groups is not among the test's rows: the user lets the tree create it.
                Using Answer(Of Form)(Sub(f) f.DialogResult = DialogResult.Yes, Function(f) f.GetType.Name = "MessageBoxForm")
                    IndagineInformazioniManager.Lancio(CommerceDatabase(), Nothing)
                End Using
            End Using
            Assert.Equal({"Nel gruppo"}, customers)
            Assert.Equal({"Paga puntuale"}, info)
            Assert.Equal({"Cliente|Contatto|Ragione sociale", "Informazione|Testo|Intero|Decimale|Data|Si/No|Note"}, customerColumns)
            If use = 2 Then Assert.Equal({"Fornitore|Contatto|Ragione sociale", "Informazione|Testo|Intero|Decimale|Data|Si/No|Note"}, supplierColumns)
        Next
    End Sub

End Class
