Imports System.IO
Imports Vellelio.MailFax
Imports Vellelio.UI
Imports Xunit

''' <summary>
''' From a compose form (mail) or from the program (fax, as 008's example) the user opens the recipients'
''' picker, takes a customer's and a supplier's address or fax number from VellelioCommerce (a contact's address
''' is not listed; the list shows its columns, the developer's layouts of SelveLia the first time; the records'
''' types are those 021's script ships), goes to the
''' compose form, which can be used again, and sends; the program's window is usable again after it.
''' </summary>
Public Class RubricaTests
    Implements IDisposable

    Private ReadOnly _conto As Integer = NewKey()
    ''' <summary>The columns of the picker's list, each time Scegli searched.</summary>
    Private ReadOnly _colonne As New List(Of String)
    Private ReadOnly _commerce As String = ConnectionString("VellelioCommerce").Replace("Provider=SQLOLEDB.1;", "")

    Public Sub New()
        Login()
        ' The pickers are the commerce programs': their lists' layouts are kept for that database use.
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        AddSpoolServer(Utente, "")
        For Each anagrafica In {"Clienti", "Fornitori"}
            Dim conto = If(anagrafica = "Clienti", "Cliente", "Fornitore")
            Execute("VellelioCommerce", "INSERT INTO " & anagrafica & " (" & conto & ", Contatto, RagioneSociale) VALUES (@0, 0, @1), (@0, 1, 'Un contatto')", _conto, anagrafica & " Spa")
            Execute("VellelioCommerce", "INSERT INTO " & anagrafica & "Dettaglio (" & conto & ", Contatto, Progressivo, DettaglioTipoRecord, DatoStringa, Attivo) VALUES " &
                     "(@0, 0, 1, @1, @3, 1), (@0, 0, 2, @2, @4, 1), (@0, 1, 1, @1, 'contatto@example.org', 1)",
                     _conto, "Indirizzo email", "Numero fax", anagrafica.ToLower & _conto & "@example.org", "+39 02 " & anagrafica.Length & _conto)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each anagrafica In {"Clienti", "Fornitori"}
            Dim conto = If(anagrafica = "Clienti", "Cliente", "Fornitore")
            Execute("VellelioCommerce", "DELETE FROM " & anagrafica & "Dettaglio WHERE " & conto & " = @0", _conto)
            Execute("VellelioCommerce", "DELETE FROM " & anagrafica & " WHERE " & conto & " = @0", _conto)
        Next
    End Sub

    ''' <summary>In the picker: the customers' or suppliers' button, Cerca (the list's columns), a double click on the row of dato.</summary>
    Private Sub Scegli(ByVal picker As Form, ByVal anagrafica As String, ByVal dato As String)
        CType(picker.Controls.Find("btn" & anagrafica, True)(0), Button).PerformClick()
        Dim search = picker.Controls.Find("pnlMain", True)(0).Controls.OfType(Of FdSearchControl).Single
        Raise(search.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(search.tbbSearch))
        _colonne.Add(String.Join("|", search.lsvSearchResults.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text)))
        Dim righe = Enumerable.Range(0, search.FdRowsCount).Select(Function(i) search.FdRowAt(i)("DatoStringa").ToString).ToList
        Assert.DoesNotContain("contatto@example.org", righe)
        search.FdSelectItems({righe.IndexOf(dato)})
        Raise(search.lsvSearchResults, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(control, {e})
    End Sub

    Private Shared Function Passo(ByVal form As String, ByVal azione As Action(Of Form)) As Tuple(Of String, Action(Of Form))
        Return Tuple.Create(form, azione)
    End Function

    Private Shared Sub Premi(ByVal form As Form, ByVal button As String)
        CType(form.Controls.Find(button, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub FaxNumbersOfACustomerAndASupplierArePickedAndTheFaxIsSentFromTheComposeForm()
        Dim documento = Path.Combine(NewFolder("rubrica"), "ordine.txt")
        File.WriteAllText(documento, "ordine")
        Dim ds As New InterfacciaMailFaxDataset
        ds.Allegati.AddAllegatiRow(documento, False)
        Dim cliente = "39027" & _conto, fornitore = "39029" & _conto

        Using programma As New Form, utente As New Passi(
            Passo("SelezioneDestinatariFaxForm", Sub(f)
                                                Scegli(f, "Clienti", "+39 02 7" & _conto)
                                                ' Taken twice by mistake: the picker says it is listed already.
                                                Scegli(f, "Clienti", "+39 02 7" & _conto)
                                                Scegli(f, "Fornitori", "+39 02 9" & _conto)
                                                Premi(f, "btnCambiaForm")
                                            End Sub),
            Passo("CompilazioneFaxForm", Sub(f) Premi(f, "btnInvia")))
            ' As the example's Fax button: the picker over the program's window; the compose form stays after it.
            programma.Show()
            Assert.True(InterfacciaMailFaxClass.Attiva(programma, ds, InterfacciaMailFaxClass.FormDaVisualizzareEnum.SelezioneDestinatariFax, "Provider=SQLOLEDB.1;" & _commerce))
            Dim fine = Now.AddSeconds(30)
            Do While Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "CompilazioneFaxForm" AndAlso f.Visible) AndAlso Now < fine
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            Assert.Equal(2, utente.Messaggi.Count)
            Assert.Contains("è già in elenco", utente.Messaggi(0))
            Assert.Contains("Fax accodati correttamente", utente.Messaggi(1))
            ' Mono's ShowDialog disabled it for the picker, which ended its dialog by hiding itself.
            Assert.True(programma.Enabled)
        End Using
        Assert.Equal({"Cliente|Tipologia|Numero fax", "Cliente|Tipologia|Numero fax", "Fornitore|Tipologia|Numero fax"}, _colonne)

        Dim fax = Query("SelveLia", "SELECT FaxDestinatarioNumeroFax, FaxDestinatarioNome FROM SpoolFax WHERE FaxDestinatarioNumeroFax IN (@0, @1) ORDER BY FaxDestinatarioNumeroFax", cliente, fornitore)
        Assert.Equal({cliente & " Clienti Spa", fornitore & " Fornitori Spa"}, fax.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & " " & r(1).ToString))
    End Sub

    <Fact>
    Public Sub AddressesOfACustomerAndASupplierArePickedAndTheMailIsQueuedFromTheComposeForm()
        Dim oggetto = "Listino " & Guid.NewGuid.ToString("N")
        Dim ds As New InterfacciaMailFaxDataset
        Dim suggerimenti = CType(ds.SuggerimentiMail.NewRow, InterfacciaMailFaxDataset.SuggerimentiMailRow)
        suggerimenti.Oggetto = oggetto
        suggerimenti.Testo = "In allegato il listino."
        suggerimenti.NomeServerSpoolServer = Utente
        suggerimenti.MessaggioInvio = False
        suggerimenti.AssociaChiudiAdInvio = True
        ds.SuggerimentiMail.Rows.Add(suggerimenti)
        Dim scritte As Integer

        Using utente As New Passi(
            Passo("CompilazioneMailForm", Sub(f) Premi(f, "btnCambiaForm")),
            Passo("SelezioneDestinatariMailForm", Sub(f)
                                                 Scegli(f, "Clienti", "clienti" & _conto & "@example.org")
                                                 ' Taken twice by mistake: it stays listed once.
                                                 Scegli(f, "Clienti", "clienti" & _conto & "@example.org")
                                                 Scegli(f, "Fornitori", "fornitori" & _conto & "@example.org")
                                                 ' An address typed in goes as Cc, chosen in the group's open list.
                                                 Dim gruppi = CType(f.Controls.Find("cmbGruppi", True)(0), ComboBox)
                                                 gruppi.DroppedDown = True
                                                 scritte = Inchiostro(gruppi)
                                                 gruppi.DroppedDown = False
                                                 gruppi.SelectedItem = "Cc"
                                                 f.Controls.Find("txtDatoManuale", True)(0).Text = "agente" & _conto & "@example.org"
                                                 Premi(f, "btnAddManuale")
                                                 Premi(f, "btnCambiaForm")
                                             End Sub),
            Passo("CompilazioneMailForm", Sub(f) Premi(f, "btnInviaInDifferita")))
            Assert.True(InterfacciaMailFaxClass.Attiva(Nothing, ds, InterfacciaMailFaxClass.FormDaVisualizzareEnum.CompilazioneMail, "Provider=SQLOLEDB.1;" & _commerce))
            Assert.Empty(utente.Messaggi)
        End Using
        Assert.Equal({"Cliente|Tipologia|Indirizzo mail", "Cliente|Tipologia|Indirizzo mail", "Fornitore|Tipologia|Indirizzo mail"}, _colonne)

        ' The open list showed its items (To, Cc, Bcc), not blank lines.
        Assert.NotEqual(0, scritte)

        Dim mail = Query("SelveLia", "SELECT MailDestinatario, MailCC FROM SpoolMail WHERE MailOggetto = @0 ORDER BY MailDestinatario", oggetto)
        Assert.Equal({"clienti" & _conto & "@example.org", "fornitori" & _conto & "@example.org"}, mail.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.All(mail.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("agente" & _conto & "@example.org", r(1).ToString.TrimEnd(";"c)))
    End Sub

    ''' <summary>The dark pixels on the screen inside the open list of combo, below it, as many items tall as it holds.</summary>
    Private Shared Function Inchiostro(ByVal combo As ComboBox) As Integer
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        Dim lista As New Rectangle(combo.PointToScreen(New Point(2, combo.Height + 2)), New Size(combo.Width - 4, combo.ItemHeight * combo.Items.Count - 4))
        Dim punti As Integer
        Using image As New Bitmap(lista.Width, lista.Height), g = Graphics.FromImage(image)
            g.CopyFromScreen(lista.Location, Point.Empty, lista.Size)
            For x = 0 To lista.Width - 1
                For y = 0 To lista.Height - 1
                    If image.GetPixel(x, y).GetBrightness < 0.3 Then punti += 1
                Next
            Next
        End Using
        Return punti
    End Function

    ''' <summary>
    ''' The user: each step acts on the form named, once it is shown and can be used (enabled), in turn;
    ''' message boxes are read and closed, the offer of another context's list settings is declined. After
    ''' 30 s without the next step's form, every form is closed and the test fails.
    ''' </summary>
    Private Class Passi
        Implements IDisposable

        Private WithEvents _timer As New Timer With {.Interval = 200}
        Private ReadOnly _passi As New Queue(Of Tuple(Of String, Action(Of Form)))
        Private _attesa As Integer
        Public ReadOnly Messaggi As New List(Of String)

        Public Sub New(ParamArray elenco() As Tuple(Of String, Action(Of Form)))
            For Each p In elenco
                _passi.Enqueue(p)
            Next
            _timer.Start()
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            Dim forms = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList
            For Each form In forms
                If form.GetType.Name = "FdLeggiSalvaImpostazioniForm" Then form.DialogResult = DialogResult.Cancel
                If form.GetType.Name.Contains("MessageBox") Then
                    Messaggi.Add(form.Controls.Find("lblMessage", True)(0).Text)
                    form.Close()
                End If
            Next
            If _passi.Count = 0 Then Return
            Dim pronto = forms.FirstOrDefault(Function(f) f.Name = _passi.Peek().Item1 AndAlso f.Enabled)
            If pronto IsNot Nothing Then
                _attesa = 0
                pronto.BeginInvoke(_passi.Dequeue().Item2, pronto)
            Else
                _attesa += 1
                If _attesa > 150 Then Application.OpenForms.Cast(Of Form).ToList.ForEach(Sub(f) f.DialogResult = DialogResult.Abort)
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
        End Sub
    End Class

End Class
