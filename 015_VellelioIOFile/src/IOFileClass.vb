Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Signs text and files by appending an encrypted copy of the text, and verifies them by decrypting
''' that copy and comparing it with the text; the directory helpers apply the same signing to a
''' whole folder tree.
''' </summary>
Public Class IOFileClass
    ''' <summary>
    ''' Only Semplice is tested by the methods below: it selects DES with 8-byte key material, and
    ''' every other value, Ini and FileBase64 included, selects Triple DES with 24 bytes.
    ''' </summary>
    Public Enum TipoFileEnum As Integer
        Semplice = 0
        Triplo = 1
        ''' <summary>
        ''' A signed settings file (014 reads its INI files with these two). Like Triplo, they are
        ''' checked with Triple DES, the cipher ScriviFile signs every file with.
        ''' </summary>
        Ini = 2
        FileBase64 = 3
    End Enum
    ''' <summary>
    ''' Key and IV bytes from the latest Scrivi or Leggi call; each call overwrites them, so one
    ''' instance should not run two calls at once.
    ''' </summary>
    Private _accessoPubblico As Byte()
    Private _accessoPrivato As Byte()
    Private _lunghezza As Integer
    ''' <summary>
    ''' Held as Object, so CreateEncryptor and CreateDecryptor are late-bound calls on the DES or
    ''' Triple DES provider.
    ''' </summary>
    Private _lettore As Object

    Public Sub New()
        _accessoPubblico = New Byte() {}
        _accessoPrivato = New Byte() {}
    End Sub

    ''' <summary>
    ''' Returns the Base64 ciphertext with the 48 characters of both keys spliced into it, so that
    ''' Leggi needs no keys; returns "-1" on any rejected input or cryptographic failure.
    ''' </summary>
    Public Function Scrivi(ByVal stringa As String, ByVal tipoFile As TipoFileEnum, ByVal accessoPubblico As String, ByVal accessoPrivato As String) As String
        Dim memoriaExp As New MemoryStream()

        ' Normalizes each key by lowering it, removing spaces and swapping each vowel for an
        ' uppercase letter (a different set per key), so "Ab e" becomes "BbF"; the length checks
        ' apply to this normalized form.
        accessoPubblico = accessoPubblico.ToLower()
        accessoPubblico = accessoPubblico.Replace(" ", "")
        accessoPubblico = accessoPubblico.Replace("a", "B")
        accessoPubblico = accessoPubblico.Replace("e", "F")
        accessoPubblico = accessoPubblico.Replace("i", "L")
        accessoPubblico = accessoPubblico.Replace("o", "P")
        accessoPubblico = accessoPubblico.Replace("u", "V")

        accessoPrivato = accessoPrivato.ToLower()
        accessoPrivato = accessoPrivato.Replace(" ", "")
        accessoPrivato = accessoPrivato.Replace("a", "C")
        accessoPrivato = accessoPrivato.Replace("e", "G")
        accessoPrivato = accessoPrivato.Replace("i", "M")
        accessoPrivato = accessoPrivato.Replace("o", "Q")
        accessoPrivato = accessoPrivato.Replace("u", "Z")

        ' Both keys need 24 characters after normalization, because the splicing loop below reads
        ' exactly 24 characters from each, whichever algorithm is chosen.
        If accessoPubblico.Length < 24 Then
            MsgBox("Chiave pubblica troppo corta")
            Return "-1"
        End If
        If accessoPrivato.Length < 24 Then
            MsgBox("Chiave privata troppo corta")
            Return "-1"
        End If
        ' Since no accepted text is shorter than 96 characters, a real decryption in Leggi can
        ' never equal the "-1" error value.
        If stringa.Length < 96 Then
            MsgBox("Testo da trattare troppo breve")
            Return "-1"
        End If

        '*********************************************
        '********    criptaggio vero      ************  
        '*********************************************
        ' providers of cryptology services on Windows framework
        Try
            If tipoFile = TipoFileEnum.Semplice Then
                _lettore = New System.Security.Cryptography.DESCryptoServiceProvider()
                _lunghezza = 8
            Else
                _lettore = New System.Security.Cryptography.TripleDESCryptoServiceProvider()
                _lunghezza = 24
            End If
            ' The public key supplies the cipher key and the private key the IV, each cut to 8 or
            ' 24 characters; any non-ASCII character encodes to extra UTF-8 bytes, and the
            ' provider then throws, which returns "-1".
            _accessoPubblico = Encoding.UTF8.GetBytes(Strings.Left(accessoPubblico, _lunghezza))
            _accessoPrivato = Encoding.UTF8.GetBytes(Strings.Left(accessoPrivato, _lunghezza))

            Dim bytesInput() As Byte = Encoding.UTF8.GetBytes(stringa)
            Dim flussoDati As New CryptoStream(memoriaExp, _lettore.CreateEncryptor(_accessoPubblico, _accessoPrivato), CryptoStreamMode.Write)

            flussoDati.Write(bytesInput, 0, bytesInput.Length)
            ' Writes the padded last block, so memoriaExp holds the complete ciphertext before it
            ' is read below.
            flussoDati.FlushFinalBlock()
        Catch ex As Exception
            Return "-1"
        End Try

        '*********************************************
        '*******  criptaggio complesso    ************   
        '*********************************************
        Dim chiaveComposta As String = ""
        ' Interleaves the keys as pub0, priv0, pub1, priv1 and so on, giving 48 characters.
        For counterChiave As Integer = 0 To 23
            chiaveComposta = chiaveComposta + accessoPubblico.Substring(counterChiave, 1)
            chiaveComposta = chiaveComposta + accessoPrivato.Substring(counterChiave, 1)
        Next

        Dim hash As String = Convert.ToBase64String(memoriaExp.ToArray())
        Dim hashComposito As String = ""
        Dim counter1 As Integer = 0
        Dim counter2 As Integer
        Dim sezione As Integer

        ' For 96 ASCII characters, DES pads to 104 bytes, Base64 gives 140 characters and sezione
        ' is floor(140/48) = 2, so each key character follows two ciphertext characters.
        sezione = Math.Floor(hash.Length() / 48)

        For counter2 = 0 To 47
            hashComposito = hashComposito + hash.Substring(counter2 * sezione, sezione) +
            chiaveComposta.Substring(counter1, 1)

            counter1 = counter1 + 1
        Next

        ' Appends the leftover ciphertext (44 characters in the example), so the output is always
        ' the Base64 length plus 48, here 188.
        hashComposito = hashComposito + hash.Substring(48 * sezione)

        Return hashComposito
    End Function


    ''' <summary>
    ''' Reverses Scrivi: it pulls out the spliced key characters, rebuilds both keys, decrypts and
    ''' returns the text, or "-1" on any failure.
    ''' </summary>
    Public Function Leggi(ByVal stringa As String, ByVal tipoFile As TipoFileEnum) As String
        Dim accessoPubblico As String = ""
        Dim accessoPrivato As String = ""
        Dim encStringa As String = ""
        Dim chiaveComposta As String = ""
        Dim lunghezza As Integer

        '*********************************************
        '*******  decriptaggio complesso    ************   
        '*********************************************

        Try
            ' Subtracting the 48 key characters gives back Scrivi's sezione: (188 - 48) / 48
            ' floors to 2.
            lunghezza = Math.Floor((stringa.Length() - 48) / 48)

            For counter1 As Integer = 0 To 47
                encStringa = encStringa +
                stringa.Substring(counter1 * lunghezza + counter1, lunghezza)
                chiaveComposta = chiaveComposta +
                stringa.Substring(counter1 * lunghezza + counter1 + lunghezza, 1)
            Next

            ' Each group takes lunghezza + 1 characters, so the tail begins at 48 * 3 = 144 in the
            ' example.
            encStringa = encStringa + stringa.Substring(48 * (lunghezza + 1))

            ' Even positions of the interleaved string are the public key and odd positions the
            ' private key, which reverses the Scrivi loop.
            For counter1 As Integer = 0 To 23
                accessoPubblico = accessoPubblico + chiaveComposta.Substring(counter1 * 2, 1)
                accessoPrivato = accessoPrivato + chiaveComposta.Substring(counter1 * 2 + 1, 1)
            Next
        Catch ex As Exception
            Return "-1"
        End Try

        '*********************************************
        '********    decriptaggio vero      ************  
        '*********************************************
        Dim bytesInput(encStringa.Length) As Byte
        Try
            ' The type must match the one used by Scrivi, or the key length and cipher differ and
            ' decryption fails with "-1".
            If tipoFile = TipoFileEnum.Semplice Then
                _lettore = New System.Security.Cryptography.DESCryptoServiceProvider()
                _lunghezza = 8
            Else
                _lettore = New System.Security.Cryptography.TripleDESCryptoServiceProvider()
                _lunghezza = 24
            End If
            _accessoPubblico = Encoding.UTF8.GetBytes(Strings.Left(accessoPubblico, _lunghezza))
            _accessoPrivato = Encoding.UTF8.GetBytes(Strings.Left(accessoPrivato, _lunghezza))

            bytesInput = Convert.FromBase64String(encStringa)

            Dim memoriaExp As New MemoryStream()
            Dim flussoDati As New CryptoStream(memoriaExp, _lettore.CreateDecryptor(_accessoPubblico, _accessoPrivato), CryptoStreamMode.Write)

            flussoDati.Write(bytesInput, 0, bytesInput.Length)
            flussoDati.FlushFinalBlock()
            Return Encoding.UTF8.GetString(memoriaExp.ToArray())

        Catch ex As Exception
            Return "-1"
        End Try

    End Function

    ''' <summary>
    ''' Signs a file: it keeps the text up to any earlier marker, then writes that text, the marker
    ''' and the Scrivi output to pathOutput; it returns False only when Scrivi fails, while read and
    ''' write errors propagate.
    ''' </summary>
    Public Function ScriviFile(ByVal pathInput As String, ByVal pathOutput As String, ByVal tipoFile As TipoFileEnum, ByVal accessoPubblico As String, ByVal accessoPrivato As String) As Boolean
        Dim testiNonCriptati As String
        Dim secondoIdx As Integer
        Dim immagineDaCriptare As String
        Dim cifratore As IOFileClass
        Dim strCriptato As String
        Dim sLettore As New StreamReader(pathInput)
        Dim cartella As String
        Dim sw As StreamWriter


        ' legge il file chiaro
        testiNonCriptati = sLettore.ReadToEnd()
        sLettore.Close()

        ' elimina eventuale hash precedentemente inserito
        Dim primoIdx As Integer = testiNonCriptati.IndexOf(vellelioCryptography)

        ' Dropping everything from an existing marker on lets a signed file be signed again
        ' without stacking signatures.
        If primoIdx <> -1 Then
            testiNonCriptati = testiNonCriptati.Substring(0, primoIdx)
        End If

        ' Forces the text to end in at least one blank line, so the marker always sits on a line
        ' of its own.
        If Not testiNonCriptati.EndsWith(vbCrLf & vbCrLf) Then

            If testiNonCriptati.EndsWith(vbCrLf) Then
                testiNonCriptati += vbCrLf
            Else
                testiNonCriptati += vbCrLf & vbCrLf
            End If
        End If
        immagineDaCriptare = testiNonCriptati & vellelioCryptography & vbCrLf


        cifratore = New IOFileClass()
        ' The text before the marker, including the added line breaks, is what gets encrypted, and
        ' it must be at least 96 characters long.
        strCriptato = cifratore.Scrivi(testiNonCriptati, tipoFile, accessoPubblico, accessoPrivato)
        If strCriptato = "-1" Then Return False
        testiNonCriptati = ""
        secondoIdx = 0
        immagineDaCriptare = immagineDaCriptare + strCriptato


        ' salva l'hash criptato
        cartella = Path.GetDirectoryName(pathOutput)

        If Not Directory.Exists(cartella) Then Directory.CreateDirectory(cartella)

        sw = New StreamWriter(pathOutput)
        Try
            sw.Write(immagineDaCriptare)
        Finally
            sw.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Separates the signed text from its encrypted copy, and is followed by one CRLF.
    ''' </summary>
    Public Shared vellelioCryptography As String = "[Vellelio Cryptography]"
    ''' <summary>
    ''' Returns True only when the file exists, contains the marker and the copy after it decrypts
    ''' to exactly the text before it.
    ''' </summary>
    Public Function LeggiFile(ByVal pathInput As String, ByVal tipoFile As TipoFileEnum) As Boolean
        If Not File.Exists(pathInput) Then Return False

        Dim sLettore As New StreamReader(pathInput)
        Dim testoDaLeggere As String = sLettore.ReadToEnd()
        sLettore.Close()

        Dim idx As Integer = testoDaLeggere.IndexOf(vellelioCryptography)

        If idx = -1 Then Return False

        Dim testoVerificabile As String = testoDaLeggere.Substring(0, idx)
        ' Skips the marker and its two-character CRLF; if the line endings are converted, the copy
        ' and the comparison no longer match.
        Dim strCriptato As String = testoDaLeggere.Substring(idx + vellelioCryptography.Length + 2)
        Dim strDecriptato As String
        strDecriptato = ""

        Dim cifratore As New IOFileClass()

        strDecriptato = cifratore.Leggi(strCriptato, tipoFile)
        If (strDecriptato = "-1") Then Return False

        ' Ordinal comparison, so any edit to the signed text, even whitespace, fails the check.
        If testoVerificabile <> strDecriptato Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Signs every file under pathInput that matches filtroFile and mirrors it under pathOutput;
    ''' True only when every file succeeded.
    ''' </summary>
    Public Function ScriviDirectory(ByVal pathInput As String, ByVal pathOutput As String, ByVal filtroFile As String, ByVal tipoFile As TipoFileEnum, ByVal accessoPubblico As String, ByVal accessoPrivato As String) As Boolean
        Dim cifratore As New IOFileClass()
        Dim dirs() As String
        Dim dirOut As String
        Dim risultato As Boolean = True

        dirs = CercaFileNelleSubDirectory(pathInput, filtroFile)
        For counter As Integer = 0 To dirs.Length - 1
            ' Swaps the input root for the output root: with input "C:\in" and output "D:\out",
            ' "C:\in\a\b.txt" becomes "D:\out\a\b.txt".
            dirOut = pathOutput & dirs(counter).Substring(pathInput.Length)
            Dim success As Boolean
            success = cifratore.ScriviFile(dirs(counter), dirOut, tipoFile, accessoPubblico, accessoPrivato)
            ' A failed file clears the result but does not stop the loop.
            If Not success Then risultato = False
        Next
        Return risultato
    End Function


    ' method: cerca tutti i file nella cartella e nelle sue sottocartelle
    ' pst: pathIniziale directory di partenza
    ' pst: filtroFile filtro sul tipo di file ES: "*.txt"
    ' pre: ritorna vettore di stringhe PathName file trovato cercato
    Public Function CercaFileNelleSubDirectory(ByVal pathIniziale As String, ByVal filtroFile As String) As String()
        Dim listaFiles As New ArrayList()
        Dim listaCartelle As New Stack()
        Dim corrente As String
        listaCartelle.Push(pathIniziale)
        ' Depth-first walk with an explicit stack; a folder's files are listed before its
        ' subfolders, which come off the stack in reverse order.
        While listaCartelle.Count > 0
            corrente = listaCartelle.Pop().ToString()
            Try
                ' aggiunge alla lista tutti i files
                listaFiles.AddRange(Directory.GetFiles(corrente, filtroFile))
                ' inserisce le sub directory
                For Each str As String In Directory.GetDirectories(corrente)
                    listaCartelle.Push(str)
                Next
            Catch ex As Exception
                ' A folder that cannot be read is reported and skipped, and the walk goes on.
                MsgBox("Errore nell'enumerazione dei files " & ex.Message)
            End Try

        End While

        ' With no files found this declares 0 To -1, an empty array.
        Dim ritorno(0 To listaFiles.Count - 1) As String

        For idx As Integer = 0 To listaFiles.Count - 1
            ritorno(idx) = listaFiles(idx).ToString()
        Next

        Return ritorno
    End Function

End Class
