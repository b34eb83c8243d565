Imports System.IO
Imports System.Text
Imports Vellelio.MailFax
Imports Xunit

''' <summary>
''' Mail and fax from InterfacciaMailFaxClass.Attiva as 013 GestioneSpoolImmediato calls it,
''' on SelveLia (SQL Server stand-in) and the SMTP server of the run; the POP3 reader on the POP3 server.
''' </summary>
Public Class MailFaxTests

    ''' <summary>
    ''' Dataset builds one suggestion row, one recipient of each kind (To, Cc and Bcc) and a single
    ''' attachment flagged False, which the tests show is left on disk after sending.
    ''' </summary>
    Private Shared Function Dataset(ByVal oggetto As String, ByVal allegato As String) As InterfacciaMailFaxDataset
        Dim ds As New InterfacciaMailFaxDataset
        Dim suggerimenti = CType(ds.SuggerimentiMail.NewRow, InterfacciaMailFaxDataset.SuggerimentiMailRow)
        suggerimenti.Oggetto = oggetto
        ' The placeholder @indirizzoMail is replaced by the To address in the queued text, as the
        ' deferred test checks.
        suggerimenti.Testo = "Gentile @indirizzoMail, in allegato il documento."
        ' The server name equals Utente, the name each test passes to AddSpoolServer, so the mail
        ' uses the spool server registered for this run.
        suggerimenti.NomeServerSpoolServer = Utente
        suggerimenti.MessaggioInvio = False
        suggerimenti.AssociaChiudiAdInvio = True
        ds.SuggerimentiMail.Rows.Add(suggerimenti)
        ' The recipient kind is stored as the enum member's name, e.g. "To", not as its number.
        ds.DestinatariMail.AddDestinatariMailRow("cliente@example.org", InterfacciaMailFaxClass.TipoDestinatarioEnum.To.ToString)
        ds.DestinatariMail.AddDestinatariMailRow("agente@example.org", InterfacciaMailFaxClass.TipoDestinatarioEnum.Cc.ToString)
        ds.DestinatariMail.AddDestinatariMailRow("archivio@example.org", InterfacciaMailFaxClass.TipoDestinatarioEnum.Bcc.ToString)
        ds.Allegati.AddAllegatiRow(allegato, False)
        Return ds
    End Function

    Private Shared Function Documento(ByVal nome As String, ByVal testo As String) As String
        ' Each document lives in its own new folder, so two calls with the same file name do not
        ' overwrite each other.
        Dim file = Path.Combine(NewFolder("mailfax"), nome)
        IO.File.WriteAllText(file, testo)
        Return file
    End Function

    <Fact>
    Public Sub MailSentDirectlyReachesTheSmtpServerWithRecipientsAndAttachment()
        Login()
        AddSpoolServer(Utente, "")
        ' The "N" format gives 32 hex digits without dashes, and this unique subject is how the
        ' test picks its own message among everything in the mail folder.
        Dim oggetto = "Fattura diretta " & Guid.NewGuid.ToString("N")
        Dim allegato = Documento("fattura.txt", "contenuto della fattura")

        ' The direct send is enabled for the server named as the user; the operator presses it.
        Using operatore As New Operatore("CompilazioneMailForm", "btnInviaDirettamente")
            Assert.True(InterfacciaMailFaxClass.Attiva(Nothing, Dataset(oggetto, allegato), InterfacciaMailFaxClass.FormDaVisualizzareEnum.CompilazioneMail))
            Assert.Empty(operatore.Messaggi)
        End Using

        ' Every file under the mail folder is read recursively. SingleOrDefault throws if two
        ' files contain the subject and returns Nothing if none does.
        Dim messaggio = Directory.GetFiles(Setting("VELLELIO_MAILDIR"), "*", SearchOption.AllDirectories).
                        Select(Function(f) IO.File.ReadAllText(f)).SingleOrDefault(Function(t) t.Contains(oggetto))
        Assert.NotNull(messaggio)
        Assert.Contains("From: spool@vellelio.example", messaggio)
        Assert.Contains("To: cliente@example.org", messaggio)
        Assert.Contains("Cc: agente@example.org", messaggio)
        ' The envelope lists all three recipients in To, Cc, Bcc order while no Bcc header
        ' appears, so the hidden copy travels only in the envelope.
        Assert.Contains("X-RcptTo: cliente@example.org, agente@example.org, archivio@example.org", messaggio)
        Assert.DoesNotContain("Bcc:", messaggio)
        Assert.Contains("fattura.txt", messaggio)
        ' File.WriteAllText writes UTF-8 without a byte order mark by default, so the Base64 of
        ' the text's UTF-8 bytes is exactly the encoded attachment body.
        Assert.Contains(Convert.ToBase64String(Encoding.UTF8.GetBytes("contenuto della fattura")), messaggio)
        ' The attachment is kept (not marked for deletion).
        Assert.True(IO.File.Exists(allegato))
    End Sub

    <Fact>
    Public Sub MailSentDirectlyToAMistypedAddressIsReportedAndTheFormCloses()
        Login()
        AddSpoolServer(Utente, "")
        Dim oggetto = "Fattura indirizzo errato " & Guid.NewGuid.ToString("N")
        Dim ds = Dataset(oggetto, Documento("fattura.txt", "contenuto della fattura"))
        ' The first row is the To recipient, and its address loses the @ sign.
        ds.DestinatariMail(0).Nome = "cliente.example.org"

        Using operatore As New Operatore("CompilazioneMailForm", "btnInviaDirettamente")
            ' Attiva still returns True, because the bad address is reported to the user rather
            ' than raised as a failure.
            Assert.True(InterfacciaMailFaxClass.Attiva(Nothing, ds, InterfacciaMailFaxClass.FormDaVisualizzareEnum.CompilazioneMail))
            Assert.Contains("cliente.example.org", Assert.Single(operatore.Messaggi))
        End Using
        ' No file in the mail folder holds the subject, so nothing went out, not even to the valid
        ' Cc and Bcc addresses.
        Assert.DoesNotContain(Directory.GetFiles(Setting("VELLELIO_MAILDIR"), "*", SearchOption.AllDirectories), Function(f) IO.File.ReadAllText(f).Contains(oggetto))
    End Sub

    <Fact>
    Public Sub MailSentInDifferitaIsQueuedInSpoolMailWithItsAttachment()
        Login()
        AddSpoolServer(Utente, "")
        Dim oggetto = "Fattura differita " & Guid.NewGuid.ToString("N")
        Dim allegato = Documento("ordine.txt", "contenuto dell'ordine")

        Using operatore As New Operatore("", "")
            Assert.True(InterfacciaMailFaxClass.Attiva(Nothing, Dataset(oggetto, allegato), InterfacciaMailFaxClass.FormDaVisualizzareEnum.InviaMailInDifferitaSenzaVisualizzareForm))
            ' DoEvents lets work posted to the UI thread run before the messages are checked.
            Application.DoEvents()
            Assert.Empty(operatore.Messaggi)
        End Using

        Dim mail = Query("SelveLia", "SELECT * FROM SpoolMail WHERE MailOggetto = @0", oggetto)
        Assert.Equal(1, mail.Rows.Count)
        Dim riga = mail.Rows(0)
        Assert.Equal(Utente, riga("ServerSpool"))
        Assert.Equal(Utente, riga("Utente"))
        Assert.Equal("cliente@example.org", riga("MailDestinatario"))
        ' The Cc and Bcc recipients land in their own columns, apart from MailDestinatario.
        Assert.Equal("agente@example.org", riga("MailCC"))
        Assert.Equal("archivio@example.org", riga("MailBCC"))
        ' The host and the sender are not set in the dataset, so they are filled from
        ' configuration outside it.
        Assert.Equal(Setting("VELLELIO_SMTP_HOST"), riga("MailServerNome"))
        Assert.Equal("spool@vellelio.example", riga("MailMittente"))
        ' The queued text names its recipient in place of the placeholder.
        Assert.Equal("Gentile cliente@example.org, in allegato il documento.", riga("MailTesto"))
        ' Detail rows share the header's ID, and Progressivo numbers the attachments from 1.
        Dim dettaglio = Query("SelveLia", "SELECT * FROM SpoolMailDettaglio WHERE ID = @0", riga("ID"))
        Assert.Equal(1, dettaglio.Rows.Count)
        Assert.Equal(1, dettaglio.Rows(0)("Progressivo"))
        Assert.Equal(allegato, dettaglio.Rows(0)("PathENomeOriginale"))
        ' Dati holds the attachment's full content, compared byte for byte with the file.
        Assert.Equal(IO.File.ReadAllBytes(allegato), CType(dettaglio.Rows(0)("Dati"), Byte()))
    End Sub

    <Fact>
    Public Sub MailWhoseAttachmentCannotBeStoredIsNotDue()
        ' An attachment over 2 GB is not stored: the mail queued before it must not be sent without it.
        Login()
        AddSpoolServer(Utente, "")
        Dim oggetto = "Filmato " & Guid.NewGuid.ToString("N")
        Dim allegato = Path.Combine(NewFolder("mailfax"), "filmato.mp4")
        ' SetLength makes the file 3 × 1024 × 1024 × 1024 = 3,221,225,472 bytes without writing
        ' data, which is past 2 GiB (2,147,483,648 bytes), the size at which the attachment is not
        ' stored.
        Using grande As New FileStream(allegato, FileMode.Create)
            grande.SetLength(3L * 1024 * 1024 * 1024)
        End Using

        Using operatore As New Operatore("", "")
            ' The result of Attiva is not asserted, because only the queued row matters here.
            InterfacciaMailFaxClass.Attiva(Nothing, Dataset(oggetto, allegato), InterfacciaMailFaxClass.FormDaVisualizzareEnum.InviaMailInDifferitaSenzaVisualizzareForm)
            Application.DoEvents()
        End Using
        ' The large file is removed right away, and the checks below read only the database.
        IO.File.Delete(allegato)

        Dim mail = Query("SelveLia", "SELECT * FROM SpoolMail WHERE MailOggetto = @0", oggetto)
        Assert.Equal(1, mail.Rows.Count)
        ' The header row still exists, but its send time lies more than a year ahead, so it is not
        ' picked up as due.
        Assert.True(CDate(mail.Rows(0)("DataOraEseguiIlAlle")) > Now.AddYears(1))
    End Sub

    <Fact>
    Public Sub FaxIsQueuedWithItsDocumentAndCoverForEachRecipient()
        Login()
        Dim copertina = Documento("copertina.txt", "copertina del fax")
        ' The cover document is registered with the spool server rather than put in the dataset,
        ' and it is later expected as FaxCopertina.
        AddSpoolServer(Utente, copertina)
        Dim preventivo = Documento("preventivo.txt", "contenuto del preventivo")
        ' TickCount And &HFFFF is always 0 to 65535, even when TickCount is negative, and "00000"
        ' pads it to five digits, e.g. 1234 becomes 01234. The varying suffix lets the query find
        ' only this run's row.
        Dim numero = "+39 (02) 555-" & (Environment.TickCount And &HFFFF).ToString("00000")
        Dim ds As New InterfacciaMailFaxDataset
        ds.DestinatariFax.AddDestinatariFaxRow("Cliente Rossi", numero)
        ' The True flag marks the document for deletion once queued, which the last assertion
        ' checks.
        ds.Allegati.AddAllegatiRow(preventivo, True)

        Using operatore As New Operatore("CompilazioneFaxForm", "btnInvia")
            Assert.True(InterfacciaMailFaxClass.Attiva(Nothing, ds, InterfacciaMailFaxClass.FormDaVisualizzareEnum.CompilazioneFax))
            Assert.Single(operatore.Messaggi)
        End Using

        ' The stored number is the form returned by SpurgaNumeroFax, so the query compares against
        ' that rather than the typed number with its spaces and punctuation.
        Dim fax = Query("SelveLia", "SELECT * FROM SpoolFax WHERE FaxDestinatarioNumeroFax = @0", Globale.SpurgaNumeroFax(numero))
        Assert.Equal(1, fax.Rows.Count)
        Dim riga = fax.Rows(0)
        Assert.Equal("Cliente Rossi", riga("FaxDestinatarioNome"))
        ' Server name, subject and sender name are not in the dataset, so they come from the spool
        ' server setup.
        Assert.Equal("FAX1", riga("FaxServerNome"))
        Assert.Equal("preventivo.txt", riga("FaxNomeDocumento"))
        Assert.Equal("Oggetto fax del server", riga("FaxMessaggioOggetto"))
        Assert.Equal("Ufficio acquisti", riga("FaxMittenteNome"))
        Assert.Equal(copertina, riga("FaxCopertina"))
        ' The time to send is the real one, written with the detail rows (not the placeholder of the first commit).
        Assert.True(CDate(riga("DataOraEseguiIlAlle")) < Now.AddHours(1))
        ' Ordered by Progressivo, the document comes first and the cover second.
        Dim dettaglio = Query("SelveLia", "SELECT * FROM SpoolFaxDettaglio WHERE ID = @0 ORDER BY Progressivo", riga("ID"))
        Assert.Equal(2, dettaglio.Rows.Count)
        Assert.False(CBool(dettaglio.Rows(0)("Copertina")))
        Assert.Equal(Encoding.UTF8.GetBytes("contenuto del preventivo"), CType(dettaglio.Rows(0)("Dati"), Byte()))
        Assert.True(CBool(dettaglio.Rows(1)("Copertina")))
        Assert.Equal(Encoding.UTF8.GetBytes("copertina del fax"), CType(dettaglio.Rows(1)("Dati"), Byte()))
        ' The cover row is written with the same creation timestamp as its header.
        Assert.Equal(riga("DataCreazione"), dettaglio.Rows(1)("DataCreazione"))
        ' The document was marked to be deleted once queued.
        Assert.False(IO.File.Exists(preventivo))
    End Sub

    <Fact>
    Public Sub Pop3ReaderListsAndReadsAMessageOfTheMailbox()
        Dim oggetto = "Risposta " & Guid.NewGuid.ToString("N")
        Using message As New System.Net.Mail.MailMessage("fornitore@example.org", "spool@vellelio.example", oggetto, "Confermiamo l'ordine.")
            Using smtp As New System.Net.Mail.SmtpClient(Setting("VELLELIO_SMTP_HOST"))
                smtp.Send(message)
            End Using
        End Using
        Dim host = Setting("VELLELIO_POP3_HOST")
        Dim port = CInt(Setting("VELLELIO_POP3_PORT"))
        Dim user = Setting("VELLELIO_POP3_USER")
        Dim password = Setting("VELLELIO_POP3_PASSWORD")

        ' GetIntestazioni fills parallel arrays on VellelioMailRemoteAccessUtilityClass
        ' (MailSoggetti, MailMittenti, MailNumeri), so one index addresses the same message in
        ' each. On failure, MessaggioDiErrore becomes the assertion's message.
        Assert.True(VellelioMailRemoteAccessClass.GetIntestazioni(host, port, user, password, False, True), VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore)
        ' Entries with no subject are skipped, and FindIndex returns -1 if no subject matches.
        Dim i = Array.FindIndex(VellelioMailRemoteAccessUtilityClass.MailSoggetti, Function(s) s IsNot Nothing AndAlso s.Contains(oggetto))
        Assert.True(i >= 0)
        Assert.Contains("fornitore@example.org", VellelioMailRemoteAccessUtilityClass.MailMittenti(i))

        ' The message number taken from MailNumeri, not the array index, selects the message. The
        ' read fills the single-message fields MailSoggetto, MailMittente and MailBody.
        Assert.True(VellelioMailRemoteAccessClass.LeggiUnaMail(VellelioMailRemoteAccessUtilityClass.MailNumeri(i), host, port, user, password, False, True), VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore)
        Assert.Contains(oggetto, VellelioMailRemoteAccessUtilityClass.MailSoggetto)
        Assert.Contains("fornitore@example.org", VellelioMailRemoteAccessUtilityClass.MailMittente)
        Assert.Contains("Confermiamo l'ordine.", VellelioMailRemoteAccessUtilityClass.MailBody)

        ' A wrong password is refused at login.
        Assert.False(VellelioMailRemoteAccessClass.ElencoMails(host, port, user, "sbagliata", False, True))
        ' The refusal text is left in MessaggioDiErrore, the same field that carries errors for
        ' the other calls.
        Assert.Contains("Password errata", VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore)
    End Sub

    <Fact>
    Public Sub Pop3ReaderReadsALongMessageWithAccentedLettersWhole()
        ' A long plain-text reply in UTF-8 (8bit), as a mail program sends it, in the mailbox. Its short lines end
        ' with ".", so network reads end at "." & CrLf inside the message: only the line "." alone ends the reply.
        Dim oggetto = "Listino " & Guid.NewGuid.ToString("N")
        ' Each of the 3000 blocks adds four lines, 12,000 in all. Accented letters and the euro
        ' sign take more than one byte in UTF-8, and every line ends in a full stop before CrLf.
        Dim testo = String.Concat(Enumerable.Range(1, 3000).Select(Function(n) "Riga " & n & ": prezzo 12,50 €." & vbCrLf & "Più IVA." & vbCrLf & "A Forlì." & vbCrLf & "Perché è così." & vbCrLf))
        ' The message goes straight into the mailbox's new folder without SMTP, so its body keeps
        ' the 8bit bytes as written. UTF8Encoding(False) adds no byte order mark, so the file
        ' starts with the From header.
        IO.File.WriteAllText(Path.Combine(Setting("VELLELIO_MAILDIR"), "new", oggetto & ".eml"),
                             "From: fornitore@example.org" & vbCrLf & "To: spool@vellelio.example" & vbCrLf & "Subject: " & oggetto & vbCrLf &
                             "MIME-Version: 1.0" & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Content-Transfer-Encoding: 8bit" & vbCrLf & vbCrLf & testo,
                             New UTF8Encoding(False))
        Dim host = Setting("VELLELIO_POP3_HOST")
        Dim port = CInt(Setting("VELLELIO_POP3_PORT"))
        Dim user = Setting("VELLELIO_POP3_USER")
        Dim password = Setting("VELLELIO_POP3_PASSWORD")

        Assert.True(VellelioMailRemoteAccessClass.GetIntestazioni(host, port, user, password, False, True), VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore)
        Dim i = Array.FindIndex(VellelioMailRemoteAccessUtilityClass.MailSoggetti, Function(s) s IsNot Nothing AndAlso s.Contains(oggetto))
        Assert.True(VellelioMailRemoteAccessClass.LeggiUnaMail(VellelioMailRemoteAccessUtilityClass.MailNumeri(i), host, port, user, password, False, True), VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore)
        ' The whole text must appear, which fails if the reply was cut at an inner line ending or
        ' decoded with the wrong charset.
        Assert.Contains(testo, VellelioMailRemoteAccessUtilityClass.MailBody)
    End Sub

    <Fact>
    Public Sub OutlookContactsWithAnAddressFillTheRecipientBook()
        ' The contacts folder of Outlook (its vCards) and its subfolders, read through New Outlook.Application.
        Dim folder = NewFolder("outlook")
        Directory.CreateDirectory(Path.Combine(folder, "Fornitori"))
        IO.File.WriteAllText(Path.Combine(folder, "rossi.vcf"), "BEGIN:VCARD" & vbCrLf & "VERSION:3.0" & vbCrLf & "FN:Mario Rossi" & vbCrLf & "ORG:Rossi Srl;Acquisti" & vbCrLf &
                             "EMAIL;TYPE=INTERNET:mario@rossi.example" & vbCrLf & "TEL;TYPE=WORK,FAX:+39 02 1234" & vbCrLf & "END:VCARD" & vbCrLf)
        ' This card has no EMAIL line and is not expected among the results.
        IO.File.WriteAllText(Path.Combine(folder, "senzamail.vcf"), "BEGIN:VCARD" & vbCrLf & "FN:Senza Mail" & vbCrLf & "END:VCARD" & vbCrLf)
        IO.File.WriteAllText(Path.Combine(folder, "Fornitori", "verdi.vcf"), "BEGIN:VCARD" & vbCrLf & "FN:Luca Verdi" & vbCrLf & "EMAIL:luca@verdi.example" & vbCrLf & "END:VCARD" & vbCrLf)
        ' The variable points the reader at the folder built here, and it stays set for the rest
        ' of the process.
        Environment.SetEnvironmentVariable("VELLELIO_OUTLOOK_CONTACTS", folder)

        Dim ds As New InterfacciaMailFaxDataset
        OutlookClass.Riempi(ds)

        ' Cards of the root folder come before those of the subfolder, and the card without an
        ' address is absent.
        Assert.Equal({"Mario Rossi", "Luca Verdi"}, ds.Outlook.Select(Function(r) r.Nome))
        ' The ORG value holds two parts separated by ";", and only the first becomes Società.
        Assert.Equal("Rossi Srl", ds.Outlook(0).Società)
        Assert.Equal("mario@rossi.example", ds.Outlook(0).EMail)
        ' The TEL entry typed WORK,FAX fills the office fax number.
        Assert.Equal("+39 02 1234", ds.Outlook(0).NumeroFaxUfficio)
    End Sub

End Class
