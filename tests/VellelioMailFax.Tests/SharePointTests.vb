Imports System.IO
Imports System.Xml
Imports System.Windows.Forms
Imports Vellelio.MailFax
Imports Xunit

''' <summary>
''' Documents archived through the SharePoint web-service client (SharepointWebServiceClass) on
''' the SharePoint stand-in of the run, with the library's fields as SelveLia's SharePointTabelleDettaglio
''' defines them.
''' </summary>
Public Class SharePointTests

    ''' <summary>
    ''' AddField inserts one Text field definition for the library. Progressivo is used for both
    ''' Progressivo and Sequenza, the description repeats the name, the length limit is 255 and the
    ''' field is in the default view. The fixed date only fills DateTimeDefault.
    ''' </summary>
    Private Shared Sub AddField(ByVal library As String, ByVal progressivo As Integer, ByVal nome As String, ByVal richiesto As Boolean)
        Execute("SelveLia", "INSERT INTO SharePointTabelleDettaglio (Tabella, Progressivo, Sequenza, Nome, Tipo, Descrizione, Richiesto, InDefaultView, TextLunghezzaMassima, TextDefault, NumberValoreMinimo, NumberValoreMassimo, NumberDecimaliNumero, NumberDefault, DateTimeSoloData, DateTimeDefault, BooleanDefault) " &
                "VALUES (@0, @1, @1, @2, 'Text', @2, @3, 1, 255, '', 0, 0, 0, 0, 0, @4, 0)", library, progressivo, nome, richiesto, New Date(2024, 1, 1))
    End Sub

    <Fact>
    Public Sub DocumentArchivedOnALibraryFolderKeepsItsFileAndItsPropertiesUpdate()
        ' Eight hex digits of a new Guid give each run its own library, and the DELETE below
        ' clears any definitions left under that name.
        Dim library = "Fatture" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Execute("SelveLia", "DELETE FROM SharePointTabelleDettaglio WHERE Tabella = @0", library)
        ' The four definitions are listed in Progressivo order. The value arrays passed to
        ' FillSharePointDataVector follow the same order: source path, name on the site, parent
        ' file name, Cliente.
        AddField(library, 1, "PathOrigineFile", True)
        AddField(library, 2, "NomeFileSuSharePoint", True)
        AddField(library, 3, "NomeFilePadre", False)
        AddField(library, 4, "Cliente", True)
        Dim site = Setting("VELLELIO_SHAREPOINT_SITE")
        ' This is an OLE DB connection string to the SelveLia catalog, built from the run's
        ' settings, and each test repeats the same form.
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        ' SharePointInitialize runs before any other call and prepares the shared services
        ' (listService, dwsService and the others) that every later call is given. Its last
        ' argument is a NomeUtente of SharePointUtenti, as the manual-user tests show.
        SharepointWebServiceClass.SharePointInitialize(connection, site, False, "mailfax008")

        ' The library and its folder 2024\Marzo (the folder above is made first).
        Assert.True(SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, library, "Fatture di acquisto", SharepointWebServiceClass.LibraryTemplateID, True))
        ' LibraryExist returns an empty string when the library is there, and a non-empty text
        ' once it has been deleted.
        Assert.Equal("", SharepointWebServiceClass.LibraryExist(SharepointWebServiceClass.listService, library))
        ' FolderCreate takes a backslash path and makes 2024 before Marzo, while FolderExist takes
        ' the same path with forward slashes.
        Assert.True(SharepointWebServiceClass.FolderCreate(SharepointWebServiceClass.dwsService, library, "2024\Marzo", True))
        Assert.True(SharepointWebServiceClass.FolderExist(SharepointWebServiceClass.listService, library, "2024/Marzo"))
        Assert.False(SharepointWebServiceClass.FolderExist(SharepointWebServiceClass.listService, library, "2024/Aprile"))

        Dim source = Path.Combine(NewFolder("sharepoint"), "fattura 12.pdf")
        File.WriteAllText(source, "%PDF fattura 12")
        ' FillSharePointDataVector pairs each value with the library's field definitions. Element
        ' 3 is Cliente, which is changed further down.
        Dim data = SharepointWebServiceClass.FillSharePointDataVector(library, {source, "fattura 12.pdf", "", "Rossi & C."})
        ' message is filled by the calls below with their error text and serves as the assertion
        ' message.
        Dim message As String = ""

        ' A required field left empty stops the archiving.
        Dim empty = SharepointWebServiceClass.FillSharePointDataVector(library, {source, "fattura 12.pdf", "", ""})
        ' The target folder is given with the library name in front and with backslashes. The
        ' required Cliente is empty, so nothing is added and the message names the field.
        Assert.False(SharepointWebServiceClass.LibraryAddItems(SharepointWebServiceClass.listService, library, library & "\2024\Marzo", empty, False, True, message))
        Assert.Contains("Cliente", message)

        Assert.True(SharepointWebServiceClass.LibraryAddItems(SharepointWebServiceClass.listService, library, library & "\2024\Marzo", data, False, True, message), message)
        ' The archived file is found under the site root as library, 2024, Marzo, and it keeps its
        ' original name.
        Dim stored = Path.Combine(Setting("VELLELIO_SHAREPOINT_ROOT"), library, "2024", "Marzo", "fattura 12.pdf")
        Assert.Equal("%PDF fattura 12", File.ReadAllText(stored))

        ' The table gets only the columns to read back, and FolderGetItems fills them for the
        ' items that match.
        Dim table As New DataTable
        table.Columns.Add("NomeFileSuSharePoint", GetType(String))
        table.Columns.Add("Cliente", GetType(String))
        ' The CAML filter selects items whose NomeFileSuSharePoint equals the file name.
        Dim filter As New SharepointWebServiceClass.CAMLFilterStructure With {.Operand1 = "NomeFileSuSharePoint", .Operator = SharepointWebServiceClass.CAMLOperatorsEnum.Eq, .Operand2 = "fattura 12.pdf"}
        SharepointWebServiceClass.FolderGetItems(SharepointWebServiceClass.listService, library, "2024/Marzo", table, filter)
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal("Rossi & C.", table.Rows(0)("Cliente"))
        ' A non-empty ID shows the item is registered in the folder, not only written to disk.
        Assert.NotEqual("", SharepointWebServiceClass.FolderGetItemID(SharepointWebServiceClass.listService, library, "2024/Marzo", "fattura 12.pdf"))

        ' The properties of the document change; the file stays.
        data(3).Data = "Bianchi"
        ' Only Cliente's value inside the same vector changes. LibraryModifyItems must update the
        ' properties while leaving the stored file in place.
        Assert.True(SharepointWebServiceClass.LibraryModifyItems(SharepointWebServiceClass.listService, library, library & "\2024\Marzo", data, False, True, message), message)
        SharepointWebServiceClass.FolderGetItems(SharepointWebServiceClass.listService, library, "2024/Marzo", table, filter)
        Assert.Equal("Bianchi", table.Rows(0)("Cliente"))
        Dim list As New XmlDocument
        ' The list's state is also checked in its XML file under _lists, where the item whose
        ' FileLeafRef is the file name must carry the new Cliente.
        list.Load(Path.Combine(Setting("VELLELIO_SHAREPOINT_ROOT"), "_lists", library & ".xml"))
        Assert.Equal("Bianchi", list.SelectSingleNode("/List/Items/Item[Field[@Name='FileLeafRef']='fattura 12.pdf']/Field[@Name='Cliente']").InnerText)
        Assert.True(File.Exists(stored))

        ' Deleting the document removes it from the library.
        Assert.True(SharepointWebServiceClass.LibraryDeleteItems(SharepointWebServiceClass.listService, library, "2024/Marzo", "fattura 12.pdf", True, message), message)
        ' Deletion takes the folder with forward slashes and without the library name, unlike the
        ' add and modify calls, and afterwards the stored file is gone.
        Assert.False(File.Exists(stored))
        Assert.Equal("", SharepointWebServiceClass.FolderGetItemID(SharepointWebServiceClass.listService, library, "2024/Marzo", "fattura 12.pdf"))
    End Sub

    <Fact>
    Public Sub AttachmentNotArchivedKeepsItsFile()
        ' An attachment to be deleted once archived keeps its file when it is refused (its Cliente, taken from the parent's
        ' values, is empty; under Mono, where Path.Combine joins library and folder with "/", its folder is not found first).
        Dim library = "Ordini" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Execute("SelveLia", "DELETE FROM SharePointTabelleDettaglio WHERE Tabella = @0", library)
        AddField(library, 1, "PathOrigineFile", True)
        AddField(library, 2, "NomeFileSuSharePoint", True)
        AddField(library, 3, "NomeFilePadre", False)
        AddField(library, 4, "Cliente", True)
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        SharepointWebServiceClass.SharePointInitialize(connection, Setting("VELLELIO_SHAREPOINT_SITE"), False, "mailfax008")
        Assert.True(SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, library, "Ordini", SharepointWebServiceClass.LibraryTemplateID, True))
        ' Vendite holds the parent document that the attachment refers to.
        Assert.True(SharepointWebServiceClass.FolderCreate(SharepointWebServiceClass.dwsService, library, "Vendite", True))
        Dim folder = NewFolder("sharepoint"), message As String = ""
        File.WriteAllText(Path.Combine(folder, "ordine.pdf"), "%PDF ordine")
        File.WriteAllText(Path.Combine(folder, "allegato.pdf"), "%PDF allegato")
        ' The parent carries a Cliente, so it is archived. The attachment's values below leave
        ' Cliente empty.
        Dim ordine = SharepointWebServiceClass.FillSharePointDataVector(library, {Path.Combine(folder, "ordine.pdf"), "ordine.pdf", "", "Rossi"})
        Assert.True(SharepointWebServiceClass.LibraryAddItems(SharepointWebServiceClass.listService, library, library & "\Vendite", ordine, False, True, message), message)
        ' The attachment's value array has an empty required Cliente, so AddAttachmentCustom
        ' returns False and the source file must stay where it is.
        Assert.False(SharepointWebServiceClass.AddAttachmentCustom(SharepointWebServiceClass.listService, library, "Vendite", "allegato.pdf", Path.Combine(folder, "allegato.pdf"), {Path.Combine(folder, "ordine.pdf"), "ordine.pdf", "", ""}, True, True, message))
        Assert.True(File.Exists(Path.Combine(folder, "allegato.pdf")))
    End Sub

    <Fact>
    Public Sub LibraryFieldWithAnApostropheInItsDescriptionIsCreated()
        Dim library = "Ordini" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Execute("SelveLia", "DELETE FROM SharePointTabelleDettaglio WHERE Tabella = @0", library)
        AddField(library, 1, "PathOrigineFile", True)
        AddField(library, 2, "NomeFileSuSharePoint", True)
        AddField(library, 3, "NomeFilePadre", False)
        ' The description holds an apostrophe, doubled to escape it inside the SQL literal, and
        ' the default text holds an ampersand. Both must survive into the field created on the
        ' site.
        Execute("SelveLia", "INSERT INTO SharePointTabelleDettaglio (Tabella, Progressivo, Sequenza, Nome, Tipo, Descrizione, Richiesto, InDefaultView, TextLunghezzaMassima, TextDefault, NumberValoreMinimo, NumberValoreMassimo, NumberDecimaliNumero, NumberDefault, DateTimeSoloData, DateTimeDefault, BooleanDefault) " &
                "VALUES (@0, 4, 4, 'Cliente', 'Text', 'Ragione sociale dell''intestatario', 0, 1, 255, 'Rossi & C.', 0, 0, 0, 0, 0, @1, 0)", library, New Date(2024, 1, 1))
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        SharepointWebServiceClass.SharePointInitialize(connection, Setting("VELLELIO_SHAREPOINT_SITE"), False, "mailfax008")
        Assert.True(SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, library, "Ordini", SharepointWebServiceClass.LibraryTemplateID, True))

        Using operatore As New Operatore("", "")
            Assert.True(SharepointWebServiceClass.LibraryAddFields(SharepointWebServiceClass.listService, SharepointWebServiceClass.viewService, "All Documents", library, True))
        End Using
        ' local-name() lets the XPath match whatever namespace the returned list XML uses.
        Dim cliente = SharepointWebServiceClass.listService.GetList(library).SelectSingleNode("*[local-name()='Fields']/*[local-name()='Field'][@Name='Cliente']")
        Assert.Equal("Ragione sociale dell'intestatario", cliente.Attributes("Description").Value)
        ' The default value is the Field node's text, not an attribute.
        Assert.Equal("Rossi & C.", cliente.InnerText)
    End Sub

    <Fact>
    Public Sub ManualUserWithoutPasswordReachesTheSite()
        ' A manual user recorded without a password: the site is reached with the default credentials.
        Execute("SelveLia", "DELETE FROM SharePointUtenti WHERE NomeUtente = 'senzapassword'")
        ' No ManualePassword is inserted, so that column is left NULL.
        Execute("SelveLia", "INSERT INTO SharePointUtenti (NomeUtente, ManualeUtente, ManualeDominio) VALUES ('senzapassword', 'mario', 'VELLELIO')")
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        ' Initializing as the manual user must still let GetGroups reach the site.
        SharepointWebServiceClass.SharePointInitialize(connection, Setting("VELLELIO_SHAREPOINT_SITE"), False, "senzapassword")
        Assert.Contains("Members", SharepointWebServiceClass.GetGroups())
    End Sub

    <Fact>
    Public Sub ManualUserWithoutDomainReachesTheSite()
        ' A manual user recorded without a domain: its domain is empty.
        Execute("SelveLia", "DELETE FROM SharePointUtenti WHERE NomeUtente = 'senzadominio'")
        ' ManualeDominio is left out and ManualePassword is empty.
        Execute("SelveLia", "INSERT INTO SharePointUtenti (NomeUtente, ManualeUtente, ManualePassword) VALUES ('senzadominio', 'mario', '')")
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        SharepointWebServiceClass.SharePointInitialize(connection, Setting("VELLELIO_SHAREPOINT_SITE"), False, "senzadominio")
        Assert.Contains("Members", SharepointWebServiceClass.GetGroups())
    End Sub

    <Fact>
    Public Sub LibraryFieldsUsersAndGroupsAreAdministeredOnTheSite()
        ' The library gets the fields of SharePointTabelleDettaglio; a user joins a group of the site.
        Dim library = "Ordini" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Execute("SelveLia", "DELETE FROM SharePointTabelleDettaglio WHERE Tabella = @0", library)
        AddField(library, 1, "PathOrigineFile", True)
        AddField(library, 2, "NomeFileSuSharePoint", True)
        AddField(library, 3, "NomeFilePadre", False)
        AddField(library, 4, "Fornitore", False)
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        SharepointWebServiceClass.SharePointInitialize(connection, Setting("VELLELIO_SHAREPOINT_SITE"), False, "mailfax008")

        Assert.True(SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, library, "Ordini", SharepointWebServiceClass.LibraryTemplateID, True))
        Assert.True(SharepointWebServiceClass.LibraryAddFields(SharepointWebServiceClass.listService, SharepointWebServiceClass.viewService, "All Documents", library, True))
        ' The field names come back in Progressivo order, with no other fields listed.
        Dim fields = SharepointWebServiceClass.listService.GetList(library).SelectNodes("*[local-name()='Fields']/*[local-name()='Field']/@Name")
        Assert.Equal({"PathOrigineFile", "NomeFileSuSharePoint", "NomeFilePadre", "Fornitore"}, fields.Cast(Of XmlNode).Select(Function(n) n.Value))
        ' A second time the fields exist already: refused, with the error of each field.
        Using operatore As New Operatore("", "")
            ' The second call returns False and shows one message, which names the last field
            ' among the errors.
            Assert.False(SharepointWebServiceClass.LibraryAddFields(SharepointWebServiceClass.listService, SharepointWebServiceClass.viewService, "All Documents", library, True))
            Assert.Contains("Fornitore", Assert.Single(operatore.Messaggi))
        End Using

        ' The login is domain-qualified with a random eight-character suffix, so each run adds a
        ' new user.
        Dim login = "VELLELIO\u" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Assert.Contains("Members", SharepointWebServiceClass.GetGroups())
        Assert.True(SharepointWebServiceClass.AddUser(SharepointWebServiceClass.userGroupService, "Members", "Utente di prova", login, "prova@vellelio.example", "", True))
        Assert.Contains(login, SharepointWebServiceClass.GetUsers())
        ' GetUsers leaves out the system account.
        Assert.DoesNotContain("SHAREPOINT\system", SharepointWebServiceClass.GetUsers())

        Assert.True(SharepointWebServiceClass.LibraryDelete(SharepointWebServiceClass.listService, library, True))
        ' After LibraryDelete, LibraryExist returns a non-empty text, meaning the library is gone.
        Assert.NotEqual("", SharepointWebServiceClass.LibraryExist(SharepointWebServiceClass.listService, library))
    End Sub

    <Fact>
    Public Sub DocumentArchivedFromTheAddDocumentFormReachesTheLibrary()
        ' As 013 ImmediataSharePoint reaches it: the archives of SpoolSharePoint listed with their columns (the
        ' developer's layout the first time), the folder's double-clicked, the form of a new document, its fields filled
        ' from the library's definition and the file; OK archives it (and says so). The folder's viewer then lists it.
        Login()
        Dim library = "Report" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Execute("SelveLia", "DELETE FROM SharePointTabelleDettaglio WHERE Tabella = @0", library)
        AddField(library, 1, "PathOrigineFile", True)
        AddField(library, 2, "NomeFileSuSharePoint", True)
        AddField(library, 3, "NomeFilePadre", False)
        AddField(library, 4, "Note", False)
        Dim connection = "Provider=SQLOLEDB.1;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
        SharepointWebServiceClass.SharePointInitialize(connection, Setting("VELLELIO_SHAREPOINT_SITE"), False, "mailfax008")
        Assert.True(SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, library, "Report", SharepointWebServiceClass.LibraryTemplateID, True))
        Assert.True(SharepointWebServiceClass.FolderCreate(SharepointWebServiceClass.dwsService, library, "Vendite", True))
        Dim source = Path.Combine(NewFolder("sharepoint"), "venduto.pdf")
        File.WriteAllText(source, "%PDF venduto")
        ' The folder is an archive of the environment, reached as this user, whom SharePointUtenti knows; the report
        ' forms are the commerce programs' (the lists' layouts are kept for that database use).
        Execute("SelveLia", "INSERT INTO SpoolSharePoint (AmbienteDiEsecuzione, Tabella, Cartella, Descrizione, Sito, NomeUtente) VALUES (@0, @1, 'Vendite', 'Report di vendita', @2, @3)",
                Vellelio.Configuration.Env.User.CurrentExecutionEnvironment.Name, library, Setting("VELLELIO_SHAREPOINT_SITE"), Utente)
        ' The user's SharePointUtenti row is replaced by one holding only the name, so no manual
        ' credentials apply.
        Execute("SelveLia", "DELETE FROM SharePointUtenti WHERE NomeUtente = @0", Utente)
        Execute("SelveLia", "INSERT INTO SharePointUtenti (NomeUtente) VALUES (@0)", Utente)
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"

        ' The user, on each form in turn: reads the archives, double-clicks the folder's and archives there (the new
        ' document's OK), views the folder (Cerca, the parent documents: those with no NomeFilePadre) and closes.
        Dim archivi As String() = Nothing, elencati As New List(Of String), messaggi As New List(Of String)
        ' premi posts the click with BeginInvoke, so the click runs after the current tick returns
        ' rather than inside it. A click that opens a dialog then does not hold the tick handler.
        Dim premi = Sub(f As Form, nome As String) f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find(nome, True)(0), Button).PerformClick))
        ' Steps run strictly in queue order, each only when the top form has the expected name.
        ' The selection form appears three times because it comes back after the add form and
        ' after the viewer.
        Dim passi As New Queue(Of Tuple(Of String, Action(Of Form)))
        passi.Enqueue(Tuple.Create(Of String, Action(Of Form))("SharepointSelectSpoolForm",
            Sub(f)
                Dim elenco = CType(f.Controls.Find("cntSearch", True)(0), Vellelio.UI.FdSearchControl)
                archivi = elenco.lsvSearchResults.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray
                ' First throws if no listed archive belongs to this run's library.
                elenco.FdSelectItems({Enumerable.Range(0, elenco.FdRowsCount).First(Function(i) elenco.FdRowAt(i)("Tabella").Equals(library))})
                ' OnDoubleClick is protected, so it is reached through reflection to produce the
                ' double click.
                elenco.lsvSearchResults.GetType.GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(elenco.lsvSearchResults, {EventArgs.Empty})
                premi(f, "btnArchiviazione")
            End Sub))
        passi.Enqueue(Tuple.Create(Of String, Action(Of Form))("SharepointAddDocumentForm", Sub(f) premi(f, "btnOK")))
        passi.Enqueue(Tuple.Create(Of String, Action(Of Form))("SharepointSelectSpoolForm", Sub(f) premi(f, "btnVisualizza")))
        passi.Enqueue(Tuple.Create(Of String, Action(Of Form))("SharepointViewDocumentsForm",
            Sub(f)
                Dim elenco = CType(f.Controls.Find("cntTestataDettaglio", True)(0), Vellelio.UI.SearchHeaderDetailControl)
                ' FdPerformSearch runs the viewer's search, as Cerca would.
                elenco.cntTestataSearch.FdPerformSearch()
                ' Only header rows are taken, that is the parent documents.
                elencati.AddRange(elenco.AdHeaderRows.Select(Function(r) CStr(r("NomeFileSuSharePoint"))))
                ' Closing the viewer returns to the selection form for the last step.
                f.Close()
            End Sub))
        passi.Enqueue(Tuple.Create(Of String, Action(Of Form))("SharepointSelectSpoolForm", Sub(f) premi(f, "btnChiudi")))
        ' inCima holds the top form seen on the previous tick.
        Dim inCima As Form = Nothing
        Using guarda As New Timer With {.Interval = 100}
            AddHandler guarda.Tick,
                Sub()
                    ' The form on top is answered once it has stayed there for two ticks (its Load and the dialogs that it
                    ' opens are over): the saved layouts of other lists are declined, a message is kept and closed, the
                    ' next step acts on its form.
                    Dim cima = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
                    ' A form seen for the first time only records itself and waits. In a
                    ' single-line If, both statements after Then (the assignment and Return) run
                    ' only when the condition holds.
                    If cima Is Nothing OrElse cima IsNot inCima Then inCima = cima : Return
                    ' Clearing it makes the same form wait two more ticks before it is answered
                    ' again, so one step is not taken twice in a row.
                    inCima = Nothing
                    If cima.GetType.Name = "FdLeggiSalvaImpostazioniForm" Then
                        ' The offer of other lists' saved layouts is declined through that form's
                        ' cancel button.
                        cima.CancelButton.PerformClick()
                    ElseIf cima.GetType.Name.Contains("MessageBox") Then
                        messaggi.Add(cima.Controls.Find("lblMessage", True)(0).Text)
                        cima.Close()
                    ElseIf passi.Count > 0 AndAlso cima.Name = passi.Peek().Item1 Then
                        passi.Dequeue().Item2.Invoke(cima)
                    End If
                End Sub
            guarda.Start()
            ' ShowSelectSpoolForm is given the source file to archive. The assertions below count
            ' on it returning only after the last step has pressed btnChiudi.
            SharepointWebServiceClass.ShowSelectSpoolForm(connection, True, New SharepointWebServiceClass.SpoolSharepointKeysStructure, source)
        End Using
        ' These column captions were read from the archives' list on the first step.
        Assert.Equal({"Ambiente", "Tabella", "Cartella", "Descrizione", "Sito"}, archivi)
        ' Exactly one message box appeared, the archiving confirmation.
        Assert.Contains("Archiviazione del documento eseguita correttamente", Assert.Single(messaggi))
        ' The file reached the library's Vendite folder under its original name.
        Assert.Equal("%PDF venduto", File.ReadAllText(Path.Combine(Setting("VELLELIO_SHAREPOINT_ROOT"), library, "Vendite", "venduto.pdf")))
        Assert.NotEqual("", SharepointWebServiceClass.FolderGetItemID(SharepointWebServiceClass.listService, library, "Vendite", "venduto.pdf"))
        ' The viewer lists only this document among the parent documents.
        Assert.Equal({"venduto.pdf"}, elencati)
    End Sub

End Class
