Imports System.IO
Imports System.Windows.Forms
Imports Vellelio.MailFax
Imports Vellelio.Spool
Imports Xunit

''' <summary>
''' The report actions of 013 from their starts: the action bar of a report form, the preview and its PDF, the raw data export, the
''' deferred print and its queue, the reply written back to its source record.
''' </summary>
Public Class ReportActionsTests

    Private Shared Function Dati(ByVal testo As String) As StampaPorzioneDiSchermoDataset
        Dim ds As New StampaPorzioneDiSchermoDataset
        ds.Testata.AddTestataRow(0, "Ordine")
        ds.Dettaglio.AddDettaglioRow(0, testo, Nothing)
        Return ds
    End Function

    <Fact>
    Public Sub ActionBarOfAReportFormPrintsAndSavesItsReport()
        Login()
        Dim intestazione = "Schermata " & (Date.Now.Ticks Mod 100000000).ToString()
        Dim cartella = NewFolder("barra")
        ' The report form of the screen-portion print, with its captured image, as its caller opens it.
        Using form As New StampaPorzioneDiSchermoForm, operatore As New Operatore()
            form.pcbImmagine.Image = New Bitmap(160, 90)
            form.Show()
            Application.DoEvents()
            form.txtIntestazione.Text = intestazione
            Dim controllo = Operatore.Trova(Of StampeParametrizzateTestataDettaglioControl)(form, "cntStampeParametrizzateTestataDettaglioControl")
            controllo.cntSpoolPrintControl.FdDefaultPrinter = "PDF"

            ' Print: the action bar's button, on the printer chosen beside it (cups-pdf).
            Dim inizio = Date.Now.AddSeconds(-2)
            Operatore.Trova(Of Button)(controllo, "btnPrint").PerformClick()
            Assert.Contains(intestazione, StampatoDa(inizio, intestazione))

            ' Save as: "Salva su file" chosen on the action bar's save button, into the folder and file set on
            ' the control.
            controllo.FdSalvaSuFileDirectory = cartella
            controllo.FdSalvaSuFileNomeFile = "schermata.pdf"
            controllo.FdSalvaSuFileRichiestaDialog = False
            controllo.cntSpoolImmediatoControl.FdPerformSaveFile(GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile)
            Assert.Contains(intestazione & ") Tj", File.ReadAllText(Path.Combine(cartella, "schermata.pdf")))

            ' The same from the program's code (FdPrint), now in the Word format chosen by the file's name.
            controllo.FdSalvaSuFileNomeFile = "schermata.doc"
            controllo.FdPrint(GestioneSpoolImmediato.AzioneImmediataEnum.SalvaSuFile, GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile)
            Assert.Contains(intestazione, File.ReadAllText(Path.Combine(cartella, "schermata.doc")))
            Assert.Empty(operatore.Messaggi)
        End Using
    End Sub

    ''' <summary>
    ''' A host program's report form of orders: 013's action bar (standard style), the orders to print set as its keys
    ''' before each run, and its classe specifica reading each order's lines.
    ''' </summary>
    Public Class OrdiniForm
        Inherits Form
        Public ReadOnly Barra As New StampeParametrizzateTestataDettaglioControl With {.Dock = DockStyle.Fill}
        Public ReadOnly Righe As New DataTable("Righe")

        Public Sub New()
            Righe.Columns.Add("Ordine")
            Righe.Columns.Add("Riga")
            Controls.Add(Barra)
            AddHandler Barra.FdBeforePrint, Sub() Barra.FdElencoChiavi = Righe.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Ordine"))).Distinct().Select(Function(o) New StampeParametrizzateTestataDettaglioControl.ChiaviSQL With {.chiave1 = o}).ToArray()
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Barra.FdFormPadre = Me
            Barra.FdInitializationStandard(New OrdiniStampa)
        End Sub
    End Class

    ''' <summary>The classe specifica of OrdiniForm, which STNDClass.Esegui calls late-bound.</summary>
    Public Class OrdiniStampa
        Public frm As Object
        Public ControlloStampe As StampeParametrizzateTestataDettaglioControl
        Private ReadOnly _dataset As New StampaPorzioneDiSchermoDataset

        Public Sub RiempiArrayChiavi()
        End Sub

        Public Sub InizializzaOggetti(ByRef report As Object, ByRef ds As Object)
            report = New StampaPorzioneDiSchermoVerticaleReport
            ds = _dataset
        End Sub

        Public Sub PreparaSelectSQL()
            Dim chiavi = ControlloStampe.FdElencoChiavi
            ControlloStampe.FdComandiSelect = chiavi.Select(Function(c, i) ControlloStampe.GetComandoChiaveSingola(i, "Ordine")).ToArray()
            ControlloStampe.FdPezzoDiNomeSelect = chiavi.Select(Function(c) c.chiave1).ToArray()
        End Sub

        Public Function FillDataset(ByVal indice As Integer) As Boolean
            _dataset.Testata.AddTestataRow(0, "Ordine " & ControlloStampe.FdElencoChiavi(indice).chiave1)
            For Each riga As DataRow In CType(frm.Righe, DataTable).Select(ControlloStampe.FdComandiSelect(indice))
                _dataset.Dettaglio.AddDettaglioRow(0, CStr(riga("Riga")), Nothing)
            Next
            Return True
        End Function
    End Class

    <Fact>
    Public Sub ActionBarOfAnOrdersFormSavesOneReportPerOrder()
        Login()
        Dim cartella = NewFolder("ordini")
        Using form As New OrdiniForm, operatore As New Operatore()
            For Each riga In {"1:Viti", "2:Dadi", "2:Bulloni", "3:Rondelle", "3:Chiodi", "3:Tasselli"}
                form.Righe.Rows.Add(riga.Split(":"c))
            Next
            form.Show()
            Application.DoEvents()
            ' The user asks for one report per order, named by a prefix, and saves them into the folder set.
            Operatore.Trova(Of CheckBox)(form.Barra, "chkUnReportPerOgniTestata").Checked = True
            form.Barra.FdPrefisso = "ordine_"
            form.Barra.FdSalvaSuFileDirectory = cartella
            form.Barra.FdSalvaSuFileRichiestaDialog = False
            form.Barra.cntSpoolImmediatoControl.FdPerformSaveFile(GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile)

            Assert.Equal({"ordine_1.pdf", "ordine_2.pdf", "ordine_3.pdf"}, Directory.GetFiles(cartella).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            ' The save button now shows the action its next click runs.
            Assert.Equal(GestioneSpoolImmediato.FdDescrizioneSalvaSuFile, Operatore.Trova(Of Button)(form.Barra, "btnSaveFile").Text)
            For Each ordine In {"1", "2", "3"}
                Dim testo = File.ReadAllText(Path.Combine(cartella, "ordine_" & ordine & ".pdf"))
                Assert.Contains("Ordine " & ordine & ") Tj", testo)
                For Each riga As DataRow In form.Righe.Rows
                    Assert.Equal(CStr(riga("Ordine")) = ordine, testo.Contains(" " & CStr(riga("Riga")) & ") Tj"))
                Next
            Next
            Assert.Empty(operatore.Messaggi)
        End Using
    End Sub

    ''' <summary>A classe specifica of OrdiniForm that names only the first order's file.</summary>
    Public Class OrdiniStampaUnPezzo
        Inherits OrdiniStampa

        Public Shadows Sub PreparaSelectSQL()
            MyBase.PreparaSelectSQL()
            ControlloStampe.FdPezzoDiNomeSelect = ControlloStampe.FdPezzoDiNomeSelect.Take(1).ToArray()
        End Sub
    End Class

    <Fact>
    Public Sub OrdersPastTheNamePiecesSaveEachToItsOwnNumberedFile()
        Login()
        Dim cartella = NewFolder("pezzi")
        Using form As New OrdiniForm, operatore As New Operatore()
            For Each riga In {"7:Viti", "8:Dadi", "9:Bulloni"}
                form.Righe.Rows.Add(riga.Split(":"c))
            Next
            form.Show()
            Application.DoEvents()
            form.Barra.FdInitializationStandard(New OrdiniStampaUnPezzo)
            Operatore.Trova(Of CheckBox)(form.Barra, "chkUnReportPerOgniTestata").Checked = True
            form.Barra.FdPrefisso = "ordine_"
            form.Barra.FdSalvaSuFileDirectory = cartella
            form.Barra.FdSalvaSuFileRichiestaDialog = False
            form.Barra.cntSpoolImmediatoControl.FdPerformSaveFile(GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile)

            ' The first order takes its piece, the others, past the pieces, their numbers.
            Assert.Equal({"ordine_2.pdf", "ordine_3.pdf", "ordine_7.pdf"}, Directory.GetFiles(cartella).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            Assert.Contains("Ordine 7) Tj", File.ReadAllText(Path.Combine(cartella, "ordine_7.pdf")))
            Assert.Contains("Ordine 8) Tj", File.ReadAllText(Path.Combine(cartella, "ordine_2.pdf")))
            Assert.Contains("Ordine 9) Tj", File.ReadAllText(Path.Combine(cartella, "ordine_3.pdf")))
            Assert.Empty(operatore.Messaggi)
        End Using
    End Sub

    ''' <summary>
    ''' The text of the PDF that cups-pdf wrote for this user since inizio with testo in it (by Ghostscript,
    ''' which cups-pdf stands on), or Nothing after a minute.
    ''' </summary>
    Private Shared Function StampatoDa(ByVal inizio As Date, ByVal testo As String) As String
        Dim cartella = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim scadenza = Date.Now.AddSeconds(60)
        Do While Date.Now < scadenza
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(cartella) Then Continue Do
            For Each pdf In New DirectoryInfo(cartella).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= inizio)
                Dim gs As New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=- """ & pdf.FullName & """") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True}
                Using processo = Process.Start(gs)
                    Dim letto = processo.StandardOutput.ReadToEnd()
                    processo.WaitForExit()
                    If letto.Contains(testo) Then Return letto
                End Using
            Next
        Loop
        Return Nothing
    End Function

    <Fact>
    Public Sub PreviewShowsTheReportAndTellsContinueFromInterrupt()
        Dim visti As New List(Of String)
        Dim sulloSchermo As New List(Of Boolean)
        Dim percorso = Environment.GetEnvironmentVariable("PATH")
        Dim apritore = NewFolder("apritore")
        File.WriteAllText(Path.Combine(apritore, "xdg-open"), "#!/bin/sh" & vbLf & "cp ""$1"" """ & Path.Combine(apritore, "aperto.pdf") & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(apritore, "xdg-open") & """").WaitForExit()
        ' The user reads the rows in the viewer, then continues; the second time interrupts.
        Dim guarda = Function(pulsante As String) New Dictionary(Of String, Action(Of Form)) From {
            {"Visualizzatore",
             Sub(f)
                 ' The viewer shows one table of the report at a time: the rows are in Dettaglio.
                 Dim tabelle = Operatore.Trova(Of Control)(f, "cntCrystalReportViewer").Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of ToolStripComboBox)().First(Function(c) c.Items.Contains("Dettaglio"))
                 tabelle.SelectedItem = "Dettaglio"
                 Dim griglia = Operatore.Trova(Of DataGridView)(f, "grid")
                 visti.AddRange(griglia.Rows.Cast(Of DataGridViewRow)().SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)()).Select(Function(c) CStr(If(c.Value, "").ToString)))
                 ' "Visualizza in .Pdf": the report's PDF handed to the desktop's opener (a recorder keeping a copy).
                 If pulsante = "btnContinua" Then
                     Operatore.Trova(Of Button)(f, "btnVisualizza").PerformClick()
                     Dim fine = Date.Now.AddSeconds(10)
                     Do Until File.Exists(Path.Combine(apritore, "aperto.pdf")) OrElse Date.Now > fine
                         Threading.Thread.Sleep(100)
                     Loop
                 End If
                 ' The button lies on the screen, inside the maximized viewer, where the user clicks it.
                 Dim premuto = Operatore.Trova(Of Button)(f, pulsante)
                 sulloSchermo.Add(Screen.GetWorkingArea(f).Contains(premuto.RectangleToScreen(premuto.ClientRectangle)))
                 premuto.PerformClick()
             End Sub}}

        Environment.SetEnvironmentVariable("PATH", apritore & ":" & percorso)
        Try
            Using operatore As New Operatore(guarda("btnContinua"))
                Assert.True(GestioneSpoolImmediato.ImmediataVisualizza(New StampaPorzioneDiSchermoVerticaleReport, "", Dati("Riga in anteprima")))
                Assert.Empty(operatore.Messaggi)
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", percorso)
        End Try
        Assert.Contains("Riga in anteprima", visti)
        Assert.Contains("Riga in anteprima) Tj", File.ReadAllText(Path.Combine(apritore, "aperto.pdf")))

        Using operatore As New Operatore(guarda("btnInterrompi"))
            Assert.False(GestioneSpoolImmediato.ImmediataVisualizza(New StampaPorzioneDiSchermoVerticaleReport, "", Dati("Riga interrotta")))
        End Using
        Assert.Contains("Riga interrotta", visti)
        Assert.Equal({True, True}, sulloSchermo)
    End Sub

    <Fact>
    Public Sub RawDataAreExportedAsAnExcelXmlWorkbookOneSheetATable()
        Dim cartella = NewFolder("grezzi")
        ' The extension given is replaced by the workbook's own.
        Assert.True(GestioneSpoolImmediato.ImmediataEsportaDatiGrezzi(Dati("Riga grezza 7"), cartella, "dati.xlsx", False))

        Dim libro = System.Xml.Linq.XDocument.Load(Path.Combine(cartella, "dati.xls"))
        Dim ss As System.Xml.Linq.XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        Dim fogli = libro.Root.Elements(ss + "Worksheet").ToDictionary(Function(w) w.Attribute(ss + "Name").Value)
        Assert.Contains("Testata", fogli.Keys)
        Dim righe = fogli("Dettaglio").Descendants(ss + "Row").Select(Function(r) r.Elements(ss + "Cell").Select(Function(c) c.Value).ToList()).ToList()
        Assert.Equal({"Common", "Nome", "Immagine"}, righe(0))
        Assert.Equal("Riga grezza 7", righe(1)(1))

        ' Without a DataSet nothing is written and the user is told.
        Using operatore As New Operatore()
            Assert.False(GestioneSpoolImmediato.ImmediataEsportaDatiGrezzi(Nothing, cartella, "vuoto", False))
            Assert.Contains("'DataSet'", operatore.Messaggi.Single())
        End Using
        Assert.Equal(1, Directory.GetFiles(cartella).Length)
    End Sub

    <Fact>
    Public Sub DeferredPrintIsLeftToTheProgramAndAFileIsQueuedOnTheDefaultPrintServer()
        Login()
        ' The action bar's deferred print, chosen on its save button, is not handled by the spool: the user is
        ' told so, and the program goes on.
        Using form As New OrdiniForm, operatore As New Operatore()
            form.Righe.Rows.Add("1", "Viti")
            form.Show()
            Application.DoEvents()
            form.Barra.cntSpoolImmediatoControl.FdPerformSaveFile(GestioneSpoolImmediato.TipoSalvaSuFileEnum.StampaDifferita)
            Assert.Contains("NON GESTITO", operatore.Messaggi.Single())
            Assert.True(form.Visible)
        End Using

        ' The program queues the file itself, on the first active print server (no server named).
        Const server As String = "Stampe013"
        AddSpoolServer(server, "")
        Execute("SelveLia", "UPDATE SpoolServer SET StampaServerTipo = 'Windows', StampaServerNome = @1, Sequenza = -1 WHERE Server = @0", server, server)
        Execute("SelveLia", "DELETE FROM SpoolStampanti WHERE Server = @0", server)
        Execute("SelveLia", "INSERT INTO SpoolStampanti (Server, Stampante, Tipo, Descrizione, Attiva) VALUES (@0, 'PDF', 'Windows', 'Ufficio', 1)", server)
        Dim file = Path.Combine(NewFolder("differita"), "ordine.pdf")
        IO.File.WriteAllText(file, "%PDF ordine in differita")

        Dim id = AccodamentoStampaClass.Accoda("", "PDF", "Ordine 42", file, Utente, copieNumero:=2)

        Dim stampa = Query("SelveLia", "SELECT * FROM SpoolStampe WHERE ID = @0", id)
        Assert.Equal(1, stampa.Rows.Count)
        Assert.Equal(server, stampa.Rows(0)("Server"))
        Assert.Equal("PDF", stampa.Rows(0)("Stampante"))
        Assert.Equal(2, stampa.Rows(0)("CopieNumero"))
        Assert.Equal("Ordine 42", stampa.Rows(0)("Descrizione"))
        Dim dettaglio = Query("SelveLia", "SELECT * FROM SpoolStampeDettaglio WHERE ID = @0", id)
        Assert.Equal(file, dettaglio.Rows.Cast(Of DataRow).Single()("PathENomeOriginale"))
        Assert.Equal(IO.File.ReadAllBytes(file), CType(dettaglio.Rows(0)("Dati"), Byte()))
    End Sub

    <Fact>
    Public Sub ReplyToAQueuedMailIsWrittenBackToItsSourceRecord()
        Login()
        AddSpoolServer(Utente, "")
        Dim categoria = "Risposta" & Guid.NewGuid.ToString("N").Substring(0, 8)
        For Each deposito In {1, 2}
            Execute("VellelioCommerce", "INSERT INTO Parametri (Categoria, Parametro, Deposito, Postazione, ValoreStringa) VALUES (@0, 'Ordine', @1, 'P1', 'inviato')", categoria, deposito)
        Next

        ' The mail carries, for its reply, the record it is about and the values to write there.
        Dim risposta As New AccodamentoClass.RispostaStruttura With {
            .ambiente = "Spool013", .utilizzo = "VellelioCommerce", .nomeTabella = "Parametri",
            .nomeCampoChiave1 = "Categoria", .valoreCampoChiave1 = "'" & categoria & "'",
            .nomeCampoChiave2 = "Deposito", .valoreCampoChiave2 = "1",
            .nomeCampoStringa = "ValoreStringa", .valoreCampoStringa = "confermato",
            .nomeCampoIntero = "ValoreIntero", .valoreCampoIntero = 42,
            .nomeCampoBooleano = "ValoreBooleano", .valoreCampoBooleano = True,
            .nomeCampoData = "ValoreData", .valoreCampoData = New Date(2024, 3, 15, 10, 20, 30)}
        Dim mail As New AccodamentoClass.AccodamentoEmailStruttura With {
            .ServerSpool = Utente, .Utente = Utente, .DataOraEseguiIlAlle = Now, .MailDestinatario = "cliente@example.org",
            .MailOggetto = "Ordine " & categoria, .MailTesto = "Confermi?", .Allegati = New AccodamentoClass.AllegatiStruttura() {}}
        Dim messaggio As String = ""
        Dim id = AccodamentoEmailClass.Accoda(mail, risposta, True, messaggio)
        Assert.True(id > 0, messaggio)

        ' The reply arrives: the queued mail gives back what to write, and where.
        Dim db = SelveLiaDB()
        Assert.True(db.SpoolMail.Read(id))
        Dim struttura = AggiornaCampiDatabaseClass.SpoolMailRecord_InStrutturaAggiornaAlVolo(db.SpoolMail.Row)
        struttura.selveLiaDatabase = db
        Dim esito = AggiornaCampiDatabaseClass.Aggiorna(struttura)
        Assert.True(esito = "Aggiornamento tabella Parametri eseguito con successo", esito)

        Dim righe = Query("VellelioCommerce", "SELECT * FROM Parametri WHERE Categoria = @0 ORDER BY Deposito", categoria)
        Assert.Equal("confermato", righe.Rows(0)("ValoreStringa"))
        Assert.Equal(42, righe.Rows(0)("ValoreIntero"))
        Assert.Equal(True, righe.Rows(0)("ValoreBooleano"))
        Assert.Equal(New Date(2024, 3, 15, 10, 20, 30), righe.Rows(0)("ValoreData"))
        Assert.Equal("inviato", righe.Rows(1)("ValoreStringa"))

        ' A key that matches no record, or more records than allowed, writes nothing.
        struttura.valoreCampoChiave2 = "3"
        Assert.Contains("Nessun record selezionato", AggiornaCampiDatabaseClass.Aggiorna(struttura))
        struttura.nomeCampoChiave2 = ""
        struttura.valoreCampoStringa = "sovrascritto"
        Assert.Contains("Troppi record selezionati per l'aggiornamento (2)", AggiornaCampiDatabaseClass.Aggiorna(struttura))
        Assert.Equal(0, Query("VellelioCommerce", "SELECT * FROM Parametri WHERE Categoria = @0 AND ValoreStringa = 'sovrascritto'", categoria).Rows.Count)
    End Sub

End Class
