''' <summary>Classe che implementa le funzionalità di scrittura log.</summary>
Public Class LogClass
    ''' <summary>
    ''' The values rise with severity: OK is 1, WARNING is 2 and ERRORE is 3. SetNomeFile compares
    ''' them with "&gt;", so the file-name prefix can only move towards ERRORE. ToString of a value
    ''' is the text put into the name, as in "WARNING - run.txt".
    ''' </summary>
    Public Enum EsitoEnum
        OK = 1
        WARNING = 2
        ERRORE = 3
    End Enum
    ''' <summary>
    ''' Chooses blank lines around a write. Scrivi remembers a trailing Dopo, so the next Prima does
    ''' not add a second blank line.
    ''' </summary>
    Public Enum InserisciRigaBiancaEnum
        Mai
        Prima
        Dopo
        PrimaEDopo
    End Enum
    ''' <summary>
    ''' Lunghezza is the text width of a column. Each cell also takes one space on each side and one
    ''' border character, which is where the "+ 2" and "+ 3" in the table code come from. Valore
    ''' holds the text of the row being written and is overwritten by each TabellaScriviRiga call.
    ''' </summary>
    Structure TabellaColonneStruct
        Public Nome As String
        Public Lunghezza As Integer
        Public Valore As String
    End Structure
    ''' <summary>
    ''' The lengths of StringaErrore and StringaWarning set the indent of continuation lines.
    ''' StringaInCorso is the marker that StartInCorso puts in front of the file name and
    ''' GeneraLogFinaleDaInCorsoConEsito replaces.
    ''' </summary>
    Public Const StringaErrore As String = "ERRORE"
    Public Const StringaWarning As String = "WARNING"
    Public Const StringaInCorso As String = "IN CORSO"

    ''' <summary>
    ''' Set by Start. Until then SetNomeFile does nothing, so setting Esito before Start does not
    ''' try to rename a file.
    ''' </summary>
    Public Shared Inizializzato As Boolean = False
    Private Shared _directory As String
    Private Shared _pathEFile As String
    ''' <summary>
    ''' One writer is shared by every method. Open creates it in append mode and Close ends it
    ''' around each Scrivi call, so the file is not held open between writes and can be renamed in
    ''' between.
    ''' </summary>
    Private Shared _scrittoreStruttura As System.IO.StreamWriter
    ''' <summary>
    ''' Records whether the last Scrivi call ended with a blank line. Only Dopo and Mai are ever
    ''' stored here.
    ''' </summary>
    Private Shared _ultimoComandoSaltoRiga As InserisciRigaBiancaEnum
    ''' <summary>
    ''' Chooses the timestamp format in Adesso: date and time when True, time only when False.
    ''' </summary>
    Private Shared _dataEOra As Boolean
    ''' <summary>
    ''' An empty name means Start has not run yet. Every Scrivi method tests this and then starts a
    ''' default log.
    ''' </summary>
    Private Shared _nomeFile As String = ""

    ''' <summary>
    ''' When True, Start and SetNomeFile put the outcome in front of the file name, as in "OK -
    ''' run.txt".
    ''' </summary>
    Private Shared _esitoInNomeFile As Boolean = False
    Private Shared _esito As EsitoEnum = EsitoEnum.OK
    Public Shared ReadOnly Property NomeFile() As String
        Get
            Return _nomeFile
        End Get
    End Property
    Public Shared Property EsitoInNomeFile() As Boolean
        Get
            Return _esitoInNomeFile
        End Get
        Set(ByVal value As Boolean)
            _esitoInNomeFile = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the name as passed to Start, without any outcome prefix, so that SetNomeFile can
    ''' rebuild the name with a new prefix.
    ''' </summary>
    Private Shared _nomeFileSenzaEsito As String = ""

    ''' <summary>
    ''' Setting the outcome also renames the file when the outcome is in the name. After Start with
    ''' "run.txt" and esitoInNomeFile True, the file is "OK - run.txt". Setting Esito to WARNING
    ''' renames it to "WARNING - run.txt". Setting it back to OK later leaves that name, because
    ''' only a higher outcome changes it.
    ''' </summary>
    Public Shared Property Esito() As EsitoEnum
        Get
            Return _esito
        End Get
        Set(ByVal value As EsitoEnum)
            _esito = value
            SetNomeFile()
        End Set
    End Property
    ''' <summary>
    ''' Holds the highest outcome placed in the file name since Start. It never falls, so the name
    ''' reports the worst outcome seen.
    ''' </summary>
    Private Shared _esitoCorrentePerNomeFile As EsitoEnum = EsitoEnum.OK

    ''' <summary>
    ''' Blank strings as wide as the timestamp and as the "ERRORE " and "WARNING " labels. Start
    ''' fills them, and they indent the continuation lines of multi-line messages so those lines sit
    ''' under the text, not under the timestamp.
    ''' </summary>
    Public Shared SpaziInizialiData As String = ""
    Public Shared SpaziInizialiErrore As String = ""
    Public Shared SpaziInizialiWarning As String = ""

    ''' <summary>
    ''' Table rows are built once by TabellaScriviIntestazione and reused by TabellaScriviRiga and
    ''' TabellaScriviBordoInferiore, so the header must be written before any row.
    ''' </summary>
    Public Shared TabellaRigaBordoEsternoOrizzontale As String
    Public Shared TabellaRigaBordoInternoOrizzontale As String
    Public Shared TabellaRigaSeparazioneOrizzontale As String
    Public Shared TabellaRigaIntestazione As String
    ''' <summary>
    ''' Counts one for the leading border plus Lunghezza + 3 for each column. Columns of width 6 and
    ''' 4 give 1 + 9 + 7 = 17, the length of the border rows.
    ''' </summary>
    Public Shared TabellaRigaLunghezzaTotale As Integer

    Private Shared _tabellaCarattereBordoEsternoOrizzontale As Char = "="c
    Private Shared _tabellaCarattereBordoEsternoVerticale As Char = "|"c
    Private Shared _tabellaCarattereBordoInternoOrizzontale As Char = "-"c
    Private Shared _tabellaCarattereBordoInternoVerticale As Char = "|"c
    Private Shared _tabellaCarattereBordoIntersezione As Char = "+"c
    Private Shared _tabellaVisualizzaNumeroRecord As Boolean = False
    ''' <summary>
    ''' Stays -1 until a numbered header resets it to 0. TabellaScriviRiga adds one before writing,
    ''' so the first row shows 1.
    ''' </summary>
    Private Shared _tabellaNumeroRecord As Integer = -1

    ''' <summary>
    ''' An upper bound of -1 makes an empty array of length 0, so the first TabellaAggiungiColonna
    ''' that keeps existing columns grows it to exactly one element.
    ''' </summary>
    Public Shared TabellaColonne(-1) As TabellaColonneStruct
    Public Shared TabellaVisualizzaNumeroRecord As Boolean = False

    'nomeDelFileDiLog e directoryDelFileDiLog definiscono dove e come viene generato il file che conserva le struttura informativa delle registrazioni ed il meccanismo di aggiornamento
    ''' <summary>Permette di settare il file di log.</summary>
    Public Shared Function Start(ByVal cancellaLogPreesistenteConStessoNome As Boolean,
                                 ByVal titoloLog As String,
                                 ByVal nomeDelFileDiLog As String,
                                 ByVal directoryDelFileDiLog As String,
                                 Optional ByVal dataEOra As Boolean = False,
                                 Optional ByVal lunghezzaCarattereSeparatore As Integer = 70,
                                 Optional ByVal dataCancellazioneLogPrecedenti As Date = #1/1/2000#,
                                 Optional esitoInNomeFile As Boolean = False
                                 ) As Boolean
        ' Start fixes the naming state first, because ComponiPathEFile and the title written below
        ' both depend on it. It then deletes old files, writes the title and computes the indent
        ' strings.
        Inizializzato = True
        _esitoInNomeFile = esitoInNomeFile
        _dataEOra = dataEOra
        _nomeFileSenzaEsito = nomeDelFileDiLog
        ' The outcome is reset to OK on each Start, so a new log begins with the "OK - " prefix
        ' when the outcome is in the name.
        _esito = EsitoEnum.OK
        _esitoCorrentePerNomeFile = EsitoEnum.OK
        If esitoInNomeFile Then
            _nomeFile = _esito.ToString & " - " & _nomeFileSenzaEsito
        Else
            _nomeFile = _nomeFileSenzaEsito
        End If
        _directory = directoryDelFileDiLog
        ' Old-file cleanup still scans directoryDelFileDiLog, even for a name with a drive.
        ComponiPathEFile()

        ' Without this deletion the new title is appended to an existing file of the same name,
        ' since Open opens in append mode.
        If cancellaLogPreesistenteConStessoNome Then
            If System.IO.File.Exists(_pathEFile) Then
                System.IO.File.Delete(_pathEFile)
            End If
        End If

        'cancello i log precedenti più vecchi di dataCancellazioneLogPrecedenti
        Try
            ' Every file in the directory created before dataCancellazioneLogPrecedenti is
            ' deleted, whatever its name. Any exception, such as a missing directory or a file in
            ' use, ends the loop silently and Start goes on.
            Dim dirs() As String = System.IO.Directory.GetFiles(_directory)
            For i As Integer = 0 To dirs.Length - 1
                If System.IO.File.GetCreationTime(dirs(i)) < dataCancellazioneLogPrecedenti Then
                    System.IO.File.Delete(dirs(i))
                End If
            Next
        Catch ex As Exception

        End Try

        ' The title line carries the start time from Adesso, whose format already follows
        ' _dataEOra set above. ScriviTitolo writes each line through Scrivi, which opens and
        ' closes the file every time.
        ScriviTitolo(titoloLog & " - Avvio registrazione log in data " & Adesso(), True, True, "-"c, lunghezzaCarattereSeparatore, InserisciRigaBiancaEnum.PrimaEDopo, False)

        ' Adesso returns "HH.mm.ss" plus two spaces, 10 characters, or 21 with the date. "
        ' ".PadRight(n) is n spaces, so SpaziInizialiData matches the timestamp width. The label
        ' strings get one extra space, giving 7 for "ERRORE" and 8 for "WARNING".
        SpaziInizialiData = " ".PadRight(Adesso.Length, " "c)
        SpaziInizialiErrore = " ".PadRight(StringaErrore.Length + 1, " "c)
        SpaziInizialiWarning = " ".PadRight(StringaWarning.Length + 1, " "c)

        ' Leaves no writer open after Start. The last Scrivi has already closed it, and a second
        ' Close on a StreamWriter has no further effect.
        Close()
    End Function
    Public Shared Function StartInCorso(ByVal cancellaLogPreesistenteConStessoNome As Boolean, _
                                        ByVal titoloLog As String,
                                        ByVal nomeDelFileDiLog As String,
                                        ByVal directoryDelFileDiLog As String,
                                        Optional ByVal dataEOra As Boolean = False,
                                        Optional ByVal lunghezzaCarattereSeparatore As Integer = 70,
                                        Optional ByVal dataCancellazioneLogPrecedenti As Date = #1/1/2000#
                                        ) As Boolean
        ' The marker is joined to the name without a separator, so "run.txt" becomes "IN
        ' CORSOrun.txt". Passing False keeps the outcome out of the name, so SetNomeFile never
        ' renames this file.
        nomeDelFileDiLog = StringaInCorso & nomeDelFileDiLog
        Start(cancellaLogPreesistenteConStessoNome, titoloLog, nomeDelFileDiLog, directoryDelFileDiLog, dataEOra, lunghezzaCarattereSeparatore, dataCancellazioneLogPrecedenti, False)
    End Function
    Public Shared Sub GeneraLogFinaleDaInCorsoConEsito()
        Try
            ' Every occurrence of "IN CORSO" in the whole path is replaced by the outcome name, so
            ' "IN CORSOrun.txt" becomes "WARNINGrun.txt". A failed move, for example when the
            ' target already exists, is ignored. _pathEFile keeps the old name, so this call
            ' belongs after the last write.
            System.IO.File.Move(_pathEFile, _pathEFile.Replace(StringaInCorso, _esito.ToString))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The two trailing spaces separate the time from the text, and the length of the result sets
    ''' SpaziInizialiData. Dots replace colons in the time.
    ''' </summary>
    Public Shared Function Adesso() As String
        Dim D As Date = Now
        If _dataEOra Then
            Return D.ToString("dd-MM-yyyy HH.mm.ss") & "  "
        Else
            Return D.ToString("HH.mm.ss") & "  "
        End If
    End Function

    'inserisciRigaBianca indica se lasciare una riga bianca prima e/o dopo la scrittura
    ''' <summary>Funzione di scrittura sul log file senza specificazione di nessun carattere e del fatto che ricorra o meno il fattore orario. I vari paramentri non fanno altro che aggiungere spazi, tabulazioni o accapi alla stringa passata come primo  </summary>
    ''' <param name="testo">Stringa passata per essere memorizzata cui eventualmente aggiungere 'caratterizzazioni' che dicono al sistema se debba essere inserito o meno un accapo</param>
    ''' <param name="inserisciRigaBianca">Valore di <see cref="InserisciRigaBiancaEnum"/> che dice al sistema di lasciare o  meno una riga prima della stringa 'testo', una dopo, entrambe o non lasciare righe bianche</param>
    ''' <param name="visualizzaData">Flag che permette di indicare al sistema se visualizzare la data di sistema</param>
    Public Shared Function Scrivi( _
            ByVal testo As String,
            Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai,
            Optional ByVal visualizzaData As Boolean = True
        ) As Boolean

        ' Without an earlier Start, the first write starts a default log in C:\Temp. No loop
        ' arises, because Start sets _nomeFile before it writes its own title.
        If _nomeFile = "" Then Start(False, "Apertura automatica", "VellelioLog.txt", "C:\Temp")

        ' The file is reopened in append mode for every call, so a rename done by SetNomeFile
        ' between calls is followed automatically.
        Open()

        ' If the last call ended with a blank line, a requested leading blank line is skipped, so
        ' a Dopo followed by a Prima gives one blank line, not two. The reset just below makes
        ' this hold only for the call right after.
        If _ultimoComandoSaltoRiga <> InserisciRigaBiancaEnum.Dopo Then
            If inserisciRigaBianca = InserisciRigaBiancaEnum.Prima Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                _scrittoreStruttura.Write(vbCrLf)
            End If
        End If
        _ultimoComandoSaltoRiga = InserisciRigaBiancaEnum.Mai

        ' An empty testo writes no text line but still gets its blank lines, which is how
        ' ScriviTitolo writes bare blank lines.
        If testo <> String.Empty Then
            Try
                If visualizzaData Then
                    ' Each CRLF inside testo is followed by blank padding as wide as the
                    ' timestamp. At 10.15.30 the text "a" CRLF "b" becomes "10.15.30  a", then a
                    ' line of ten spaces followed by "b". A lone LF gets no indent.
                    testo = testo.Replace(Chr(13) & Chr(10), Chr(13) & Chr(10) & SpaziInizialiData)
                    _scrittoreStruttura.Write(Adesso() & testo & Chr(13) & Chr(10))
                Else
                    _scrittoreStruttura.Write(testo & Chr(13) & Chr(10))
                End If

            Catch ex As Exception
                ' A failed write shows a message and ends the process with exit code 0, without
                ' closing the writer or returning to the caller.
                MsgBox.Stop(Nothing, "Il tentativo di scrittura sul file di log è fallito" & vbCrLf & vbCrLf & "Errore: " & ex.Message, True)
                Environment.Exit(0)
            End Try
        End If

        ' Recording Dopo lets the next call skip its own leading blank line.
        If inserisciRigaBianca = InserisciRigaBiancaEnum.Dopo Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
            _scrittoreStruttura.Write(vbCrLf)
            _ultimoComandoSaltoRiga = InserisciRigaBiancaEnum.Dopo
        End If

        ' Closing after each call flushes the text to disk at once, so everything written so far
        ' is in the file.
        Close()
    End Function
    'inserisciRigaBianca indica se lasciare una riga bianca prima e/o dopo la scrittura
    ''' <summary>Funzione di scrittura sul log file che specifica anche il carattere <paramref name="carattereSeparatore"/> con cui circondare la stringa e ne può specificare la lunghezza <paramref name="lunghezzaCarattereSeparatore"/></summary>
    ''' <param name="testo">Stringa passata per essere memorizzata cui eventualmente aggiungere 'caratterizzazioni' che dicono al sistema se debba essere inserito o meno un accapo</param>
    ''' <param name="lunghezzaCarattereSeparatore">Lunghezza della linea separatrice</param>
    ''' <param name="inserisciRigaBianca">Valore di <see cref="InserisciRigaBiancaEnum"/> che dice al sistema di lasciare o  meno una riga prima della stringa 'testo', una dopo, entrambe o non lasciare righe bianche</param>
    ''' <param name="visualizzaData">Flag che permette di indicare al sistema se visualizzare la data di sistema</param>
    Public Shared Function ScriviErrore( _
            ByVal testo As String,
            Optional ByVal carattereSeparatore As Char = "#"c,
            Optional ByVal lunghezzaCarattereSeparatore As Integer = 70,
            Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai,
            Optional ByVal visualizzaData As Boolean = True
        ) As Boolean

        ' Same default start as in Scrivi.
        If _nomeFile = "" Then Start(False, "Apertura automatica", "VellelioLog.txt", "C:\Temp")

        ' An empty testo writes nothing at all, not even the separators.
        If testo <> String.Empty Then
            Dim spazi As String
            Try

                ' The leading blank line goes above the separator, not between the separator and
                ' the message.
                If inserisciRigaBianca = InserisciRigaBiancaEnum.Prima Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, InserisciRigaBiancaEnum.Prima, visualizzaData)
                Else
                    ' The omitted argument takes the default Mai.
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, , visualizzaData)
                End If

                ' The label matches StringaErrore, whose length sized SpaziInizialiErrore. With
                ' visualizzaData the time is not printed; instead the label is indented by
                ' SpaziInizialiData and every following line by that width plus 7. With time only,
                ' a message line sits after 17 spaces.
                testo = "ERRORE" & vbCrLf & testo
                If visualizzaData Then
                    testo = SpaziInizialiData & testo
                    spazi = SpaziInizialiData & SpaziInizialiErrore
                Else
                    spazi = SpaziInizialiErrore
                End If

                testo = testo.Replace(Chr(13) & Chr(10), Chr(13) & Chr(10) & spazi)
                ' The block is written with visualizzaData False because the indent replaces the
                ' timestamp. PrimaEDopo puts exactly one blank line between each separator and the
                ' message.
                Scrivi(testo, InserisciRigaBiancaEnum.PrimaEDopo, False)

                ' The closing separator carries the trailing blank line, so that line comes after
                ' the separator.
                If inserisciRigaBianca = InserisciRigaBiancaEnum.Dopo Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, InserisciRigaBiancaEnum.Dopo, visualizzaData)
                Else
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, , visualizzaData)
                End If
            Catch ex As Exception
                ' Errors from the separator or from building the text end the process, as a failed
                ' write does in Scrivi.
                MsgBox.Stop(Nothing, "Il tentativo di scrittura sul file di log è fallito" & vbCrLf & vbCrLf & "Errore: " & ex.Message, True)
                Environment.Exit(0)
            End Try
        End If
    End Function
    'inserisciRigaBianca indica se lasciare una riga bianca prima e/o dopo la scrittura
    ''' <summary>Funzione di scrittura sul log file che specifica anche il carattere <paramref name="carattereSeparatore"/> con cui circondare la stringa e ne può specificare la lunghezza <paramref name="lunghezzaCarattereSeparatore"/></summary>
    ''' <param name="testo">Stringa passata per essere memorizzata cui eventualmente aggiungere 'caratterizzazioni' che dicono al sistema se debba essere inserito o meno un accapo</param>
    ''' <param name="lunghezzaCarattereSeparatore">Lunghezza della linea separatrice</param>
    ''' <param name="inserisciRigaBianca">Valore di <see cref="InserisciRigaBiancaEnum"/> che dice al sistema di lasciare o  meno una riga prima della stringa 'testo', una dopo, entrambe o non lasciare righe bianche</param>
    ''' <param name="visualizzaData">Flag che permette di indicare al sistema se visualizzare la data di sistema</param>
    Public Shared Function ScriviWarning( _
            ByVal testo As String,
            Optional ByVal carattereSeparatore As Char = "+"c,
            Optional ByVal lunghezzaCarattereSeparatore As Integer = 70,
            Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai,
            Optional ByVal visualizzaData As Boolean = True
        ) As Boolean

        ' Same flow as ScriviErrore, with "+" as the default separator and the WARNING label.
        If _nomeFile = "" Then Start(False, "Apertura automatica", "VellelioLog.txt", "C:\Temp")

        If testo <> String.Empty Then
            Dim spazi As String
            Try

                If inserisciRigaBianca = InserisciRigaBiancaEnum.Prima Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, InserisciRigaBiancaEnum.Prima, visualizzaData)
                Else
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, , visualizzaData)
                End If

                ' The label matches StringaWarning, so continuation lines are indented by its
                ' length plus one, 8 spaces, after any SpaziInizialiData.
                testo = "WARNING" & vbCrLf & testo
                If visualizzaData Then
                    testo = SpaziInizialiData & testo
                    spazi = SpaziInizialiData & SpaziInizialiWarning
                Else
                    spazi = SpaziInizialiWarning
                End If

                testo = testo.Replace(Chr(13) & Chr(10), Chr(13) & Chr(10) & spazi)

                ' No timestamp is written here; the indent stands in its place. PrimaEDopo
                ' separates the message from both separators by one blank line.
                Scrivi(testo, InserisciRigaBiancaEnum.PrimaEDopo, False)

                If inserisciRigaBianca = InserisciRigaBiancaEnum.Dopo Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, InserisciRigaBiancaEnum.Dopo, visualizzaData)
                Else
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, , visualizzaData)
                End If
            Catch ex As Exception
                MsgBox.Stop(Nothing, "Il tentativo di scrittura sul file di log è fallito" & vbCrLf & vbCrLf & "Errore: " & ex.Message, True)
                Environment.Exit(0)
            End Try
        End If
    End Function
    ''' <param name="inserisciRigaBianca">Valore di <see cref="InserisciRigaBiancaEnum"/> che dice al sistema di lasciare o  meno una riga prima della stringa 'testo', una dopo, entrambe o non lasciare righe bianche</param>
    ''' <param name="visualizzaData">Flag che permette di indicare al sistema se visualizzare la data di sistema</param>
    Public Shared Function ScriviTitolo( _
            ByVal testo As String, _
            ByVal inserisciRigaSeparazioneIniziale As Boolean, _
            ByVal inserisciRigaSeparazioneFinale As Boolean, _
            Optional ByVal carattereSeparatore As Char = "*"c, _
            Optional ByVal lunghezzaCarattereSeparatore As Integer = 70, _
            Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai, _
            Optional ByVal visualizzaData As Boolean = False _
        ) As Boolean

        ' Same default start as in Scrivi.
        If _nomeFile = "" Then Start(False, "Apertura automatica", "VellelioLog.txt", "C:\Temp")

        If testo <> String.Empty Then
            Try

                If inserisciRigaBianca = InserisciRigaBiancaEnum.Prima Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                    ' Writing an empty text with Prima produces only a blank line, unless the
                    ' previous call already ended with one.
                    Scrivi("", InserisciRigaBiancaEnum.Prima)
                End If
                If inserisciRigaSeparazioneIniziale Then
                    ' Separators never carry a timestamp, whatever visualizzaData says, so only
                    ' the title line can show the time.
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, , False)
                End If

                ' The title itself has no blank-line option. Blank lines come only from the two
                ' bare Scrivi calls around the block.
                Scrivi(testo, , visualizzaData)

                If inserisciRigaSeparazioneFinale Then
                    ScriviLineaSeparatrice(carattereSeparatore, lunghezzaCarattereSeparatore, , False)
                End If

                If inserisciRigaBianca = InserisciRigaBiancaEnum.Dopo Or inserisciRigaBianca = InserisciRigaBiancaEnum.PrimaEDopo Then
                    ' Writing an empty text with Dopo adds the trailing blank line and records it,
                    ' so a following Prima write does not add another.
                    Scrivi("", InserisciRigaBiancaEnum.Dopo)
                End If
            Catch ex As Exception
                MsgBox.Stop(Nothing, "Il tentativo di scrittura sul file di log è fallito" & vbCrLf & vbCrLf & "Errore: " & ex.Message, True)
                Environment.Exit(0)
            End Try
        End If

    End Function
    ''' <param name="inserisciRigaBianca">Valore di <see cref="InserisciRigaBiancaEnum"/> che dice al sistema di lasciare o  meno una riga prima della stringa 'testo', una dopo, entrambe o non lasciare righe bianche</param>
    ''' <param name="visualizzaData">Flag che permette di indicare al sistema se visualizzare la data di sistema</param>
    Public Shared Function ScriviDurataOperazione( _
            ByVal testoPrecedenteADurata As String, _
            ByVal dataInizio As Date, _
            ByVal dataFine As Date, _
            ByVal inserisciRigaSeparazioneIniziale As Boolean, _
            ByVal inserisciRigaSeparazioneFinale As Boolean, _
            Optional ByVal carattereSeparatore As Char = "*"c, _
            Optional ByVal lunghezzaCarattereSeparatore As Integer = 70, _
            Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai, _
            Optional ByVal visualizzaData As Boolean = False _
        ) As Boolean

        ' A tick is 100 nanoseconds, so dividing by 10,000,000 gives seconds as a Double. CInt
        ' rounds that to the nearest whole second, half to even. A span longer than
        ' Integer.MaxValue seconds throws OverflowException.
        Dim totale As Integer = CInt((dataFine.Ticks - dataInizio.Ticks) / 10000000)
        ' Integer division gives whole minutes, and secondi holds the seconds left over. For 135
        ' seconds this is 2 and 15, written as "2 minuti e 15 secondi". Math.Abs keeps the seconds
        ' positive when dataFine is before dataInizio.
        Dim minuti As Integer = totale \ 60
        Dim secondi As Integer = Math.Abs((minuti * 60) - totale)

        ' Zero minutes prints only seconds, and one minute uses the singular "minuto". Seconds are
        ' always "secondi", even when there is one. A span of a minute or more backwards gives
        ' negative minutes and takes the last branch; -135 seconds gives "-2 minuti e 15 secondi".
        If minuti = 0 Then
            testoPrecedenteADurata = testoPrecedenteADurata & secondi & " secondi"
        ElseIf minuti = 1 Then
            testoPrecedenteADurata = testoPrecedenteADurata & minuti & " minuto e " & secondi & " secondi"
        Else
            testoPrecedenteADurata = testoPrecedenteADurata & minuti & " minuti e " & secondi & " secondi"
        End If

        ' ScriviTitolo writes the text with its separators and blank lines, by default without a
        ' timestamp.
        ScriviTitolo( _
            testoPrecedenteADurata, _
            inserisciRigaSeparazioneIniziale, _
            inserisciRigaSeparazioneFinale, _
            carattereSeparatore, _
            lunghezzaCarattereSeparatore, _
            inserisciRigaBianca, _
            visualizzaData)

    End Function

    ''' <summary>
    ''' PadLeft on an empty string gives lunghezza copies of the character. A length of 0 gives an
    ''' empty text, which Scrivi does not write. A negative length throws before Scrivi is called.
    ''' </summary>
    Public Shared Sub ScriviLineaSeparatrice(ByVal carattereSeparatore As Char, Optional ByVal lunghezza As Integer = 70, Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai, Optional ByVal visualizzaData As Boolean = True)
        Scrivi("".PadLeft(lunghezza, carattereSeparatore), inserisciRigaBianca, visualizzaData)
    End Sub
    Public Shared Function ScriviConLineaLunga(ByVal testo As String, Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai) As Boolean
        ' " ".PadLeft(11, "-"c) is ten dashes and a space, so the text follows "---------- ".
        Scrivi(" ".PadLeft(11, "-"c) & testo, inserisciRigaBianca, True)
    End Function
    Public Shared Function ScriviConLinea(ByVal testo As String, Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai) As Boolean
        ' Puts five dashes and a space before the text.
        Scrivi(" ".PadLeft(6, "-"c) & testo, inserisciRigaBianca, True)
    End Function
    Public Shared Function ScriviConAsterischi(ByVal testo As String, Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai) As Boolean
        ' Puts fifteen asterisks and a space before the text.
        Scrivi(" ".PadLeft(16, "*"c) & testo, inserisciRigaBianca, True)
    End Function
    Public Shared Function ScriviUnaLineaDiTrattini(ByVal testo As String, Optional ByVal inserisciRigaBianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Mai) As Boolean
        ' Writes five dashes, a space, the text and a space, then dashes up to 90 characters in
        ' all. Longer text is not cut.
        Scrivi((" ".PadLeft(6, "-"c) & testo & " ").PadRight(90, "-"c), inserisciRigaBianca, True)
    End Function

    ''' <summary>
    ''' In append mode, writes add to an existing file and create it if it is missing.
    ''' </summary>
    Private Shared Sub Open()
        _scrittoreStruttura = New System.IO.StreamWriter(_pathEFile, True)
    End Sub
    ''' <summary>
    ''' Must follow every Open, since the next Open creates a new writer on the same file.
    ''' </summary>
    Private Shared Sub Close()
        _scrittoreStruttura.Close()
    End Sub

    ''' <summary>
    ''' Without a drive, the path includes the outcome prefix through _nomeFile. With a drive, the
    ''' unprefixed name is used, so no outcome appears in the name and SetNomeFile finds nothing to
    ''' rename.
    ''' </summary>
    Private Shared Sub ComponiPathEFile()
        _pathEFile = _directory & "\" & _nomeFile
        If _nomeFileSenzaEsito.Length > 3 Then
            ' A name with a drive, such as "D:\logs\run.txt", is used as the full path. The length
            ' check keeps Substring in range.
            If _nomeFileSenzaEsito.Substring(1, 2) = ":\" Then _pathEFile = _nomeFileSenzaEsito
        End If
    End Sub

    Public Shared Sub SetNomeFile()
        ' Keeps the path from before the change so the file can be moved from it.
        Dim old As String = _pathEFile
        If Inizializzato Then
            If _esitoInNomeFile Then
                ' Only a higher outcome replaces the prefix. A lower one rebuilds the name with
                ' the highest outcome so far, which leaves the path unchanged.
                If _esito > _esitoCorrentePerNomeFile Then
                    _nomeFile = _esito.ToString & " - " & _nomeFileSenzaEsito
                    _esitoCorrentePerNomeFile = _esito
                Else
                    _nomeFile = _esitoCorrentePerNomeFile.ToString & " - " & _nomeFileSenzaEsito
                End If
            Else
                ' Without the outcome in the name the path never changes, so no file is touched.
                _nomeFile = _nomeFileSenzaEsito
            End If
            ComponiPathEFile()
            If old <> _pathEFile Then
                ' The file is renamed on disk whenever the computed path changes. This works
                ' because every write closes the file again. If a file with the new name already
                ' exists, this log is appended to it.
                If System.IO.File.Exists(_pathEFile) Then
                    System.IO.File.AppendAllText(_pathEFile, System.IO.File.ReadAllText(old))
                    System.IO.File.Delete(old)
                Else
                    System.IO.File.Move(old, _pathEFile)
                End If
            End If
        End If
    End Sub
#Region " Tabelle "
    ''' <summary>
    ''' Columns are added in the order they appear. With cancellaColonnePreesistenti the array is
    ''' replaced by a single element; otherwise it grows by one and the new column goes at the end.
    ''' </summary>
    Public Shared Sub TabellaAggiungiColonna(ByVal Nome As String, ByVal lunghezza As Integer, Optional cancellaColonnePreesistenti As Boolean = False)
        If cancellaColonnePreesistenti Then
            ReDim TabellaColonne(0)
        Else
            ReDim Preserve TabellaColonne(TabellaColonne.Length)
        End If
        TabellaColonne(TabellaColonne.Length - 1).Nome = Nome
        TabellaColonne(TabellaColonne.Length - 1).Lunghezza = lunghezza
        ' On the first column the total restarts at 1 for the leading border, which also discards
        ' the total of earlier columns after a reset.
        If TabellaColonne.Length = 1 Then
            TabellaRigaLunghezzaTotale = 1
        End If
        TabellaRigaLunghezzaTotale += lunghezza + 3
    End Sub
    Public Shared Sub TabellaScriviIntestazione(ByVal visualizzaNumeroRecord As Boolean, Optional ByVal tabellaCarattereBordoEsternoOrizzontale As Char = "="c, Optional ByVal tabellaCarattereBordoEsternoVerticale As Char = "|"c, Optional ByVal tabellaCarattereBordoInternoOrizzontale As Char = "-"c, Optional ByVal tabellaCarattereBordoInternoVerticale As Char = "|"c, Optional ByVal tabellaCarattereBordoIntersezione As Char = "+"c)
        Dim j, k, i, c, l, z, x As Integer
        ' Stored so that TabellaScriviRiga knows whether its first column is the record number.
        _tabellaVisualizzaNumeroRecord = visualizzaNumeroRecord

        ' A column "N." of width 6 is put in front and every existing column moves one place
        ' right. Because TabellaColonne itself changes, each numbered call adds another such
        ' column, so call this once per column set.
        If visualizzaNumeroRecord Then
            Dim temp(TabellaColonne.Length) As TabellaColonneStruct
            ReDim Preserve TabellaColonne(TabellaColonne.Length)
            _tabellaNumeroRecord = 0
            temp(0).Nome = "N."
            temp(0).Lunghezza = 6
            TabellaRigaLunghezzaTotale += temp(0).Lunghezza + 3
            For x = 0 To temp.Length - 2
                temp(x + 1) = TabellaColonne(x)
            Next
            TabellaColonne = temp
        End If

        '------------------------tralascio i parametri e utilizzo i valori già settati--------------------------------------------------
        _tabellaCarattereBordoEsternoOrizzontale = tabellaCarattereBordoEsternoOrizzontale
        _tabellaCarattereBordoInternoOrizzontale = _tabellaCarattereBordoInternoOrizzontale
        _tabellaCarattereBordoEsternoVerticale = _tabellaCarattereBordoEsternoVerticale
        _tabellaCarattereBordoInternoVerticale = _tabellaCarattereBordoInternoVerticale
        _tabellaCarattereBordoIntersezione = _tabellaCarattereBordoIntersezione
        '-------------------------------------------------------------------------------------------------------------------------------

        TabellaRigaBordoEsternoOrizzontale = _tabellaCarattereBordoIntersezione.ToString
        ' After a leading intersection, each column adds Lunghezza + 2 fill characters and an
        ' intersection. Widths 6 and 4 give "+", 8 "=", "+", 6 "=", "+", which is 17 characters.
        For j = 0 To TabellaColonne.Length - 1
            TabellaRigaBordoEsternoOrizzontale &= _tabellaCarattereBordoEsternoOrizzontale.ToString.PadRight(TabellaColonne(j).Lunghezza + 2, _tabellaCarattereBordoEsternoOrizzontale) & _tabellaCarattereBordoIntersezione.ToString
        Next

        TabellaRigaBordoInternoOrizzontale = _tabellaCarattereBordoIntersezione.ToString
        ' Same shape as the outer border, with the inner fill character. It is written under a row
        ' or before the durations.
        For k = 0 To TabellaColonne.Length - 1
            TabellaRigaBordoInternoOrizzontale &= _tabellaCarattereBordoInternoOrizzontale.ToString.PadRight(TabellaColonne(k).Lunghezza + 2, _tabellaCarattereBordoInternoOrizzontale) & _tabellaCarattereBordoIntersezione.ToString
        Next

        ' Builds a row with blank cells. TrimEnd drops the last inner vertical so the row ends
        ' with the outer vertical.
        TabellaRigaSeparazioneOrizzontale = _tabellaCarattereBordoEsternoVerticale.ToString
        For l = 0 To TabellaColonne.Length - 1
            TabellaRigaSeparazioneOrizzontale &= "".PadRight(TabellaColonne(l).Lunghezza + 2) & _tabellaCarattereBordoInternoVerticale.ToString
        Next
        TabellaRigaSeparazioneOrizzontale = TabellaRigaSeparazioneOrizzontale.TrimEnd(_tabellaCarattereBordoInternoVerticale) & _tabellaCarattereBordoEsternoVerticale.ToString

        ' Names are padded to the column width with a space on each side. A name longer than
        ' Lunghezza is not cut and pushes the rest of the row right.
        TabellaRigaIntestazione = _tabellaCarattereBordoEsternoVerticale.ToString
        For i = 0 To TabellaColonne.Length - 1
            TabellaRigaIntestazione &= " " & TabellaColonne(i).Nome.PadRight(TabellaColonne(i).Lunghezza) & " " & _tabellaCarattereBordoInternoVerticale.ToString
        Next
        TabellaRigaIntestazione = TabellaRigaIntestazione.TrimEnd(_tabellaCarattereBordoInternoVerticale) & _tabellaCarattereBordoEsternoVerticale.ToString

        ' Writes five lines without a timestamp: outer border, empty row, names, empty row, outer
        ' border.
        Scrivi(TabellaRigaBordoEsternoOrizzontale, , False)
        Scrivi(TabellaRigaSeparazioneOrizzontale, , False)
        Scrivi(TabellaRigaIntestazione, , False)
        Scrivi(TabellaRigaSeparazioneOrizzontale, , False)
        Scrivi(TabellaRigaBordoEsternoOrizzontale, , False)
    End Sub

    Public Shared Sub TabellaScriviRiga(ByVal Valori() As String, ByVal inserisciRigabianca As InserisciRigaBiancaEnum, ByVal inserisciRigaBordoInferiore As Boolean, Optional ByVal tickFine As Long = 0, Optional ByVal tickInizioParziale As Long = 0, Optional ByVal tickInizioTotale As Long = 0)
        Dim i, j, k, z, y, x As Integer
        Dim temp As String

        ' With numbering, the values fill every column but the first, so Valori must hold one
        ' element fewer than TabellaColonne. The counter rises even on a mismatch.
        If _tabellaVisualizzaNumeroRecord Then
            _tabellaNumeroRecord += 1
            If TabellaColonne.Length - 1 = Valori.Length Then
                For i = 0 To TabellaColonne.Length - 1
                    If i = 0 Then
                        TabellaColonne(i).Valore = _tabellaNumeroRecord.ToString()
                    Else
                        TabellaColonne(i).Valore = Valori(i - 1)
                    End If
                Next
            Else
                ' On a count mismatch no Valore is set, and the columns keep the text of the
                ' previous row.
                Vellelio.MsgBox.Stop(Nothing, "ERRORE nella creazione di una tabella di Log" & Vellelio.Shortcut.CrLfDoppio & "il numero delle colonne è diverso da quello dei campi da scrivere", True)
            End If
        Else
            If TabellaColonne.Length = Valori.Length Then
                For i = 0 To TabellaColonne.Length - 1
                    TabellaColonne(i).Valore = Valori(i)
                Next
            Else
                Vellelio.MsgBox.Stop(Nothing, "ERRORE nella creazione di una tabella di Log" & Vellelio.Shortcut.CrLfDoppio & "il numero delle colonne è diverso da quello dei campi da scrivere", True)
            End If
        End If

        If inserisciRigabianca = InserisciRigaBiancaEnum.Prima Or inserisciRigabianca = InserisciRigaBiancaEnum.PrimaEDopo Then
            Scrivi(TabellaRigaSeparazioneOrizzontale, , False)
        End If

        Dim righeCampo As Integer
        For i = 0 To TabellaColonne.Length - 1
            ' A cell may hold several lines split on LF, and the row is as tall as its tallest
            ' cell. For "a" CRLF "b" and "c" this gives 2 lines: "a" beside "c", then "b" beside
            ' an empty cell.
            righeCampo = Math.Max(righeCampo, TabellaColonne(i).Valore.Split(Chr(10)).Length)
        Next
        Dim temparraystringhe(TabellaColonne.Length - 1)() As String
        For i = 0 To TabellaColonne.Length - 1
            ReDim temparraystringhe(i)(righeCampo - 1)
            Dim temparraystringhePartenza() As String = TabellaColonne(i).Valore.Split(Chr(10))
            For x = 0 To righeCampo - 1
                If x < temparraystringhePartenza.Length Then
                    ' TrimEnd removes the CR left by a CRLF split. Shorter cells are filled with
                    ' empty lines so every column has righeCampo entries.
                    temparraystringhe(i)(x) = temparraystringhePartenza(x).TrimEnd(Chr(13))
                Else
                    temparraystringhe(i)(x) = ""
                End If
            Next
        Next

        ' k keeps the width of the last written line, which the duration lines use to place their
        ' closing border.
        For y = 0 To righeCampo - 1
            temp = _tabellaCarattereBordoEsternoVerticale.ToString
            For z = 0 To temparraystringhe.Length - 1
                temp &= " " & temparraystringhe(z)(y).PadRight(TabellaColonne(z).Lunghezza) & " " & _tabellaCarattereBordoInternoVerticale.ToString
            Next
            temp = temp.TrimEnd(_tabellaCarattereBordoInternoVerticale) & _tabellaCarattereBordoEsternoVerticale.ToString
            Scrivi(temp, , False)
            k = temp.Length
        Next

        ' Durations show only when both ticks are positive, so the default 0 hides them. Ticks are
        ' 100 ns, so 15,000,000 ticks give 1.5, written as "1.50 secondi" in the current culture's
        ' number format. The singular is used only for exactly 1.
        If tickInizioParziale > 0 And tickFine > 0 Then
            Scrivi(TabellaRigaBordoInternoOrizzontale, , False)
            Dim sec0 As Double = (tickFine - tickInizioParziale) / 10000000
            temp = _tabellaCarattereBordoEsternoVerticale.ToString
            temp &= " Durata parziale: " & sec0.ToString("#,##0.00")
            If sec0 = 1 Then
                temp &= " secondo"
            Else
                temp &= " secondi"
            End If
            ' Spaces fill the line to k characters before the outer border. Math.Max avoids a
            ' negative count when the text is longer than the table.
            temp = temp & "".PadRight(Math.Max(0, k - temp.Length - 1)) & _tabellaCarattereBordoEsternoVerticale.ToString
            Scrivi(temp, , False)
        End If

        If tickInizioTotale > 0 And tickFine > 0 Then
            ' The inner border is written only once, so it is written here only if the partial
            ' duration did not already write it.
            If tickInizioParziale = 0 Then Scrivi(TabellaRigaBordoInternoOrizzontale, , False)
            Dim sec As Double = (tickFine - tickInizioTotale) / 10000000
            temp = _tabellaCarattereBordoEsternoVerticale.ToString
            temp &= " Durata totale:   " & sec.ToString("#,##0.00")
            If sec = 1 Then
                temp &= " secondo"
            Else
                temp &= " secondi"
            End If
            temp = temp & "".PadRight(Math.Max(0, k - temp.Length - 1)) & _tabellaCarattereBordoEsternoVerticale.ToString
            Scrivi(temp, , False)
        End If



        ' Dopo adds an empty row under the values.
        If inserisciRigabianca = InserisciRigaBiancaEnum.Dopo Or inserisciRigabianca = InserisciRigaBiancaEnum.PrimaEDopo Then
            Scrivi(TabellaRigaSeparazioneOrizzontale, , False)
        End If
        If inserisciRigaBordoInferiore Then
            Scrivi(TabellaRigaBordoInternoOrizzontale, , False)
        End If
    End Sub
    ''' <summary>
    ''' Closes the table with an optional empty row, then the outer border with a trailing blank
    ''' line by default.
    ''' </summary>
    Public Shared Sub TabellaScriviBordoInferiore(Optional ByVal inserisciRigabianca As InserisciRigaBiancaEnum = InserisciRigaBiancaEnum.Dopo, Optional ByVal inserisciSeparazioneOrizzontalePrima As Boolean = True)
        If inserisciSeparazioneOrizzontalePrima Then Scrivi(TabellaRigaSeparazioneOrizzontale, , False)
        Scrivi(TabellaRigaBordoEsternoOrizzontale, inserisciRigabianca, False)
    End Sub

#End Region
End Class
