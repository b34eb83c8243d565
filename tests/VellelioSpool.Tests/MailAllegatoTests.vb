Imports System.IO
Imports System.Windows.Forms
Imports Vellelio.Spool
Imports Xunit

''' <summary>
''' A report mailed with its PDF through the user's own mail program, the Outlook stand-in,
''' whose message window the user sends from and whose outbox is a folder of .eml files; the mail's dialog adds an
''' Outlook contact (the stand-in's vCards) as To.
''' </summary>
Public Class MailAllegatoTests

    <Fact>
    Public Sub ReportMailedThroughTheUsersMailProgramCarriesItsPdf()
        ' The folder receives the report's PDF (it is passed as the destination folder below) and
        ' holds the outbox; the Finally block deletes it with everything in it.
        Dim cartella = NewFolder("mailallegato")
        Dim outbox = Path.Combine(cartella, "outbox")
        ' The outbox path reaches the mail program through an environment variable. The Finally
        ' block clears it, so later tests start without it.
        Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX", outbox)
        Dim contatti = Directory.CreateDirectory(Path.Combine(cartella, "contatti")).FullName
        For Each c In {"Anna Bianchi:anna@bianchi.example", "Luca Verdi:luca@verdi.example"}
            File.WriteAllText(Path.Combine(contatti, c.Split(":"c)(0) & ".vcf"), "BEGIN:VCARD" & vbCrLf & "FN:" & c.Split(":"c)(0) & vbCrLf & "EMAIL:" & c.Split(":"c)(1) & vbCrLf & "END:VCARD" & vbCrLf)
        Next
        Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_CONTACTS", contatti)
        ' Login does its database and user setup only on the first call of the run; later calls
        ' return at once.
        Login()
        ' One header row and one detail row are enough for the report to produce a PDF to attach.
        Dim ds As New StampaPorzioneDiSchermoDataset
        ds.Testata.AddTestataRow(0, "Ordine")
        ds.Dettaglio.AddDettaglioRow(0, "Riga allegata", Nothing)
        ' Set inside the MailWindow action and checked after the Using ends, once the window has
        ' closed.
        Dim mostrato As String = Nothing
        Try
            ' Each key is a form name and each action holds what the user does on that form. Which
            ' form comes up when is up to the program, not the order of this dictionary.
            Using operatore As New Operatore(New Dictionary(Of String, Action(Of Form)) From {
                {"InvioMailAllegatoForm", Sub(f)
                                              ' btnOutlook runs before btnConferma, so the contact
                                              ' picked in FdSearchForm is already on the dialog
                                              ' when it is confirmed.
                                              Operatore.Trova(Of Button)(f, "btnOutlook").PerformClick()
                                              Operatore.Trova(Of Button)(f, "btnConferma").PerformClick()
                                          End Sub},
                {"FdLeggiSalvaImpostazioniForm", Sub(f) f.CancelButton.PerformClick()},
                {"FdSearchForm", Sub(f)
                                     Dim elenco = Operatore.Trova(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                                     ' Single throws unless exactly one row is named "Luca Verdi",
                                     ' so a missing or duplicated contact fails here.
                                     elenco.FdSelectItem(Enumerable.Range(0, elenco.FdRowsCount).Single(Function(r) elenco.FdRowAt(r)("Nome").ToString = "Luca Verdi"))
                                     ' Marks the selected row as a To recipient before the list is
                                     ' confirmed.
                                     elenco.FdAddRecordMenuItem("Imposta come TO", Nothing).PerformClick()
                                     elenco.FdPerformConfirmClick()
                                 End Sub},
                {"MailWindow", Sub(f)
                                   mostrato = Operatore.Trova(Of TextBox)(f, "txtMessaggio").Text
                                   Operatore.Trova(Of Button)(f, "btnInvia").PerformClick()
                               End Sub}})
                Assert.True(GestioneSpoolImmediato.ImmediataInvioMailAllegato(Nothing, New StampaPorzioneDiSchermoVerticaleReport, FunzioniSharedClass.GetPrinterDefault(True),
                    ds, "cliente@example.org, ufficio@example.org", cartella, "ordine.pdf", True, "Ordine 42", "Gentile @indirizzoMail, in allegato l'ordine.", True, "agente@example.org", "", CommerceDatabase()))
                ' No message was put to the user during the whole send.
                Assert.Empty(operatore.Messaggi)
            End Using
            ' Deleted after the send, as asked (cancellaFileDopoInvio): the mail keeps its copy.
            Assert.False(File.Exists(Path.Combine(cartella, "ordine.pdf")))
            ' The text of the message window lists the attachment by its file name.
            Assert.Contains("Allegati: ordine.pdf", mostrato)

            ' Single fails if the send wrote no .eml file, or more than one.
            Dim eml = File.ReadAllText(Directory.GetFiles(outbox, "*.eml").Single)
            ' (?m) lets ^ match at any line start. The To header must hold all three addresses on
            ' one line, in this order: given ones first, picked contact last.
            Assert.Matches("(?m)^To: .*cliente@example\.org.*ufficio@example\.org.*luca@verdi\.example", eml)
            Assert.DoesNotContain("anna@bianchi.example", eml)
            Assert.Matches("(?m)^Cc: .*agente@example\.org", eml)
            Assert.Contains("Subject: Ordine 42", eml)
            Assert.Contains("Gentile cliente@example.org; ufficio@example.org; luca@verdi.example, in allegato l'ordine.", eml)
            Assert.Contains("ordine.pdf", eml)
        Finally
            Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX", Nothing)
            Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_CONTACTS", Nothing)
            Directory.Delete(cartella, True)
        End Try
    End Sub

    ''' <summary>
    ''' The Clienti button of the mail's dialog lists the customers' "Indirizzo email" records with their addresses
    ''' (021's Clienti.Indirizzo...CodiceFiscale): the one picked and marked To goes to the mail.
    ''' </summary>
    <Fact>
    Public Sub CustomersAddressPickedFromTheClientiListIsMailedTo()
        ' The same send, with the To taken from the customers' list instead of the Outlook
        ' contacts.
        Dim cartella = NewFolder("mailclienti")
        Dim outbox = Path.Combine(cartella, "outbox")
        Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX", outbox)
        ' Two customers, cliente and cliente + 1. Their addresses contain the key, so lookups and
        ' assertions match only rows made by this test.
        Dim cliente = NewKey()
        Execute("VellelioCommerce", "INSERT INTO Clienti (Cliente, Contatto, RagioneSociale) VALUES (@0, 0, 'Rossi Spa'), (@1, 0, 'Verdi Srl')", cliente, cliente + 1)
        Execute("VellelioCommerce", "INSERT INTO ClientiDettaglio (Cliente, Contatto, Progressivo, DettaglioTipoRecord, DatoStringa, Attivo) VALUES (@0, 0, 1, 'Indirizzo email', @2, 1), (@1, 0, 1, 'Indirizzo email', @3, 1)",
                cliente, cliente + 1, cliente & "@rossi.example", cliente & "@verdi.example")
        Login()
        Dim ds As New StampaPorzioneDiSchermoDataset
        ds.Testata.AddTestataRow(0, "Ordine")
        Try
            Using operatore As New Operatore(New Dictionary(Of String, Action(Of Form)) From {
                {"InvioMailAllegatoForm", Sub(f)
                                              Operatore.Trova(Of Button)(f, "btnClienti").PerformClick()
                                              Operatore.Trova(Of Button)(f, "btnConferma").PerformClick()
                                          End Sub},
                {"FdLeggiSalvaImpostazioniForm", Sub(f) f.CancelButton.PerformClick()},
                {"FdSearchForm", Sub(f)
                                     Dim elenco = Operatore.Trova(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                                     ' Where instead of Single: every row with the Verdi address
                                     ' is marked To. If none matches, nothing is marked, and the
                                     ' To assertion below fails.
                                     For Each r In Enumerable.Range(0, elenco.FdRowsCount).Where(Function(x) elenco.FdRowAt(x)("IndirizzoEMail").ToString = cliente & "@verdi.example")
                                         elenco.FdSelectItem(r)
                                         elenco.FdAddRecordMenuItem("Imposta come TO", Nothing).PerformClick()
                                     Next
                                     elenco.FdPerformConfirmClick()
                                 End Sub},
                {"MailWindow", Sub(f) Operatore.Trova(Of Button)(f, "btnInvia").PerformClick()}})
                ' An empty address string, so the only To recipient is the one picked from the
                ' list.
                Assert.True(GestioneSpoolImmediato.ImmediataInvioMailAllegato(Nothing, New StampaPorzioneDiSchermoVerticaleReport, FunzioniSharedClass.GetPrinterDefault(True),
                    ds, "", cartella, "ordine.pdf", True, "Ordine 43", "In allegato l'ordine.", True, "", "", CommerceDatabase()))
                Assert.Empty(operatore.Messaggi)
            End Using
            Dim eml = File.ReadAllText(Directory.GetFiles(outbox, "*.eml").Single)
            Assert.Matches("(?m)^To: .*" & cliente & "@verdi\.example", eml)
            ' The Rossi address was listed but never marked, so it must not reach the mail.
            Assert.DoesNotContain(cliente & "@rossi.example", eml)
        Finally
            Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX", Nothing)
            ' Detail rows are deleted before their customers, for both keys.
            Execute("VellelioCommerce", "DELETE FROM ClientiDettaglio WHERE Cliente IN (@0, @1)", cliente, cliente + 1)
            Execute("VellelioCommerce", "DELETE FROM Clienti WHERE Cliente IN (@0, @1)", cliente, cliente + 1)
            Directory.Delete(cartella, True)
        End Try
    End Sub

    ''' <summary>A customer with two addresses: the second one, marked To, stays the only one when the list is opened again.</summary>
    <Fact>
    Public Sub SecondAddressOfACustomerMarkedToIsKeptWhenTheListIsOpenedAgain()
        ' One customer with two addresses; the list is opened twice, and only the first opening
        ' marks an address.
        Dim cartella = NewFolder("mailindirizzi")
        Dim outbox = Path.Combine(cartella, "outbox")
        Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX", outbox)
        Dim cliente = NewKey()
        Execute("VellelioCommerce", "INSERT INTO Clienti (Cliente, Contatto, RagioneSociale) VALUES (@0, 0, 'Neri Snc')", cliente)
        ' Progressivo 1 is the sede address and Progressivo 2 the ufficio one; both are active.
        Execute("VellelioCommerce", "INSERT INTO ClientiDettaglio (Cliente, Contatto, Progressivo, DettaglioTipoRecord, DatoStringa, Attivo) VALUES (@0, 0, 1, 'Indirizzo email', @1, 1), (@0, 0, 2, 'Indirizzo email', @2, 1)",
                cliente, cliente & "@sede.example", cliente & "@ufficio.example")
        Login()
        Dim ds As New StampaPorzioneDiSchermoDataset
        ds.Testata.AddTestataRow(0, "Ordine")
        ' Counts how many times FdSearchForm is shown, across both clicks of btnClienti.
        Dim aperture = 0
        Try
            Using operatore As New Operatore(New Dictionary(Of String, Action(Of Form)) From {
                {"InvioMailAllegatoForm", Sub(f)
                                              ' Two clicks open the customers' list twice before
                                              ' the dialog is confirmed.
                                              Operatore.Trova(Of Button)(f, "btnClienti").PerformClick()
                                              Operatore.Trova(Of Button)(f, "btnClienti").PerformClick()
                                              Operatore.Trova(Of Button)(f, "btnConferma").PerformClick()
                                          End Sub},
                {"FdLeggiSalvaImpostazioniForm", Sub(f) f.CancelButton.PerformClick()},
                {"FdSearchForm", Sub(f)
                                     Dim elenco = Operatore.Trova(Of Vellelio.UI.FdSearchControl)(f, "cntSearch")
                                     aperture += 1
                                     ' Only the first opening marks ufficio as To; the second just
                                     ' confirms. The mark must therefore survive reopening the
                                     ' list without being duplicated or replaced by sede.
                                     If aperture = 1 Then
                                         ' Single fails if the ufficio address is not listed
                                         ' exactly once.
                                         elenco.FdSelectItem(Enumerable.Range(0, elenco.FdRowsCount).Single(Function(x) elenco.FdRowAt(x)("IndirizzoEMail").ToString = cliente & "@ufficio.example"))
                                         elenco.FdAddRecordMenuItem("Imposta come TO", Nothing).PerformClick()
                                     End If
                                     elenco.FdPerformConfirmClick()
                                 End Sub},
                {"MailWindow", Sub(f) Operatore.Trova(Of Button)(f, "btnInvia").PerformClick()}})
                Assert.True(GestioneSpoolImmediato.ImmediataInvioMailAllegato(Nothing, New StampaPorzioneDiSchermoVerticaleReport, FunzioniSharedClass.GetPrinterDefault(True),
                    ds, "", cartella, "ordine.pdf", True, "Ordine 44", "In allegato l'ordine.", True, "", "", CommerceDatabase()))
                Assert.Empty(operatore.Messaggi)
            End Using
            ' Proves the second opening really happened, so the To assertions cover the reopened
            ' list.
            Assert.Equal(2, aperture)
            Dim eml = File.ReadAllText(Directory.GetFiles(outbox, "*.eml").Single)
            Assert.Matches("(?m)^To: .*" & cliente & "@ufficio\.example", eml)
            ' Sede was never marked, so it must not appear after the second confirm.
            Assert.DoesNotContain(cliente & "@sede.example", eml)
        Finally
            Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_OUTBOX", Nothing)
            ' Detail rows are removed before the customer record, as in the previous test.
            Execute("VellelioCommerce", "DELETE FROM ClientiDettaglio WHERE Cliente = @0", cliente)
            Execute("VellelioCommerce", "DELETE FROM Clienti WHERE Cliente = @0", cliente)
            Directory.Delete(cartella, True)
        End Try
    End Sub

End Class
