Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports Vellelio.UI
Imports System.Drawing.Printing
Imports Vellelio.FrameworkBase.UI
Imports Vellelio.SystemDB
Imports Vellelio.SystemCore
Imports System.Drawing.Imaging

''' <summary>
''' Drives the spool for the specific class held by controlloStampe. It gets the keys, lets that
''' class fill the dataset, and sends the result to the chosen output, either once overall or
''' once per header.
''' </summary>
Public Class STNDClass

    ' Controllo grafico
    Public controlloStampe As StampeParametrizzateTestataDettaglioControl

    ' Nome della stampante selezionata
    Public nomeStampante As String = ""

    ' Se settata a 'False' blocca l'esecuzione di EseguiSpool(). Utile in caso di invio email/fax
    ' in cui non è prevista la visualizzazione del report.
    Public EseguireSpool As Boolean = True

    ' Se viene interrotta la visualizzazione spool
    Private _visualizzazioneInterrotta As Boolean = False
    ''' <summary>
    ''' True when the last preview was interrupted by the user.
    ''' </summary>
    Public ReadOnly Property FdVisualizzazioneInterrotta() As Boolean
        Get
            Return _visualizzazioneInterrotta
        End Get
    End Property

    ' Imposta la testo del pulsante che interrompe lo spool
    Private _visualizzatoreInterrompiButtonText As String = "Interrompi"
    ''' <summary>
    ''' Text of the viewer button that interrupts the spool, passed to every preview.
    ''' </summary>
    Public Property FdVisualizzatoreInterrompiButtonText() As String
        Get
            Return _visualizzatoreInterrompiButtonText
        End Get
        Set(ByVal value As String)
            _visualizzatoreInterrompiButtonText = value
        End Set
    End Property

    ' Questa funzione effettua gli spool di un 
    ' Crystal report come specificato dai parametri
    ' impostati
    Public Function Esegui(ByVal clearDatasetMailFax As Boolean, Optional ByVal silenzioso As Boolean = False) As Boolean

        Dim wait As UI.WaitStandaloneClass

        ' Qui controlla che nella classe specifica sia definita
        ' la proprieta 'frm' del tipo corretto
        Try

            ' Indicazione di che genere di form padre deve essere
            If controlloStampe.FdClasseSpecifica.GetType().GetField("frm").FieldType.FullName <> GetType(Object).FullName Then
                ErroreDiProgrammazione("Nella classe specifica" & Shortcut.TraApici(controlloStampe.FdClasseSpecifica.GetType().Name) & Shortcut.CrLf & _
                                       "La proprietà 'frm'" & Shortcut.TraApici(controlloStampe.FdClasseSpecifica.GetType().GetField("frm").FieldType.FullName) & Shortcut.CrLf & _
                                       "Non è del tipo corretto (System.Object)")
            End If

            ' Assegnazione della proprieta 'frm'
            controlloStampe.FdClasseSpecifica.frm = controlloStampe.FdFormPadre
        Catch Err As Exception
            ErroreDiProgrammazione("Nella classe specifica non è stato definito l'oggetto 'frm' che indica il form padre oppure si è verificato un errore durante la sua inizializzazione")
        End Try

        ' Indicazione all'utente che per ogni spool verrà inviata una mail


        If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMail Then
            ' A confirmation is asked only for server mail with one report per header, because
            ' one mail is sent per header.
            If controlloStampe.chkUnReportPerOgniTestata.Checked Then
                If MsgBox_Fatto.Question(controlloStampe.FdFormPadre, Shortcut.Traduci("Vuoi eseguire l'invio tramite server di una mail per ogni report elaborato?")) = DialogResult.No Then
                    Return False
                End If
            End If
        End If

        ' Creazione classe wait status
        wait = New UI.WaitStandaloneClass()
        ' The wait window is shown before the keys are read, so every early return must close
        ' it.
        wait.Show(controlloStampe.FdFormPadre, "", "", 600, False, False, False, False)

        ' Inizializzazione dati in funzione della eventuale grid
        ' di selezione per gestione interrogazioni multiple
        If Not InizializzaChiavi() Then
            wait.Close(True)
            Return False
        End If

        ' Converte gli apici semplici in apici doppi nelle chiavi
        If controlloStampe.FdElencoChiavi IsNot Nothing Then
            For i As Integer = 0 To controlloStampe.FdElencoChiavi.Length - 1
                ' The replacement is made in place on FdElencoChiavi. Keys that are not
                ' refilled before a second call to Esegui get their quotes doubled again ("''"
                ' becomes "''''").
                If controlloStampe.FdElencoChiavi(i).chiave1 IsNot Nothing Then controlloStampe.FdElencoChiavi(i).chiave1 = controlloStampe.FdElencoChiavi(i).chiave1.Replace("'", "''")
                If controlloStampe.FdElencoChiavi(i).chiave2 IsNot Nothing Then controlloStampe.FdElencoChiavi(i).chiave2 = controlloStampe.FdElencoChiavi(i).chiave2.Replace("'", "''")
                If controlloStampe.FdElencoChiavi(i).chiave3 IsNot Nothing Then controlloStampe.FdElencoChiavi(i).chiave3 = controlloStampe.FdElencoChiavi(i).chiave3.Replace("'", "''")
                If controlloStampe.FdElencoChiavi(i).chiave4 IsNot Nothing Then controlloStampe.FdElencoChiavi(i).chiave4 = controlloStampe.FdElencoChiavi(i).chiave4.Replace("'", "''")
                If controlloStampe.FdElencoChiavi(i).chiave5 IsNot Nothing Then controlloStampe.FdElencoChiavi(i).chiave5 = controlloStampe.FdElencoChiavi(i).chiave5.Replace("'", "''")
                If controlloStampe.FdElencoChiavi(i).chiave6 IsNot Nothing Then controlloStampe.FdElencoChiavi(i).chiave6 = controlloStampe.FdElencoChiavi(i).chiave6.Replace("'", "''")
            Next
        End If

        ' Chiamata alla funzione di inizializzazione degli oggetti
        ' di stampa utilizzati (report e dataset)
        Try
            ' The specific class must assign both FdReport and FdDataset; if either is left
            ' Nothing the run ends.
            controlloStampe.FdClasseSpecifica.InizializzaOggetti(controlloStampe.FdReport, controlloStampe.FdDataset)
            If controlloStampe.FdReport Is Nothing Then
                ErroreDiProgrammazione("Nella funzione 'InizializzaOggetti()' non è stato inizializzato il report")
                Return False
            End If
            If controlloStampe.FdDataset Is Nothing Then
                ErroreDiProgrammazione("Nella funzione 'InizializzaOggetti()' non è stato inizializzato il dataset")
                Return False
            End If
        Catch Err As Exception
            ' After this message execution continues with PreparaSelectSQL.
            ErroreDiProgrammazione("Si è verificato il seguente errore all'interno della funzione 'InizializzaOggetti':" & Shortcut.CrLfDoppio & _
                                   Err.Message)
        End Try

        ' FdElencoColonneChiavi viene riempito automaticamente tramite costruttore
        ' FdElencoChiavi andrà riempita manualmente, preferibilmente nella funzione 'Stampa()' 

        ' Chiamata della funzione che prepara la query select
        ' che si estende a tutte le interfacce
        Try
            controlloStampe.FdClasseSpecifica.PreparaSelectSQL()
        Catch Err As Exception
            ErroreDiProgrammazione("Si è verificato il seguente errore all'interno della funzione 'PreparaSelectSQL':" & Shortcut.CrLfDoppio & _
                                   Err.Message)
        End Try

        ' Chiamata della funzione che effettua le query al database
        Try
            ' Il valore iniziale deve essere zero: in questo modo, in caso di stampa con 
            ' indici è possibile chiedere all'utente SOLO UNA VOLTA il path di salvata 
            Dim i As Integer = 0

            If controlloStampe.chkUnReportPerOgniTestata.Checked = True Then


                ' Se richiesto il salvataggio su file di report, chiede all'utente 
                ' di scegliere un percorso dove salvare i report
                If controlloStampe.FdAzioneOutput = GestioneSpoolImmediato.AzioneImmediataEnum.SalvaSuFile AndAlso _
                   (controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile Or _
                    controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.EsportaDatiGrezzi) Then

                    ' The directory is asked once, before the loop, so all per-header files go
                    ' to the same folder. The wait window is closed first so it does not cover
                    ' the dialog.
                    wait.Close(True)

                    ' Richiede all'utente la directory di output


                    Dim directoryOutput As String = SuggerisciPathPerSalvaSuFile()

                    ' An empty path means the dialog was cancelled; the wait window is already
                    ' closed.
                    If directoryOutput = "" Then Return False
                    controlloStampe.FdSalvaSuFileDirectory = directoryOutput

                    ' Indica all'utente le operazioni che sta eseguendo
                    wait.Show(controlloStampe.FdFormPadre, "", "", 600, False, False, False, False)

                End If

                Dim spoolEseguito As Boolean = False

                ' The index i selects both the SELECT command and, in EseguiSpool, the
                ' matching file-name piece.
                For i = 0 To controlloStampe.FdComandiSelect.Length - 1

                    ' Both tables are emptied at every header, so each report holds only that
                    ' header's rows.
                    controlloStampe.FdDataset.Testata.Clear()
                    controlloStampe.FdDataset.Dettaglio.Clear()

                    Try
                        If controlloStampe.FdClasseSpecifica.FillDataset(i) = False Then
                            wait.Close(True)
                            Return False
                        End If

                    Catch Err As Exception
                        ErroreDiProgrammazione("Si è verificato il seguente errore all'interno della funzione 'FillDataset':" & Shortcut.CrLfDoppio & _
                                               Err.Message & Shortcut.CrLfDoppio & "(forse non è definito pubblico nella form)")
                    End Try

                    ' Esegue lo spool solo se il dataset non è vuoto
                    If controlloStampe.FdDataset.dettaglio.Rows.Count > 0 Then
                        ' Headers without detail rows are skipped silently. The flag records
                        ' whether at least one header produced output.
                        spoolEseguito = True

                        ' Perchè EseguiSpool() viene eseguito prima del controllo su terminaInvioMail??
                        If EseguireSpool AndAlso Not EseguiSpool(i, clearDatasetMailFax, wait) Then

                            ' By default a failed spool ends the whole run. Only for mail with
                            ' attachment, with headers still left, may the user choose to
                            ' continue with the next ones.
                            Dim terminaInvioMail As Boolean = True
                            If i < controlloStampe.FdComandiSelect.Length - 1 AndAlso _
                               controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMailAllegato Then
                                ' The wait window is closed so it does not cover the question,
                                ' then restored with its previous settings.
                                wait.Close(True)
                                If MsgBox_Fatto.Question(controlloStampe.FdFormPadre, Shortcut.Traduci("Vuoi terminare l'invio delle (eventuali) prossime mail relative ai dati selezionati in elenco?"), _
                                                      MsgBox_Fatto.QuestionBoxDefaultButton.No, False) = DialogResult.No Then
                                    terminaInvioMail = False
                                End If
                                wait.ShowWithPreviousSettings()
                            End If
                            If terminaInvioMail Then
                                ' No "end of operations" message is shown after an interrupted
                                ' run.
                                Me.controlloStampe.FdMessaggioFineOperazioni = False
                                Exit For
                            End If

                        End If
                    End If
                Next

                ' The "no details" message appears only if no header at all had detail rows,
                ' and never in silent mode.
                If Not spoolEseguito AndAlso Not silenzioso Then
                    wait.Close(True)
                    MsgBox_Fatto.Information(controlloStampe.FdFormPadre, Shortcut.Traduci(controlloStampe.FdMessaggioErrore_TestatePriveDiDettagli))
                End If
            Else


                controlloStampe.FdDataset.Testata.Clear()
                controlloStampe.FdDataset.Dettaglio.Clear()

                Try
                    ' In single-report mode only index 0 is passed to FillDataset.
                    If controlloStampe.FdClasseSpecifica.FillDataset(0) = False Then
                        wait.Close(True)
                        Return False
                    End If

                Catch Err As Exception
                    wait.Close(True)
                    ErroreDiProgrammazione("Si è verificato il seguente errore all'interno della funzione 'FillDataset':" & Shortcut.CrLfDoppio & _
                                           Err.Message & Shortcut.CrLfDoppio & "(forse non è definito pubblico nella form)")
                End Try

                ' Esegue lo spool solo se il dataset non è vuoto
                If EseguireSpool Then

                    If controlloStampe.FdDataset.dettaglio.Rows.Count > 0 Then
                        If Not EseguiSpool(0, clearDatasetMailFax, wait) Then
                            wait.Close(True)
                            Return False
                        End If
                    Else
                        If Not silenzioso Then
                            wait.Close(True)
                            MsgBox_Fatto.Information(controlloStampe.FdFormPadre, Shortcut.Traduci(controlloStampe.FdMessaggioErrore_TestatePriveDiDettagli))
                        End If
                        ' An empty dataset suppresses the final message even in silent mode.
                        Me.controlloStampe.FdMessaggioFineOperazioni = False
                    End If
                End If

            End If

        Catch Err As Exception
            wait.Close(True)
            MsgBox_Fatto.Warning(controlloStampe.FdFormPadre, Shortcut.Traduci("Si è verificato il seguente errore") + ":" & Shortcut.CrLfDoppio & Err.Message, False)
            Return False
        End Try

        wait.Close(True)
        If controlloStampe.FdMessaggioFineOperazioni Then MsgBox_Fatto.Information(controlloStampe.FdFormPadre, Shortcut.Traduci("Fine delle operazioni di stampa."))
        Return True

    End Function

    ' Esegue lo spool dei dati attualmente nel dataset. Se richiesto cancella il dataset Mail/Fax
    Private Function EseguiSpool(ByVal indice As Integer, clearDatasetMailFax As Boolean, wait As UI.WaitStandaloneClass) As Boolean

        ' This local variable hides the field with the same name; the field is read through
        ' Me.nomeStampante. An empty field means the printer comes from the graphical control.
        Dim nomeStampante As String
        Dim finestra As Form

        ' The mail/fax interface dataset is emptied before every spool, so in per-header mode
        ' it never carries data from the previous header.
        If clearDatasetMailFax Then dstInterfacciaMailFax.Clear()

        ' Riempie la parte comune delle chiavi con zeri in tutto il dataset
        UtilityModule.CommonColumnsFillWithZero(controlloStampe.FdDataset)

        ' Indica in che modo è stata scelta la stampante (così da condividere
        ' il codice tra tutti e tre i sistemi operativi)
        If Me.nomeStampante = "" Then
            ' Selezione da controllo grafico
            nomeStampante = controlloStampe.cntSpoolPrintControl.FdPrinterName
        Else
            ' Impostazione programmatica (obbligatoria in Windows98)
            nomeStampante = Me.nomeStampante
        End If

        Select Case controlloStampe.FdAzioneOutput

            Case GestioneSpoolImmediato.AzioneImmediataEnum.Stampa

                ' Stampa automatica
                Return GestioneSpoolImmediato.ImmediataStampa( _
                                                    controlloStampe.FdReport, _
                                                    nomeStampante, _
                                                    controlloStampe.FdDataset, _
                                                    PaperOrientation.DefaultPaperOrientation, _
                                                    controlloStampe.cntSpoolPrintControl.FdCopies, 0, 999999, wait)

            Case GestioneSpoolImmediato.AzioneImmediataEnum.Visualizza

                ' Visualizzazione su finestra (questa volta verifica che la visualizzazione sia 
                ' andata a buon fine, e nel caso di interruzione pone 'EseguiSpool = False' )

                ' Finestra padre
                If controlloStampe.FdFormPadrePerVisualizzatore Is Nothing Then
                    finestra = controlloStampe.FdFormPadre
                Else
                    finestra = controlloStampe.FdFormPadrePerVisualizzatore
                End If

                ' The viewer returns False when the user interrupts it. The flag is
                ' overwritten at every header, so FdVisualizzazioneInterrotta reflects only
                ' the last preview.
                _visualizzazioneInterrotta = Not GestioneSpoolImmediato.ImmediataVisualizza(controlloStampe.FdReport, _
                                                                                            nomeStampante, controlloStampe.FdDataset, False, _
                                                                                            Not controlloStampe.chkUnReportPerOgniTestata.Checked, True, _
                                                                                            _visualizzatoreInterrompiButtonText, finestra, wait)

                ' False stops the per-header loop in Esegui: terminaInvioMail stays True here
                ' because the type is not InvioMailAllegato.
                Return Not _visualizzazioneInterrotta

            Case GestioneSpoolImmediato.AzioneImmediataEnum.SalvaSuFile

                ' Salvataggio su file

                ' Compone il nome del file
                Dim nomeFile As String = ""

                ' In single-report mode nomeFile stays empty, and the configured
                ' FdSalvaSuFileNomeFile or FdInvioMailNomeFile is used instead.
                If controlloStampe.chkUnReportPerOgniTestata.Checked Then

                    ' Questa parte si verifica solo se è abilitato l'uso dei nomi file
                    ' provenienti dalla testata

                    ' Controlla che, in caso sia abilitato l'uso dei pezzi di Nome, uno di essi
                    ' o il prefisso sia INIZIALIZZATO, 
                    If controlloStampe.txtPrefisso.Text = "" AndAlso controlloStampe.FdPezzoDiNomeSelect.Length = 0 Then
                        ' With both empty every header would get the same file name ".pdf".
                        ' For example, prefix "Fatt_" and piece "0012" give "Fatt_0012.pdf".
                        MsgBox_Fatto.Warning(controlloStampe.FdFormPadre, Shortcut.Traduci("Errore di programmazione") & ":" & Shortcut.CrLfDoppio & _
                                             Shortcut.Traduci("Non è ammissibile che la variabile 'prefisso' e il vettore 'FdPezzoDiNomeSelect'") & " " & _
                                             Shortcut.Traduci("siano contemporaneamente vuoti poichè da essi hanno origine i nomi di file che verranno creati"), False)
                        Return False
                    End If

                    nomeFile = controlloStampe.txtPrefisso.Text

                    ' Verifica che l'indice non ecceda quello del vettore 'FdPezzoDiNomeSelect'
                    If controlloStampe.FdPezzoDiNomeSelect.Length > indice Then
                        nomeFile = nomeFile & controlloStampe.FdPezzoDiNomeSelect(indice)
                    Else
                        ' Headers past the end of FdPezzoDiNomeSelect get their number (from 1)
                        ' after the prefix, so each keeps its own file.
                        nomeFile = nomeFile & (indice + 1).ToString()
                    End If
                End If

                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile Then
                    If Not controlloStampe.chkUnReportPerOgniTestata.Checked Then
                        Return GestioneSpoolImmediato.ImmediataSalvaSuFile(
                                   controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante,
                                   controlloStampe.FdDataset, clearDatasetMailFax, controlloStampe.FdSalvaSuFileDirectory,
                                   controlloStampe.FdSalvaSuFileNomeFile, controlloStampe.FdSalvaSuFileRichiestaDialog, wait, False)
                    Else
                        ' In per-header mode the dialog is always off because the directory
                        ' was already chosen in Esegui. The extension is fixed to .pdf.
                        Return GestioneSpoolImmediato.ImmediataSalvaSuFile(
                                   controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset,
                                   clearDatasetMailFax, controlloStampe.FdSalvaSuFileDirectory, nomeFile & ".pdf", False, wait, False)
                    End If

                End If

                ' Salvataggio su file tramite invio MAIL
                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMailAllegato Then
                    If Not controlloStampe.chkUnReportPerOgniTestata.Checked Then
                        Return GestioneSpoolImmediato.ImmediataInvioMailAllegato(
                                   controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset, _
                                   controlloStampe.FdInvioMailDestinatario, controlloStampe.FdInvioMailDirectory, _
                                   controlloStampe.FdInvioMailNomeFile, controlloStampe.FdInvioMailRichiestaDialog, _
                                   controlloStampe.FdInvioMailOggetto, controlloStampe.FdinvioMailTesto, controlloStampe.FdInvioMailCancellaFileDopoInvio, _
                                   controlloStampe.FdInvioMailCC, controlloStampe.FdInvioMailBCC, controlloStampe.FdInvioMailDatabaseCommercePerSoggetti, wait)
                    Else
                        Return GestioneSpoolImmediato.ImmediataInvioMailAllegato(
                                  controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset, _
                                  controlloStampe.FdInvioMailDestinatario, controlloStampe.FdInvioMailDirectory, _
                                  nomeFile & ".pdf", controlloStampe.FdInvioMailRichiestaDialog, _
                                  controlloStampe.FdInvioMailOggetto, controlloStampe.FdinvioMailTesto, controlloStampe.FdInvioMailCancellaFileDopoInvio, _
                                  controlloStampe.FdInvioMailCC, controlloStampe.FdInvioMailBCC, controlloStampe.FdInvioMailDatabaseCommercePerSoggetti, wait)
                    End If

                End If

                ' Salvataggio su file tramite invio su SHAREPOINT
                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint Then
                    ' SharePoint and fax ignore the per-header file name.
                    Return GestioneSpoolImmediato.ImmediataSharePoint(controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset, "", "", wait)
                End If

                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.EsportaDatiGrezzi Then

                    If Not controlloStampe.chkUnReportPerOgniTestata.Checked Then

                        Return GestioneSpoolImmediato.ImmediataEsportaDatiGrezzi(
                                   controlloStampe.FdDataset, controlloStampe.FdSalvaSuFileDirectory,
                                   controlloStampe.FdSalvaSuFileNomeFile, controlloStampe.FdSalvaSuFileRichiestaDialog, wait)
                    Else

                        ' Raw-data export in per-header mode always uses the .xls extension.
                        Return GestioneSpoolImmediato.ImmediataEsportaDatiGrezzi(
                                   controlloStampe.FdDataset, controlloStampe.FdSalvaSuFileDirectory,
                                   nomeFile & ".xls", False, wait)
                    End If

                End If

                ' Salvataggio su file tramite invio su FAX
                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioFax Then
                    Return GestioneSpoolImmediato.ImmediataInvioFax(controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset, "", "", True, wait)
                End If


                ' Salvataggio su file tramite invio su MAIL    
                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMail Then

                    If Not controlloStampe.chkUnReportPerOgniTestata.Checked Then
                        Return GestioneSpoolImmediato.ImmediataInvioMail(controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset, _
                                       controlloStampe.FdInvioMailDestinatario, controlloStampe.FdInvioMailDirectory, _
                                       controlloStampe.FdInvioMailNomeFile, controlloStampe.FdInvioMailRichiestaDialog, _
                                       controlloStampe.FdInvioMailOggetto, controlloStampe.FdinvioMailTesto, controlloStampe.FdInvioMailCancellaFileDopoInvio, _
                                       controlloStampe.FdInvioMailCC, controlloStampe.FdInvioMailBCC, controlloStampe.FdInvioMailDatabaseCommercePerSoggetti, _
                                       controlloStampe.FdInvioMailSpoolServerSpoolNome,
                                       controlloStampe.FdInvioMailSpoolSimpleMode,
                                       controlloStampe.FdInvioMailSpoolInvioInDifferitaVisible,
                                       controlloStampe.FdInvioMailSpoolImpostazioniEnabled,
                                       controlloStampe.FdInvioMailSpoolSelezionaServerEnabled,
                                       controlloStampe.FdInvioMailSpoolCancellaFilePreesistentiConStessoNome,
                                       controlloStampe.FdInvioMailSpoolVisualizzaMessaggioInvio, wait)
                    Else
                        Return GestioneSpoolImmediato.ImmediataInvioMail(controlloStampe.FdFormPadre, controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset, _
                                       controlloStampe.FdInvioMailDestinatario, controlloStampe.FdInvioMailDirectory, _
                                       nomeFile & ".pdf", controlloStampe.FdInvioMailRichiestaDialog, _
                                       controlloStampe.FdInvioMailOggetto, controlloStampe.FdinvioMailTesto, controlloStampe.FdInvioMailCancellaFileDopoInvio, _
                                       controlloStampe.FdInvioMailCC, controlloStampe.FdInvioMailBCC, controlloStampe.FdInvioMailDatabaseCommercePerSoggetti, _
                                       controlloStampe.FdInvioMailSpoolServerSpoolNome,
                                       controlloStampe.FdInvioMailSpoolSimpleMode,
                                       controlloStampe.FdInvioMailSpoolInvioInDifferitaVisible,
                                       controlloStampe.FdInvioMailSpoolImpostazioniEnabled,
                                       controlloStampe.FdInvioMailSpoolSelezionaServerEnabled,
                                       controlloStampe.FdInvioMailSpoolCancellaFilePreesistentiConStessoNome,
                                       controlloStampe.FdInvioMailSpoolVisualizzaMessaggioInvio, wait)
                    End If

                End If

                ' Stampa in differita: left to the program (see ImmediataStampaInDifferita).
                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.StampaDifferita Then
                    Return GestioneSpoolImmediato.ImmediataStampaInDifferita(controlloStampe.FdReport, nomeStampante, controlloStampe.FdDataset)
                End If

                ' Salvataggio su file tramite 'FdPersonalizzato'
                If controlloStampe.FdTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Personalizzato Then
                    ' The custom type produces nothing here and counts as success.
                    Return True
                End If

                ' After this message the Select ends and the function returns True.
                MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Non è stata impostata la proprietà 'FdTipoSalvaSuFile'"), True)

        End Select
        Return True
    End Function

    ' Richiede all'utente l'eventuale path per salvare
    ' uno o più file 
    Private Function SuggerisciPathPerSalvaSuFile() As String


        If controlloStampe.FdSalvaSuFileRichiestaDialog Then

            ' Richiede all'utente il path di salvataggio, ponendo un path default se precedentemente
            ' non è stato scelto dall'utente
            Dim path As String
            ' "C:\" is proposed only when no directory has been set yet.
            If controlloStampe.FdSalvaSuFileDirectory = "" Then
                path = "C:\"
            Else
                path = controlloStampe.FdSalvaSuFileDirectory
            End If
            Return GestioneSpoolImmediato.DirectoryDiOutputRichiedi(controlloStampe.FdFormPadre, path)

        Else

            ' Utilizza il path definito a monte dall'utente nella proprieta 'FdSalvaSuFileDirectory'
            If Not System.IO.Directory.Exists(controlloStampe.FdSalvaSuFileDirectory) Then
                ' The message does not stop the run: the path is still returned, and Esegui
                ' rejects only an empty string.
                MsgBox_Fatto.Error(controlloStampe.FdFormPadre, Shortcut.Traduci("Errore di programmazione") & ":" & Shortcut.CrLfDoppio & _
                                   Shortcut.Traduci("Poichè il valore di FdRichiediSempreDirectoryOutput è 'False' è necessario inizializzare la proprietà FdDirectoryOutput con un path valido"), True)
            End If
            Return controlloStampe.FdSalvaSuFileDirectory

        End If
    End Function

    ' Inizializza elenco chiavi da select della grid o direttamente
    ' dal controllo della classe specifica
    Private Function InizializzaChiavi() As Boolean

        ' Qui cerca di capire se la visualizzazione viene fatta da testata singola o
        ' da selezione multipla da FdSearchControl
        If controlloStampe.FdSearchControl IsNot Nothing Then

            ' Riempie il controllo con le chiavi della testata con le chiavi attualmente
            ' selezionate dall'utente nella grid
            If controlloStampe.FdSearchControl.FdSelectedRowsCount > 0 Then
                ' Nella classe specifica deve essere proprieta privata di
                ' tipo Collections.BindingList(Of TestataVendite)
                Try
                    controlloStampe.FdClasseSpecifica.RiempiArrayChiavi()
                    Return True

                Catch Err As Exception
                    ' After the message the function reaches its end without a Return, so it
                    ' yields False and Esegui stops.
                    ErroreDiProgrammazione("La classe specifica manca della funzione 'RiempiArrayChiavi'")

                End Try
            Else
                ' Nessun dettaglio selezionato dall'utente
                MsgBox_Fatto.Information(controlloStampe.FdFormPadre, Shortcut.Traduci(controlloStampe.FdMessaggioErrore_NessunDettaglioSelezionato))
                ' No row selected in the grid means there is nothing to print.
                Return False
            End If

        Else
            ' Alternativa all'uso di 'CntSearchRigheControl', in cui si riempie manualmente
            ' l'elenco delle chiavi
            If controlloStampe.FdElencoChiavi Is Nothing Then
                ' A missing array and an empty array are reported separately; either one stops
                ' Esegui.
                MsgBox_Fatto.Stop(controlloStampe.FdFormPadre, Shortcut.Traduci("La funzione di stampa non è impostata correttamente") & ":" & Shortcut.CrLf & _
                                  Shortcut.Traduci("E' necessario impostare un riferimento ad un FdSearchControl oppure riempire il vettore delle chiavi"), True)
                Return False
            ElseIf controlloStampe.FdElencoChiavi.Length = 0 Then
                MsgBox_Fatto.Stop(controlloStampe.FdFormPadre, Shortcut.Traduci("La funzione di stampa non è impostata correttamente") & ":" & Shortcut.CrLf & _
                                  Shortcut.Traduci("Il vettore delle chiavi di testata è vuoto."), True)
                Return False
            Else
                Return True
            End If

        End If

    End Function

    ' Interpreta l'eventuale carattere separatore delle chiavi
    Public Sub CreaStringaSeparatrice()

        ' Vettore di stringhe separatrici
        Dim carattereSeparatore As String = "£ ã $ % & ^ ? * § ° ç"
        ' The list holds eleven candidate characters, so the loops below try 11 × 11 = 121
        ' separators: every single character first, then every doubled one, up to eleven
        ' repeats. The first one that fits wins.
        Dim separatori As String() = carattereSeparatore.Split(New Char() {" "c})

        ' Numero di iterazioni da eseguire. Inizialmente si verifica con un solo separatore. Se non si trova 
        ' nessun separatore si aumenta il separatore inziale fino ad avere una stringa completamente fuori standard
        For numeroSeparatori As Integer = 0 To 10

            ' Crea un separatore grande tanti numeroSeparatori aumentato di un'unità
            ' e lo confronta con gli elementi del separatore
            For i As Integer = 0 To separatori.Length - 1

                Dim separatore As String = ""

                For j As Integer = 0 To numeroSeparatori
                    separatore = separatore & separatori(i)
                Next

                ' Per ogni nuovo separatore passa in rassegna tutto l'elenco
                ' delle chiavi vedendo se il separatore selezionato è adatto, nel senso
                ' che non esiste nessuna chiave di testata che lo possiede, poichè altrimenti
                ' risulterebbero alterati gli esiti dellla costruzione delle chiavi.
                Dim separatoreCorrettoPerTesta As Boolean = True

                For Each Chiave As StampeParametrizzateTestataDettaglioControl.ChiaviSQL In controlloStampe.FdElencoChiavi
                    If CercaSeparatoreNellaChiave(Chiave.chiave1, separatori(i), separatore) OrElse _
                    CercaSeparatoreNellaChiave(Chiave.chiave2, separatori(i), separatore) OrElse _
                    CercaSeparatoreNellaChiave(Chiave.chiave3, separatori(i), separatore) OrElse _
                    CercaSeparatoreNellaChiave(Chiave.chiave4, separatori(i), separatore) OrElse _
                    CercaSeparatoreNellaChiave(Chiave.chiave5, separatori(i), separatore) OrElse _
                    CercaSeparatoreNellaChiave(Chiave.chiave6, separatori(i), separatore) Then
                        separatoreCorrettoPerTesta = False
                        Exit For
                    End If
                Next

                If separatoreCorrettoPerTesta Then
                    ' The separator is stored in the control for building the keys. If no
                    ' candidate fits, the property keeps its previous value.
                    controlloStampe.FdSeparatoreStringa = separatore
                    Exit Sub
                End If

            Next
        Next

        MsgBox_Fatto.Error(controlloStampe.FdFormPadre, Shortcut.Traduci("Non è stato trovato nessun carattere per la separazione delle chiavi") & Shortcut.CrLfDoppio & _
                           Shortcut.Traduci("Avvertire l'amministatore di sistema"), True)

    End Sub

    ' Ricerca nella chiave un separatore dato
    Private Function CercaSeparatoreNellaChiave(ByVal chiave As String, ByVal separatoreSingolo As String, ByVal separatoreMultiplo As String) As Boolean
        ' Null keys never conflict with a separator.
        If chiave Is Nothing Then Return False
        ' A key is rejected if it contains the whole separator, or if it starts or ends with a
        ' single character of it. For example, with "££" the key "a£b" is accepted, but "a£"
        ' is rejected: joined to "b" it would give "a££££b", where the split point is
        ' ambiguous.
        If chiave.IndexOf(separatoreMultiplo) > -1 OrElse _
           chiave.StartsWith(separatoreSingolo) OrElse _
           chiave.EndsWith(separatoreSingolo) Then
            Return True
        End If
        Return False
    End Function

    ' Preleva il file indicato e lo trasforma in
    ' bitmap direttamente utilizzabile dalla proprieta
    ' 'dataobject.BitmapImage'
    Public Function ImpostazioneLogo(ByVal file As String) As Byte()
        Try
            Dim oMs As New System.IO.MemoryStream
            ' A missing file or any error while reading or converting the image returns
            ' Nothing instead of throwing.
            If Not System.IO.File.Exists(file) Then Return Nothing

            Using oLogo As Drawing.Image = Image.FromFile(file)
                oLogo.Save(oMs, Imaging.ImageFormat.Bmp)
            End Using
            Return oMs.ToArray
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ' Imposta data e ora della stampa, se presenti
    ' utilizzando il controllo apposito della stampa stessa.
    ' Questo controllo è UTILE PER LE INTERFACCE PIU' VECCHIE
    ' (IN CUI NON POSSIEDONO UN VERO CONTROLLO DI STAMPA)
    Public Function ImpostazioneDataOra() As String
        ' Returns an empty string when neither date nor time is set. The date line ends with
        ' CrLf; the time line has no trailing break.
        ImpostazioneDataOra = ""
        If controlloStampe.cntSpoolDataOraControl.FdIsDateSet Then
            ImpostazioneDataOra = "Data di stampa: " & controlloStampe.cntSpoolDataOraControl.FdGetDate.ToString("dd-MM-yyyy") & Shortcut.CrLf
        End If
        If controlloStampe.cntSpoolDataOraControl.FdIsTimeSet Then
            ' The time uses the 24-hour format, the date uses hyphens.
            ImpostazioneDataOra = ImpostazioneDataOra & "Ora di stampa: " & controlloStampe.cntSpoolDataOraControl.FdGetTime.ToString("HH:mm")
        End If
    End Function

    ' Trasforma la testata in una stringa leggibile 
    ' contentente i valori delle chiavi principali
    Private Function TestataInStringa(ByVal indice As Integer) As String

        Dim ChiaveInStringa As String = ""

        ' Only the first row of FdElencoColonneChiavi provides the column names. A key without
        ' a column name yields " = value". For example, column "Numero" with key "12" gives
        ' "Numero = 12" followed by CrLf.
        If controlloStampe.FdElencoColonneChiavi(0).nomeColonna1 <> "" AndAlso _
           controlloStampe.FdElencoChiavi(indice).chiave1 <> "" Then
            ChiaveInStringa += controlloStampe.FdElencoColonneChiavi(0).nomeColonna1
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave1 & Shortcut.CrLf
        ElseIf controlloStampe.FdElencoChiavi(indice).chiave1 <> "" Then
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave1 & Shortcut.CrLf
        End If

        If controlloStampe.FdElencoColonneChiavi(0).nomeColonna2 <> "" AndAlso _
           controlloStampe.FdElencoChiavi(indice).chiave2 <> "" Then
            ChiaveInStringa += controlloStampe.FdElencoColonneChiavi(0).nomeColonna2
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave2 & Shortcut.CrLf
        ElseIf controlloStampe.FdElencoChiavi(indice).chiave2 <> "" Then
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave2 & Shortcut.CrLf
        End If

        If controlloStampe.FdElencoColonneChiavi(0).nomeColonna3 <> "" AndAlso _
           controlloStampe.FdElencoChiavi(indice).chiave3 <> "" Then
            ChiaveInStringa += controlloStampe.FdElencoColonneChiavi(0).nomeColonna3
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave3 & Shortcut.CrLf
        ElseIf controlloStampe.FdElencoChiavi(indice).chiave3 <> "" Then
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave3 & Shortcut.CrLf
        End If

        If controlloStampe.FdElencoColonneChiavi(0).nomeColonna4 <> "" AndAlso _
           controlloStampe.FdElencoChiavi(indice).chiave4 <> "" Then
            ChiaveInStringa += controlloStampe.FdElencoColonneChiavi(0).nomeColonna4
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave4 & Shortcut.CrLf
        ElseIf controlloStampe.FdElencoChiavi(indice).chiave4 <> "" Then
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave4 & Shortcut.CrLf
        End If

        If controlloStampe.FdElencoColonneChiavi(0).nomeColonna5 <> "" AndAlso _
            controlloStampe.FdElencoChiavi(indice).chiave5 <> "" Then
            ChiaveInStringa += controlloStampe.FdElencoColonneChiavi(0).nomeColonna5
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave5 & Shortcut.CrLf
        ElseIf controlloStampe.FdElencoChiavi(indice).chiave5 <> "" Then
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave5 & Shortcut.CrLf
        End If

        If controlloStampe.FdElencoColonneChiavi(0).nomeColonna6 <> "" AndAlso _
           controlloStampe.FdElencoChiavi(indice).chiave6 <> "" Then
            ChiaveInStringa += controlloStampe.FdElencoColonneChiavi(0).nomeColonna6
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave6 & Shortcut.CrLf
        ElseIf controlloStampe.FdElencoChiavi(indice).chiave6 <> "" Then
            ChiaveInStringa += " = " & controlloStampe.FdElencoChiavi(indice).chiave6 & Shortcut.CrLf
        End If

        Return ChiaveInStringa

    End Function

    ''' <summary>
    ''' Only shows a Stop message; it neither throws nor returns for the caller. Code after
    ''' every call keeps running.
    ''' </summary>
    Private Sub ErroreDiProgrammazione(ByVal msg As String)
        MsgBox_Fatto.Stop(controlloStampe.FdFormPadre, msg, Shortcut.Traduci("Errore di programmazione"), True)
    End Sub

    ' (verificato anche che assengazione per riferimento non funziona, ovvero che le modifiche
    ' su 'controlloStampe' non vengano recepite dall'oggetto testo all'esterno della classe)
    Public Sub AssegnazionePerEvitareStrictOffSulControllo(ByRef classeSpec As Object, ByVal oggetto As StampeParametrizzateTestataDettaglioControl)

        Try
            ' Late-bound assignment: the member ControlloStampe is resolved by name at run
            ' time, and its absence raises the exception caught below.
            classeSpec.ControlloStampe = oggetto
        Catch err As Exception
            ErroreDiProgrammazione("La classe specifica manca dell'oggetto 'ControlloStampe'")
        End Try

    End Sub

    ' Lanciata la prima volta per verificare che la
    ' classe specifica (e la form padre) abbia tutti 
    ' i metodi necessari all'esecuzione della stampa
    Public Sub ControlliPreliminariClasseSpecifica(ByRef classeSpec As Object)

        Dim tipo As Type = classeSpec.GetType
        ' GetMethods returns only public methods, so a required method declared Private or
        ' Friend fails this check.
        Dim metodi As System.Reflection.MethodInfo() = tipo.GetMethods()

        ' Each missing method is reported separately; the check does not stop at the first
        ' one.
        ControllaEsistenzaMetodo("RiempiArrayChiavi", metodi, tipo.FullName)
        ControllaEsistenzaMetodo("InizializzaOggetti", metodi, tipo.FullName)
        ControllaEsistenzaMetodo("PreparaSelectSQL", metodi, tipo.FullName)
        ControllaEsistenzaMetodo("FillDataset", metodi, tipo.FullName)

    End Sub

    ' Cerca in elencoMetodi se esiste il metodo elencato, altrimenti segnala un errore di programmazione
    Private Sub ControllaEsistenzaMetodo(metodo As String, elencoMetodi As System.Reflection.MethodInfo(), nomeClasse As String)

        For i As Integer = 0 To elencoMetodi.Length - 1
            ' Only the name is compared, ignoring case. Parameter lists and overloads are not
            ' checked.
            If elencoMetodi(i).Name.ToUpper = metodo.ToUpper Then Exit Sub
        Next

        ErroreDiProgrammazione("Nella classe specifica" & Shortcut.TraApici(nomeClasse) & "non è stata definita la funzione" & Shortcut.TraApici(metodo))

    End Sub

End Class
