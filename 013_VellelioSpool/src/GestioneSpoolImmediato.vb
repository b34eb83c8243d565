Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports Vellelio.Framework
Imports Vellelio.DB.SelveLia
Imports DS = Vellelio.Framework.SelveLia
Imports CI = Vellelio.Framework.CostantiIcone
Imports F = Vellelio.Configuration
Imports Vellelio.MailFax
Imports Vellelio.UI
Imports Vellelio.UI.MultilingueClass
Imports Vellelio.UI.Common

''' <summary>Modulo pubblico con le funzioni per la gestione dei report immediati.</summary>
''' <remarks></remarks>
Public Module GestioneSpoolImmediato
    ''' <summary>
    ''' Which action to take on an immediate report.
    ''' </summary>
    Public Enum AzioneImmediataEnum
        ''' <summary>Il report viene inviato alla stampante.</summary>
        ''' <remarks></remarks>
        Stampa
        ''' <summary>Il report viene visualizzato.</summary>
        ''' <remarks></remarks>
        Visualizza
        ''' <summary>Il report verra' esportato in base al tipo di possibilita' di esportazione scelto.</summary>
        ''' <remarks></remarks>
        SalvaSuFile
        ''' <summary>Quando questa azione e' attivata non verra' eseguita nessuna azione.</summary>
        ''' <remarks></remarks>
        NessunaAzione
    End Enum

    ''' <summary>
    ''' How a report is saved or sent. UltimoTipoSalvaSuFile holds one of these values, and
    ''' ImmediataSalvaSuFile uses it to redirect.
    ''' </summary>
    Public Enum TipoSalvaSuFileEnum
        Nessuno
        SalvaSuFile
        InvioMailAllegato
        InvioMail
        InvioFax
        Sharepoint
        EsportaDatiGrezzi
        StampaDifferita
        Personalizzato
    End Enum


    ''' <summary>Descrizione del tipo di salvataggio su file</summary>
    ''' <remarks></remarks>
    Public FdDescrizioneSalvaSuFile As String = "Salva su file"
    Public FdDescrizioneInvioMailAllegato As String = "Invio mail (allegato)"
    Public FdDescrizioneInvioMail As String = "Invio mail (tramite server)"
    Public FdDescrizioneInvioFax As String = "Invio fax (tramite server)"
    Public FdDescrizioneArchiviaSuSharepoint As String = "Archivia su Sharepoint"
    Public FdDescrizioneExportDatiGrezzi As String = "Esporta dati grezzi"
    Public FdDescrizioneStampaInDifferita As String = "Stampa in differita"

    ''' <summary>
    ''' Set only by ImmediataSalvaSuFile after a successful export.
    ''' </summary>
    Public FdPagineTotaliUltimoReport As Int32
    Public FdPathUltimoSalvaSuFile As String
    Public FdNomeUltimoSalvaSuFile As String
    ''' <summary>
    ''' Used both to split the address fields and to tell the attachment-mail form which
    ''' separator to use.
    ''' </summary>
    Public FdInvioMailAllegatoCarattereSeparatore As Char = ";"c
    Public UltimoTipoSalvaSuFile As TipoSalvaSuFileEnum
    ''' <summary>
    ''' One-shot overrides for the attachment-mail dialog. Each is cleared as soon as the dialog
    ''' uses it.
    ''' </summary>
    Public FdMailImmediataTo As String = ""
    Public FdMailImmediataCC As String = ""
    Public FdMailImmediataBCC As String = ""
    Public FdMailImmediataOggetto As String = ""
    Public FdMailImmediataTesto As String = ""
    Public FdMarginiDaModificareInAutomatico As Boolean = True

    ''' <summary>Variabile con cui si definisce come deve apparire il visualizzatore</summary>
    Public Structure FdVisualizzazionePersonalizzataStructure
        ''' <summary>Per attivare una visualizzazione personalizzata</summary>
        Public personalizzata As Boolean
        ''' <summary>Distanza dal bordo sinistro dello schermo al bordo sinistro della form</summary>
        Public left As Integer
        ''' <summary>Distanza dal bordo superiore dello schermo al bordo superiore della form</summary>
        Public top As Integer
        ''' <summary>Larghezza della form</summary>
        Public width As Integer
        ''' <summary>Altezza della form</summary>
        Public height As Integer
        ''' <summary>True la form sta sempre sopra a tutte le altre</summary>
        Public topMost As Boolean
        ''' <summary>Testo visualizzato nella barra del titolo della form</summary>
        Public formText As String
    End Structure
    ''' <summary>
    ''' Applies to the next ImmediataVisualizza call only. That call resets every field
    ''' afterwards, on both the abort and the normal path.
    ''' </summary>
    Public FdVisualizzazionePersonalizzata As FdVisualizzazionePersonalizzataStructure

