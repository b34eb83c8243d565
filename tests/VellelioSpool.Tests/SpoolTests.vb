Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports Vellelio.Spool
Imports Vellelio.UI
Imports Xunit

''' <summary>
''' The jobs of 013 from their starts: a report saved to file, mailed through the queue,
''' the printer chooser and the station's default printer, pop-ups sent and received.
''' </summary>
Public Class SpoolTests

    ''' <summary>A report of 013 with one header and one detail row.</summary>
    Private Shared Function Dati(ByVal testo As String) As StampaPorzioneDiSchermoDataset
        ' Each fact builds its own dataset with one header row and one detail row, so the text
        ' passed in is the only variable content; later assertions search the saved output for
        ' exactly that text.
        Dim ds As New StampaPorzioneDiSchermoDataset
        ds.Testata.AddTestataRow(0, "Ordine")
        ds.Dettaglio.AddDettaglioRow(0, testo, Nothing)
        Return ds
    End Function

    ''' <summary>
    ''' ImmediataSalvaSuFile is called three times with the same report and dataset, changing only
    ''' the file name, so the output format is chosen by the extension alone.
    ''' </summary>
    <Fact>
    Public Sub ReportIsSavedToFileInEachFormatChosenByExtension()
        Dim cartella = NewFolder("salva")
        Dim ds = Dati("Riga dell'ordine 42")

        Assert.True(GestioneSpoolImmediato.ImmediataSalvaSuFile(Nothing, New StampaPorzioneDiSchermoVerticaleReport, "", ds, False, cartella, "ordine.pdf", False, Nothing, True))
        Dim pdf = File.ReadAllText(Path.Combine(cartella, "ordine.pdf"))
        Assert.StartsWith("%PDF", pdf)
        ' In PDF syntax a literal string followed by Tj draws text, so finding the detail line
        ' before ") Tj" shows the text is stored uncompressed in the content stream.
        Assert.Contains("Riga dell'ordine 42) Tj", pdf)
        ' One detail row fits on one page. FdPagineTotaliUltimoReport is shared static state
        ' describing the last report saved, so it is read before the next save overwrites it.
        Assert.Equal(1, GestioneSpoolImmediato.FdPagineTotaliUltimoReport)

        Assert.True(GestioneSpoolImmediato.ImmediataSalvaSuFile(Nothing, New StampaPorzioneDiSchermoVerticaleReport, "", ds, False, cartella, "ordine.xls", False, Nothing, True))
        Dim xls = File.ReadAllText(Path.Combine(cartella, "ordine.xls"))
        ' The XML spreadsheet namespace shows the .xls is written as spreadsheet XML text, which
        ' is why ReadAllText works; the detail line appears as element content between > and <.
        Assert.Contains("urn:schemas-microsoft-com:office:spreadsheet", xls)
        Assert.Contains(">Riga dell'ordine 42<", xls)
        ' FdNomeUltimoSalvaSuFile holds only the file name, without the folder.
        Assert.Equal("ordine.xls", GestioneSpoolImmediato.FdNomeUltimoSalvaSuFile)

        ' An extension the formats don't know is refused, with nothing written.
        Using operatore As New Operatore()
            ' A refused extension returns False and raises one message box quoting the extension.
            ' The Operatore clicks its button and records its text; Single fails if no box or more
            ' than one box appeared.
            Assert.False(GestioneSpoolImmediato.ImmediataSalvaSuFile(Nothing, New StampaPorzioneDiSchermoVerticaleReport, "", ds, False, cartella, "ordine.txt", False, Nothing, True))
            Assert.Contains("'.txt'", operatore.Messaggi.Single())
        End Using
        ' This check runs after the Operatore is disposed and confirms that the refusal left no
        ' partial file behind.
        Assert.False(File.Exists(Path.Combine(cartella, "ordine.txt")))
    End Sub

    <Fact>
    Public Sub ReportMailedThroughTheServerIsQueuedInSpoolMailWithItsPdf()
        ' AddSpoolServer registers a server named after the test user, with an empty pop-up
        ' manager, and the queued mail is expected under that server name.
        Login()
        AddSpoolServer(Utente, "")
        Dim cartella = NewFolder("mail")
        ' A fresh GUID in the subject lets the query below find only this run's row among mails
        ' left by earlier runs.
        Dim oggetto = "Ordine " & Guid.NewGuid.ToString("N")

        ' Without the dialog the mail goes to the queue of the spool server named (deferred send).
        Using operatore As New Operatore()
            ' The asserts below tie the positional arguments to columns: the first address to
            ' MailDestinatario, the second to MailCC, and Utente to ServerSpool. The folder and
            ' file name set where the PDF attachment is written.
            Assert.True(GestioneSpoolImmediato.ImmediataInvioMail(Nothing, New StampaPorzioneDiSchermoVerticaleReport, "", Dati("Riga spedita"),
                                                                  "cliente@example.org", cartella, "ordine.pdf", False, oggetto, "In allegato l'ordine.",
                                                                  False, "agente@example.org", "", Nothing, Utente, False, True, True, True, True, False))
            Application.DoEvents()
            ' No message box may have been recorded, so a queued send completes without asking the
            ' user anything.
            Assert.Empty(operatore.Messaggi)
        End Using

        Dim mail = Query("SelveLia", "SELECT * FROM SpoolMail WHERE MailOggetto = @0", oggetto)
        Assert.Equal(1, mail.Rows.Count)
        Assert.Equal(Utente, mail.Rows(0)("ServerSpool"))
        Assert.Equal("cliente@example.org", mail.Rows(0)("MailDestinatario"))
        Assert.Equal("agente@example.org", mail.Rows(0)("MailCC"))
        ' Detail rows carry the header's ID; exactly one row means exactly one attachment.
        Dim dettaglio = Query("SelveLia", "SELECT * FROM SpoolMailDettaglio WHERE ID = @0", mail.Rows(0)("ID"))
        Assert.Equal(1, dettaglio.Rows.Count)
        Dim allegato = Path.Combine(cartella, "ordine.pdf")
        Assert.Equal(allegato, dettaglio.Rows(0)("PathENomeOriginale"))
        ' The Dati column holds the whole attachment, so its bytes equal the PDF on disk, and its
        ' ASCII text contains the detail line.
        Dim contenuto = CType(dettaglio.Rows(0)("Dati"), Byte())
        Assert.Equal(File.ReadAllBytes(allegato), contenuto)
        Assert.Contains("Riga spedita) Tj", Text.Encoding.ASCII.GetString(contenuto))
    End Sub

    <Fact>
    Public Sub PrinterChooserListsTheInstalledPrintersAndKeepsTheChoice()
        Login()
        ' Sorted case-insensitively because the combo is expected to list the printers in this
        ' order.
        Dim installate = PrinterSettings.InstalledPrinters.Cast(Of String)().OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase).ToList()
        Assert.True(installate.Count >= 2, "CUPS with two printers (bash .ci/test)")
        ' The second printer is chosen so that it differs from the first one, which the dialog
        ' later picks.
        Dim scelta = installate(1)
        ' Eight hex characters of a GUID give each run its own Parametri row.
        Dim parametro = "Stampante" & Guid.NewGuid.ToString("N").Substring(0, 8)

        ' The control sits on a shown form so its handle exists and its combo is filled before it
        ' is inspected.
        Using form As New Form, controllo As New SpoolPrintControl
            form.Controls.Add(controllo)
            form.Show()
            Dim combo = Operatore.Trova(Of ComboBox)(controllo, "cmbPrinters")
            Assert.Equal(installate, combo.Items.Cast(Of String)().ToList())

            controllo.FdDefaultPrinter = scelta
            Assert.Equal(scelta, controllo.FdPrinterName)

            ' The printer stored for the station is no longer installed: the user chooses another one,
            ' which is kept in the parameters of VellelioCommerce for this station.
            controllo.FdPrinterToSetDefaultCategoria = "Spool013"
            ' Category and parameter name the Parametri row where the printer chosen in the dialog
            ' is stored.
            controllo.FdPrinterToSetDefaultParametro = parametro
            Dim risposte As New Dictionary(Of String, Action(Of Form)) From {
                {"ImpostaStampanteAParametroForm",
                 Sub(f)
                     Operatore.Trova(Of ComboBox)(f, "cmbPrinters").SelectedIndex = 0
                     Operatore.Trova(Of Button)(f, "btnConferma").PerformClick()
                 End Sub}}
            ' Every message box is answered with the button captioned "Sì". The chooser form gets
            ' the first printer and then a confirmation.
            Using operatore As New Operatore(risposte) With {.RispostaMessaggi = "Sì"}
                ' "Stampante dismessa" is not installed, so the exact-name lookup fails and leads
                ' to two message boxes and the chooser. The call still returns True once a
                ' replacement is confirmed.
                Assert.True(controllo.FdSetDefaultPrinterName("Stampante dismessa", SpoolPrintControl.TipoNomeStampanteEnum.UgualeA))
                Assert.Equal(2, operatore.Messaggi.Count)
            End Using
            ' Index 0 of the chooser is the first installed printer in sorted order, which becomes
            ' the control's current printer.
            Assert.Equal(installate(0), controllo.FdPrinterName)
        End Using

        ' The station is matched against Utente, so the saved row is keyed by the test user's
        ' name.
        Dim riga = Query("VellelioCommerce", "SELECT ValoreStringa, Deposito FROM Parametri WHERE Categoria = @0 AND Parametro = @1 AND Postazione = @2", "Spool013", parametro, Utente)
        Assert.Equal(1, riga.Rows.Count)
        Assert.Equal(installate(0), riga.Rows(0)("ValoreStringa"))
        Assert.Equal(-1, riga.Rows(0)("Deposito"))
    End Sub

    <Fact>
    Public Sub PrinterChosenAgainFillsTheStationsParameterLeftWithoutAValue()
        Login()
        Dim parametro = "Stampante" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The row exists beforehand with no ValoreStringa, so the choice must fill this row;
        ' inserting a second row would break the count of 1 checked below.
        Execute("VellelioCommerce", "INSERT INTO Parametri (Categoria, Parametro, Postazione, Deposito) VALUES (@0, @1, @2, -1)", "Spool013", parametro, Utente)
        ' SelectedIndex 0 in the chooser picks this first printer in sorted order.
        Dim scelta = PrinterSettings.InstalledPrinters.Cast(Of String)().OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase).First()

        Using form As New Form, controllo As New SpoolPrintControl
            form.Controls.Add(controllo)
            form.Show()
            controllo.FdPrinterToSetDefaultCategoria = "Spool013"
            controllo.FdPrinterToSetDefaultParametro = parametro
            Dim risposte As New Dictionary(Of String, Action(Of Form)) From {
                {"ImpostaStampanteAParametroForm",
                 Sub(f)
                     Operatore.Trova(Of ComboBox)(f, "cmbPrinters").SelectedIndex = 0
                     Operatore.Trova(Of Button)(f, "btnConferma").PerformClick()
                 End Sub}}
            Using operatore As New Operatore(risposte) With {.RispostaMessaggi = "Sì"}
                Assert.True(controllo.FdSetDefaultPrinterName("Stampante dismessa", SpoolPrintControl.TipoNomeStampanteEnum.UgualeA))
            End Using
        End Using

        Dim riga = Query("VellelioCommerce", "SELECT ValoreStringa FROM Parametri WHERE Categoria = @0 AND Parametro = @1 AND Postazione = @2", "Spool013", parametro, Utente)
        Assert.Equal(1, riga.Rows.Count)
        Assert.Equal(scelta, riga.Rows(0)("ValoreStringa"))
    End Sub

    <Fact>
    Public Sub PopUpSentToAUserIsShownByThatUsersReceiver()
        Login()
        Const destinatario As String = "spool013b"
        AddUser(destinatario)
        Dim oggetto = "Riunione " & Guid.NewGuid.ToString("N")
        ' Deleting earlier pop-ups for this recipient makes the queue count below depend only on
        ' this run.
        Execute("SelveLia", "DELETE FROM SpoolPopUp WHERE Destinatario = @0", destinatario)

        ' The sender sends to the recipient preset in the form, then closes it.
        Dim risposte As New Dictionary(Of String, Action(Of Form)) From {
            {"InviaPopupForm",
             Sub(f)
                 ' Sending raises one confirmation box, which the Operatore answers; Annulla then
                 ' closes the form.
                 Operatore.Trova(Of Button)(f, "btnInvia").PerformClick()
                 Operatore.Trova(Of Button)(f, "btnAnnulla").PerformClick()
             End Sub}}
        Using operatore As New Operatore(risposte)
            VisualizzaPopUpClass.Invia(SelveLiaDB(), Utente, destinatario, "Avviso", oggetto, "Alle 15 in sala riunioni.", PopupManagementClass.FdColoriPopUpEnum.Giallo)
            Assert.Contains("Messaggio accodato correttamente", operatore.Messaggi.Single())
        End Using
        Dim coda = Query("SelveLia", "SELECT * FROM SpoolPopUp WHERE Destinatario = @0", destinatario)
        Assert.Equal(1, coda.Rows.Count)
        Assert.Equal(oggetto, coda.Rows(0)("Oggetto"))
        ' The colour is stored as the enum member's name, not its number.
        Assert.Equal("Giallo", coda.Rows(0)("Colore"))
        ' Ricevuto stays NULL until a receiver picks the message up; the wait loop below watches
        ' for it to be filled.
        Assert.Equal(DBNull.Value, coda.Rows(0)("Ricevuto"))

        ' The recipient's station: its pop-up manager starts the receiver, which hands the message to
        ' the notifier program (here a script that keeps its argument) and marks it received.
        AddSpoolServer(destinatario, "Vellelio.MenuUI")
        ' The script is placed where the receiver for manager Vellelio.MenuUI runs the notifier
        ' from, and chmod makes it executable under that .exe name.
        Dim notificatore = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Vellelio", "Vellelio.MenuUI", "Vellelio.PopUpNotifica.exe")
        Dim ricevuto = Path.Combine(NewFolder("popup"), "argomento")
        Directory.CreateDirectory(Path.GetDirectoryName(notificatore))
        ' printf '%s' writes the first argument exactly, with no trailing newline, so the file can
        ' be parsed back unchanged.
        File.WriteAllText(notificatore, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & ricevuto & "'" & vbLf)
        Process.Start("chmod", "+x """ & notificatore & """").WaitForExit()
        Try
            ' A manager name that differs from the server's PopUpGestoreNome returns False; only
            ' the matching name starts the receiver.
            Assert.False(VisualizzaPopUpClass.Inizializza("Altro gestore", SelveLiaDB(), destinatario))
            Assert.True(VisualizzaPopUpClass.Inizializza("Vellelio.MenuUI", SelveLiaDB(), destinatario))
            ' Polls every 200 ms for up to 20 seconds until the argument file exists and the row
            ' is marked received. On timeout the asserts below fail.
            Dim limite = Now.AddSeconds(20)
            Do While (Not File.Exists(ricevuto) OrElse Query("SelveLia", "SELECT * FROM SpoolPopUp WHERE Destinatario = @0 AND Ricevuto IS NOT NULL", destinatario).Rows.Count = 0) AndAlso Now < limite
                Threading.Thread.Sleep(200)
            Loop
        Finally
            ' Finally reruns Inizializza with the non-matching name and deletes the script,
            ' whether or not the wait succeeded.
            VisualizzaPopUpClass.Inizializza("Altro gestore", SelveLiaDB(), destinatario)
            File.Delete(notificatore)
        End Try

        Assert.True(File.Exists(ricevuto))
        ' The notifier's single argument packs all fields into one separated string.
        ' StringaInVettore splits it, and FdVettoreInStruttura maps the parts onto the pop-up's
        ' fields.
        Dim popup = PopupManagementClass.FdVettoreInStruttura(Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(File.ReadAllText(ricevuto)))
        Assert.Equal(destinatario, popup.destinatario)
        Assert.Equal(Utente, popup.mittente)
        Assert.Equal(oggetto, popup.oggetto)
        Assert.Equal(PopupManagementClass.FdColoriPopUpEnum.Giallo, popup.colore)
        ' The server's timing stands for the message's own zero.
        Assert.Equal(3000, popup.pausaMillisecondi)
        Assert.Equal(1, Query("SelveLia", "SELECT * FROM SpoolPopUp WHERE Destinatario = @0 AND Ricevuto IS NOT NULL", destinatario).Rows.Count)
    End Sub

End Class
