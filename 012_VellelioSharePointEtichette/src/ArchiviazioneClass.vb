' Archives documents such as invoices, program-generated files and attachments, either into
' SharePoint document libraries or into folders on disk, and records each archived file in the
' SharePointEtichette table of a system database. The overloads of
' ArchiviaSuSharepointDocumentoGenerico form a chain. The invoice wrappers flatten a structure
' into a string field array, the tick overload rebuilds that array from a stored record, and the
' last overload checks the file, prepares the SharePoint services, fills the name and path fields
' and uploads. AllegaDocumento, CancellaFile, CancellaFilePadreFittizioDaDb and
' ModificaDescrizione load the records for one series and number through
' GetSharepointEtichetteFilter, act on SharePoint or on disk, and then write the table. All
' database access goes through the shared _dbSystem, so InizializzaDatabaseSystem has to run first
' in every entry point.
Imports SelveLia.DB
Imports System.IO
Imports Vellelio.DataComponent
Imports Vellelio.MailFax.SharepointWebServiceClass
Imports Vellelio.Spool
Imports Vellelio.UI
Imports System.Windows.Forms

''' <summary>
''' Every member is Shared, so the only state the calls share is the database handle below.
''' </summary>
Public Class ArchiviazioneClass

    ''' <summary>
    ''' Stays Nothing until InizializzaDatabaseSystem gets a non-empty connection string. After that
    ''' the same object is reused by every later call, even one that passes a different connection
    ''' string. An empty connection string sets it back to Nothing.
    ''' </summary>
    Private Shared _dbSystem As AdDBSelveLia

    ''' <summary>
    ''' Turns the invoice structure into the positional field array and uses the enum name
    ''' FattureAcquisto as the table key. The next overload then takes the folder from index 5 of
    ''' that array.
    ''' </summary>
    Public Shared Function ArchiviaSuSharepointFatturaAcquisto(ByVal systemConnectionString As String, ByVal strutturaCampi As StruttureClass.FattureStruttura, ByVal pathOriginalFile As String, ByVal deleteOriginalFile As Boolean, ByVal addFileNameToNomeFileSuSharepoint As Boolean, ByVal silentMode As Boolean, ByRef message As String, ByVal oldParentNomeFileSuSharePointToDelete As String) As Boolean
        Dim vettoreCampi() As String = StruttureClass.FattureStrutturaInVettore(strutturaCampi)
        Return ArchiviaSuSharepointDocumentoGenerico(systemConnectionString, StruttureClass.DocumentoStrutturaEnum.FattureAcquisto.ToString, vettoreCampi, pathOriginalFile, deleteOriginalFile, addFileNameToNomeFileSuSharepoint, silentMode, message, oldParentNomeFileSuSharePointToDelete)
    End Function

    ''' <summary>
    ''' Same path as the purchase invoice wrapper, except that the table key is the enum name
    ''' FattureVendita.
    ''' </summary>
    Public Shared Function ArchiviaSuSharepointFatturaVendita(ByVal systemConnectionString As String, ByVal strutturaCampi As StruttureClass.FattureStruttura, ByVal pathOriginalFile As String, ByVal deleteOriginalFile As Boolean, ByVal addFileNameToNomeFileSuSharepoint As Boolean, ByVal silentMode As Boolean, ByRef message As String, ByVal oldParentNomeFileSuSharePointToDelete As String) As Boolean
        Dim vettoreCampi() As String = StruttureClass.FattureStrutturaInVettore(strutturaCampi)
        Return ArchiviaSuSharepointDocumentoGenerico(systemConnectionString, StruttureClass.DocumentoStrutturaEnum.FattureVendita.ToString, vettoreCampi, pathOriginalFile, deleteOriginalFile, addFileNameToNomeFileSuSharepoint, silentMode, message, oldParentNomeFileSuSharePointToDelete)
    End Function

    'Archivia su Sharepoint:
    '- un documento generico che può essere un file elettronico generato da un programma (per esempio report di riconciliazione)
    '- il file di origine di un'etichetta cartacea.
    Public Shared Function ArchiviaSuSharepointDocumentoGenerico(ByVal dbSystemConnectionString As String, ByVal tabella As String, ByVal vettoreCampi() As String, ByVal pathOriginalFile As String, ByVal deleteOriginalFile As Boolean, ByVal addFileNameToNomeFileSuSharepoint As Boolean, ByVal silentMode As Boolean, ByRef message As String, ByVal oldParentNomeFileSuSharePointToDelete As String) As Boolean
        ' The execution environment is read from the current user's configuration, so a document
        ' archived here is keyed to the environment the program is running in.
        Dim ambienteDiEsecuzione As String = Vellelio.Configuration.Env.User.CurrentExecutionEnvironment.Name
        Dim cartella As String
        ' Index 5 of the field array holds the library folder. Elsewhere in the class, index 0 is
        ' the local path, 1 the file name on SharePoint, 2 the parent's name, 3 the series, 4 the
        ' number and 9 the description.
        Cartella = vettoreCampi(5)
        Return ArchiviaSuSharepointDocumentoGenerico(dbSystemConnectionString, ambienteDiEsecuzione, tabella, cartella, vettoreCampi, pathOriginalFile, deleteOriginalFile, addFileNameToNomeFileSuSharepoint, silentMode, message, oldParentNomeFileSuSharePointToDelete)
    End Function

    ''' <summary>
    ''' Packs environment, table and folder into the key structure that selects the SharePoint
    ''' connection settings in the spool configuration.
    ''' </summary>
    Public Shared Function ArchiviaSuSharepointDocumentoGenerico(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal tabella As String, ByVal cartella As String, ByVal vettoreCampi() As String, ByVal pathOriginalFile As String, ByVal deleteOriginalFile As Boolean, ByVal addFileNameToNomeFileSuSharepoint As Boolean, ByVal silentMode As Boolean, ByRef message As String, ByVal oldParentNomeFileSuSharePointToDelete As String) As Boolean
        Dim SpoolSharepointKeys As SpoolSharepointKeysStructure
        SpoolSharepointKeys.AmbienteDiEsecuzione = ambienteDiEsecuzione
        SpoolSharepointKeys.Tabella = tabella
        SpoolSharepointKeys.Cartella = cartella
        Return ArchiviaSuSharepointDocumentoGenerico(dbSystemConnectionString, SpoolSharepointKeys, vettoreCampi, pathOriginalFile, deleteOriginalFile, addFileNameToNomeFileSuSharepoint, silentMode, message, oldParentNomeFileSuSharePointToDelete)
    End Function

    'Archivia su Sharepoint:
    '- un documento generico che può essere un file elettronico generato da un programma (per esempio report di riconciliazione)
    '- il file di origine di un'etichetta cartacea.
    Public Shared Function ArchiviaSuSharepointDocumentoGenerico(ByVal dbSystemConnectionString As String, ByVal tick As Decimal _
                                                                 , ByVal pathOriginalFile As String, ByVal deleteOriginalFile As Boolean _
                                                                 , ByVal addFileNameToNomeFileSuSharepoint As Boolean, ByVal updateStringaParametriOnDB As Boolean _
                                                                 , ByVal silentMode As Boolean, ByRef message As String _
                                                                 , ByVal oldParentNomeFileSuSharePointToDelete As String) As Boolean
        ' Re-archives a document already registered in SharePointEtichette, looking it up by tick.
        ' The environment, table and folder come from the stored record rather than from the
        ' current environment. The field array is decoded from the record's Parametri. Arrays are
        ' reference types, so the path and name fields that the final overload writes into
        ' vettoreCampi can then be saved back when updateStringaParametriOnDB is True.
        Dim ambienteDiEsecuzione, cartella, tabella As String
        Dim vettoreCampi() As String
        ' With wait left as Nothing, InizializzaDatabaseSystem has no dialog to close if the
        ' connection string is empty.
        Dim wait As WaitStandaloneClass = Nothing

        If Not InizializzaDatabaseSystem(dbSystemConnectionString, silentMode, wait, message) Then
            Return False
        End If

        ' Read positions SharePointEtichette.Row on the matching record, and that Row is what the
        ' following lines read.
        If _dbSystem.SharePointEtichette.Read(tick) Then
            ' Only the two invoice table names have a decoder in
            ' FdGetStringaParametriDecodificata. A record of any other table falls to the warning
            ' below and returns False.
            If _dbSystem.SharePointEtichette.Row.Tabella = StruttureClass.DocumentoStrutturaEnum.FattureAcquisto.ToString _
            Or _dbSystem.SharePointEtichette.Row.Tabella = StruttureClass.DocumentoStrutturaEnum.FattureVendita.ToString Then
                ambienteDiEsecuzione = _dbSystem.SharePointEtichette.Row.AmbienteDiEsecuzione
                tabella = _dbSystem.SharePointEtichette.Row.Tabella
                cartella = _dbSystem.SharePointEtichette.Row.Cartella
                vettoreCampi = EtichettaClass.FdGetStringaParametriDecodificata(_dbSystem.SharePointEtichette.Row.Parametri)
                ' The upload must succeed before the database is touched. If it fails, the stored
                ' parameters stay as they were.
                If ArchiviaSuSharepointDocumentoGenerico(dbSystemConnectionString, ambienteDiEsecuzione, tabella, cartella, vettoreCampi, pathOriginalFile, deleteOriginalFile, addFileNameToNomeFileSuSharepoint, silentMode, message, oldParentNomeFileSuSharePointToDelete) Then
                    If updateStringaParametriOnDB Then
                        ' Looks up the record again by tick and overwrites Parametri with the
                        ' array as the upload left it, including the freshly set path and
                        ' SharePoint name.
                        If Not UpdateStringaParametriOnDatabase(vettoreCampi, tick, silentMode, message) Then
                            Return False
                        End If
                    End If
                    Return True
                Else
                    Return False
                End If
            Else
                message = "La funzione di decodifica per la struttura" & TraApici(_dbSystem.SharePointEtichette.Row.Tabella, "'", "'", True) & "non è ancora stata implementata"
                If Not silentMode Then
                    MsgBox.Warning(Nothing, message, False)
                End If
                Return False
            End If
        Else
            message = "Nell'archivio 'SharePointEtichette' non c'è nessun record con tick =" & TraApici(tick.ToString, "'", "'", True)
            If Not silentMode Then
                MsgBox.Warning(Nothing, message, False)
            End If
            Return False
        End If
    End Function

    'Archivia su Sharepoint:
    '       - l'etichetta cartacea
    '       - il file di origine di un'etichetta cartacea.
    Public Shared Function ArchiviaSuSharepointDocumentoGenerico(ByVal dbSystemConnectionString As String, ByVal SpoolSharepointKeys As SpoolSharepointKeysStructure, ByVal vettoreCampi() As String, ByVal pathOriginalFile As String, ByVal deleteOriginalFile As Boolean, ByVal addFileNameToNomeFileSuSharepoint As Boolean, ByVal silentMode As Boolean, ByRef message As String, ByVal oldParentNomeFileSuSharePointToDelete As String) As Boolean
        ' Does the actual upload. The steps run in order: reject an empty field array, show the
        ' wait dialog, check the local file, connect to SharePoint using the spool settings for
        ' the keys, set the path and name fields, remove a renamed old item, add the item, and
        ' finally delete the local file if asked. Each failure closes the wait dialog and returns
        ' False, with the reason in message.
        Dim tabella As String
        Dim percorsoLibreria As String
        Dim spDataVector() As SharePointDataStructure
        Dim wait As WaitStandaloneClass

        ' An empty array means no label data was supplied. Stopping here also keeps the index
        ' reads below from running on it.
        If vettoreCampi.Length() = 0 Then
            message = "Non è stata letta nessuna etichetta."
            If Not silentMode Then
                MsgBox.Warning(Nothing, message, False)
            End If
            Return False
        End If

        ' Series and number are used only for the wait text and, through the fields at indexes 3
        ' and 4, for the generated SharePoint name.
        Dim serie As String = vettoreCampi(3)
        Dim numero As String = vettoreCampi(4)

        wait = New WaitStandaloneClass
        wait.Show(Nothing, "Archiviazione documento", "Archiviazione documento " & serie & "-" & numero & " in corso...", 500, False, False, False, False)

        ' The local file is checked before any SharePoint connection is made, so a missing file
        ' costs no network work.
        If Not File.Exists(pathOriginalFile) Then
            wait.Close(True)
            message = "Il file" & TraApici(pathOriginalFile, "'", "'", True) & "non esiste."
            If Not silentMode Then
                MsgBox.Warning(Nothing, message, False)
            End If
            Return False
        End If

        ' This must succeed before listService is used by LibraryDeleteItems and LibraryAddItems
        ' below. On failure, message is left as the initialisation set it.
        If Not SharePointInitializeFromSpoolServer(dbSystemConnectionString, SpoolSharepointKeys, True, silentMode, message) Then
            wait.Close(True)
            Return False
        End If

        'Se riconcicliazione allora cartella = "" metto in tabella
        'Imposto il path del file archiviabile
        vettoreCampi(2) = ""
        'Imposto il path del file 
        vettoreCampi(0) = pathOriginalFile

        ' Field 2 has just been cleared, which is how AllegaDocumento later recognises this record
        ' as a parent, and field 0 now holds the real local path. Field 1 keeps a name that was
        ' already assigned; only an empty value or the "..." marker gets a name generated by
        ' SetNomeFileSuSharepoint.
        If vettoreCampi(1) = "" OrElse vettoreCampi(1) = "..." Then
            'Questo caso si ha quando si deve fare l'archiviazione
            'Setto il nome del file e il path da usare per l'archiviazione su sharepoint
            vettoreCampi(1) = SetNomeFileSuSharepoint(vettoreCampi(3), vettoreCampi(4), pathOriginalFile, addFileNameToNomeFileSuSharepoint)
        End If

        Try
            ' Both conditions are evaluated. The old item is removed only when an old name was
            ' given and it differs from the new field 1, and it is removed from the same Tabella
            ' and Cartella the new item goes to. The return value of LibraryDeleteItems is not
            ' examined.
            If oldParentNomeFileSuSharePointToDelete <> "" And oldParentNomeFileSuSharePointToDelete <> vettoreCampi(1) Then
                'Ho modificato la prima riga del documento e, di conseguenza, prima cancello quella vecchia
                LibraryDeleteItems(listService, SpoolSharepointKeys.Tabella, SpoolSharepointKeys.Cartella, oldParentNomeFileSuSharePointToDelete, True, message)
            End If
        Catch ex As Exception
            'Non ho cancellato il file vecchio da sharepoint, lo indico ma continuo e archivio il 
            'file con path e nome avente l'informazione aggiornata
        End Try

        ' The table name doubles as the library name. For example, Tabella "FattureAcquisto" with
        ' Cartella "Fornitori" gives "FattureAcquisto\Fornitori", while an empty Cartella uploads
        ' to the library root "FattureAcquisto".
        tabella = SpoolSharepointKeys.Tabella
        If SpoolSharepointKeys.Cartella <> "" Then
            percorsoLibreria = tabella & "\" & SpoolSharepointKeys.Cartella
        Else
            percorsoLibreria = tabella
        End If

        ' FillSharePointDataVector maps the positional fields to the library's columns for this
        ' table, so the field order has to match what it expects.
        spDataVector = FillSharePointDataVector(tabella, vettoreCampi)
        ' The local file is deleted only after a successful upload, so a failed upload never loses
        ' the source. On failure, the message from LibraryAddItems is returned without any dialog.
        If LibraryAddItems(listService, tabella, percorsoLibreria, spDataVector, True, True, message) Then
            If deleteOriginalFile Then
                If File.Exists(pathOriginalFile) Then
                    File.Delete(pathOriginalFile)
                End If
            End If
            wait.Close(True)
            message = "Archiviazione del documento terminata con successo."
            If Not silentMode Then
                MsgBox.Information(Nothing, message)
            End If
            Return True
        Else
            wait.Close(True)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Archives to a folder. The destination folder is created when missing, and an existing
    ''' destination file is replaced only after the user confirms. deleteOriginalFile chooses move
    ''' or copy. A file already at its destination is left there, and True is returned.
    ''' </summary>
    Public Shared Function ArchiviaSuEsploraRisorseDocumentoGenerico(ByVal pathAndFileNameOriginal As String, ByVal pathAndFileNameDestination As String, ByVal deleteOriginalFile As Boolean, ByVal silentMode As Boolean, ByRef message As String) As Boolean
        Dim percorsoCartella As String

        If Not File.Exists(pathAndFileNameOriginal) Then
            message = Traduci("Il file") & CrLf() & TraApici(pathAndFileNameOriginal, "'", "'", True) & CrLf() & Traduci("non esiste.") & CrLfDoppio() & Traduci("Impossibile eseguire l'archiviazione")
            If Not silentMode Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Nothing, message, False)
            End If
            Return False
        End If

        ' The destination folder comes from the destination path itself. CreateDirectory also
        ' builds any missing intermediate folders.
        percorsoCartella = Path.GetDirectoryName(pathAndFileNameDestination)
        If Not Directory.Exists(percorsoCartella) Then
            Try
                Directory.CreateDirectory(percorsoCartella)
            Catch ex As Exception
                message = Traduci("Impossibile creare la cartella") & CrLf() & TraApici(percorsoCartella, "'", "'", True) & CrLfDoppio() & ex.Message
                If Not silentMode Then
                    MsgBox_Fatto.AutoSize = True
                    MsgBox_Fatto.Error(Nothing, message, False)
                End If
                Return False
            End Try
        End If

        ' A file already at its destination stays as it is: there is nothing to copy, move or
        ' overwrite (paths are compared as Windows does, ignoring case).
        If String.Equals(pathAndFileNameOriginal, pathAndFileNameDestination, StringComparison.OrdinalIgnoreCase) Then
            Return True
        End If

        ' File.Move and the two-argument File.Copy both throw when the target exists, so the old
        ' file is deleted first once the user agrees. This question is asked even when silentMode
        ' is True.
        If File.Exists(pathAndFileNameDestination) Then
            MsgBox_Fatto.AutoSize = True
            If MsgBox.Question(Nothing, Traduci("Il file") & CrLf() & TraApici(pathAndFileNameDestination, "'", "'", True) & CrLf() & Traduci("esiste già.") & CrLfDoppio() & Traduci("Vuoi sovrascrivere il file?")) = Windows.Forms.DialogResult.Yes Then
                File.Delete(pathAndFileNameDestination)
            Else
                Return False
            End If
        End If

        Try
            ' Move removes the source and Copy keeps it. On success the message is only stored for
            ' the caller; no dialog is shown.
            If deleteOriginalFile Then
                File.Move(pathAndFileNameOriginal, pathAndFileNameDestination)
            Else
                File.Copy(pathAndFileNameOriginal, pathAndFileNameDestination)
            End If
            message = Traduci("Archiviazione del file") & CrLf() & TraApici(pathAndFileNameOriginal, "'", "'", True) & CrLf() & Traduci("nella cartella") & CrLf() _
                      & TraApici(percorsoCartella, "'", "'", True) & CrLf() & Traduci("con nome") & CrLf() & TraApici(Path.GetFileName(pathAndFileNameDestination), "'", "'", True) _
                      & CrLf() & Traduci("terminata con successo")
            Return True
        Catch ex As Exception
            message = Traduci("Impossibile archiviare il file") & CrLf() & TraApici(pathAndFileNameOriginal, "'", "'", True) & CrLf() & Traduci("nella cartella") & CrLf() _
                      & TraApici(percorsoCartella, "'", "'", True) & CrLfDoppio() & ex.Message
            If Not silentMode Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Nothing, message, False)
            End If
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Attaches a file to the document identified by environment, series and number. It finds the
    ''' parent record (the one whose field 2 is empty), lets the user pick the file when no path is
    ''' given, and builds a child field array from the parent. It then uploads the file to
    ''' SharePoint, or copies it beside the parent on disk, and only after that writes the child
    ''' record. message is passed by value, so the caller never sees the text set here.
    ''' </summary>
    Public Shared Function AllegaDocumento(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String, ByVal pathOrigineAllegato As String, ByVal descrizione As String, ByVal utilizzaSharepoint As Boolean, ByVal cancellaFileOriginale As Boolean, ByVal silentMode As Boolean, ByVal message As String) As Boolean
        'VERIFICA SULL'ARCHIVIO 'SharepointEtichette' SE IL DOCUMENTO TIPO FATTURA ESISTE
        '   Se il record della fattura non esiste:
        '       vado avanti e archivio l'etichetta cartacea
        '   Se il record della fattura esiste allora delle due l'una:
        '       1- è un'etichetta cartacea (gestisco il file scansionato)
        '       2- è un'etichetta elettronica (gestisco il file elettronico)
        'ANALISI DELL'ARCHIVIO 'SharepointEtichette' 
        '   Se non c'è il file parent
        '      faccio le stesse cose dell'archiviazione originale ma senza scrivere un nuovo file in 'SharepointEtichette'.
        Dim vettoreEtichetta(-1) As String
        Dim vettoreEtichettaExtra(-1) As String
        Dim pathAllegato As String = ""
        Dim riga As Integer
        Dim cartella As String
        Dim tabella As String
        Dim fileTrovato As Boolean
        Dim esito As Decimal
        ' The wait dialog is opened before the database check because InizializzaDatabaseSystem
        ' closes it when it fails.
        Dim wait As New WaitStandaloneClass

        wait.Show(Nothing, "Archiviazione file allegato", "Archiviazione file allegato in corso...", 500, False, False, False, False)

        If Not InizializzaDatabaseSystem(dbSystemConnectionString, silentMode, wait, message) Then
            Return False
        End If

        ' Load returns the number of matching rows. riga is reused as the loop index below.
        riga = _dbSystem.SharePointEtichette.Load(GetSharepointEtichetteFilter(ambienteDiEsecuzione, serie, numero))

        'Cerco l'etichetta padre con la descrizione vuota
        fileTrovato = False
        ' The upper bound riga - 1 is evaluated once, before riga is overwritten as the index.
        ' With 3 loaded rows the loop visits 0, 1 and 2, and with none it does not run, so
        ' fileTrovato stays False.
        For riga = 0 To riga - 1 Step 1
            _dbSystem.SharePointEtichette.MoveAt(riga)
            vettoreEtichetta = Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(_dbSystem.SharePointEtichette.Row.Parametri)
            If vettoreEtichetta(2) = "" Then
                fileTrovato = True
                Exit For
            End If
        Next
        If fileTrovato Then
            ' Exit For leaves Row positioned on the parent record, so table and folder are taken
            ' from the parent.
            tabella = _dbSystem.SharePointEtichette.Row.Tabella
            cartella = _dbSystem.SharePointEtichette.Row.Cartella
            ' When utilizzaSharepoint is False, a missing spool row does not block the disk path.
            ' When it is True, a successful Read also positions SpoolSharePoint.Row, whose site
            ' and user are used below.
            If _dbSystem.SpoolSharePoint.Read(ambienteDiEsecuzione, tabella, cartella) Or Not utilizzaSharepoint Then
                If pathOrigineAllegato = "" Then
                    'Cerco il file da allegare
                    Dim myfile As OpenFileDialog
                    ' The wait dialog is closed before the file picker so it does not cover it,
                    ' and reopened after a choice. Cancelling returns False without setting a
                    ' message.
                    myfile = New OpenFileDialog
                    myfile.CheckFileExists = True
                    myfile.Title = "Selezionare il file da allegare"
                    myfile.Multiselect = False
                    wait.Close(True)
                    If myfile.ShowDialog = DialogResult.OK Then
                        wait.Show(Nothing, "Archiviazione documento", "Archiviazione documento in corso...", 500, False, False, False, False)
                        pathOrigineAllegato = myfile.FileName
                    Else
                        Return False
                    End If
                Else
                    ' A path supplied by the caller must point to an existing file; a chosen file
                    ' is already guaranteed by CheckFileExists.
                    If Not File.Exists(pathOrigineAllegato) Then
                        wait.Close(True)
                        message = Traduci("Il file da allegare") & TraApici(pathOrigineAllegato, "'", "'", True) & Traduci("non esiste.")
                        If Not silentMode Then
                            MsgBox_Fatto.AutoSize = True
                            MsgBox_Fatto.Error(Nothing, message, False)
                        End If
                        Return False
                    End If
                End If

                'Creo i dati di record dell'etichetta Figlio
                ReDim vettoreEtichettaExtra(vettoreEtichetta.Length - 1)
                ' The child starts as a full copy of the parent, so it inherits series, number,
                ' folder and the other fields.
                Array.Copy(vettoreEtichetta, vettoreEtichettaExtra, vettoreEtichetta.Length)
                ' The child's field 2 takes the parent's SharePoint name. This links the two, and
                ' a non-empty field 2 keeps the child from ever being found as a parent.
                vettoreEtichettaExtra(2) = vettoreEtichetta(1)
                If utilizzaSharepoint Then
                    ' On SharePoint the attachment keeps its own file name and its original
                    ' location as the path. pathAllegato stays empty in this branch.
                    vettoreEtichettaExtra(1) = Path.GetFileName(pathOrigineAllegato)
                    vettoreEtichettaExtra(0) = pathOrigineAllegato
                Else
                    Dim percorsoCartella As String
                    ' On disk the attachment is placed in the parent file's folder under its own
                    ' file name. If another file with that name is already there,
                    ' ArchiviaSuEsploraRisorseDocumentoGenerico asks whether to overwrite it.
                    percorsoCartella = Path.GetDirectoryName(vettoreEtichetta(0))
                    ' For example, a parent at "D:\Arch\A_12.pdf" and an attachment
                    ' "C:\tmp\nota.txt" give "D:\Arch\nota.txt".
                    pathAllegato = Path.Combine(percorsoCartella, Path.GetFileName(pathOrigineAllegato))
                    vettoreEtichettaExtra(1) = Path.GetFileName(pathAllegato)
                    vettoreEtichettaExtra(0) = pathAllegato
                End If
                ' Field 9 carries the description for both the child and the parent.
                vettoreEtichettaExtra(9) = descrizione
                'Aggiorno anche l'etichetta originale, anche se la descrizione viene aggiornata anche nell'aggiornamento del DB.
                'Questo aggiornamento serve in fatture vendita dove l'etichetta originale viene ristampata, cosí che ristampo
                'anche la descrizione.
                vettoreEtichetta(9) = descrizione

                'Copio il file su SharePoint
                If utilizzaSharepoint Then
                    SharePointInitialize(dbSystemConnectionString, _dbSystem.SpoolSharePoint.Row.Sito, True, _dbSystem.SpoolSharePoint.Row.NomeUtente)
                    ' The upload receives the parent's field array, with its updated description,
                    ' not the child's. fileTrovato is reused here as the success flag of the
                    ' archiving step.
                    fileTrovato = AddAttachmentCustom(listService, tabella, cartella, Path.GetFileName(pathOrigineAllegato), pathOrigineAllegato, vettoreEtichetta, False, True, message)

                Else
                    ' Always copies, never moves, and runs silently. Any error message is shown by
                    ' the final block below, and deleting the source is left to the step after the
                    ' database write.
                    fileTrovato = ArchiviaSuEsploraRisorseDocumentoGenerico(pathOrigineAllegato, pathAllegato, False, True, message)

                End If

                'Copio le info sul database
                If fileTrovato Then
                    ' The child record is written only after the file is in place. A result of -1
                    ' means the record could not be created.
                    esito = EtichettaClass.FdGeneraRecordAllegatiSuDBGenerico(_dbSystem, Vellelio.Configuration.Env.User.CurrentExecutionEnvironment.Name, tabella, vettoreEtichettaExtra, True, message, True, False)
                    If esito <> -1 Then
                        'Il DB è stato aggiornato
                        'Se richiesto cancello il file di partenza
                        If cancellaFileOriginale Then
                            ' An attachment already beside the parent is the attached file itself and stays.
                            If File.Exists(pathOrigineAllegato) AndAlso Not String.Equals(pathOrigineAllegato, pathAllegato, StringComparison.OrdinalIgnoreCase) Then
                                Try
                                    File.Delete(pathOrigineAllegato)
                                    ' fileTrovato is already True at this point; the source is
                                    ' deleted only after both the archive and the record
                                    ' succeeded.
                                    fileTrovato = True
                                Catch ex As Exception
                                    wait.Close(True)
                                    message = Traduci("Impossibile cancellare il file di origine") & CrLf() & TraApici(pathOrigineAllegato, "'", "'", True) & CrLfDoppio() & ex.Message
                                    If Not silentMode Then
                                        MsgBox_Fatto.AutoSize = True
                                        MsgBox_Fatto.Error(Nothing, message, False)
                                    End If
                                    Return False
                                End Try
                            End If
                        End If
                    Else
                        'Errore nell'aggiornamento del db
                        wait.Close(True)
                        If Not silentMode Then
                            MsgBox_Fatto.AutoSize = True
                            MsgBox_Fatto.Error(Nothing, message, False)
                        End If
                        Return False
                    End If
                End If
                ' Success is announced by a dialog. A failed archive step is reported only when it
                ' left a message.
                wait.Close(True)
                If Not silentMode Then
                    MsgBox_Fatto.AutoSize = True
                    If fileTrovato Then
                        message = Traduci("Il file") & CrLf() & TraApici(Path.GetFileName(pathOrigineAllegato), "'", "'", True) & CrLf() & Traduci("è stato allegato con successo")
                        MsgBox_Fatto.Information(Nothing, message)
                    Else
                        If message <> "" Then
                            MsgBox_Fatto.Error(Nothing, message, False)
                        End If
                    End If
                End If
                ' False here means the archive step failed and no record was written.
                Return fileTrovato
            Else
                wait.Close(True)
                ' Reached only when SharePoint is requested but no spool row exists for the
                ' parent's environment, table and folder.
                message = Traduci("Le indicazione per il reperimento del documento richiesto non sono presenti.") & CrLfDoppio() & Traduci("Il record con") & CrLf() _
                          & "AmbienteDiEsecuzione =" & TraApici(ambienteDiEsecuzione, "'", "'", True) & CrLf() _
                          & "Tabella =" & TraApici(tabella, "'", "'", True) & CrLf() _
                          & "Cartella =" & TraApici(cartella, "'", "'", True) & CrLf() _
                          & Traduci("non è presente sulla tabella 'SpoolSharepoint'.")
                If Not silentMode Then
                    MsgBox_Fatto.AutoSize = True
                    MsgBox_Fatto.Warning(Nothing, message, False)
                End If
                Return False
            End If
        Else
            wait.Close(True)
            ' No loaded record had an empty field 2, so there is no parent to attach to.
            message = Traduci("Il file padre a cui allegare il documento non esiste.")
            If Not silentMode Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Nothing, message, False)
            End If
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes one archived file, found by comparing its file name with the SharePoint name stored
    ''' in each record's parameters. The row is marked deleted first, the file is removed from disk
    ''' or from the SharePoint library, and Commit runs at the end. A SharePoint failure returns
    ''' before Commit, so the row stays in the database. message is passed by value.
    ''' </summary>
    Public Shared Function CancellaFile(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String, ByVal pathAndNomeFile As String, ByVal utilizzaSharepoint As Boolean, ByVal silentMode As Boolean, ByVal message As String) As Boolean
        Dim wait As New WaitStandaloneClass
        Dim nomeFile As String
        Dim riga As Integer
        Dim tabella As String
        Dim cartella As String
        Dim i As Integer

        wait.Show(Nothing, "Cancellazione file", "Cancellazione file in corso...", 500, False, False, False, False)

        If Not InizializzaDatabaseSystem(dbSystemConnectionString, silentMode, wait, message) Then
            Return False
        End If

        nomeFile = Path.GetFileName(pathAndNomeFile)
        Try

            riga = _dbSystem.SharePointEtichette.Load(GetSharepointEtichetteFilter(ambienteDiEsecuzione, serie, numero))
            tabella = ""
            cartella = ""
            ' tabella and cartella are overwritten on every row visited. After the loop they
            ' belong to the matched row, or to the last row when no name matched.
            If riga > 0 Then
                'Cerco il record e lo cancello
                For i = 0 To riga - 1 Step 1
                    _dbSystem.SharePointEtichette.MoveAt(i)
                    tabella = _dbSystem.SharePointEtichette.Row.Tabella
                    cartella = _dbSystem.SharePointEtichette.Row.Cartella
                    If EtichettaClass.FdGetNomeFileSuSharePoint(_dbSystem.SharePointEtichette.Row.Parametri) = nomeFile Then
                        _dbSystem.SharePointEtichette.Row.Delete()
                        Exit For
                    End If
                Next i
            Else
                message = "Cancellazione del file non riuscita" & CrLfDoppio() _
                          & "Non esistono file con " & CrLf() _
                          & "AmbienteDiEsecuzione = " & TraApici(ambienteDiEsecuzione, "'", "'", True) & CrLf() _
                          & "Serie =" & TraApici(serie, "'", "'", True) & CrLf() _
                          & "Numero =" & TraApici(numero, "'", "'", True)
                wait.Close(True)
                If Not silentMode Then
                    MsgBox.Error(Nothing, message, False)
                End If
                Return False
            End If

            If Not utilizzaSharepoint Then
                If File.Exists(pathAndNomeFile) Then
                    File.Delete(pathAndNomeFile)
                Else
                    message = "Cancellazione del file non riuscita" & CrLfDoppio() _
                              & "Il file " & CrLf() _
                              & TraApici(pathAndNomeFile, "'", "'", True) & CrLf() _
                              & "non esiste "
                    wait.Close(True)
                    If Not silentMode Then
                        MsgBox.Error(Nothing, message, False)
                    End If
                End If
            Else
                'Inizializzo i web services per l'utilizzo di sharepoint e con i parametri indicati nella tabella 'SpoolSharepoint'
                If Not SharePointInitializeFromSpoolServer(dbSystemConnectionString, ambienteDiEsecuzione, tabella, cartella, True, silentMode, message) Then
                    message = "Cancellazione del file non riuscita" & CrLfDoppio() & message
                    wait.Close(True)
                    If Not silentMode Then
                        MsgBox.Error(Nothing, message, False)
                    End If
                    Return False
                End If
                ' The item is looked up by file name inside the table's library and folder taken
                ' from the record.
                If Not LibraryDeleteItems(listService, tabella, cartella, nomeFile, True, message) Then
                    message = "Cancellazione del file non riuscita" & CrLfDoppio() & message
                    wait.Close(True)
                    If Not silentMode Then
                        MsgBox.Error(Nothing, message, False)
                    End If
                    Return False
                End If
            End If

            'Aggiorno il DB
            _dbSystem.SharePointEtichette.Commit()

        Catch ex As Exception
            ' Any exception from loading, deleting or committing ends up here, and message is
            ' replaced with its text.
            message = "Impossibile cancellare il file" & CrLfDoppio() _
                      & pathAndNomeFile & CrLfDoppio() _
                      & ex.Message
            wait.Close(True)
            If Not silentMode Then
                MsgBox.Error(Nothing, message, False)
            End If
            Return False
        End Try

        message = "Cancellazione del file" & CrLf() _
                  & TraApici(nomeFile, "'", "'", True) & CrLf() _
                  & "eseguita con successo."
        wait.Close(True)
        If Not silentMode Then
            MsgBox.Information(Nothing, message)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the database records of a series and number only when exactly one record matches,
    ''' which is a parent without attachments. With two or more matches nothing is deleted, but
    ''' Commit still runs and True is returned. On an exception the function reaches End Function
    ''' and returns the default False. Nothing is removed from SharePoint or disk.
    ''' </summary>
    Public Shared Function CancellaFilePadreFittizioDaDb(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String, ByVal silentMode As Boolean, ByVal message As String) As Boolean
        Dim wait As WaitStandaloneClass = Nothing
        Dim riga As Integer
        Dim i As Integer

        If Not InizializzaDatabaseSystem(dbSystemConnectionString, silentMode, wait, message) Then
            Return False
        End If

        Try
            riga = _dbSystem.SharePointEtichette.Load(GetSharepointEtichetteFilter(ambienteDiEsecuzione, serie, numero))
            ' The loop runs over Table.Count, which here is the single loaded row.
            If riga = 1 Then
                For i = 0 To _dbSystem.SharePointEtichette.Table.Count - 1 Step 1
                    _dbSystem.SharePointEtichette.MoveAt(i)
                    _dbSystem.SharePointEtichette.Row.Delete()
                Next i
            End If
            _dbSystem.SharePointEtichette.Commit()
            Return True
        Catch ex As Exception
            message = "Impossibile cancellare il file padre dal database con:" & CrLfDoppio() _
                      & "AmbienteDiEsecuzione = " & TraApici(ambienteDiEsecuzione, "'", "'", True) & CrLf() _
                      & "Serie =" & TraApici(serie, "'", "'", True) & CrLf() _
                      & "Numero =" & TraApici(numero, "'", "'", True) & CrLfDoppio() _
                      & ex.Message
            If Not silentMode Then
                MsgBox.Error(Nothing, message, False)
            End If
        End Try


    End Function

    ''' <summary>
    ''' Changes the description of one archived file, found by matching the file name of
    ''' pathAllegato against field 1 of each record. The local file must exist in both modes.
    ''' SharePoint is updated first and the database second, so a SharePoint failure returns before
    ''' Parametri is rewritten. message is passed by value.
    ''' </summary>
    Public Shared Function ModificaDescrizione(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String, ByVal pathAllegato As String, ByVal descrizione As String, ByVal utilizzaSharepoint As Boolean, ByVal cancellaFileOriginale As Boolean, ByVal silentMode As Boolean, ByVal message As String) As Boolean
        'Stessa cosa della funzione 'AllegaDocumento' però invece di aggiungere delle info copio direttamente nei campi.
        Dim vettoreEtichetta(-1) As String
        Dim nomeFile As String
        Dim riga As Integer
        Dim fileTrovato As Boolean
        Dim cartella As String
        Dim tabella As String
        Dim wait As New WaitStandaloneClass
        Dim spDataVector() As SharePointDataStructure
        Dim esito As Boolean

        wait.Show(Nothing, "Modifica descrizione", "Modifica descrizione in corso...", 500, False, False, False, False)
        Try

            If Not InizializzaDatabaseSystem(dbSystemConnectionString, silentMode, wait, message) Then
                Return False
            End If

            riga = _dbSystem.SharePointEtichette.Load(GetSharepointEtichetteFilter(ambienteDiEsecuzione, serie, numero))

            'Cerco il file
            fileTrovato = False
            nomeFile = Path.GetFileName(pathAllegato)
            ' Same single evaluation of the bound as in AllegaDocumento; after Exit For, Row stays
            ' on the matched record.
            For riga = 0 To riga - 1 Step 1
                _dbSystem.SharePointEtichette.MoveAt(riga)
                vettoreEtichetta = Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(_dbSystem.SharePointEtichette.Row.Parametri)
                If vettoreEtichetta(1) = nomeFile Then
                    fileTrovato = True
                    Exit For
                End If
            Next
            If fileTrovato Then
                tabella = _dbSystem.SharePointEtichette.Row.Tabella
                cartella = _dbSystem.SharePointEtichette.Row.Cartella
                ' As in AllegaDocumento, a missing spool row only matters when SharePoint is used,
                ' and a successful Read positions the row whose site and user are used below.
                If _dbSystem.SpoolSharePoint.Read(ambienteDiEsecuzione, tabella, cartella) Or Not utilizzaSharepoint Then

                    If Not File.Exists(pathAllegato) Then
                        wait.Close(True)
                        message = "L'allegato" & TraApici(pathAllegato, "'", "'", True) & "non esiste."
                        If Not silentMode Then
                            MsgBox.Error(Nothing, message, False)
                        End If
                        Return False
                    End If

                    'Modifico la descrizione
                    vettoreEtichetta(9) = descrizione

                    'Salvo la modifica su sharepoint
                    If utilizzaSharepoint Then
                        SharePointInitialize(dbSystemConnectionString, _dbSystem.SpoolSharePoint.Row.Sito, True, _dbSystem.SpoolSharePoint.Row.NomeUtente)
                        ReDim spDataVector(vettoreEtichetta.Length)
                        spDataVector = FillSharePointDataVector(tabella, vettoreEtichetta)
                        ' The path is built with Path.Combine. Tabella "FattureVendita" with
                        ' Cartella "Clienti" gives "FattureVendita\Clienti", and an empty Cartella
                        ' gives just "FattureVendita".
                        esito = LibraryModifyItems(listService, tabella, Path.Combine(tabella, cartella), spDataVector, True, True, message)
                        If Not esito Then
                            wait.Close(True)
                            If Not silentMode Then
                                MsgBox.Error(Nothing, message, False)
                            End If
                            Return esito
                        End If
                    End If

                    'Salvo la modifica su DB
                    _dbSystem.SharePointEtichette.Row.Parametri = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettoreEtichetta)
                    _dbSystem.SharePointEtichette.Row.UtenteModifica = Vellelio.Configuration.Env.User.Name
                    _dbSystem.SharePointEtichette.Row.DataModifica = Now
                    _dbSystem.SharePointEtichette.Commit()
                    message = "Modifica della descrizione eseguita con successo."
                    wait.Close(True)
                    If Not silentMode Then
                        MsgBox.Information(Nothing, message)
                    End If
                    Return True
                Else
                    wait.Close(True)
                    message = "Le indicazione per il reperimento del documento richiesto non sono presenti." & CrLfDoppio() _
                              & "Il record con" & CrLf() _
                              & "AmbienteDiEsecuzione =" & TraApici(ambienteDiEsecuzione, "'", "'", True) & CrLf() _
                              & "Tabella =" & TraApici(tabella, "'", "'", True) & CrLf() _
                              & "Cartella =" & TraApici(cartella, "'", "'", True) & CrLf() _
                              & "non è presente sulla tabella 'SpoolSharepoint'."
                    If Not silentMode Then
                        MsgBox.Warning(Nothing, message, False)
                    End If
                    Return False
                End If
            Else
                wait.Close(True)
                message = "Il file a cui modificare la descrizione non esiste."
                If Not silentMode Then
                    MsgBox.Error(Nothing, message, False)
                End If
                Return False
            End If

        Catch ex As Exception
            wait.Close(True)
            message = "Errore nella modifica della descrizione." & CrLfDoppio() & ex.Message
            If Not silentMode Then
                MsgBox.Error(Nothing, message, False)
            End If
            Return False
        End Try

    End Function

    ';-------------------------------------------------------

    '                           ROUTINES DI UTILIZZO GENERICO

    ';-------------------------------------------------------

    Public Shared Function FdGetNumeroFilesArchiviati(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String, ByRef message As String) As Integer
        ' Returns the number of records for the series and number, or -1 when the connection
        ' string is empty. A dialog is shown in that case, because silentMode is passed as False.
        ' On success message is cleared.
        Dim numeroFilesTrovati As Integer

        If Not InizializzaDatabaseSystem(dbSystemConnectionString, False, Nothing, message) Then
            Return -1
        End If
        numeroFilesTrovati = _dbSystem.SharePointEtichette.Load(GetSharepointEtichetteFilter(ambienteDiEsecuzione, serie, numero))
        message = ""
        Return numeroFilesTrovati
    End Function

    'Imposta il nome del file da archiviare su sharepoint
    Public Shared Function SetNomeFileSuSharepoint(ByVal serie As String, ByVal numero As String, ByVal pathOriginalFile As String, ByVal addFileNameToNomeFileSuSharepoint As Boolean) As String
        ' For series "A", number "12" and path "C:\scan\doc.pdf", the result is "A_12.pdf" when
        ' the flag is False and "A_12 doc.pdf" when it is True.
        Dim vettoreCampi As String

        'Setto il nome del file e il path da usare per l'archiviazione su sharepoint
        vettoreCampi = serie & "_" & numero
        If addFileNameToNomeFileSuSharepoint Then
            vettoreCampi = vettoreCampi & " " & Path.GetFileName(pathOriginalFile)
        Else
            vettoreCampi = vettoreCampi & Path.GetExtension(pathOriginalFile)
        End If

        Return vettoreCampi
    End Function

    ''' <summary>
    ''' The new object is fully initialised before it is assigned, so if
    ''' InitializeWithConnectionString throws, _dbSystem keeps its previous value. When _dbSystem
    ''' already exists, the connection string only has to be non-empty; it is not applied again.
    ''' </summary>
    Public Shared Function InizializzaDatabaseSystem(ByVal dbSystemConnectionString As String, ByVal silentMode As Boolean, ByRef wait As WaitStandaloneClass, ByRef message As String) As Boolean
        If dbSystemConnectionString <> "" Then
            If _dbSystem Is Nothing Then
                Dim nuovoDbSystem As New AdDBSelveLia
                nuovoDbSystem.InitializeWithConnectionString(dbSystemConnectionString)
                _dbSystem = nuovoDbSystem
            End If
        Else
            ' Closes the caller's wait dialog before reporting the error; callers without a dialog
            ' pass Nothing.
            If Not wait Is Nothing Then
                wait.Close(True)
            End If
            message = "Errore nell'inizializzazione del database:" & CrLf() _
                                  & "non è stata indicata la stringa di connessione al database di tipo 'SelveLia'."
            If Not silentMode Then
                MsgBox.Error(Nothing, message, False)
            End If
            _dbSystem = Nothing
            Return False
        End If
        Return True
    End Function

    'Salva sul database record la stringa dei parametri passati alla funzione
    Private Shared Function UpdateStringaParametriOnDatabase(ByVal vettoreCampi() As String, ByVal tick As Decimal, ByVal silentMode As Boolean, ByRef message As String) As Boolean
        ' Serialises the array with VettoreInStringa, reads the record by tick, stamps the current
        ' user and time, and commits. If the record is gone, it fails with a message instead of
        ' creating one.
        Dim stringaParametro As String
        stringaParametro = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettoreCampi)
        If _dbSystem.SharePointEtichette.Read(tick) Then
            _dbSystem.SharePointEtichette.Row.Parametri = stringaParametro
            _dbSystem.SharePointEtichette.Row.UtenteModifica = Vellelio.Configuration.Env.User.Name
            _dbSystem.SharePointEtichette.Row.DataModifica = Now
            _dbSystem.SharePointEtichette.Commit()
            Return True
        Else
            message = "Il record con tick" & TraApici(tick.ToString, "'", "'", True) & "non esiste sulla tabella 'SharePointEtichette'" & CrLf() & "Impossibile aggiornare la stringa di parametri."
            If Not silentMode Then
                MsgBox.Error(Nothing, message, False)
            End If
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds the where-text shared by every lookup by environment, series and number, with each
    ''' value passed to TraApici using single-quote delimiters. Serie and Numero are compared as
    ''' quoted strings.
    ''' </summary>
    Public Shared Function GetSharepointEtichetteFilter(ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String) As String
        Dim filtro As String
        filtro = " AmbienteDiEsecuzione =" & TraApici(ambienteDiEsecuzione, "'", "'", True) _
                 & " AND Serie =" & TraApici(serie, "'", "'", True) & " AND Numero =" & TraApici(numero, "'", "'", True)
        Return filtro
    End Function
End Class
