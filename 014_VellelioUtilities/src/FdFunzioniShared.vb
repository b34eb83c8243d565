Imports System.Globalization
Imports System.Data.SqlDbType
Imports Vellelio.Data
Imports SelveLia.DB
Imports System.IO

''' <summary>
''' Shared helpers; every member is Shared except the Roman numeral converter, which needs an
''' instance.
''' </summary>
Public Class FdFunzioniShared

    '-------------------------------------------------------------------------------
    '----------------------------- Costanti ----------------------------------------
    '•••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••••
    '-------------------------------------------------------------------------------
    Private Shared separatoreDecimale As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    '-------------------------------------------------------------------------------
    Public Shared ScheduledTaskProgramName As String = "schtasks.exe"

    Public Shared Function CopiaDirectory(ByVal input As String, ByVal output As String, Optional ByVal dirOutputEsistente As Boolean = False) As Boolean
        'Descrizione:
        '	Effettua una copia integrale (compresi le sottodirectory ed il relativo contenuto) di una
        '	directory in un'altra
        'Ingresso:
        '	input:				directory di input da cui copiare
        '	output				directory di output
        '	dirOutputEsistente		Se la directory di output esiste già, non viene segnalato
        '						alcun errore e i files esistenti vengono sovrascritti
        'Uscita:
        '	(none)
        Dim dirInfo As System.IO.DirectoryInfo
        Dim vettoreDiNomiDirectory() As String
        Dim nomeDirectorySorgente As String
        Dim nomeDirectoryDestinazione As String
        Dim x As Integer
        Dim msg As String = "Messaggio emesso dalla funzione 'CopiaDirectory'" & Shortcut.CrLfDoppio()

        If Not Directory.Exists(input) Then MsgBox.Error(Nothing, msg & "La directory di input specificata non esiste" & Shortcut.CrLf() & Shortcut.TraApici(input, "'", "'", True), True)
        If dirOutputEsistente = False Then
            If Directory.Exists(output) Then MsgBox.Error(Nothing, msg & "La directory di output esiste già" & Shortcut.CrLf() & Shortcut.TraApici(output, "'", "'", True), True)
            'Creazione della directory root principale
            Directory.CreateDirectory(output)
        Else
            If Not Directory.Exists(output) Then MsgBox.Error(Nothing, msg & "La directory di output non esiste ancora" & Shortcut.CrLf() & Shortcut.TraApici(output, "'", "'", True), True)
        End If

        'Ricerca della directory e delle sottodirectory
        vettoreDiNomiDirectory = Nothing
        ' The array comes back with the root's own name in element 0, followed by paths
        ' relative to input in depth-first order, so a parent always comes before its
        ' subdirectories.
        CaricaDirAndSotDir(input, input, vettoreDiNomiDirectory)

        'Copia di tutti i files di tutte le directory
        For x = 0 To vettoreDiNomiDirectory.Length - 1
            ' Element 0 is a bare directory name, not a relative path, so the root maps
            ' straight onto input and output.
            If x = 0 Then
                nomeDirectorySorgente = input
                nomeDirectoryDestinazione = output
            Else
                nomeDirectorySorgente = Path.Combine(input, vettoreDiNomiDirectory(x))
                nomeDirectoryDestinazione = Path.Combine(output, vettoreDiNomiDirectory(x))
            End If
            '------------ Elaborazione localizzata -----------------
            Directory.CreateDirectory(nomeDirectoryDestinazione)
            dirInfo = New DirectoryInfo(nomeDirectorySorgente)

            'Ottenimento listino files della singola directory
            For Each file As FileInfo In dirInfo.GetFiles
                ' Overwriting is allowed only when dirOutputEsistente is True. Otherwise
                ' File.Copy throws if the target file already exists.
                System.IO.File.Copy(file.FullName, Path.Combine(nomeDirectoryDestinazione, file.Name), dirOutputEsistente)
            Next
        Next
    End Function
    '-------------------------------------------------------------------------------------------------------------

    Private Shared Function CaricaDirAndSotDir(ByVal directoryBase As String, ByVal directory As String, _
                                               ByRef vettoreDiNomiDirectories() As String) As Boolean
        'Descrizione:
        '	Funzione di supporto della funzione 'CopiaDirectory()' che si occupa del caricamento ricorsivo
        '	di tutte le sottodirectory di una directory partendo da una root directory
        'Ingresso:
        '	directoryBase:				directory iniziale
        '	directory:					directory di cui controllare le sottodir
        '	vettoreDiNomiDirectories	carica i nomi delle sottodirectory di 'directory'
        'Uscita:
        '	(none)
        Dim dirInfo As DirectoryInfo
        Dim sottodir As DirectoryInfo

        dirInfo = New DirectoryInfo(directory)
        ' Only the outermost call, where both arguments are the same, resets the array.
        ' Recursive calls share the same ByRef array and append to it.
        If directoryBase = directory Then
            ReDim vettoreDiNomiDirectories(0)
            vettoreDiNomiDirectories(0) = dirInfo.Name
        End If
        For Each sottodir In dirInfo.GetDirectories
            ' The array grows by one slot for each subdirectory found.
            ReDim Preserve vettoreDiNomiDirectories(vettoreDiNomiDirectories.Length)
            ' This strips the base path and one separator to get a relative path: base "C:\a"
            ' and "C:\a\b\c" give "b\c". The base is taken as a full path without trailing
            ' separator, as FullName is, also when given relative or with one ("a", "C:\a\").
            vettoreDiNomiDirectories(vettoreDiNomiDirectories.Length - 1) = sottodir.FullName.Substring(New DirectoryInfo(directoryBase).FullName.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar).Length + 1)
            CaricaDirAndSotDir(directoryBase, sottodir.FullName, vettoreDiNomiDirectories)
        Next
    End Function
    '----------------------------------------------------------------------------------------

    Public Shared Function ConfrontoStrutturaTraDueTabelle(ByVal database As FdDatabase, ByVal nomeTabellaDB As String, ByVal tabellaDS As DataTable, Optional ByVal offsetTabella2 As Integer = 0) As Boolean
        'Descrizione:
        '	Verifica che la struttura di una tabella DB e la struttura di una tabella DS (Dataset)
        '	siano uguali (è un test usato all'interno di alcuni metodi Update della class AdDBComparatoreDiVers)
        'Ingresso:
        '	database					database di lavoro dal quale prelevare la tabella
        '	nomeTabellaDB				tabella db
        '	tabellaDS				    tabella dataset
        '	offsetTabella2				utile per gestire tabelle diverse nei confronti della struttura
        '						        (come avviene nel metodo di AdDBComparatoreDiVers "UpdateStrutturaNuovaTabTMP" )
        'Uscita:
        '(none)
        Dim infoTabella As New Vellelio.UI.FdTableInfo(database, nomeTabellaDB, False, False)

        ' This overload reads the database table's layout and then applies the DataTable
        ' comparison.
        ConfrontoStrutturaTraDueTabelle(infoTabella.Table, tabellaDS, offsetTabella2)

        'Fine
        infoTabella.Dispose()
        infoTabella = Nothing
    End Function
    '---------------------------------------------------------------------------------------------------------

    Public Shared Function ConfrontoStrutturaTraDueTabelle(ByVal tabellaDB As DataTable, ByVal tabellaDS As DataTable, Optional ByVal offsetTabella2 As Integer = 0) As Boolean
        'Descrizione:
        '	Verifica che la struttura di una tabella DB e la struttura di una tabella DS (Dataset)
        '	siano uguali
        'Ingresso:
        '	tabellaDB				    tabella db
        '	tabellaDS				    tabella dataset
        '	offsetTabella2				utile per gestire tabelle diverse nei confronti della struttura
        '						        (come il template ed il csv)
        'Uscita:
        '(none)
        Dim msgTitoloGenerale As String = ""
        Dim i As Integer
        '--------------------------------------------------------------------------------------------------

        'Caso Anomalo 1: il numero delle colonne delle due tabelle DB e DS non coincide
        If tabellaDB.Columns.Count <> tabellaDS.Columns.Count - offsetTabella2 Then
            ' offsetTabella2 skips that many leading columns of the dataset table. With an
            ' offset of 1, database column i is compared with dataset column i + 1, and the
            ' dataset needs one extra column.
            msgTitoloGenerale = "Il numero di colonne delle due tabelle non è uguale" & Shortcut.CrLfDoppio()
            msgTitoloGenerale = msgTitoloGenerale & tabellaDB.TableName & " (database) colonne " & tabellaDB.Columns.Count.ToString() & Shortcut.CrLf()
            msgTitoloGenerale = msgTitoloGenerale & tabellaDS.TableName & " (dataset) colonne " & (tabellaDS.Columns.Count - offsetTabella2).ToString() & Shortcut.CrLf()
        Else
            ' Only the first difference in name or type is reported, because each case leaves
            ' the loop. Types must match exactly by full name, so Int32 and Int64 count as
            ' different.
            For i = 0 To tabellaDB.Columns.Count - 1
                ' Caso Anomalo 2: tabella DB → Nome NON Coincidente tabella Dataset
                If tabellaDB.Columns(i).ColumnName <> tabellaDS.Columns(i + offsetTabella2).ColumnName Then
                    msgTitoloGenerale = "Il nome della colonna" & Shortcut.TraApici(i.ToString(), "'", "'", True) & "non coincide" & Shortcut.CrLfDoppio()
                    msgTitoloGenerale = msgTitoloGenerale & tabellaDB.TableName & " (database) nome " & tabellaDB.Columns(i).ColumnName & Shortcut.CrLf()
                    msgTitoloGenerale = msgTitoloGenerale & tabellaDS.TableName & " (dataset) nome " & tabellaDS.Columns(i + offsetTabella2).ColumnName.ToString() & Shortcut.CrLf()
                    Exit For
                ElseIf tabellaDB.Columns(i).DataType.FullName <> tabellaDS.Columns(i + offsetTabella2).DataType.FullName Then
                    ' Caso Anomalo 3: tabella DB → Tipo NON Coincidente tabella Dataset.
                    msgTitoloGenerale = "Il tipo della colonna" & Shortcut.TraApici(i.ToString(), "'", "'", True) & "non coincide" & Shortcut.CrLfDoppio()
                    msgTitoloGenerale = msgTitoloGenerale & tabellaDB.TableName & " (database) tipo " & tabellaDB.Columns(i).DataType.FullName & Shortcut.CrLf()
                    msgTitoloGenerale = msgTitoloGenerale & tabellaDS.TableName & " (dataset) tipo " & tabellaDS.Columns(i + offsetTabella2).DataType.FullName.ToString() & Shortcut.CrLf()
                    Exit For
                End If
            Next
        End If
        'Segnalazione dell'eventuale differenza riscontrata fra le due strutture
        If msgTitoloGenerale <> "" Then MsgBox.Error(Nothing, msgTitoloGenerale, _
                    "Confronto struttura tabelle utilizzate:" & Shortcut.CrLfDoppio() & _
                    tabellaDB.TableName & " sul database" & Shortcut.CrLf() & _
                    tabellaDS.TableName & " sul dataset", True)
        Return True
    End Function
    '-------------------------------------------------------------------------------------------------------

    Public Shared Function VirgolaMobile(ByVal valore As Decimal, ByVal minDec As Integer, ByVal maxDec As Integer, Optional ByVal separatoreMigliaia As Boolean = True, Optional ByVal NullSeZero As Boolean = True) As String
        '   Questa funzione è un tentativo per la soluzione del problema di arrotondamento dei decimali, dovuto alle
        '	funzioni delle .NET.
        '	Si procede in questa maniera: si separa la parte intera dalla parte decimale del valore
        '	e si procede quindi alla concatenazione fra la parte intera formattata e i decimali conservati
        '	in una variabile esterna, ripulendo poi la stringa ottenuta.
        'Ingresso:
        '	valore					    Numerico da elaborare
        '	minDec					    Minimo numero di decimali da mostrare
        '	maxDec					    Massimo numero di decimali da mostrare
        '   separatoreMigliaia          Se il parametro è passato come true, il numero restituito avrà
        '                               "." a separazione delle migliaia
        '	NullSeZero				    Se viene passato il valore "NullSeZero"= TRUE, la funzione restituisce una stringa 
        '						        vuota nel caso in cui il valore di input sia ZERO.
        'Uscita:
        'Stringa vuota oppure una stringa con un numero opportunamente formattato
        Dim Output As String
        ' Every result uses "," for decimals and "." for thousands, whatever the current
        ' culture, because both separators are written here as literal text.
        Dim i As Integer
        Dim j As Integer
        Dim Aux1 As String
        Dim Aux2 As String
        Dim Aux3 As String
        Dim Aux4 As String
        Dim Negativo As Boolean
        Dim ValoreDecimale As Decimal
        Dim ValoreIntero As Decimal
        Dim ValoreIn As Decimal = valore
        Dim ZeriDec As String = "".PadRight(20, "0")
        '--------------------------------------------------------------------------------------------------

        'Se il parametro NullSeZero è attivo, se il valore di questo è ZERO viene restituita una stringa vuota
        If ValoreIn = 0 And NullSeZero Then Return ""
        'Separazione della PARTE INTERA dalla PARTE DECIMALE tramite l'operatore Mod
        ValoreDecimale = ValoreIn Mod 1
        ' Decimal Mod keeps the sign of the value, so -12.345 splits into -12 and -0.345. The
        ' integer part is then formatted to at least 12 digits, so 1234 becomes
        ' "000000001234".
        ValoreIntero = ValoreIn - ValoreDecimale
        'Conversione in tipo carattere della parte intera su dodici cifre
        Output = ValoreIntero.ToString("".PadRight(12, "0"))
        'Ricerca segno meno associato al valore
        Negativo = False
        If ValoreIntero < 0 Or ValoreDecimale < 0 Then
            Negativo = True
            ' For a value such as -0.5 the integer part is 0 and formats with no sign, so the
            ' minus is added here. This gives negatives the 13-character layout that the
            ' slices below expect.
            If Not Output.StartsWith("-") Then Output = "-" + Output
        End If
        If Negativo Then
            ' With a leading minus the first slice takes it along, so each group starts one
            ' character later: "-000000001234" gives "-000", "000", "001", "234".
            Aux1 = Output.Substring(0, 4) 'prima terna a partire da sinistra per le migliaia di miliardo
            Aux2 = Output.Substring(4, 3)
            Aux3 = Output.Substring(7, 3)
            Aux4 = Output.Substring(10, 3)
        Else
            Aux1 = Output.Substring(0, 3) 'prima terna a partire da sinistra per le migliaia di miliardo
            Aux2 = Output.Substring(3, 3)
            Aux3 = Output.Substring(6, 3)
            Aux4 = Output.Substring(9, 3)
        End If
        'Il numero passato come parametro prevede una formattazione delle migliaia a separazione "."
        If separatoreMigliaia Then Output = Aux1 & "." & Aux2 & "." & Aux3 & "." & Aux4
        'Codice propedeutico alla gestione dei decimali: caso non nullo
        If ValoreDecimale <> 0 Then
            'Somma della parte decimale al risultato della parte intera
            If ValoreDecimale > 0 Then Output += "," & ValoreDecimale.ToString("0." & ZeriDec).Substring(2) Else Output += "," & ValoreDecimale.ToString("0." & ZeriDec).Substring(3)
        Else
            ' Both branches leave exactly 20 decimal digits after the comma. Formatting with
            ' 20 places gives "0.xxxx" or "-0.xxxx", and Substring(2) or Substring(3) removes
            ' that lead-in. A zero fraction gets 20 zeros. The later cut of 20 - maxDec
            ' characters relies on this count.
            Output += "," & ZeriDec
        End If
        'Soppressione dei caratteri non significativi a sinistra
        If Output.StartsWith("-") Then
            'Loop per l'eliminazione di tutti gli zeri anteposti alla prima cifra significativa
            For i = 0 To 13
                ' Each TrimStart removes only one kind of character, so every pass strips one
                ' block of zeros and the dot after it. Fourteen passes cover more than the
                ' four groups. A zero integer part disappears completely and leaves the comma
                ' first, for example "-,50000...".
                Output = Output.TrimStart("-")
                Output = Output.TrimStart("0")
                Output = Output.TrimStart(".")
            Next
            'Inserimento segno dopo il "-" e prima di una virgola qualora fosse il primo carattere dopo la pulitura
            If Output.StartsWith(",") Then
                ' This rebuilds the sign and the leading zero lost in the trim: -0.5 comes
                ' back as "-0,5".
                Output = "-0" & Output
            Else
                Output = "-" & Output
            End If
        Else
            'Qualora non ve ne sia l'esigenza, questi caratteri vengono cancellati lasciando in piedi solo virgola decimale 
            ' e numeri significativi
            For j = 0 To 13
                Output = Output.TrimStart("0")
                Output = Output.TrimStart(".")
            Next
        End If
        'Calcolo della variabile di lunghezza del segmento da eliminare nel codice successivo
        i = 20 - maxDec
        'Troncamento della stringa di uscita ai primi maxDec decimali
        Output = Output.Substring(0, Output.Length - i)
        'Eliminazione degli zeri decimali finali, conservandone comunque almeno minDec
        For i = minDec To maxDec - 1
            ' At this point the text has exactly maxDec decimals, cut without rounding:
            ' 1.23456 with maxDec 2 gives "1,23". The loop then drops at most maxDec - minDec
            ' trailing zeros, so 1.5 with minDec 1 and maxDec 3 goes from "1,500" to "1,5".
            If Output.Length > 1 Then
                If Output.EndsWith("0") Then
                    Output = Output.Substring(0, Output.Length - 1)
                Else
                    Exit For
                End If
            Else
                Exit For
            End If
        Next
        'Correzione di output quando la rimozione degli zeri lascia la virgola come ultimo carattere
        If Output.Length > 1 Then If Output.EndsWith(",") Then Output = Output.Substring(0, Output.Length - 1)
        'Compensazione della eccessiva rimozione a sinistra
        If Output.StartsWith(",") Then
            ' Values under 1 lost their integer zero in the trim, so ",5" becomes "0,5".
            Output = "0" & Output
        End If
        ' Zero with NullSeZero False ends as "," after trimming, because a one-character
        ' string skips the comma removal above. It becomes "0," and then "0".
        If Output = "0," Then Output = "0"
        'Restituzione valore di output
        Return Output
    End Function
    '-------------------------------------------------------------------------------------------------------------

    Public Shared Function GetFilesBinaryFromDatabase(ByVal utilizzo As String, ByVal categoria As String, ByVal nome As String, _
                                                      ByVal deposito As Integer, ByVal postazione As String, ByRef arrayDiBytes() As Byte) As Boolean
        'Descrizione:
        '	Copia un file dal database in una directory selezionata per la successiva elaborazione
        '	del contenuto come tipo Binary
        'Input:
        '	utilizzo:					tipologia di utilizzo dell'applicazione
        '	categoria:
        '	nome:
        '	deposito:
        '	postazione:
        'output:
        '   arrayDiBytes                Array che conterrà i dati Binari
        Dim DBNameDB As String
        Dim ConnectionString As String
        Dim Db As AdDBSelveLia
        '----------------------------------------------------

        DBNameDB = Configuration.DatabaseClass.GetDBName(utilizzo, True)
        ' The database name depends on utilizzo, and the connection is opened from the
        ' connection string built for that name.
        ConnectionString = Configuration.DatabaseClass.GetConnectionString(DBNameDB)
        Db = New AdDBSelveLia()
        Db.InitializeWithConnectionString(ConnectionString)
        'Read -> Binary
        If Not Db.VellelioFilesBinary.Read(categoria, nome, deposito, postazione) Then Return False
        ' arrayDiBytes is assigned only after a successful Read. On failure the caller's array
        ' keeps whatever it held before.
        arrayDiBytes = Db.VellelioFilesBinary.Row.Dati
        Return True
    End Function
    '----------------------------------------------------------------------------------------------------------

    Public Shared Function GetFilesBinaryFromDatabase(ByVal utilizzo As String, ByVal categoria As String, ByVal nome As String, _
                                                      ByVal deposito As Integer, ByVal postazione As String, ByVal fileDiDestinazione As String) As Boolean
        'Descrizione:
        '	Copia un file dal database in una directory selezionata per la successiva elaborazione
        '	del contenuto come tipo Binary
        'Input:
        '	utilizzo:					tipologia di utilizzo dell'applicazione
        '	categoria:
        '	nome:
        '	deposito:
        '	postazione:
        '	fileDiDestinazione:
        Dim dati() As Byte
        '----------------------------------------------------

        If fileDiDestinazione = "" Then Return False

        ' An empty destination returns False before the database is touched.
        dati = Nothing
        If Not GetFilesBinaryFromDatabase(utilizzo, categoria, nome, deposito, postazione, dati) Then Return False

        'Scrittura file temporaneo fisico dal BYTES ottenuto
        Dim fs As New FileStream(fileDiDestinazione, FileMode.Create, FileAccess.Write)
        ' FileMode.Create truncates an existing file at the destination. Closing the
        ' BinaryWriter also closes the FileStream under it.
        Dim bs As New BinaryWriter(fs)
        bs.Write(dati)
        bs.Close()
        bs = Nothing
        Return True
    End Function
    '----------------------------------------------------------------------------------------------------------

    Public Shared Function ProperConvertTo(ByVal stringa As String, Optional ByVal soloParolaIniziale As Boolean = False) As String
        '	Trasforma la prima lettera di ogni parola di una stringa da minuscola a maiuscola
        'Ingresso:
        '	stringa:				            stringa di input da formattare
        '	soloParolaIniziale				    conversione in maiuscolo solo della prima lettera della stringa
        'Uscita:
        ' 	(none)
        Dim Output As String
        Dim ElementoCorrente As String
        Dim ElementtoSplittato() As String

        'Caso in cui la stringa sia vuota
        If stringa.Length < 1 Then Return ""
        'Prima il caso riguardante la sola prima parola della stringa
        If soloParolaIniziale Then
            ' Only the first character is uppercased and all the rest lowercased: "mARIO
            ' rossi" gives "Mario rossi".
            Return stringa.Substring(0, 1).ToUpper() & stringa.Substring(1).ToLower()
        End If

        'Ottenimento valori per inizio ciclo
        Output = ""
        ' Splitting on a single space leaves empty elements where spaces repeat. Each empty
        ' element gets its own space back, so "a  b" becomes "A  B" with the spacing kept.
        ElementtoSplittato = stringa.Split(" ")
        For Each ElementoCorrente In ElementtoSplittato
            If ElementoCorrente.Length > 0 Then
                Output &= ElementoCorrente.Substring(0, 1).ToUpper() & ElementoCorrente.Substring(1).ToLower() & " "
            Else
                Output &= " "
            End If
        Next
        'Eliminazione dello spazio aggiunto dopo l'ultimo elemento della stringa
        If Output.Length > 0 Then Output = Output.Substring(0, Output.Length - 1)
        Return Output
    End Function
    '-------------------------------------------------------------------------------------------------

    Public Shared Sub ScheduleDailyTask(ByVal name As String, ByVal programName As String, ByVal programParameter As String, ByVal hour As String, ByVal user As String, ByVal password As String)
        'Descrizione:
        '	Schedula un'operazione giornaliera
        'Ingresso:
        '	name					nome programma
        '	programName				nome file eseguibile
        '	programParameter				parametri del programma
        '	hour					ora solare (HH:mm)
        '	user					nome utente
        '	password				password utente
        '
        'Uscita:
        '(none)
        Dim processo As Process
        ' The existence check looks in the Windows system folder.
        Dim NomeFile As String = Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System), ScheduledTaskProgramName)
        '-------------------------------------------------------------------------------------------
        If Not File.Exists(NomeFile) Then
            MsgBox.Error(Nothing, _
                        "Creazione operazione pianificata" & Shortcut.TraApici(name, "'", "'", True) & "non effettuata" & Shortcut.CrLfDoppio() & _
                        "Il programma" & Shortcut.TraApici(NomeFile, "'", "'", True) & "non esiste.", False)
        End If
        'Controllo sulla presenza di ogni singolo campo di input
        If name = String.Empty OrElse _
            programName = String.Empty OrElse _
            hour = String.Empty OrElse _
            user = String.Empty Then
            MsgBox.Error(Nothing, "Non sono stati inseriti tutti i dati necessari" & Shortcut.CrLf() & _
                         "Creazione operazione pianificata non effettuata", False)
        ElseIf InStr(name, """") > 0 OrElse _
            InStr(hour, """") > 0 OrElse _
            InStr(user, """") > 0 OrElse _
            InStr(password, """") > 0 Then
            ' Each of these values is wrapped in double quotes on the command line, so an
            ' embedded quote would end the value early.
            MsgBox.Error(Nothing, "I dati inseriti contengono virgolette non ammesse" & Shortcut.CrLf() & _
                         "Creazione operazione pianificata non effettuata", False)
        Else
            processo = New Process()
            ' The program is started by bare file name, so Windows resolves it through the
            ' normal executable search rather than through the path checked above.
            processo.StartInfo.FileName = ScheduledTaskProgramName
            processo.StartInfo.RedirectStandardError = True
            processo.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            ' Program and parameters share one quoted /tr value. For example, name "Backup",
            ' program "C:\p.exe", parameters "-x", hour "02:00" and user "u" give /create /tn
            ' "Backup" /tr "C:\p.exe -x" /sc daily /st "02:00" /ru "u".
            processo.StartInfo.Arguments = " /create /tn """ & name & """ /tr """ & programName & " " & programParameter & _
                                            """ /sc daily /st """ & hour & """ /ru """ & user & """"
            ' /rp is passed only when a password is given.
            If password <> String.Empty Then processo.StartInfo.Arguments &= " /rp """ & password & """"
            ' Redirecting standard error requires UseShellExecute to be False.
            processo.StartInfo.UseShellExecute = False
            processo.Start()
            ' This polls once a second and blocks the calling thread until schtasks.exe exits.
            While Not processo.HasExited
                System.Threading.Thread.Sleep(1000)
            End While
            ' schtasks.exe reports failure through a nonzero exit code.
            If processo.ExitCode <> 0 Then
                MsgBox.Error(Nothing, "Creazione operazione pianificata" & Shortcut.TraApici(name, "'", "'", True) & "non effettuata" & Shortcut.CrLfDoppio, False)
            Else
                MsgBox.Information(Nothing, "Creazione operazione pianificata" & Shortcut.TraApici(name, "'", "'", True) & "avvenuta con successo")
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------

    Public Function ConvertitoreNumeroArabicoInNumeroRomano(ByVal numeroArabico As Integer) As String
        'Descrizione:
        '	Convertitore da numero arabico a numero romano da 0 a 3999
        'Ingresso:
        '	numeroArabico				numero arabico da convertire in romano
        'Uscita:
        '(none)				        
        Dim ConvertitoreNumero As Integer
        Dim NumeroRomano As String
        Dim Romano() As String
        Dim Arabico() As Integer
        '--------------------------------------------------------------------------------------------

        'Controlli preliminari
        If numeroArabico = 0 Then Return ""
        ' Zero has already returned an empty string, because there is no Roman zero.
        If numeroArabico < 0 Then
            MsgBox.Warning(Nothing, "La funzione ConvertitoreNumeroArabicoInNumeroRomano() non è in grado di convertire numeri negativi" & Shortcut.TraApici(numeroArabico.ToString(), "'", "'", True), False)
            Return ""
        End If
        ' No symbol above M exists in the table, so 3999 (MMMCMXCIX) is the largest value
        ' accepted.
        If numeroArabico > 3999 Then
            MsgBox.Warning(Nothing, "La funzione ConvertitoreNumeroArabicoInNumeroRomano() non è in grado di convertire il numero " & numeroArabico & " poichè è troppo grande (il limite massimo è 3999)", False)
            Return ""
        End If


        'Assegnazione valori iniziali
        NumeroRomano = ""
        ' Values and symbols are kept in ascending order, with the subtractive pairs included.
        ' The loop below walks from the highest entry down and takes each one as often as it
        ' fits.
        ReDim Arabico(12)
        ReDim Romano(12)

        Arabico(0) = 1
        Romano(0) = "I"
        Arabico(1) = 4
        Romano(1) = "IV"
        Arabico(2) = 5
        Romano(2) = "V"
        Arabico(3) = 9
        Romano(3) = "IX"
        Arabico(4) = 10
        Romano(4) = "X"
        Arabico(5) = 40
        Romano(5) = "XL"
        Arabico(6) = 50
        Romano(6) = "L"
        Arabico(7) = 90
        Romano(7) = "XC"
        Arabico(8) = 100
        Romano(8) = "C"
        Arabico(9) = 400
        Romano(9) = "CD"
        Arabico(10) = 500
        Romano(10) = "D"
        Arabico(11) = 900
        Romano(11) = "CM"
        Arabico(12) = 1000
        Romano(12) = "M"

        'Conversione
        For ConvertitoreNumero = Arabico.Length - 1 To 0 Step -1
            ' Worked example: 1994 takes M (leaving 994), CM (94), XC (4) and IV, giving
            ' MCMXCIV.
            Do While (numeroArabico >= Arabico(ConvertitoreNumero))
                NumeroRomano = NumeroRomano & Romano(ConvertitoreNumero)
                numeroArabico -= Arabico(ConvertitoreNumero)
            Loop
        Next

        'Output
        Return NumeroRomano
    End Function
    
    '-------------------------------------------------------------------------------------------------------------

    Public Shared Function ConvertiNumeroInLettere(ByVal cifra As Decimal, ByVal prefisso As String, ByVal suffisso As String, ByVal separatoreMigliaia As String, ByVal separatoreDecimale As String, ByVal convertiDecimali As Boolean) As String
        'Descrizione:
        '	Converte il decimal "cifra" in valuta lettere
        'Ingresso:
        '	cifra					BigDecimal
        '	prefisso
        '	suffisso
        '	separatoreMigliaia
        '	separatoreDecimale
        '	convertiDecimali			variabile di scelta su come convertire le cifre dopo la virgola:
        '						true:	vengono convertite in lettere come un numero intero
        '						false:	vengono lasciate in cifre
        'Uscita:
        '(none)
        Dim Valore As String
        ' Inside this method separatoreDecimale is the parameter, not the shared field of the
        ' same name. It must match the separator that cifra.ToString() writes in the current
        ' culture.
        Dim IndexSeparatore As Integer
        Dim Decimali As String
        Dim Interi As String
        Dim DecimaliInLettere As String
        Dim InteriInLettere As String
        '-----------------------------------------------------------

        'Normalizzazione del numero passato: in caso di presenza del separatore decimale
        'vengono cancellati gli eventuali zeri alla sua destra
        Valore = cifra.ToString()
        If Valore.IndexOf(separatoreDecimale) <> -1 Then
            ' Trailing zeros are trimmed only when a separator is present, so 100 keeps its
            ' zeros. "12,500" becomes "12,5", and "3,00" becomes "3," and then "3".
            Valore = Valore.TrimEnd("0")
            If Valore.EndsWith(separatoreDecimale) Then Valore = Valore.TrimEnd(separatoreDecimale)
        End If

        Interi = ""
        Decimali = ""
        InteriInLettere = ""
        DecimaliInLettere = ""

        'Separazione del valore in un valore intero e uno eventualmente decimale, nel caso di presenza
        IndexSeparatore = Valore.IndexOf(separatoreDecimale)
        If IndexSeparatore = -1 Then
            'caso senza decimali
            InteriInLettere = Intero(Valore, separatoreMigliaia) 'si converte solo la parte intera nella forma giusta in lettere
        Else
            'caso con decimali
            Interi = Valore.Substring(0, IndexSeparatore)
            Decimali = Valore.Substring(IndexSeparatore + 1)
            InteriInLettere = Intero(Interi, separatoreMigliaia)
            If convertiDecimali Then 'Chiamata al metodo come se stesse ricevendo un numero espresso solo in interi
                ' The decimals are spelled as an integer, so leading zeros do not show in
                ' words: "05" and "5" both give "cinque".
                DecimaliInLettere = Intero(Decimali, "")
            Else
                DecimaliInLettere = Decimali
            End If
            ' The separator stays between the integer words and the decimals.
            InteriInLettere = InteriInLettere & separatoreDecimale & DecimaliInLettere
        End If

        'Viene aggiunto il prefisso e il suffisso passati con i parametri
        InteriInLettere = prefisso & InteriInLettere & suffisso
        'Output vero e proprio della funzione
        Return InteriInLettere
    End Function
    '------------------------------------------------------------------------------------------------------------------

    Private Shared Function Intero(ByVal input As String, ByVal separatoreMigliaia As String) As String
        'Descrizione:
        '	Metodo privato usato da "ConvertiNumeroInLettere" per la conversione della parte intera del numero
        'Ingresso:
        '	input:					parte intera del numero
        '	separatoreMigliaia:			separatore delle migliaia da utilizzare
        'Uscita:
        '	(none)
        Dim Gruppi() As String
        Dim i As Integer
        Dim InputFinale As String
        Dim InputCorrente As String

        'Caso particolare: mille
        If input = "1000" Then Return "mille"

        'Definizione di gruppi di tre cifre a partire da destra
        ReDim Gruppi(-1)
        ' The digits are split into groups of three from the right, with the last group
        ' possibly shorter. "1234567" gives "567", "234", "1", and index 0 is the units group.
        Do
            ReDim Preserve Gruppi(Gruppi.Length)
            If input.Length > 3 Then
                Gruppi(Gruppi.Length - 1) = input.Substring(input.Length - 3)
                input = input.Substring(0, input.Length - 3)
            Else
                Gruppi(Gruppi.Length - 1) = input
                Exit Do
            End If
        Loop

        'Ciclo di conversione
        InputFinale = ""
        InputCorrente = ""
        For i = 0 To Gruppi.Length - 1
            'Conversione triplette per mezzo del metodo privato disposto sotto
            InputCorrente = TreCifre(Gruppi(i).PadLeft(3, "0"c), i, Gruppi.Length)
            'Aggiunta del suffisso relativo al gruppo
            ' A group of "000" above the units adds no word: 1000000 is "unmilione", not
            ' "unmilionemila".
            If i > 0 AndAlso Gruppi(i).PadLeft(3, "0"c) = "000" Then Continue For
            Select Case i
                Case 0
                    'una terna (da NNN)
                    InputFinale = InputCorrente
                Case 1
                    'una coppia di terne (da NNNNNN)
                    If Gruppi(i).PadLeft(3, "0"c) = "001" Then 'caso particolare per MILLE
                        ' A thousands group of "001" is written as "mille", without the "un"
                        ' prefix.
                        InputFinale = "mille" & InputFinale
                    Else  'caso generico
                        InputFinale = InputCorrente & "mila" & InputFinale
                    End If
                Case 2
                    'tre terne (da NNNNNNNNN)
                    If Gruppi(i).PadLeft(3, "0"c) = "001" Then 'caso particolare per UN MILIONE
                        ' At the millions and billions level a group of "001" takes the
                        ' singular form, so 1000000000 gives "unmiliardo" and 2 in that group
                        ' gives "duemiliardi".
                        InputFinale = InputCorrente & "milione" & InputFinale
                    Else  'caso generico
                        InputFinale = InputCorrente & "milioni" & InputFinale
                    End If
                Case 3
                    'quattro terne (da NNNNNNNNNNNN)
                    If Gruppi(i).PadLeft(3, "0"c) = "001" Then 'caso particolare per UN MILIARDO
                        InputFinale = InputCorrente & "miliardo" & InputFinale
                    Else  'caso generico
                        InputFinale = InputCorrente & "miliardi" & InputFinale
                    End If
            End Select
            ' The separator is put in front of the text built so far unless this is the
            ' leftmost group, so it lands between groups. With "/" as separator, "2500" gives
            ' "duemila/cinquecento".
            If Not i = Gruppi.Length - 1 Then
                InputFinale = separatoreMigliaia & InputFinale
            End If
        Next
        Return InputFinale
    End Function
    '-------------------------------------------------------------------------------------------------------------------------------------------------

    Private Shared Function TreCifre(ByVal input As String, ByVal indice As Integer, ByVal numeroGruppi As Integer) As String
        'Descrizione:
        '	Metodo di appoggio di "ConvertiNumeroInLettere()", si occupa del trattamento di un gruppo di tre cifre,
        '       qualsiasi esse siano
        'Ingresso:
        '	input					gruppo di tre cifre da convertire
        '	indice					posizione del gruppo di tre cifre a partire da destra
        '	numeroGruppi				numero totale dei gruppi
        'Uscita:
        '	(none)
        Dim Output As String
        Dim EseguiVuolesi As Boolean
        '----------------------------------------------------------------------------------

        Output = ""
        ' The output starts empty and is built from hundreds, then tens, then units.
        EseguiVuolesi = True

        ' The hundreds word is chosen from the whole three-digit value, so 0 to 99 add no
        ' hundreds.
        Select Case CType(input, Integer)
            Case Is < 100
                'caso < 100 --> nessuna centinaia
            Case Is < 200
                Output = "cento"
            Case Is < 300
                Output = "duecento"
            Case Is < 400
                Output = "trecento"
            Case Is < 500
                Output = "quattrocento"
            Case Is < 600
                Output = "cinquecento"
            Case Is < 700
                Output = "seicento"
            Case Is < 800
                Output = "settecento"
            Case Is < 900
                Output = "ottocento"
            Case Else
                Output = "novecento"
        End Select

        'TRATTAMENTO DELLA COPPIA DELLE DECINE
        'caso di PRIMO ACCOPPIAMENTO delle DECINE (da 00 a 19)
        Dim Coppia As String
        Dim ParteDecine As String
        ' Tens and units under 20 have irregular names and are looked up as a pair. From 20
        ' upward the name is built from a stem plus a unit.
        If CType(input.Substring(1), Integer) < 20 Then
            Coppia = input.Substring(1)
            Select Case Coppia
                Case "00"
                    ' "zero" is produced only for a single-group number with no hundreds. A
                    ' "000" group inside a larger number, or "100", adds nothing.
                    If numeroGruppi = 1 And Output = "" Then Output = "zero"
                Case "01"
                    ' At indice 0 and 1 a final one is "uno", as in "ventunomila" (a thousands
                    ' group of "001" is "mille", written by Intero). From indice 2 upward it is
                    ' "un", as in "unmilione".
                    If indice <= 1 Then Output &= "uno" Else Output &= "un"
                Case "02"
                    Output &= "due"
                Case "03"
                    Output &= "tre"
                Case "04"
                    Output &= "quattro"
                Case "05"
                    Output &= "cinque"
                Case "06"
                    Output &= "sei"
                Case "07"
                    Output &= "sette"
                Case "08"
                    Output &= "otto"
                Case "09"
                    Output &= "nove"
                Case "10"
                    Output &= "dieci"
                Case "11"
                    Output &= "undici"
                Case "12"
                    Output &= "dodici"
                Case "13"
                    Output &= "tredici"
                Case "14"
                    Output &= "quattordici"
                Case "15"
                    Output &= "quindici"
                Case "16"
                    Output &= "sedici"
                Case "17"
                    Output &= "diciassette"
                Case "18"
                    Output &= "diciotto"
                Case "19"
                    Output &= "diciannove"
            End Select
        Else
            'SECONDO ACCOPPIAMENTO
            ParteDecine = input.Substring(1, 1)
            ' The middle digit picks the tens stem. A 1 in this position never gets here,
            ' because values under 20 were handled above.
            Select Case ParteDecine
                Case "2"
                    Output &= "vent"
                Case "3"
                    Output &= "trent"
                Case "4"
                    Output &= "quarant"
                Case "5"
                    Output &= "cinquant"
                Case "6"
                    Output &= "sessant"
                Case "7"
                    Output &= "settant"
                Case "8"
                    Output &= "ottant"
                Case "9"
                    Output &= "novant"
            End Select
            'Con unità 1 o 8 la vocale finale della decina viene elisa (es. 'ventuno', 'trentotto')
            If input.Substring(2, 1) <> "1" And input.Substring(2, 1) <> "8" Then
                ' "vent" takes "i" and every other stem takes "a": 25 gives "venticinque" and
                ' 35 gives "trentacinque".
                If input.Substring(1, 1) = "2" Then Output &= "i" Else Output &= "a"
            End If
            Select Case input.Substring(2)
                Case "0"
                    'nessuna unità da aggiungere (esempio: 20, 30, ...)
                Case "1"
                    If indice <= 1 Then Output &= "uno" Else Output &= "un"
                Case "2"
                    Output &= "due"
                Case "3"
                    Output &= "tre"
                Case "4"
                    Output &= "quattro"
                Case "5"
                    Output &= "cinque"
                Case "6"
                    Output &= "sei"
                Case "7"
                    Output &= "sette"
                Case "8"
                    Output &= "otto"
                Case "9"
                    Output &= "nove"
            End Select
        End If
        Return Output
    End Function
    '--------------------------------------------------------------------------------------------------------------------------

    Public Shared Function TrasformaElencoSeparatoDaSpaziInVettore(ByVal elenco As String) As String()
        Dim ElencoSplittato() As String
        Dim ElencoSenzaVuoti() As String

        ' Splitting on a single space leaves empty strings for leading, trailing and repeated
        ' spaces, and these are dropped. " a  b " gives "a" and "b". Only spaces separate
        ' items; tabs do not.
        ElencoSplittato = elenco.Split(" ")
        ReDim ElencoSenzaVuoti(-1)

        For i As Integer = 0 To ElencoSplittato.Length - 1
            If ElencoSplittato(i) <> "" Then
                ReDim Preserve ElencoSenzaVuoti(ElencoSenzaVuoti.Length)
                ElencoSenzaVuoti(ElencoSenzaVuoti.Length - 1) = ElencoSplittato(i)
            End If
        Next
        Return ElencoSenzaVuoti
    End Function
    '----------------------------------------------------------------------------------------

    Public Shared Function TrasformaVettoreInFiltroSQL(ByVal vettore() As String) As String
        'Descrizione:
        '	Trasforma un vettore in un filtro/ list per SQL pronto all'uso, basta farlo precedere da IN (come SQLWhereList)
        'Ipotizzato il caso dell'utilizzo per ricerche di testo, racchiude ogni elemento tra apici
        Dim Output As String
        '-----------------------------------------------------------
        If vettore.Length = 0 Then Return " '' "

        ' An empty array returns a single empty literal, so an IN ( ... ) built from the
        ' result still has one value.
        Output = ""
        'Ciclo che, a partire dall'elenco ottenuto, costruisce una lista filtro del tipo SQL
        For i As Integer = 0 To vettore.Length - 1
            If i > 0 Then Output &= ", "
            ' Each single quote inside a value is doubled before the value is quoted, as SQL
            ' string literals require: O'Hara becomes O''Hara.
            Output &= Shortcut.TraApici(Replace(vettore(i), "'", "''"), "'", "'", True)
        Next
        Return Output
    End Function
    '---------------------------------------------------------------------------------------------------------------

    Public Shared Function TrasformaElencoSeparatoDaSpaziInFiltroSQL(ByVal elenco As String) As String
        'Descrizione:
        '	Trasforma un elenco separato da spazi in un filtro/ list per SQL pronto all'uso
        Dim ElencoSenzaVuoti() As String
        Dim Output As String
        '-------------------------------------------------------


        ElencoSenzaVuoti = TrasformaElencoSeparatoDaSpaziInVettore(elenco)
        ' An empty or all-space list gives the same single empty literal as the array version.
        If ElencoSenzaVuoti.Length = 0 Then Return " '' "

        Output = ""
        'Ciclo che, a partire dall'elenco ottenuto, costruisce una lista filtro del tipo SQL
        For i As Integer = 0 To ElencoSenzaVuoti.Length - 1
            If i > 0 Then Output &= ", "
            ' Quotes are doubled here in the same way as TrasformaVettoreInFiltroSQL does.
            Output &= Shortcut.TraApici(Replace(ElencoSenzaVuoti(i), "'", "''"), "'", "'", True)
        Next
        Return Output
    End Function
    '------------------------------------------------------------------------------------------------------------------
End Class