#Region "Dichiarazioni private"
    ''' <summary>
    ''' Written only by ImmediataInvioMailAllegato.
    ''' </summary>
    Private _invioMailAllegatoAborted As Boolean = False
#End Region

    ''' <summary>Indica se l'ultimo invio mail con allegato e' stato annullato dall'utente</summary>
    Public ReadOnly Property FdInvioMailAllegatoAborted As Boolean
        Get
            Return _invioMailAllegatoAborted
        End Get
    End Property

    ''' <summary>Chiede le directory di output per il programma chiamante</summary>
    ''' <param name="chiamante">La form da cui e' stata lanciata la funzione</param>
    ''' <returns>Stringa con la directory di output</returns>
    ''' <remarks></remarks>
    Public Function DirectoryDiOutputRichiedi(ByVal chiamante As Object, Optional ByVal selectedPathSuggerito As String = "") As String
        Dim fbDialog As New FolderBrowserDialog
        fbDialog.SelectedPath = selectedPathSuggerito
        ' Returns an empty string when the user does not confirm the dialog.
        If fbDialog.ShowDialog(chiamante) = DialogResult.OK Then
            Return fbDialog.SelectedPath()
        End If
        Return ""
    End Function

    ''' <summary>Applica al report formato carta, orientamento e margini del report di ingresso.</summary>
    ''' <remarks>Se il report di ingresso usa il formato predefinito viene impostato il formato A4.</remarks>
    Public Sub SwitchReport(ByRef reportInput As ReportClass, ByRef report As ReportClass)
        ' A report left on the printer's default paper size is forced to A4. Any other size is
        ' copied as is.
        If reportInput.PrintOptions.PaperSize = PaperSize.DefaultPaperSize Then
            report.PrintOptions.PaperSize = PaperSize.PaperA4
        Else
            report.PrintOptions.PaperSize = reportInput.PrintOptions.PaperSize
        End If
        report.PrintOptions.PaperOrientation = reportInput.PrintOptions.PaperOrientation
        Dim pagineMargini As PageMargins = Nothing
        ' PageMargins is a structure, so Nothing gives all-zero fields before they are set.
        ' Crystal margins are in twips, so 280 is about 4.9 mm on every side.
        If FdMarginiDaModificareInAutomatico Then
            pagineMargini.bottomMargin = 280
            pagineMargini.leftMargin = 280
            pagineMargini.rightMargin = 280
            pagineMargini.topMargin = 280
            report.PrintOptions.ApplyPageMargins(pagineMargini)
        Else
            report.PrintOptions.ApplyPageMargins(reportInput.PrintOptions.PageMargins)
        End If
        ' The flag is one-shot. A caller that wants the input report's own margins must set it
        ' to False right before every call, because it is set back to True here.
        FdMarginiDaModificareInAutomatico = True
        report.Refresh()
    End Sub

    ''' <summary>Procedura che invia alla stampante un report immediato</summary>
    ''' <param name="reportInput">Definisce il report da stampare</param>
    ''' <param name="nomeStampante">Nome della stampante dove verra' inviato il report</param>
    ''' <param name="ds">DataSet da passare al report</param>
    ''' <param name="orientamentoCarta">Orientamento della carta</param>
    ''' <param name="numeroDiCopie">Numero di copie da effettuare del report</param>
    ''' <param name="dallaPagina">Pagina iniziale di stampa</param>
    ''' <param name="allaPagina">Pagina finale di stampa</param>
    ''' <param name="wait">Barra di caricamento</param>
    ''' <remarks></remarks>
    Public Function ImmediataStampa(ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, Optional ByVal orientamentoCarta As PaperOrientation = PaperOrientation.DefaultPaperOrientation, Optional ByVal numeroDiCopie As Int32 = 1, Optional ByVal dallaPagina As Integer = 0, Optional ByVal allaPagina As Integer = 999999, Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean

        '--> Controlli preliminari 
        If Not ControlliPreliminari(reportInput, ds) Then Return False

        '--> Creazione dell'oggetto stampa
        Dim report = Activator.CreateInstance(reportInput.GetType())
        ' The data source goes on the new instance. reportInput is used only as a type and as
        ' the source of page settings.
        report.SetDataSource(ds)

        '--> Se non e' passato il nome della stampante viene aperto un dialog per la scelta
        If nomeStampante = "" Then
            Dim printDialog2 As New PrintDialog
            Dim printerSettings = New System.Drawing.Printing.PrinterSettings() 'NOTA: Non specificare la stampante predefinita per impedire che resti sempre quella di default anche quando l'utente l'aveva modificata
            printDialog2.PrinterSettings = printerSettings
            ' The wait window is closed so the printer dialog is not hidden behind it. It is
            ' shown again only after the user confirms.
            If Not wait Is Nothing Then wait.Close(True)
            If Not printDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                report.Close()
                Return False
            End If
            If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
            nomeStampante = printDialog2.PrinterSettings.PrinterName
        End If

        '--> Salvaguardia della stampante predefinita e redirezione alla stampante desiderata
        Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
        If nomeStampanteDefault <> nomeStampante Then
            ' If the full name is rejected, the name after the last backslash is tried. For
            ' example, "\\srv\HP01" is retried as "HP01". A name without a backslash gets no
            ' retry.
            If Not FunzioniSharedClass.SetPrinterDefault(nomeStampante, True) Then
                Dim tokenDirectory As String() = nomeStampante.Trim().Split("\"c)
                If tokenDirectory.Length > 1 Then
                    FunzioniSharedClass.SetPrinterDefault(tokenDirectory(tokenDirectory.Length - 1), True)
                End If
            End If
        End If

        '--> Modifica delle opzioni del report per inviarlo alla stampante
        report.PrintOptions.PrinterName = nomeStampante
        ' Paper size and orientation come from reportInput. An explicit orientamentoCarta is
        ' applied afterwards and overrides it.
        SwitchReport(reportInput, report)

        '--> Modifica dell'orientamento carta 
        If Not orientamentoCarta = PaperOrientation.DefaultPaperOrientation Then report.PrintOptions.PaperOrientation = orientamentoCarta

        '--> Modifica degli estremi di stampa in caso di eccedenza e stampa delle pagine
        Dim pagineTotali = FunzioniSharedClass.TotalePagineGet(report)
        ' Page limits are clamped to the real page count. With the default 999999 and a
        ' 12-page report, allaPagina becomes 12.
        If dallaPagina > pagineTotali Then dallaPagina = pagineTotali
        If allaPagina > pagineTotali Then allaPagina = pagineTotali
        Try
            report.PrintToPrinter(numeroDiCopie, False, dallaPagina, allaPagina)
        Catch ex As Exception
            MsgBox_Fatto.AutoSize = True
            ' Cancellation is recognised only from the English or Italian message text. Any
            ' other text is reported as a print error.
            If ex.Message.ToLower().IndexOf("cancelled") <> -1 Or ex.Message.ToLower().IndexOf("cancellato") <> -1 Then
                MsgBox_Fatto.Information(Nothing, Traduci("Il report è stato annullato dall'utente"))
            Else
                MsgBox_Fatto.Warning(Nothing, Traduci("Il report non è stato stampato. Il messaggio di errore è:" & CrLfDoppio() & ex.Message))
            End If
        End Try

        '--> Chiusura del report e ripristino della stampante predefinita
        report.Close()
        ' The original default printer is restored on both the success and the error path,
        ' since the Catch does not return.
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)

        'Restituzione di un valore vero poiche non si ha modo di sapere se il report e' stato interrotto quindi presupponiamo sia andato a buon fine.
        Return True
    End Function

    ''' <summary>Procedura che mostra a video un report immediato</summary>
    ''' <param name="reportInput">Definisce il report da visualizzare</param>
    ''' <param name="nomeStampante">Nome della stampante da usare per questo report</param>
    ''' <param name="ds">DataSet da passare al report</param>
    ''' <remarks>La prima parte della procedura e' uguale ad 'ImmediataSalvaSuFile': modificare anche quella in caso di modifica.</remarks>
    Public Function ImmediataVisualizza(ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, Optional ByVal hideExportButton As Boolean = False, Optional ByVal hideContinuaButton As Boolean = False, Optional ByVal hideNavigation As Boolean = True, Optional ByVal interrompiButtonText As String = "Interrompi", Optional ByVal parentForm As Form = Nothing, Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean

        '--> Controlli preliminari 
        If Not ControlliPreliminari(reportInput, ds) Then Return False

        '--> Creazione dell'oggetto stampa
        Dim report = Activator.CreateInstance(reportInput.GetType())

        '--> Controllo per una visualizzazione di report personalizzata
        If FdVisualizzazionePersonalizzata.personalizzata Then
            ' Custom display needs a size. Width or height left at 0 is reported to the
            ' caller's form.
            If FdVisualizzazionePersonalizzata.width = 0 Or FdVisualizzazionePersonalizzata.height = 0 Then
                MsgBox_Fatto.Stop(parentForm, Traduci("Chiamata della funzione 'ImmediataVisualizza' con 'FdVisualizzazionePersonalizzata.Personalizzata' a TRUE senza aver impostato le dimensioni della form nella struttura 'FdVisualizzazionePersonalizzata'"), True)
            End If
        End If

        '--> Apertura della form con il report e assegnazione delle proprieta' di base
        Dim visReportForm As New Visualizzatore(report, hideExportButton, hideContinuaButton, hideNavigation, interrompiButtonText)
        Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampante, True)
        visReportForm.VisualizzatoreReport.SetDataSource(ds)
        visReportForm.VisualizzatoreReport.PrintOptions.PrinterName = nomeStampante
        SwitchReport(reportInput, report)
        visReportForm.cntCrystalReportViewer.ReportSource = visReportForm.VisualizzatoreReport
        visReportForm.ShowInTaskbar = False
        If Not wait Is Nothing Then wait.Close(True)
        ' The structure is copied into the form by value. Clearing the module field afterwards
        ' does not change the settings the form received.
        visReportForm.FdVisualizzazionePersonalizzata = FdVisualizzazionePersonalizzata
        ' Show is modeless and returns at once. The report is closed and the default printer
        ' restored only when this form is closed.
        If FdVisualizzazionePersonalizzata.personalizzata Then
            visReportForm.Owner = parentForm
            visReportForm.ShowInTaskbar = True
            AddHandler visReportForm.FormClosed, Sub(sender As Object, e As FormClosedEventArgs)
                                                     report.Close()
                                                     If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
                                                 End Sub
            visReportForm.Show()
            If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
            VisualizzazionePersonalizzataPulizia()
            Return True
        Else
            ' Only Abort, from the Interrompi button, makes the function return False. Any
            ' other way of closing the form counts as success.
            If visReportForm.ShowDialog(parentForm) = DialogResult.Abort Then
                '--> Se l'utilizzatore ha selezionato di Interrompi la stampa viene ripristinata la stampante di default e viene resituito false
                VisualizzazionePersonalizzataPulizia()
                report.Close()
                If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
                Return False
            End If
        End If
        If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
        VisualizzazionePersonalizzataPulizia()
        report.Close()
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
        Return True
    End Function

    ''' <summary>
    ''' Restores the structure to its zero defaults so the next preview is a normal modal one.
    ''' </summary>
    Private Sub VisualizzazionePersonalizzataPulizia()
        FdVisualizzazionePersonalizzata.personalizzata = False
        FdVisualizzazionePersonalizzata.left = 0
        FdVisualizzazionePersonalizzata.top = 0
        FdVisualizzazionePersonalizzata.width = 0
        FdVisualizzazionePersonalizzata.height = 0
        FdVisualizzazionePersonalizzata.topMost = False
        FdVisualizzazionePersonalizzata.formText = ""
    End Sub

    ''' <summary>Procedura che salva su file un report immediato</summary>
    ''' <param name="reportInput">Definisce il report da stampare</param>
    ''' <param name="nomeStampante">Nome della stampante dove verra' inviato il report</param>
    ''' <param name="ds">DataSet da passare al report</param>
    ''' <param name="directory">Eventuale directory suggerita come mittente</param>
    ''' <param name="nomeFile">Eventuale nome file suggerito come mittente</param>
    ''' <param name="wait">Barra di caricamento</param>
    ''' <remarks></remarks>
    Public Function ImmediataSalvaSuFile(ByVal parentForm As Form, ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, ByVal clearDatasetMailFax As Boolean, Optional ByVal directory As String = "", Optional ByVal nomeFile As String = "", Optional ByVal richiestaDialog As Boolean = True, Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing, Optional ByVal silentMode As Boolean = False) As Boolean

        '--> Controlli preliminari 
        If Not ControlliPreliminari(reportInput, ds) Then Return False

        '--> Creazione dell'oggetto stampa
        Dim report = Activator.CreateInstance(reportInput.GetType())
        report.SetDataSource(ds)

        '--> Pulisco il dataset mail/fax se lanciato dal chiamante
        If clearDatasetMailFax Then Globale.dstInterfacciaMailFax.Clear()

        '--> Reindirizzamento in base all'ultimo tipo di salvataggio scelto
        If UltimoTipoSalvaSuFile = TipoSalvaSuFileEnum.InvioMail Then
            Dim esitoMail As Boolean = ImmediataInvioMail(parentForm, report, nomeStampante, ds, , directory, nomeFile)
            report.Close()
            Return esitoMail
        ElseIf UltimoTipoSalvaSuFile = TipoSalvaSuFileEnum.InvioFax Then
            Dim esitoFax As Boolean = ImmediataInvioFax(parentForm, report, nomeStampante, ds, nomeFile, directory)
            report.Close()
            Return esitoFax
        ElseIf UltimoTipoSalvaSuFile = TipoSalvaSuFileEnum.Sharepoint Then
            Dim esitoSharePoint As Boolean = ImmediataSharePoint(report, nomeStampante, ds, nomeFile, directory)
            report.Close()
            Return esitoSharePoint
        End If

        '--> Dichiarazione del formato di esportazione
        Dim dialogNecessario As Boolean = True
        Dim saveFileD As SaveFileDialog = New SaveFileDialog()
        saveFileD.Title = "Scelta nome/destinazione/formato del report"
        ' The 1-based order of these filter entries must match the FilterIndex mappings below
        ' and the Select Case in the export step. Adding, removing or reordering an entry
        ' means updating all three.
        Dim estensioneFinale As String = "Acrobat 'Adobe pdf' (*.pdf)|*.pdf|"
        estensioneFinale += "Microsoft Excel (*.xls)|*.xls|"
        estensioneFinale += "Microsoft Excel 2007 (*.xlsx)|*.xlsx|"
        estensioneFinale += "Microsoft Word (*.doc)|*.doc|"
        estensioneFinale += "Microsoft Word 2007 (*.docx)|*.docx|"
        estensioneFinale += "Rich Text Format (*.rtf)|*.rtf|"
        estensioneFinale += "Crystal Report (*.rpt)|*.rpt|"
        estensioneFinale += "Html 3.2 (*.htm)|*.htm|"
        estensioneFinale += "Html 4.0 (*.htm)|*.htm"
        saveFileD.Filter = estensioneFinale
        saveFileD.FilterIndex = 1
        saveFileD.FileName = ""

        '--> Direttiva del nome del file
        If Not richiestaDialog Then
            '--> Calcolo del path da assegnare per l'output
            If Not IO.Directory.Exists(directory) Then
                MsgBox_Fatto.Error(Nothing, Traduci("La directory") & CrLf() & TraApici(directory, "'", "'", True) & CrLf() & Traduci("scelta per il file di output non esiste."))
                Return False
            End If
            ' A name starting with "." would be an extension with no name, for example ".pdf",
            ' so it is refused.
            If nomeFile.StartsWith(".") Then
                MsgBox_Fatto.Error(Nothing, Traduci("Il nome del file di output non è valido") & TraApici(nomeFile, "'", "'", True))
                Return False
            End If
            ' Path.Combine ignores directory when nomeFile is already a rooted path.
            saveFileD.FileName = IO.Path.Combine(directory, nomeFile)
            Dim estensionePassata As String = IO.Path.GetExtension(saveFileD.FileName)
            ' This is a substring test on a space-separated list, so it only screens roughly.
            ' An empty extension passes it, because IndexOf of "" is 0. The exact comparison
            ' below is what accepts or rejects the extension.
            If " .PDF .XLS .XLSX .DOC .DOCX .RTF .RPT .HTM ".IndexOf(estensionePassata.ToUpper) = -1 Then
                MsgBox_Fatto.Error(Nothing, Traduci("L'estensione") & TraApici(estensionePassata, "'", "'", True) & Traduci("scelta per il file di output non è ammessa."))
                Return False
            End If
            Dim fd As String = estensionePassata.ToUpper
            If fd = ".PDF" Then
                saveFileD.FilterIndex = 1
            ElseIf fd = ".XLS" Then
                saveFileD.FilterIndex = 2
            ElseIf fd = ".XLSX" Then
                saveFileD.FilterIndex = 3
            ElseIf fd = ".DOC" Then
                saveFileD.FilterIndex = 4
            ElseIf fd = ".DOCX" Then
                saveFileD.FilterIndex = 5
            ElseIf fd = ".RTF" Then
                saveFileD.FilterIndex = 6
            ElseIf fd = ".RPT" Then
                saveFileD.FilterIndex = 7
            ElseIf fd = ".HTM" Then
                saveFileD.FilterIndex = 8
            Else
                MsgBox_Fatto.Error(Nothing, Traduci("L'estensione") & TraApici(estensionePassata, "'", "'", True) & Traduci("scelta per il file di output non è ammessa."))
                Return False
            End If
        Else
            '--> Valorizzazione della directory iniziale
            If Not directory = "" Then
                saveFileD.InitialDirectory = directory
            End If

            '--> Valorizzazione del nome del file
            If Not nomeFile = "" Then
                saveFileD.FileName = nomeFile
            End If

            '--> Valorizzazione della tipologia del file da salvare
            Dim estensionePassata As String = IO.Path.GetExtension(saveFileD.FileName)
            Dim fd As String = estensionePassata.ToUpper
            If fd = ".PDF" Then
                saveFileD.FilterIndex = 1
            ElseIf fd = ".XLS" Then
                saveFileD.FilterIndex = 2
            ElseIf fd = ".XLSX" Then
                saveFileD.FilterIndex = 3
            ElseIf fd = ".DOC" Then
                saveFileD.FilterIndex = 4
            ElseIf fd = ".DOCX" Then
                saveFileD.FilterIndex = 5
            ElseIf fd = ".RTF" Then
                saveFileD.FilterIndex = 6
            ElseIf fd = ".RPT" Then
                saveFileD.FilterIndex = 7
            ElseIf fd = ".HTM" Then
                saveFileD.FilterIndex = 8
            End If

            '--> Attivo il dialog se non c'erano sufficienti informazioni per il salvataggio.
            If Not wait Is Nothing Then wait.Close(True)
            Dim result As DialogResult = saveFileD.ShowDialog()
            If result <> DialogResult.OK Then
                dialogNecessario = False
            Else
                If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
            End If
        End If


        '--> Procedura di esportazione del file
        If dialogNecessario Then
            '--> Impostazione della stampante predefinita in funzione della stampante che verra' usata
            Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
            ' The default printer stays switched for the whole export and is restored on both
            ' the error and the success path.
            If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampante, True)
            report.PrintOptions.PrinterName = nomeStampante
            SwitchReport(reportInput, report)
            If report.IsLoaded = False Then MsgBox.Information(Nothing, "aspetta creazione report")
            Try
                '--> Nella prima parte di questo 'try' vengono definite quali sono le procedure da applicare e richiamate in base alle scelte dell'utente
                Select Case saveFileD.FilterIndex
                    Case 1 : report.ExportToDisk(ExportFormatType.PortableDocFormat, saveFileD.FileName)
                    ' Filter indexes 2 and 3 share the same Excel export type, and 4 and 5
                    ' share the same Word type. The chosen extension only affects the file
                    ' name.
                    Case 2, 3 : report.ExportToDisk(ExportFormatType.Excel, saveFileD.FileName)
                    Case 4, 5 : report.ExportToDisk(ExportFormatType.WordForWindows, saveFileD.FileName)
                    Case 6 : report.ExportToDisk(ExportFormatType.RichText, saveFileD.FileName)
                    Case 7 : report.ExportToDisk(ExportFormatType.CrystalReport, saveFileD.FileName)
                    ' Index 8 is HTML 3.2 and index 9 is HTML 4.0, matching the filter order.
                    ' Without the dialog, ".HTM" always maps to 8, so HTML 4.0 can only be
                    ' picked in the dialog.
                    Case 8, 9
                        Dim efmtTipoExport As ExportFormatType = Nothing
                        Dim ffoFormatoFile As HTMLFormatOptions = New HTMLFormatOptions()
                        Dim ddoDestinazione As DiskFileDestinationOptions = New DiskFileDestinationOptions()
                        ddoDestinazione.DiskFileName = saveFileD.FileName
                        If (saveFileD.FilterIndex = 8) Then
                            efmtTipoExport = ExportFormatType.HTML32
                        Else
                            efmtTipoExport = ExportFormatType.HTML40
                        End If
                        ffoFormatoFile.HTMLBaseFolderName = IO.Path.GetDirectoryName(saveFileD.FileName)
                        ffoFormatoFile.HTMLFileName = saveFileD.FileName
                        ffoFormatoFile.HTMLEnableSeparatedPages = False
                        ffoFormatoFile.HTMLHasPageNavigator = False
                        report.ExportOptions.FormatOptions = ffoFormatoFile
                        report.ExportOptions.ExportFormatType = efmtTipoExport
                        report.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                        report.ExportOptions.DestinationOptions = ddoDestinazione
                        report.Export()
                        ' Crystal writes the HTML into a subfolder named after the report
                        ' file, without its extension, under HTMLBaseFolderName. For example,
                        ' FilePath "C:\Rpt\Fattura.rpt" gives "Fattura" once the last 4
                        ' characters and every leading path segment are removed. The
                        ' 4-character cut assumes a ".rpt" extension.
                        Dim nomeUnivoco As String = report.FilePath
                        nomeUnivoco = nomeUnivoco.Substring(0, nomeUnivoco.Length - 4)
                        Dim i As Integer
                        While True
                            i = nomeUnivoco.IndexOf("\")
                            If i = -1 Then Exit While
                            nomeUnivoco = nomeUnivoco.Substring(i + 1)
                        End While
                        'Controllo il numero di file che sono esportati nella directory delle immagini
                        Dim ImmaginiEsportate() As String = IO.Directory.GetFiles(ffoFormatoFile.HTMLBaseFolderName & "\" & nomeUnivoco & "\images")
                        ' With no images, only the .htm is kept. Any existing file at the
                        ' target is deleted first, because File.Move does not overwrite. The
                        ' temporary subfolder is then removed recursively, including its empty
                        ' images folder.
                        If ImmaginiEsportate.Length = 0 Then
                            '--> Se non ci sono immagini sposto il file htm nella destinazione finale e cancello ('Delete') la directory del file htm
                            nomeUnivoco = ffoFormatoFile.HTMLBaseFolderName & "\" & nomeUnivoco & "\" & IO.Path.GetFileName(saveFileD.FileName)
                            If IO.File.Exists(saveFileD.FileName) Then IO.File.Delete(saveFileD.FileName)
                            IO.File.Move(nomeUnivoco, saveFileD.FileName)
                            IO.Directory.Delete(IO.Path.GetDirectoryName(nomeUnivoco), True)
                        Else
                            'Se ci sono immagini sposto il file con immagini e directory nella posizione definitiva
                            Dim NuovaDirectoryConFile As String = IO.Path.GetDirectoryName(saveFileD.FileName) & "\" & IO.Path.GetFileName(saveFileD.FileName)
                            ' An existing folder of that name is never overwritten. The export
                            ' stays in the temporary subfolder and the user is told so.
                            If IO.Directory.Exists(NuovaDirectoryConFile) Then
                                MsgBox_Fatto.Information(Nothing, Traduci("Il file") & TraApici(IO.Path.GetFileName(saveFileD.FileName), "'", "'", True) & Traduci("ha immagini e una directory con il suo nome esiste già.") & CrLfDoppio() & Traduci("Il file con le sue immagini restano nella directory temporanea"))
                            Else
                                IO.Directory.Move(ffoFormatoFile.HTMLBaseFolderName & "\" & nomeUnivoco, NuovaDirectoryConFile)
                            End If
                        End If
                        'Cancellazione riferimenti di riordino memoria
                        efmtTipoExport = Nothing
                        ffoFormatoFile = Nothing
                        ddoDestinazione = Nothing
                End Select

                '--> Aggiorno le variabili con le caratteristiche dell'esportazione
                FdPagineTotaliUltimoReport = report.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)
                FdPathUltimoSalvaSuFile = IO.Path.GetDirectoryName(saveFileD.FileName)
                FdNomeUltimoSalvaSuFile = IO.Path.GetFileName(saveFileD.FileName)
            Catch ex As Exception
                ' silentMode hides only the message. The report is still closed, the printer
                ' restored and False returned.
                If Not silentMode Then
                    Dim s As String = ""
                    s = Traduci("Errore nella creazione del file") & TraApici(saveFileD.FileName, "'", "'", True) & CrLf() & Traduci("Possibile causa: si sta tentando di sovrascrivere un file aperto.") & CrLfDoppio() & Traduci("Messaggio di sistema:") & CrLf() & ex.Message
                    MsgBox_Fatto.Warning(Nothing, s)
                End If
                report.Close()
                If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
                Return False
            End Try
            report.Close()
            If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
            Return True
        End If
        ' Reached only when the user cancelled the save dialog.
        report.Close()
        Return False
    End Function

    ''' <summary>Procedura che invia per mail un report immediato</summary>
    ''' <param name="reportInput">Definisce il report da stampare</param>
    ''' <param name="nomeStampante">Nome della stampante dove verra' inviato il report</param>
    ''' <param name="ds">DataSet da passare al report</param>
    ''' <param name="destinatari">Eventuale indirizzo destinazione suggerito</param>
    ''' <param name="directory">Eventuale directory temporanea dove scrivere l'allegato</param>
    ''' <param name="nomeFile">Eventuale nome file suggerito come allegato</param>
    ''' <param name="richiestaDialog">Se TRUE permette l'editing prima dell'invio</param>
    ''' <param name="oggetto">Eventuale oggetto della mail suggerito</param>
    ''' <param name="testo">Eventuale testo della mail suggerito</param>
    ''' <param name="cancellaFileDopoInvio">Se TRUE l'allegato viene cancellato dopo l'invio</param>
    ''' <param name="databaseCommercePerVisualizzareClientiEFornitori">Database usato per scaricare i clienti e fornitori</param>
    ''' <param name="serverSpoolNome">Nome del server tra quelli configurati nei parametri per poter effettuare l'invio mail in differita</param>
    ''' <param name="simpleMode">Solo invio singolo riferito ad un file pdf e nessun allegato</param>
    ''' <param name="visualizzaMessaggioDopoInvio">Se TRUE viene mostrato un messaggio dopo l'invio</param>
    ''' <param name="wait">Barra di caricamento</param>
    ''' <remarks></remarks>
    Public Function ImmediataInvioMail(ByVal parentForm As Form, ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, Optional ByVal destinatari As String = "", Optional ByVal directory As String = "", Optional ByVal nomeFile As String = "", Optional ByVal richiestaDialog As Boolean = True, Optional ByVal oggetto As String = "", Optional ByVal testo As String = "", Optional ByVal cancellaFileDopoInvio As Boolean = False, Optional ByVal CC As String = "", Optional ByVal BCC As String = "", Optional ByVal databaseCommercePerVisualizzareClientiEFornitori As Vellelio.Data.FdDatabase = Nothing, Optional ByVal serverSpoolNome As String = "", Optional ByVal simpleMode As Boolean = False, Optional ByVal invioInDifferitaVisible As Boolean = True, Optional ByVal impostazioniEnabled As Boolean = True, Optional ByVal selezionaServerEnabled As Boolean = True, Optional ByVal cancellaFilePreesistentiConStessoNome As Boolean = True, Optional ByVal visualizzaMessaggioDopoInvio As Boolean = True, Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean

        '--> Controlli preliminari 
        If Not ControlliPreliminari(reportInput, ds) Then Return False

        '--> Creazione dell'oggetto stampa
        Dim report = Activator.CreateInstance(reportInput.GetType())
        report.SetDataSource(ds)

        '--> Creazione del path di salvataggio dell'allegato
        Dim myAttachmentPdfPath As String = Globale.directoryAllegatiMailFax
        If directory <> "" Then
            myAttachmentPdfPath = directory
        End If

        '--> Creazione dell'eventuale directory di salvataggio.
        If Not IO.Directory.Exists(myAttachmentPdfPath) Then
            ' A failure to create the folder is reported, but execution continues to the
            ' export.
            Try
                IO.Directory.CreateDirectory(myAttachmentPdfPath)
            Catch ex As Exception
                MsgBox_Fatto.Stop(Nothing, Traduci("Funzione di invio mail. Il tentativo di creare la directory è fallito") & TraApici(myAttachmentPdfPath, "'", "'", True), True)
            End Try
        End If

        '--> Creazione del nome del file suffisso indispensabile per impedire il cumulo di pdf con lo stesso nome.
        Dim myNowStringMs As String = DateAndTime.Now().Ticks.ToString() & ".Pdf"
        If nomeFile <> "" Then
            myNowStringMs = nomeFile
        End If

        '--> Eliminazione dell'eventuale file preesistente
        Dim myAttachmentPdfNameAndPath As String = IO.Path.Combine(myAttachmentPdfPath, myNowStringMs)
        ' An existing file in the shared attachment folder is always deleted. In a caller's
        ' folder it is deleted only when cancellaFilePreesistentiConStessoNome is set.
        ' Otherwise it is only reported, and the export below targets the same path.
        If IO.File.Exists(myAttachmentPdfNameAndPath) Then
            If myAttachmentPdfPath = Globale.directoryAllegatiMailFax Then
                Try
                    IO.File.Delete(myAttachmentPdfNameAndPath)
                Catch ex As Exception
                    MsgBox_Fatto.Stop(Nothing, Traduci("Impossibile cancellare il file precedente") & TraApici(myAttachmentPdfNameAndPath, "'", "'", True), True)
                End Try
            Else
                If cancellaFilePreesistentiConStessoNome Then
                    Try
                        IO.File.Delete(myAttachmentPdfNameAndPath)
                    Catch ex As Exception
                        MsgBox_Fatto.Stop(Nothing, Traduci("Impossibile cancellare il file precedente") & TraApici(myAttachmentPdfNameAndPath, "'", "'", True), True)
                    End Try
                Else
                    MsgBox_Fatto.Stop(Nothing, Traduci("Il percorso ed il nome file indicati per l'allegato esistono già") & TraApici(myAttachmentPdfNameAndPath, "'", "'", True), True)
                End If
            End If
        End If

        '--> Impostazione della stampante predefinita in funzione della stampante che verra' usata
        Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
        ' Here the default printer is switched only around SwitchReport and restored before
        ' the export. In ImmediataSalvaSuFile it stays switched through the export.
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampante, True)
        report.PrintOptions.PrinterName = nomeStampante
        SwitchReport(reportInput, report)
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
        report.Refresh()

        '--> Esportazione del report in ingresso in Pdf
        report.ExportToDisk(ExportFormatType.PortableDocFormat, myAttachmentPdfNameAndPath)

        '--> Chiusura del report
        report.Close()

        '--> Creazione ed aggiornamento del Dataset con i suggerimenti mail
        Globale.dstInterfacciaMailFax.SuggerimentiMail.Rows.Clear()
        Dim suggerimentiMailNewRow As InterfacciaMailFaxDataset.SuggerimentiMailRow = Globale.dstInterfacciaMailFax.SuggerimentiMail.NewRow
        suggerimentiMailNewRow.Oggetto = oggetto
        suggerimentiMailNewRow.Testo = testo
        suggerimentiMailNewRow.NomeServerSpoolServer = serverSpoolNome
        suggerimentiMailNewRow.MessaggioInvio = visualizzaMessaggioDopoInvio
        Globale.dstInterfacciaMailFax.SuggerimentiMail.Rows.Add(suggerimentiMailNewRow)

        '--> Creazione ed aggiornamento del Dataset con i destinatari mail
        Globale.dstInterfacciaMailFax.DestinatariMail.Rows.Clear()
        If destinatari <> "" Then
            Dim destinatariMailNewRow As InterfacciaMailFaxDataset.DestinatariMailRow = Globale.dstInterfacciaMailFax.DestinatariMail.NewRow
            destinatariMailNewRow.Nome = destinatari
            destinatariMailNewRow.Tipo = InterfacciaMailFaxClass.TipoDestinatarioEnum.[To].ToString
            Globale.dstInterfacciaMailFax.DestinatariMail.Rows.Add(destinatariMailNewRow)
        End If
        If CC <> "" Then
            Dim destinatariMailNewRow As InterfacciaMailFaxDataset.DestinatariMailRow = Globale.dstInterfacciaMailFax.DestinatariMail.NewRow
            destinatariMailNewRow.Nome = CC
            destinatariMailNewRow.Tipo = InterfacciaMailFaxClass.TipoDestinatarioEnum.CC.ToString
            Globale.dstInterfacciaMailFax.DestinatariMail.Rows.Add(destinatariMailNewRow)
        End If
        If BCC <> "" Then
            Dim destinatariMailNewRow As InterfacciaMailFaxDataset.DestinatariMailRow = Globale.dstInterfacciaMailFax.DestinatariMail.NewRow
            destinatariMailNewRow.Nome = BCC
            destinatariMailNewRow.Tipo = InterfacciaMailFaxClass.TipoDestinatarioEnum.BCC.ToString
            Globale.dstInterfacciaMailFax.DestinatariMail.Rows.Add(destinatariMailNewRow)
        End If

        '--> Creazione ed aggiornamento del Dataset con gli Allegati mail
        Globale.dstInterfacciaMailFax.Allegati.Rows.Clear()
        Dim allegatoNewRow As InterfacciaMailFaxDataset.AllegatiRow = Globale.dstInterfacciaMailFax.Allegati.NewRow()
        allegatoNewRow.PathEFile = myAttachmentPdfNameAndPath
        allegatoNewRow.Cancella = cancellaFileDopoInvio
        Globale.dstInterfacciaMailFax.Allegati.Rows.Add(allegatoNewRow)

        '--> Chiamata alla finestra di spedizione mail immediata
        Dim connectionString As String = ""
        ' If the lookup fails, the error is swallowed and an empty connection string is passed
        ' on.
        If databaseCommercePerVisualizzareClientiEFornitori Is Nothing Then
            Try
                Dim ritornoDataBase As String = F.DatabaseClass.GetDBName("VellelioCommerce", True)
                connectionString = F.DatabaseClass.GetConnectionString(ritornoDataBase)
            Catch ex As Exception
                connectionString = ""
            End Try
        Else
            connectionString = databaseCommercePerVisualizzareClientiEFornitori.ConnectionString
        End If
        Dim formDaVisualizzare As InterfacciaMailFaxClass.FormDaVisualizzareEnum
        ' With richiestaDialog the main mail form opens for editing. Otherwise the send-only
        ' form is used.
        If richiestaDialog Then
            formDaVisualizzare = InterfacciaMailFaxClass.FormDaVisualizzareEnum.CompilazioneMail
        Else
            formDaVisualizzare = InterfacciaMailFaxClass.FormDaVisualizzareEnum.InviaMailInDifferitaSenzaVisualizzareForm
        End If
        ' The wait is closed only when an editable form will show. It is shown again only if
        ' Attiva returns True.
        If richiestaDialog And Not wait Is Nothing Then wait.Close(True)
        Dim ritorno As Boolean = InterfacciaMailFaxClass.Attiva(parentForm, Globale.dstInterfacciaMailFax, formDaVisualizzare, connectionString, simpleMode, invioInDifferitaVisible, impostazioniEnabled, selezionaServerEnabled)
        If ritorno And richiestaDialog And Not wait Is Nothing Then wait.ShowWithPreviousSettings()
        Return ritorno

    End Function

    ''' <summary>Funzione che spedisce un file fax.</summary>
    ''' <param name="parentForm">Eventuale form chiamante.</param>
    ''' <param name="reportInput">Report immediato da cui ricavare le pagine.</param>
    ''' <param name="nomeStampante">Nome della stampante.</param>
    ''' <param name="ds">Dataset dell'elaborazione.</param>
    ''' <param name="nomeFile">Nome del file completo delle sue estensioni.</param>
    ''' <param name="directory">Directory contenitrice.</param>
    ''' <param name="richiestaDialog">Se True riaggancia il wait dopo l'invio.</param>
    ''' <param name="wait">Wait in esecuzione.</param>
    ''' <returns>Esito dell'esportazione.</returns>
    ''' <remarks></remarks>
    Public Function ImmediataInvioFax(ByVal parentForm As Form, ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, Optional ByVal nomeFile As String = "", Optional ByVal directory As String = "", Optional richiestaDialog As Boolean = True, Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean

        '--> Controlli preliminari 
        If Not ControlliPreliminari(reportInput, ds) Then Return False

        '--> Creazione dell'oggetto stampa
        Dim report = Activator.CreateInstance(reportInput.GetType())
        report.SetDataSource(ds)

        '--> Creazione del path di salvataggio dell'allegato
        Dim myAttachmentPdfPath As String = Globale.directoryAllegatiMailFax
        If directory <> "" Then
            myAttachmentPdfPath = directory
        End If

        '--> Creazione dell'eventuale directory di salvataggio.
        If Not IO.Directory.Exists(myAttachmentPdfPath) Then
            Try
                IO.Directory.CreateDirectory(myAttachmentPdfPath)
            Catch ex As Exception
                MsgBox_Fatto.Stop(Nothing, Traduci("Funzione di invio fax. Il tentativo di creare la directory è fallito") & TraApici(myAttachmentPdfPath, "'", "'", True), True)
            End Try
        End If

        '--> Creazione del nome del file suffisso indispensabile per impedire il cumulo di pdf con lo stesso nome.
        Dim myNowStringMs As String = DateAndTime.Now().Ticks.ToString() & ".Pdf"
        If nomeFile <> "" Then
            myNowStringMs = nomeFile
        End If

        '--> Eliminazione dell'eventuale file preesistente
        Dim myAttachmentPdfNameAndPath As String = IO.Path.Combine(myAttachmentPdfPath, myNowStringMs)
        If IO.File.Exists(myAttachmentPdfNameAndPath) Then
            If myAttachmentPdfPath = Globale.directoryAllegatiMailFax Then
                Try
                    IO.File.Delete(myAttachmentPdfNameAndPath)
                Catch ex As Exception
                    MsgBox_Fatto.Stop(Nothing, Traduci("Impossibile cancellare il file precedente") & TraApici(myAttachmentPdfNameAndPath, "'", "'", True), True)
                End Try
            Else
                ' Unlike the mail path, the fax path has no option to overwrite a file in a
                ' caller's folder. It only reports it.
                MsgBox_Fatto.Stop(Nothing, Traduci("Il percorso ed il nome file indicati per l'allegato esistono già") & TraApici(myAttachmentPdfNameAndPath, "'", "'", True), True)
            End If
        End If

        '--> Impostazione della stampante predefinita in funzione della stampante che verra' usata
        Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampante, True)
        report.PrintOptions.PrinterName = nomeStampante
        SwitchReport(reportInput, report)
        If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
        report.Refresh()

        '--> Esportazione del report in ingresso in Pdf
        report.ExportToDisk(ExportFormatType.PortableDocFormat, myAttachmentPdfNameAndPath)

        '--> Chiusura del report
        report.Close()

        '--> Creazione ed aggiornamento del Dataset con gli allegati
        Globale.dstInterfacciaMailFax.Allegati.Rows.Clear()
        Dim allegatoNewRow As InterfacciaMailFaxDataset.AllegatiRow = Globale.dstInterfacciaMailFax.Allegati.NewRow()
        allegatoNewRow.PathEFile = myAttachmentPdfNameAndPath
        ' Fax attachments are always marked for deletion after sending.
        allegatoNewRow.Cancella = True
        Globale.dstInterfacciaMailFax.Allegati.Rows.Add(allegatoNewRow)

        '--> Chiamata alla finestra di spedizione fax immediata
        Dim connectionString As String = F.DatabaseClass.GetConnectionString(F.DatabaseClass.GetDBName("VellelioCommerce", True))
        ' The wait is closed unconditionally. It is shown again only when richiestaDialog is
        ' set and Attiva returns True.
        If Not wait Is Nothing Then wait.Close(True)
        Dim ritorno As Boolean = InterfacciaMailFaxClass.Attiva(parentForm, Globale.dstInterfacciaMailFax, InterfacciaMailFaxClass.FormDaVisualizzareEnum.CompilazioneFax, connectionString, False, True, True, True)
        If ritorno And richiestaDialog And Not wait Is Nothing Then wait.ShowWithPreviousSettings()
        Return ritorno
    End Function

    ''' <summary>Funzione per l'archiviazione su Sharepoint caricando l'ultimo esportato in forma di PDF.</summary>
    ''' <param name="reportInput">Report immediato da cui recuperare il documento.</param>
    ''' <param name="nomeStampante">Nome della stampante di installazione.</param>
    ''' <param name="ds">DataSet dell'elaborazione.</param>
    ''' <param name="nomeFile">Nome del file completo delle estensioni.</param>
    ''' <param name="directoryOrigineFile">Directory in cui salvare il file da caricare.</param>
    ''' <param name="wait">Eventuale wait da mostrare.</param>
    ''' <returns>Esito della richiesta.</returns>
    ''' <remarks></remarks>
    Public Function ImmediataSharePoint(ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, Optional ByVal nomeFile As String = "", Optional ByVal directoryOrigineFile As String = "", Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean

        '--> Controlli preliminari 
        If Not ControlliPreliminari(reportInput, ds) Then Return False

        '--> Creazione dell'oggetto stampa
        Dim report = Activator.CreateInstance(reportInput.GetType())
        report.SetDataSource(ds)

        '--> Creazione del path di salvataggio dell'allegato
        Dim myAttachmentPdfPath As String = Globale.directoryAllegatiMailFax
        If directoryOrigineFile <> "" Then
            myAttachmentPdfPath = directoryOrigineFile
        End If

        '--> Creazione dell'eventuale directory di salvataggio.
        If Not IO.Directory.Exists(myAttachmentPdfPath) Then
            Try
                IO.Directory.CreateDirectory(myAttachmentPdfPath)
            Catch ex As Exception
                MsgBox_Fatto.Stop(Nothing, Traduci("Funzione di archiviazione su SharePoint. Il tentativo di creare la directory è fallito") & TraApici(myAttachmentPdfPath, "'", "'", True), True)
            End Try
        End If

        '--> Creazione del nome del file suffisso indispensabile per impedire il cumulo di pdf con lo stesso nome.
        Dim myNowStringMs As String = DateAndTime.Now().Ticks.ToString()
        myNowStringMs = myNowStringMs & ".Pdf"
        If nomeFile <> "" Then
            myNowStringMs = nomeFile
        End If

        '--> Creazione del file da caricare su SharePoint
        Dim pathCompletoFileSalvatoSuDisco As String = IO.Path.Combine(myAttachmentPdfPath, myNowStringMs)
        If Not report Is Nothing AndAlso Not ds Is Nothing Then
            If IO.File.Exists(pathCompletoFileSalvatoSuDisco) Then
                If myAttachmentPdfPath = Globale.directoryAllegatiMailFax Then
                    Try
                        IO.File.Delete(pathCompletoFileSalvatoSuDisco)
                    Catch ex As Exception
                        MsgBox_Fatto.Stop(Nothing, Traduci("Impossibile cancellare il file precedenteo") & TraApici(pathCompletoFileSalvatoSuDisco, "'", "'", True), True)
                    End Try
                Else
                    MsgBox_Fatto.Stop(Nothing, Traduci("Il percorso ed il nome file indicati per l'allegato esistono già") & TraApici(pathCompletoFileSalvatoSuDisco, "'", "'", True), True)
                End If
            End If

            '--> Impostazione della stampante predefinita in funzione della stampante che verra' usata
            Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
            If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampante, True)
            report.PrintOptions.PrinterName = nomeStampante
            SwitchReport(reportInput, report)
            If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
            report.Refresh()

            '--> Esportazione del report in ingresso in Pdf
            report.ExportToDisk(ExportFormatType.PortableDocFormat, pathCompletoFileSalvatoSuDisco)

            '--> Chiusura del report
            report.Close()
        End If

        '--> Chiamata alla finestra di archiviazione su SharePoint
        ' The system database, where the archives (SpoolSharePoint) are: the program's own database use holds none.
        Dim connectionString As String = F.DatabaseClass.GetConnectionString(F.DatabaseClass.GetDBName("SelveLia", True))
        If Not wait Is Nothing Then wait.Close(True)
        Dim key As New MailFax.SharepointWebServiceClass.SpoolSharepointKeysStructure
        Vellelio.MailFax.SharepointWebServiceClass.ShowSelectSpoolForm(connectionString, True, key, pathCompletoFileSalvatoSuDisco)
        If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
        ' The archive form gives no outcome: as for printing, it is taken as done.
        Return True
    End Function

    ''' <summary>Funzione che esporta il contenuto di un 'DataSet' o di una sua tabella in un file di excel nello standard 'XML'.</summary>
    ''' <param name="ds">Il 'DataSet' da esportare</param>
    ''' <param name="directory">Cartella di destinazione del file</param>
    ''' <param name="nomeFile">Nome del file</param>
    ''' <param name="richiestaDialog">Flag di richiesta del dialog</param>
    ''' <returns><b>Vero</b> ha avuto luogo l'esportazione o <b>falso</b>.</returns>
    ''' <remarks></remarks>
    Public Function ImmediataEsportaDatiGrezzi(ByVal ds As DataSet, ByVal directory As String, ByVal nomeFile As String, ByVal richiestaDialog As Boolean,
                                               Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean
        ' This path takes no report, so it does its own DataSet check instead of calling
        ' ControlliPreliminari.
        If ds Is Nothing Then
            MsgBox_Fatto.Warning(Nothing, Traduci("L'operazione richiesta non può essere eseguita poichè il 'DataSet' non è stato inizializzato"))
            Return False
        Else
            '----> Creazione delle elaborazione
            Try
                ' Only the base name is kept. For example, "dati.xlsx" becomes "dati", since
                ' the export function takes the name without extension.
                If nomeFile <> "" Then nomeFile = IO.Path.GetFileNameWithoutExtension(nomeFile)
                FdEsportaDatasetClass.CreaFileXLSInFormatoXML(ds, directory, nomeFile, richiestaDialog, Nothing, False, False, True, False, wait)
                Return True
            Catch ex As Exception
                MsgBox_Fatto.Error(Nothing, Traduci("Si è verificato il seguente errore durante l'esportazione dei dati grezzi") & ":" & CrLfDoppio() & ex.Message)
                Return False
            End Try
        End If
    End Function

    ''' <summary>Funzione che spedisce il report come allegato tramite il gestore di posta predefinito.</summary>
    ''' <param name="parentForm">Eventuale form chiamante.</param>
    ''' <param name="reportInput">Report immediato da cui ricavare le pagine.</param>
    ''' <param name="nomeStampante">Nome della stampante.</param>
    ''' <param name="ds">Dataset dell'elaborazione.</param>
    ''' <param name="destinatari">Persone a cui spedire la posta elettronica.</param>
    ''' <param name="directory">Directory contenitore del file da spedire.</param>
    ''' <param name="nomeFile">Nome del file completo delle estensioni.</param>
    ''' <param name="richiestaDialog">Se True chiede all'utente i dati dell'invio.</param>
    ''' <param name="oggetto">Oggetto della mail.</param>
    ''' <param name="testo">Testo da inserire nella mail.</param>
    ''' <param name="cancellaFileDopoInvio">Se True distrugge i file spediti.</param>
    ''' <param name="CC">Indirizzi a cui spedire il CC.</param>
    ''' <param name="BCC">Indirizzi a cui spedire il BCC.</param>
    ''' <param name="databaseCommercePerVisualizzareClientiEFornitori">Database da cui estrarre gli indirizzi per le mail.</param>
    ''' <param name="wait">Wait in esecuzione.</param>
    ''' <returns>Esito dell'invio.</returns>
    ''' <remarks></remarks>
    Public Function ImmediataInvioMailAllegato(ByVal parentForm As Form, ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet,
                                               ByVal destinatari As String, ByVal directory As String, ByVal nomeFile As String, ByVal richiestaDialog As Boolean,
                                               ByVal oggetto As String, ByVal testo As String, ByVal cancellaFileDopoInvio As Boolean,
                                               Optional ByVal CC As String = "", Optional ByVal BCC As String = "",
                                               Optional ByVal databaseCommercePerVisualizzareClientiEFornitori As Vellelio.Data.FdDatabase = Nothing,
                                               Optional ByRef wait As Vellelio.UI.WaitStandaloneClass = Nothing) As Boolean
        _invioMailAllegatoAborted = False
        ' Any exception in the whole sequence is shown to the user and turned into False.
        Try
            '--> Controlli preliminari 
            If Not ControlliPreliminari(reportInput, ds) Then Return False

            '--> Creazione del report
            Dim report = Activator.CreateInstance(reportInput.GetType())
            report.SetDataSource(ds)

            '--> Creazione di una directory sicura e cancellazione dei files piu' vecchi di 1 mese
            Dim sicuraPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Globale.directoryTempInvioMailAllegato)
            ' Old files are purged only from the default folder under ApplicationData, and
            ' only when it already existed. Any file created more than one month ago is
            ' deleted. A folder passed by the caller is never purged.
            If directory = "" Then directory = sicuraPath
            If Not IO.Directory.Exists(directory) Then
                IO.Directory.CreateDirectory(directory)
            ElseIf directory = sicuraPath Then
                Dim filesEliminabili() As String = IO.Directory.GetFiles(directory)
                For i As Integer = 0 To filesEliminabili.Length - 1
                    Dim creation As DateTime = IO.File.GetCreationTime(filesEliminabili(i))
                    If creation < DateAndTime.Now.AddMonths(-1) Then IO.File.Delete(filesEliminabili(i))
                Next
            End If

            '--> Interrogazione sull'invio
            If richiestaDialog Or nomeFile = "" Then
                Dim myInvioMaiAllegatoForm As InvioMailAllegatoForm = New InvioMailAllegatoForm
                myInvioMaiAllegatoForm.FdMailDirectory = directory
                myInvioMaiAllegatoForm.FdMailNomeFile = nomeFile
                myInvioMaiAllegatoForm.FdMailDestinatari = destinatari
                'I valori impostati in precedenza nelle variabili pubbliche hanno la precedenza
                If FdMailImmediataTo <> "" Then
                    myInvioMaiAllegatoForm.FdMailDestinatari = FdMailImmediataTo
                    FdMailImmediataTo = ""
                End If
                myInvioMaiAllegatoForm.FdMailCC = CC
                If FdMailImmediataCC <> "" Then
                    myInvioMaiAllegatoForm.FdMailCC = FdMailImmediataCC
                    FdMailImmediataCC = ""
                End If
                myInvioMaiAllegatoForm.FdMailBCC = BCC
                If FdMailImmediataBCC <> "" Then
                    myInvioMaiAllegatoForm.FdMailBCC = FdMailImmediataBCC
                    FdMailImmediataBCC = ""
                End If
                myInvioMaiAllegatoForm.FdMailOggetto = oggetto
                If FdMailImmediataOggetto <> "" Then
                    myInvioMaiAllegatoForm.FdMailOggetto = FdMailImmediataOggetto
                    FdMailImmediataOggetto = ""
                End If
                myInvioMaiAllegatoForm.FdMailTesto = testo
                If FdMailImmediataTesto <> "" Then
                    myInvioMaiAllegatoForm.FdMailTesto = FdMailImmediataTesto
                    FdMailImmediataTesto = ""
                End If
                myInvioMaiAllegatoForm.FdMailDatabaseCommerce = databaseCommercePerVisualizzareClientiEFornitori
                myInvioMaiAllegatoForm.FdMailCancellaFileDopoInvio = cancellaFileDopoInvio
                myInvioMaiAllegatoForm.FdMailCarattereSeparatore = FdInvioMailAllegatoCarattereSeparatore

                '--> Sgancio il wait se attivo
                Try
                    If Not wait Is Nothing Then wait.Close(True)
                Catch ex As Exception

                End Try

                '--> Dialog di richiesta di salvataggio
                If myInvioMaiAllegatoForm.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    _invioMailAllegatoAborted = True
                    report.Close()
                    Try
                        If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
                    Catch ex As Exception

                    End Try
                    Return True
                End If

                '--> Riaggancio il wait
                Try
                    If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
                Catch ex As Exception

                End Try
                directory = myInvioMaiAllegatoForm.FdMailDirectory
                nomeFile = myInvioMaiAllegatoForm.FdMailNomeFile
                oggetto = myInvioMaiAllegatoForm.FdMailOggetto
                testo = myInvioMaiAllegatoForm.FdMailTesto
                destinatari = myInvioMaiAllegatoForm.FdMailDestinatari
                CC = myInvioMaiAllegatoForm.FdMailCC
                BCC = myInvioMaiAllegatoForm.FdMailBCC
                cancellaFileDopoInvio = myInvioMaiAllegatoForm.FdMailCancellaFileDopoInvio
            Else
                ' The default body is used only when no dialog ran and no text was given.
                If testo = "" Then testo = "Invio mail automatica da programmi Vellelio"
            End If

            '--> Creazione del path di salvataggio della mail da inviare
            If Not IO.Directory.Exists(directory) Then IO.Directory.CreateDirectory(directory)
            Dim nomeFileCompleto As String = IO.Path.Combine(directory, nomeFile)

            '--> Impostazione della stampante predefinita in funzione della stampante che verra' usata
            Dim nomeStampanteDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
            If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampante, True)
            report.PrintOptions.PrinterName = nomeStampante
            SwitchReport(reportInput, report)
            If nomeStampanteDefault <> nomeStampante Then FunzioniSharedClass.SetPrinterDefault(nomeStampanteDefault, True)
            report.Refresh()

            '--> Esportazione del report in un documento PDF
            report.ExportToDisk(ExportFormatType.PortableDocFormat, nomeFileCompleto)
            report.Close()

            Dim allegatiMail(0) As String
            allegatiMail(0) = nomeFileCompleto
            Dim arrSplittedDestinatari() As String
            If destinatari <> "" Then
                arrSplittedDestinatari = destinatari.Split(FdInvioMailAllegatoCarattereSeparatore)
            Else
                arrSplittedDestinatari = Nothing
            End If
            Dim arrSplittedCC() As String
            If CC <> "" Then
                arrSplittedCC = CC.Split(FdInvioMailAllegatoCarattereSeparatore)
            Else
                arrSplittedCC = Nothing
            End If
            Dim arrSplittedBCC() As String
            If BCC <> "" Then
                arrSplittedBCC = BCC.Split(FdInvioMailAllegatoCarattereSeparatore)
            Else
                arrSplittedBCC = Nothing
            End If

            '--> Sgancio il wait se attivo
            Try
                ' The wait is closed before the mail client opens. Any error from it is
                ' ignored so that the send is not blocked.
                If Not wait Is Nothing Then wait.Close(True)
            Catch ex As Exception

            End Try

            '--> Invio della mail
            Dim ritorno As Boolean = MailGestoreDiDefaultClass.Apri(arrSplittedDestinatari, arrSplittedCC, arrSplittedBCC,
                oggetto, testo, allegatiMail, False, MailGestoreDiDefaultClass.BodyFormat.PlainText, True)

            '--> Riaggancio il wait
            Try
                If Not wait Is Nothing Then wait.ShowWithPreviousSettings()
            Catch ex As Exception

            End Try

            '--> Cancellazione dei file se richiesta 
            If cancellaFileDopoInvio Then IO.File.Delete(nomeFileCompleto)
            Return ritorno
        Catch ex As Exception
            MsgBox_Fatto.Error(parentForm, Traduci("Si è verificato il seguente errore") & ":" & CrLfDoppio() & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Normalmente questa funzione non e' gestita dallo spooler ma questo permette di demandare questa incombenza al programma prima di chiamare la funzione.</summary>
    Public Function ImmediataStampaInDifferita(ByVal reportInput As ReportClass, ByVal nomeStampante As String, ByVal ds As DataSet, Optional ByVal nomeFile As String = "", Optional ByVal directory As String = "", Optional ByVal richiestaDialog As Boolean = True) As Boolean
        MsgBox_Fatto.Information(Nothing, Traduci("Stampa in differita NON GESTITO"))
    End Function

    ''' <summary>Effettua i controlli preliminari all'intervento sul report</summary>
    ''' <param name="report">Report che si vuole analizzare.</param>
    ''' <param name="ds">Dataset che si vuole analizzare.</param>
    ''' <returns>True se la procedura prosegue, False diversamente.</returns>
    ''' <remarks></remarks>
    Private Function ControlliPreliminari(ByVal report As ReportClass, ByVal ds As DataSet) As Boolean
        ' Every report action depends on this check: a missing report or DataSet is reported
        ' to the user and the action stops with False.
        If report Is Nothing Then
            MsgBox_Fatto.Warning(Nothing, Traduci("L'operazione richiesta non può essere eseguita poichè l'oggetto 'Report' non è stato istanziato"))
            Return False
        ElseIf ds Is Nothing Then
            MsgBox_Fatto.Warning(Nothing, Traduci("L'operazione richiesta non può essere eseguita poichè l'oggetto 'DataSet' non è stato istanziato"))
            Return False
        End If
        Return True
    End Function

End Module
