Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports SelveLia.DB
Imports Vellelio.MailFax
Imports Vellelio.SharePoint.Etichette
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' Purchase invoices archived in a folder or on the SharePoint stand-in with their
''' SharePointEtichette records, the label data set of a record, the viewer of a record's documents.
''' </summary>
Public Class EtichetteTests

    Private Const Tabella As String = "FattureAcquisto"

    Private Shared Function NuovoNumero() As String
        ' The one-millisecond pause keeps two calls in a row from reading the same tick. Mod keeps
        ' only the last ten digits: 638457123456789012 becomes 3456789012, and any leading zeros
        ' are lost in ToString.
        Threading.Thread.Sleep(1)
        Return (Date.Now.Ticks Mod 10000000000L).ToString
    End Function

    ''' <summary>
    ''' Every field is text, with dates written day first. Anno is also the year folder: the
    ''' SharePoint test passes the folder name there, and it comes back as the sixth field of the
    ''' record.
    ''' </summary>
    Private Shared Function Fattura(ByVal numero As String, ByVal anno As String) As StruttureClass.FattureStruttura
        Return New StruttureClass.FattureStruttura With {
            .PathOrigineFile = "", .NomeFileSuSharePoint = "", .NomeFilePadre = "", .Serie = "FA", .Numero = numero, .Anno = anno,
            .DataRegistrazione = "15/03/2024", .NumeroOriginale = "F-778", .DataOriginale = "10/03/2024", .Descrizione = "Fattura di acquisto",
            .Annotazioni = "", .Conto = "40100012", .RagioneSociale = "Rossi | Bianchi s.r.l.", .Indirizzo = "Via Po 3", .Cap = "20100",
            .Citta = "Milano", .Provincia = "MI", .Paese = "IT"}
    End Function

    Private Shared Function NuovoFile(ByVal nome As String, ByVal testo As String) As String
        Dim file = Path.Combine(NewFolder("scanner"), nome)
        IO.File.WriteAllText(file, testo)
        Return file
    End Function

    ''' <summary>
    ''' A new AdDBSelveLia on SelveLia is made for each call, because the EtichettaClass methods
    ''' take a database object instead of a connection string.
    ''' </summary>
    Private Shared Function SelveLiaDB() As AdDBSelveLia
        Dim db As New AdDBSelveLia
        db.InitializeWithConnectionString(ConnectionString("SelveLia"))
        Return db
    End Function

    ''' <summary>The decoded Parametri of the document's records, in the order they were written.</summary>
    Private Shared Function Records(ByVal numero As String) As List(Of String())
        ' Ordering by Tick puts the invoice's own record first and its attachments after it, which
        ' is the order the tests index into.
        Return Query("SelveLia", "SELECT Parametri FROM SharePointEtichette WHERE AmbienteDiEsecuzione = @0 AND Serie = 'FA' AND Numero = @1 ORDER BY Tick", Ambiente, numero).
            Rows.Cast(Of DataRow).Select(Function(r) EtichettaClass.FdGetStringaParametriDecodificata(CStr(r(0)))).ToList()
    End Function

    ''' <summary>A scanned invoice moved into the archive folder, its record, and an attachment placed beside it.</summary>
    Private Shared Function ArchiviaInCartella(ByVal numero As String) As String
        ' The archive calls fill message when they fail, and it becomes the text of the failing
        ' assertion.
        Dim message As String = ""
        Dim destinazione = Path.Combine(NewFolder("archivio"), "2024", "FA_" & numero & ".pdf")
        Dim scansione = NuovoFile("scan.pdf", "%PDF fattura " & numero)
        Assert.True(ArchiviazioneClass.ArchiviaSuEsploraRisorseDocumentoGenerico(scansione, destinazione, True, True, message), message)
        Assert.False(File.Exists(scansione))

        Dim struttura = Fattura(numero, "2024")
        ' The record is built after the move, so PathOrigineFile holds the archived path and
        ' NomeFileSuSharePoint holds only its file name.
        struttura.PathOrigineFile = destinazione
        struttura.NomeFileSuSharePoint = Path.GetFileName(destinazione)
        Dim vecchio As String = ""
        Assert.True(EtichettaClass.FdGeneraRecordFattureSuDB(SelveLiaDB(), Ambiente, Tabella, struttura, vecchio, True, message) > 0, message)
        Return destinazione
    End Function

    <Fact>
    Public Sub InvoiceArchivedInAFolderLeavesItsRecordAndItsAttachmentsRecord()
        Login()
        Dim numero = NuovoNumero()
        Dim destinazione = ArchiviaInCartella(numero)
        Assert.Equal("%PDF fattura " & numero, File.ReadAllText(destinazione))

        Dim bolla = NuovoFile("bolla.pdf", "%PDF bolla")
        ' With False as the eighth argument the source file is left in place, as the last assert
        ' checks; the next test passes True.
        Assert.True(ArchiviazioneClass.AllegaDocumento(ConnectionString("SelveLia"), Ambiente, "FA", numero, bolla, "Bolla di consegna", False, False, True, ""))

        Dim righe = Records(numero)
        Assert.Equal(2, righe.Count)
        Dim padre = righe(0), figlio = righe(1)
        ' The parent record decodes into one string for each FattureStruttura field.
        Assert.Equal(StruttureClass.NumeroCampiFattureStruttura, padre.Length)
        ' The first six fields follow the structure's order: path, file name, parent file name
        ' (empty for an invoice), series, number and year.
        Assert.Equal({destinazione, "FA_" & numero & ".pdf", "", "FA", numero, "2024"}, padre.Take(6))
        ' The company name contains a "|" and still comes back whole after encoding and decoding.
        Assert.Equal("Rossi | Bianchi s.r.l.", padre(StruttureClass.FattureRagioneSocialePosition))
        ' The attachment lies beside the invoice; its record names the invoice as its parent.
        Dim allegato = Path.Combine(Path.GetDirectoryName(destinazione), "bolla.pdf")
        ' The child's first three fields are its path beside the invoice, its own name, and the
        ' invoice's file name as its parent.
        Assert.Equal({allegato, "bolla.pdf", "FA_" & numero & ".pdf"}, figlio.Take(3))
        Assert.Equal("Bolla di consegna", figlio(StruttureClass.DocumentiDescrizionePosition))
        Assert.Equal("%PDF bolla", File.ReadAllText(allegato))
        Assert.True(File.Exists(bolla))
    End Sub

    <Fact>
    Public Sub AttachmentAlreadyBesideTheInvoiceIsKeptAndRecorded()
        Login()
        Dim numero = NuovoNumero()
        Dim destinazione = ArchiviaInCartella(numero)
        ' The attachment already sits exactly where attaching would put it, so AllegaDocumento
        ' meets an existing file at its target.
        Dim bolla = Path.Combine(Path.GetDirectoryName(destinazione), "bolla.pdf")
        File.WriteAllText(bolla, "%PDF bolla")

        ' Asked whether to overwrite the file, the user says yes. The original is to be deleted once attached.
        Using rispondi As New Timer With {.Interval = 100}
            AddHandler rispondi.Tick,
                Sub()
                    ' The Windows Forms timer ticks through the message loop of the modal message
                    ' box that AllegaDocumento shows, and answers it from there.
                    For Each domanda In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.GetType.Name = "FdMessageBoxForm").ToList()
                        ' The button is chosen by its DialogResult of Yes, not by its caption.
                        domanda.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.Yes).PerformClick()
                    Next
                End Sub
            rispondi.Start()
            Assert.True(ArchiviazioneClass.AllegaDocumento(ConnectionString("SelveLia"), Ambiente, "FA", numero, bolla, "Bolla", False, True, True, ""))
        End Using

        ' Source and target are the same file, and its content is still intact after the overwrite
        ' and the delete.
        Assert.Equal("%PDF bolla", File.ReadAllText(bolla))
        Assert.Equal({bolla, "bolla.pdf", "FA_" & numero & ".pdf"}, Records(numero)(1).Take(3))
    End Sub

    <Fact>
    Public Sub InvoiceArchivedOnSharePointLeavesItsRecordWithItsNameInTheLibrary()
        Login()
        Dim numero = NuovoNumero()
        Dim cartella = "A" & numero
        Dim sito = Setting("VELLELIO_SHAREPOINT_SITE")
        ' The site as its administrator leaves it: the library of purchase invoices with its fields
        ' (SharePointTabelleDettaglio) and the folder of the year, named for the environment (SpoolSharePoint).
        Execute("SelveLia", "DELETE FROM SharePointTabelleDettaglio WHERE Tabella = @0", Tabella)
        ' Progressivo and Sequenza both run from 1 to 5. Richiesto is i <> 2, so only
        ' NomeFilePadre, the third field, is optional; it is empty for invoices.
        Dim campi = {"PathOrigineFile", "NomeFileSuSharePoint", "NomeFilePadre", "Serie", "Numero"}
        For i = 0 To campi.Length - 1
            Execute("SelveLia", "INSERT INTO SharePointTabelleDettaglio (Tabella, Progressivo, Sequenza, Nome, Tipo, Descrizione, Richiesto, InDefaultView, TextLunghezzaMassima, TextDefault, NumberValoreMinimo, NumberValoreMassimo, NumberDecimaliNumero, NumberDefault, DateTimeSoloData, DateTimeDefault, BooleanDefault) " &
                    "VALUES (@0, @1, @1, @2, 'Text', @2, @3, 1, 255, '', 0, 0, 0, 0, 0, @4, 0)", Tabella, i + 1, campi(i), i <> 2, New Date(2024, 1, 1))
        Next
        ' The folder name "A" plus the number is different for each run, so FolderCreate below
        ' always makes a new folder.
        Execute("SelveLia", "INSERT INTO SpoolSharePoint (AmbienteDiEsecuzione, Tabella, Cartella, Sequenza, Descrizione, Sito, NomeUtente) VALUES (@0, @1, @2, 0, 'Fatture di acquisto', @3, @4)",
                Ambiente, Tabella, cartella, sito, Utente)
        ' SharePointInitialize prepares the shared listService and dwsService that the calls below
        ' use.
        SharepointWebServiceClass.SharePointInitialize(ConnectionString("SelveLia"), sito, True, Utente)
        ' A non-empty result from LibraryExist leads to creating the library; an empty result
        ' leaves the library as it is.
        If SharepointWebServiceClass.LibraryExist(SharepointWebServiceClass.listService, Tabella) <> "" Then
            Assert.True(SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, Tabella, "Fatture di acquisto", SharepointWebServiceClass.LibraryTemplateID, True))
        End If
        Assert.True(SharepointWebServiceClass.FolderCreate(SharepointWebServiceClass.dwsService, Tabella, cartella, True))

        ' The label's record comes first (no file yet); archiving the scanned file by its tick uploads it
        ' and writes its path and name back into the record.
        Dim message As String = ""
        Dim vecchio As String = ""
        ' The folder name is passed as the year, so the record's year field names the SharePoint
        ' folder that archiving uploads into.
        Dim tick = EtichettaClass.FdGeneraRecordFattureSuDB(SelveLiaDB(), Ambiente, Tabella, Fattura(numero, cartella), vecchio, True, message)
        Assert.True(tick > 0, message)
        Dim scansione = NuovoFile("scan.pdf", "%PDF fattura " & numero)
        ' The program's window stays usable after the archive's wait window (Mono's modal loop disabled it).
        Using programma As New Form
            programma.Show()
            ' Only the tick identifies the record here; archiving looks the record up by it.
            Assert.True(ArchiviazioneClass.ArchiviaSuSharepointDocumentoGenerico(ConnectionString("SelveLia"), tick, scansione, True, False, True, True, message, ""), message)
            Assert.True(programma.Enabled)
        End Using

        Dim nome = "FA_" & numero & ".pdf"
        Assert.Equal("%PDF fattura " & numero, File.ReadAllText(Path.Combine(Setting("VELLELIO_SHAREPOINT_ROOT"), Tabella, cartella, nome)))
        Assert.False(File.Exists(scansione))
        Dim record = Assert.Single(Records(numero))
        ' Assert.Single shows the upload rewrote the label's record instead of adding one. It
        ' keeps the scan's former path and gains the name in the library.
        Assert.Equal({scansione, nome, "", "FA", numero, cartella}, record.Take(6))
        ' A non-empty item ID shows that the list service finds the uploaded file in the folder.
        Assert.NotEqual("", SharepointWebServiceClass.FolderGetItemID(SharepointWebServiceClass.listService, Tabella, cartella, nome))
    End Sub

    <Fact>
    Public Sub LabelDatasetCarriesTheBarcodeImageOfItsTick()
        Login()
        Dim numero = NuovoNumero()
        Dim db = SelveLiaDB()
        Dim message As String = ""
        Dim vecchio As String = ""
        Dim tick = EtichettaClass.FdGeneraRecordFattureSuDB(db, Ambiente, Tabella, Fattura(numero, "2024"), vecchio, True, message)
        Assert.True(tick > 0, message)

        ' The data set is filled from the record that has this tick.
        Dim ds = EtichettaClass.FdFillDataset(db, tick)
        Dim etichetta = Assert.Single(ds.Etichetta.Rows.Cast(Of SharePointEtichettaDataset.EtichettaRow))
        ' ChiaveDocumento joins series and number with " - ". Riga1 joins series, number and
        ' registration date with hyphens. Riga2 puts the original number and date, then three
        ' spaces and the account.
        Assert.Equal("FA - " & numero, etichetta.ChiaveDocumento)
        Assert.Equal("FA-" & numero & "-15/03/2024", etichetta.Riga1)
        Assert.Equal("F-778-10/03/2024   40100012", etichetta.Riga2)
        ' The "0,000" format groups the tick's digits by thousands, using the group separator of
        ' the thread's culture.
        Assert.Equal(tick.ToString("0,000"), etichetta.BarcodeInString)
        ' The stored bytes match GeneraImmagineBarcode called on the tick's plain digits with 1
        ' and 80; the 80 comes back as the image height.
        Assert.Equal(EAN_UCC_128Class.GeneraImmagineBarcode(tick.ToString, 1, 80), etichetta.Barcode)
        Using immagine = Image.FromStream(New MemoryStream(etichetta.Barcode))
            Assert.Equal(80, immagine.Height)
        End Using
    End Sub

    <Fact>
    Public Sub LabelPrintedOnTheLabelPrinterCarriesItsKeyAndTick()
        ' The label printer of the run (.ci/test): a cups-pdf queue, which writes each page into the PDF folder
        ' of the user who printed.
        Dim chiave = "FA - " & NuovoNumero()
        Dim tick = CDec(Date.Now.Ticks)
        ' Only PDFs written from two seconds before printing count, so older files in the folder
        ' are passed over.
        Dim inizio = Date.Now.AddSeconds(-2)
        StampaEtichettaClass.Stampa_SerieNumero("Etichette", chiave, tick)

        Dim cartella = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim testo As String = Nothing
        Dim scadenza = Date.Now.AddSeconds(60)
        ' The folder is polled every 500 ms for up to 60 seconds; it may not exist until the first
        ' page is written.
        Do While testo Is Nothing AndAlso Date.Now < scadenza
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(cartella) Then Continue Do
            ' Among the new PDFs, the first whose text contains this key is taken, so another
            ' label printed meanwhile cannot match.
            testo = New DirectoryInfo(cartella).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= inizio).
                Select(Function(f) TestoDelPdf(f.FullName)).FirstOrDefault(Function(t) t.Contains(chiave))
        Loop
        Assert.NotNull(testo)
        Assert.Contains("SharePointEtichette_SerieNumeroReport", testo)
        Assert.Contains(tick.ToString("0,000"), testo)
    End Sub

    ''' <summary>The text of a PDF, by Ghostscript (which cups-pdf stands on).</summary>
    Private Shared Function TestoDelPdf(ByVal file As String) As String
        ' The txtwrite device writes the PDF's text to standard output (-sOutputFile=-). NOPAUSE
        ' and BATCH let gs exit without prompting, and the quotes keep paths with spaces whole.
        Dim gs As New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=- """ & file & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using processo = Process.Start(gs)
            ' The whole output is read before WaitForExit, so gs cannot block on a full pipe while
            ' the test waits for it to exit.
            Dim testo = processo.StandardOutput.ReadToEnd()
            processo.WaitForExit()
            Return testo
        End Using
    End Function

    <Fact>
    Public Sub ViewerListsTheAttachmentsOfARecord()
        Login()
        Dim numero = NuovoNumero()
        Dim destinazione = ArchiviaInCartella(numero)
        Assert.True(ArchiviazioneClass.AllegaDocumento(ConnectionString("SelveLia"), Ambiente, "FA", numero, NuovoFile("bolla.pdf", "%PDF bolla"), "Bolla", False, False, True, ""))
        Assert.True(ArchiviazioneClass.AllegaDocumento(ConnectionString("SelveLia"), Ambiente, "FA", numero, NuovoFile("ordine.pdf", "%PDF ordine"), "Ordine", False, False, True, ""))

        Dim documento As String = Nothing
        Dim allegati As New List(Of String)
        Dim sulloSchermo As Boolean
        MentreAperta("VisualizzaDocumentiForm",
            Sub(form)
                documento = form.Controls.Find("txtDocumento", True).Single().Text
                ' The buttons that open the document and close the viewer lie on the screen, where the user clicks them.
                sulloSchermo = {"btnVisualizza", "btnChiudi"}.Select(Function(n) form.Controls.Find(n, True).Single()).All(Function(b) Screen.GetWorkingArea(form).Contains(b.RectangleToScreen(b.ClientRectangle)))
                Dim elenco = CType(form.Controls.Find("cntSearchDocumenti", True).Single(), Vellelio.UI.FdSearchControl)
                For i = 0 To elenco.FdRowsCount - 1
                    ' Each row becomes "file description path" so that a single list comparison
                    ' checks all three columns.
                    allegati.Add(elenco.FdRowAt(i)(VisualizzazioneClass.ColumnNameFileName) & " " & elenco.FdRowAt(i)(VisualizzazioneClass.ColumnNameDescription) & " " & elenco.FdRowAt(i)(VisualizzazioneClass.ColumnNameArchiviationPath))
                Next
            End Sub,
            Sub() VisualizzazioneClass.VisualizzaDocumenti(ConnectionString("SelveLia"), Ambiente, "FA", numero, False),
            "FdLeggiSalvaImpostazioniForm")

        Dim cartella = Path.GetDirectoryName(destinazione)
        Assert.Equal("FA_" & numero & ".pdf", documento)
        Assert.True(sulloSchermo)
        ' The list is sorted first, because the order of the viewer's rows is not part of the
        ' check.
        Assert.Equal({"bolla.pdf Bolla " & Path.Combine(cartella, "bolla.pdf"), "ordine.pdf Ordine " & Path.Combine(cartella, "ordine.pdf")}, allegati.OrderBy(Function(a) a))
    End Sub

    <Fact>
    Public Sub ViewerOnSharePointOfAFolderWithNoArchiveSaysSoAndClosesItsWaitWindow()
        ' The year's folder is no archive of the environment on SharePoint (SpoolSharePoint has no row for it).
        Login()
        Dim numero = NuovoNumero()
        ' The invoice lands in a "2024" folder, which has no SpoolSharePoint row, so the viewer
        ' has no archive to find for it.
        ArchiviaInCartella(numero)
        Dim messaggio As String = Nothing
        ' Testi gathers every text in the message box, whatever control holds the message.
        MentreAperta("FdMessageBoxForm", Sub(form) messaggio = String.Join(" ", Testi(form)),
            Sub() VisualizzazioneClass.VisualizzaDocumenti(ConnectionString("SelveLia"), Ambiente, "FA", numero, True))

        Assert.Contains("non trovato per la tabella 'FattureAcquisto' e la cartella '2024'", messaggio)
        ' No visible form may remain, which shows the wait window closed together with the
        ' message.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Visible)
    End Sub

    Private Shared Function Testi(ByVal c As Control) As IEnumerable(Of String)
        ' Texts are collected depth first: a control's own text, then each child's subtree in
        ' turn.
        Return {c.Text}.Concat(c.Controls.Cast(Of Control)().SelectMany(Function(x) Testi(x)))
    End Function

    <Fact>
    Public Sub ParametersHoldingTheSeparatorsComeBackWhole()
        ' The record's Parametri as the encoder writes them and the label decoder reads them: values that
        ' hold the usual separators and empty values keep their place.
        Dim valori = {"C:\Archivio\a|b.pdf", "", "x;y~z^", "§¤", ""}
        Dim stringa = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(valori)
        ' Both decoders must return all five values in place, including the empty ones in the
        ' second and fifth positions.
        Assert.Equal(valori, EtichettaClass.FdGetStringaParametriDecodificata(stringa))
        Assert.Equal(valori, Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(stringa))
    End Sub

End Class
