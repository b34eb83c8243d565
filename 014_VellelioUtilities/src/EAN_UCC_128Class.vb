' Builds and reads GS1-style Code 128 barcodes in which the character "~" marks an FNC1 separator.
' GeneraStringaBinaria turns text into a string of 0s and 1s. It uses Code 128 set C for digit
' pairs and set B for single characters, then appends a modulo 103 check symbol and the stop
' pattern, reading bar patterns from BarCode128Class.arCodes128. GeneraImmagineBarcode hands that
' string to a BarCode128Class instance and returns the drawing as BMP bytes. Each encoding call
' also leaves the symbol values and their code sets in the shared arrays vettoreValori and
' vettoreCodifiche, in the form LeggiCodificaDallaMatrice takes once FillMatrice has filled the
' shared table. DecodificaStringaLettaDaScanner splits scanned text on "~" and parses each piece
' by its application identifier, while CalcoloCheckDigitSSCC appends the check digit to a 17-digit
' code.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Public Class EAN_UCC_128Class
    ''' <summary>
    ''' Holds one parsed element of a scanned string: the application identifier and its data, or
    ''' the data followed by an error text when it does not match the expected length or form.
    ''' </summary>
    Public Structure BarcodeStruct
        ''' <summary>
        ''' Set to the recognized prefix, to "-1" for text found before the first "~", or to the
        ''' whole piece when no known prefix matches.
        ''' </summary>
        Public ApplicationIdentifier As String
        Public Codice As String
    End Structure
    ' modulo che permette di gestire il codice a barre 128 in EAN_UCC
    Public Shared Function CalcoloCheckDigitSSCC(ByVal SSCC As String) As String
        ' Weights the 17 digits 3,1,3,1... from the leftmost one and appends the digit that raises
        ' the sum to the next multiple of 10. Example: 12345678901234567 gives 41 * 3 + 32 = 155;
        ' the next multiple is 160, so the result is 123456789012345675.
        Dim NColonna As Integer
        Dim Somma As Integer
        Dim CheckDigit As Integer

        ' il codice "puro" è 18 cifre, se ho già aggiunto il check digit esce
        If SSCC.Length = 18 Then
            ' An 18-character code is taken as already carrying its check digit and comes back
            ' untouched, so a second call does not add another digit.
            Return SSCC
        End If
        ' se non è di 17 dà un messaggio di errore grave
        If SSCC.Length <> 17 Then
            ' Any length other than 17 or 18 is reported here; the weighting below is laid out for
            ' exactly 17 digits, with weight 3 on the first one.
            MsgBox.Stop(Nothing, "Funzione 'CalcoloCheckDigitSSCC' il codice SSCC ha lunghezza diversa da 17", True)
        End If

        Somma = 0
        CheckDigit = 0
        ' Index 0 is the leftmost digit, so even indexes get weight 3 and odd ones weight 1; each
        ' character is converted on its own with CInt.
        For NColonna = 0 To SSCC.Length - 1
            ' faccio la somma nelle colonne dispari moltiplicando per 3 le cifre che stanno lì
            If NColonna Mod 2 = 0 Then
                Somma += 3 * CInt(SSCC.Chars(NColonna).ToString)
            Else
                Somma += CInt(SSCC.Chars(NColonna).ToString)
            End If
        Next

        ' se la somma è multipla di 10 il check digit è zero
        If Somma Mod 10 = 0 Then
            CheckDigit = 0
        Else
            ' Distance up to the next multiple of 10: a sum of 155 gives (15 + 1) * 10 - 155 = 5;
            ' the multiple-of-10 branch above keeps this formula from producing 10.
            CheckDigit = (CInt(Math.Floor(Somma / 10)) + 1) * 10 - Somma
        End If
        ' aggiungo il check digit
        Return SSCC & CheckDigit
    End Function
    ''' <summary>
    ''' Symbol values of the last encoded text, from start code to stop code in emission order;
    ''' shared, so every call of GeneraStringaBinaria overwrites them.
    ''' </summary>
    Public Shared vettoreValori() As Integer
    ''' <summary>
    ''' Code set in force when each value of vettoreValori was written; for a set-switch value this
    ''' is the set before the switch, because Codifica changes only after the entry is recorded.
    ''' </summary>
    Public Shared vettoreCodifiche() As BarCode128Class.Tipo128Enum
    ''' <summary>
    ''' Index of the last filled slot in both arrays; -1 means none, and AggiornaVettori increments
    ''' it before each write.
    ''' </summary>
    Private Shared indiceVettori As Integer

    ' genero una stringa di 0 e 1 che poi manderò al disegno del codice a barre
    Public Shared Function GeneraStringaBinaria(ByVal testo As String) As String
        ' Output is start B (104), then each non-empty "~"-separated piece, preceded by FNC1 (102)
        ' unless it is the first piece, then the check symbol and stop (106). Digit pairs go in
        ' set C and lone characters in set B. Example: "~0012" gives the values 104, 102, 99, 0,
        ' 12, check, 106. Every pattern appended to the string is also recorded through
        ' AggiornaVettori, and the two must stay in step for the checksum to match the bars.
        Dim StringaBinaria As String
        Dim CodiciIniziali() As String
        Dim Codifica As BarCode128Class.Tipo128Enum
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        ' controllo il testo e se ci sono caratteri non gestibili ritorno
        If Not ControllaStringaDaCodificare(testo) Then
            ' Rejected text leaves both shared arrays empty and returns an empty string rather
            ' than a partial code.
            ReDim vettoreValori(-1)
            ReDim vettoreCodifiche(-1)
            Return ""
        End If

        ' Room for 100 symbol values, start, check and stop included; both arrays are trimmed to
        ' the real count at the end.
        ReDim vettoreValori(99)
        ReDim vettoreCodifiche(99)
        indiceVettori = -1
        ' Codice 128 B carta per caratteri 32-126: A-Z,!=* ecc.
        Codifica = BarCode128Class.Tipo128Enum.Code128B
        ' Value 104 is passed both to arCodes128 for its bars and to AggiornaVettori for the
        ' record; every symbol below follows this same pairing.
        StringaBinaria = BarCode128Class.arCodes128(104)
        AggiornaVettori(104, Codifica)

        ' faccio uno split dovuto alla QUOTE  è comunque un FNC1
        CodiciIniziali = testo.Split("~")
        For I = 0 To CodiciIniziali.Length - 1
            ' Empty pieces, such as the one before a leading "~" or between "~~", add nothing, not
            ' even FNC1.
            If CodiciIniziali(I).Length > 0 Then
                ' metto FNC1 (102) all'inizio se non è il primo dei separtori
                If I > 0 Then
                    ' FNC1 is emitted for any non-empty piece whose index is above zero, so a
                    ' leading "~" puts one in front of the first data, while text before the first
                    ' "~" gets none.
                    StringaBinaria += BarCode128Class.arCodes128(102)
                    AggiornaVettori(102, Codifica)
                End If

                ' cerco la codifica dei caratteri presenti in modo da cambiare se ottimizzazione
                If IsNumeric(CodiciIniziali(I)) Then
                    ' An all-digit piece of even length splits exactly into pairs, so only a
                    ' switch to set C is needed, and none if set C is still active from an earlier
                    ' piece.
                    If CodiciIniziali(I).Length Mod 2 = 0 Then
                        ' numero di cifre pari: passo alla codifica C
                        If Codifica = BarCode128Class.Tipo128Enum.Code128B Then
                            ' Value 99 switches to set C; Codifica changes after the recording, so
                            ' this entry carries set B.
                            StringaBinaria += BarCode128Class.arCodes128(99)
                            AggiornaVettori(99, Codifica)
                            Codifica = BarCode128Class.Tipo128Enum.Code128C
                        End If
                    Else
                        ' se attraversa un numero dispari dalla C cambio temporanemanete la codifica per il primo carattere
                        If Codifica = BarCode128Class.Tipo128Enum.Code128C Then
                            ' Value 100 returns to set B so that the leading odd digit can be
                            ' written as a single character.
                            StringaBinaria += BarCode128Class.arCodes128(100)
                            AggiornaVettori(100, Codifica)
                            Codifica = BarCode128Class.Tipo128Enum.Code128B
                        End If
                        ' posso comunque sempre mettere un carattere direttamente perchè = 32 ad A se faro un dispari nella stringa
                        StringaBinaria += BarCode128Class.arCodes128(Asc(CodiciIniziali(I).Chars(0)) - 32)
                        ' In set B a character's value is its code minus 32, so "0" (48) becomes
                        ' 16; consuming this digit leaves an even count for set C. Example:
                        ' "0112345" writes "0" as 16, then 99, then the pairs 11, 23 and 45.
                        AggiornaVettori(Asc(CodiciIniziali(I).Chars(0)) - 32, Codifica)
                        ' rimuovo il carattere matchato
                        CodiciIniziali(I) = CodiciIniziali(I).Substring(1)
                        ' qui cambia codifica automaticamente
                        StringaBinaria += BarCode128Class.arCodes128(99)
                        ' The switch back to C is recorded under set B, since Codifica changes
                        ' only on the next line.
                        AggiornaVettori(99, Codifica)
                        Codifica = BarCode128Class.Tipo128Enum.Code128C
                    End If

                    ' Steps two digits at a time over a piece that now has even length; each pair
                    ' text such as "23" reaches AggiornaVettori, whose parameter is Integer, as
                    ' the value 23.
                    For J = 0 To CodiciIniziali(I).Length - 1 Step 2
                        StringaBinaria += BarCode128Class.arCodes128(CodiciIniziali(I).Substring(J, 2))
                        AggiornaVettori(CodiciIniziali(I).Substring(J, 2), Codifica)
                    Next
                Else
                    ' ci sono caratteri non numerici: le coppie di cifre vanno in C, il resto in B
                    For K = 0 To CodiciIniziali(I).Length - 1
                        ' Mixed piece: a pair test is made only while at least two characters
                        ' remain; a last lone character goes to the set B branch below.
                        If K <= CodiciIniziali(I).Length - 2 Then
                            ' Two consecutive digits are packed into one set C symbol, after
                            ' switching from B when needed.
                            If IsNumeric(CodiciIniziali(I).Substring(K, 2)) Then
                                If Codifica = BarCode128Class.Tipo128Enum.Code128B Then
                                    StringaBinaria += BarCode128Class.arCodes128(99)
                                    AggiornaVettori(99, Codifica)
                                    Codifica = BarCode128Class.Tipo128Enum.Code128C
                                End If
                                ' certe volte mi converte automaticamente, ATTENTO!!!!, in questo modo me lo salva BENE
                                StringaBinaria += BarCode128Class.arCodes128(CodiciIniziali(I).Substring(K, 2))
                                AggiornaVettori(CodiciIniziali(I).Substring(K, 2), Codifica)
                                ' Advancing the loop variable here, on top of the For step, skips
                                ' the second digit of the pair just written.
                                K += 1
                            Else
                                ' When the two characters are not a digit pair, only the first is
                                ' written in set B; the next one is tested again on the following
                                ' pass.
                                If Codifica = BarCode128Class.Tipo128Enum.Code128C Then
                                    StringaBinaria += BarCode128Class.arCodes128(100)
                                    AggiornaVettori(100, Codifica)
                                    Codifica = BarCode128Class.Tipo128Enum.Code128B
                                End If
                                StringaBinaria += BarCode128Class.arCodes128(Asc(CodiciIniziali(I).Chars(K)) - 32)
                                AggiornaVettori(Asc(CodiciIniziali(I).Chars(K)) - 32, Codifica)
                            End If
                        Else
                            ' Final single character, always written in set B as its code minus
                            ' 32.
                            If Codifica = BarCode128Class.Tipo128Enum.Code128C Then
                                StringaBinaria += BarCode128Class.arCodes128(100)
                                AggiornaVettori(100, Codifica)
                                Codifica = BarCode128Class.Tipo128Enum.Code128B
                            End If
                            StringaBinaria += BarCode128Class.arCodes128(Asc(CodiciIniziali(I).Chars(K)) - 32)
                            AggiornaVettori(Asc(CodiciIniziali(I).Chars(K)) - 32, Codifica)
                        End If
                    Next K
                End If
            End If
        Next
        ' aggiungo il codice di controllo
        AggiornaVettori(CalcolaCheckSum(vettoreValori), Codifica)
        ' The check value is computed over the buffer before it is stored, so it is not part of
        ' its own sum; its bars are then taken from the last filled slot.
        StringaBinaria += BarCode128Class.arCodes128(vettoreValori(indiceVettori))
        ' aggiungo il tailer
        StringaBinaria += BarCode128Class.arCodes128(106) & "11"
        ' Stop code 106 is recorded after the pattern string has received both the stop pattern
        ' and the extra "11" bars.
        AggiornaVettori(106, Codifica)
        ' Trims the shared arrays to the symbols actually written, from start through stop.
        ReDim Preserve vettoreValori(indiceVettori)
        ReDim Preserve vettoreCodifiche(indiceVettori)
        Return StringaBinaria

    End Function


    ' calcolo il check sum modulo 103
    Private Shared Function CalcolaCheckSum(ByVal vettore() As Integer) As Integer
        ' Weighted sum: the first value (the start code) counts once and each following value is
        ' multiplied by its position, then reduced modulo 103. Example: start B 104 followed by
        ' "A" (33) gives 104 + 33 * 1 = 137, and 137 mod 103 = 34. Unwritten slots of the
        ' 100-entry buffer are 0 and add nothing.
        Dim I As Integer
        Dim checkSum As Integer
        checkSum = vettore(0)
        For I = 1 To vettore.Length - 1
            checkSum += vettore(I) * I
        Next I
        Return (checkSum Mod 103)
    End Function

    ''' <summary>
    ''' Accepts the text only when no character has a code above 138, that is a value above 106
    ''' after subtracting 32; the first offending character is named in a warning and False is
    ''' returned.
    ''' </summary>
    Private Shared Function ControllaStringaDaCodificare(ByVal testo As String) As Boolean
        Dim I As Integer
        For I = 0 To testo.Length - 1
            If Asc(testo.Chars(I)) - 32 > 106 Then
                MsgBox.Warning(Nothing, "Non è possibile trasformare il carattere" & Shortcut.TraApici(testo.Chars(I), "'", "'", True) & "in un codice a barre 128B o 128C", False)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Appends one symbol value with its code set to the shared arrays; GeneraStringaBinaria must
    ''' first have sized them and reset indiceVettori to -1.
    ''' </summary>
    Private Shared Sub AggiornaVettori(ByVal valore As Integer, ByVal codifica As BarCode128Class.Tipo128Enum)
        indiceVettori += 1
        vettoreValori(indiceVettori) = valore
        vettoreCodifiche(indiceVettori) = codifica
    End Sub

    ' ritorna un array di byte direttamente con l'immagine convertita
    Public Shared Function GeneraImmagineBarcode(ByVal testo As String, Optional ByVal iPixel As Integer = 1, Optional ByVal iHeight As Integer = 80) As Byte()
        ' Returns the barcode of testo as BMP file bytes, or an empty array when testo is empty or
        ' no image is drawn.
        Dim BMP As Image
        Dim myStream As MemoryStream
        Dim byteArray() As Byte
        Dim myBarCode As BarCode128Class
        ' inizializzo byte array
        ReDim byteArray(-1)
        ' provo con i Code 128
        myBarCode = New BarCode128Class(BarCode128Class.Tipo128Enum.Code128B, True)
        myBarCode.carattereDaSostituireConFNC1 = "~"
        ' ingrandisco le barre
        myBarCode.BarWidth = iPixel
        myBarCode.BarHeight = iHeight
        ' Empty text is checked only after the drawer is configured, and it returns the empty
        ' array.
        If testo = "" Then
            Return byteArray
        End If
        ' genero una stringa da mandare direttamente
        myBarCode.binaryStringFromOutside = GeneraStringaBinaria(testo)

        ' draw Barcode
        BMP = myBarCode.DrawBarCode("")
        ' A missing image yields the empty array rather than a save attempt.
        If BMP Is Nothing Then
            Return byteArray
        End If

        myStream = New MemoryStream
        ' The image is written in BMP format into memory, and the stream's bytes are returned.
        BMP.Save(myStream, ImageFormat.Bmp)
        Return myStream.ToArray
    End Function
    ' altro modulo per decodificare quello che prende dallo scanner
    Public Shared Function DecodificaStringaLettaDaScanner(ByVal stringaLettaDaScanner As String) As BarcodeStruct()
        ' Each non-empty "~"-separated piece is mapped to a BarcodeStruct by its leading
        ' application identifier, with a fixed or maximum data length per identifier. Pieces that
        ' fail a check keep their data plus an error text. Example: "~0112345678901231~10ABC"
        ' gives ("01", "12345678901231") and ("10", "ABC").
        Dim barcodeConSeparatori() As String
        Dim I As Integer
        Dim IC As Integer
        ' Up to 100 elements; IC counts the filled ones and the array is trimmed at the end.
        Dim Barcode(99) As BarcodeStruct
        I = -1
        IC = -1
        barcodeConSeparatori = stringaLettaDaScanner.Split("~")
        While True
            I += 1
            If I > barcodeConSeparatori.Length - 1 Then
                Exit While
            End If
            If barcodeConSeparatori(I).Length > 0 Then
                IC += 1
                ' i = 0 significa che non c'è QUOTE a inizio struttura
                If I = 0 Then
                    ' Text ahead of the first "~" has no identifier and is returned with "-1" and
                    ' a note.
                    Barcode(IC).ApplicationIdentifier = "-1"
                    Barcode(IC).Codice = barcodeConSeparatori(I) & " - Caratteri non preceduti da '~'"
                Else
                    ' Two-digit identifiers are tried first, and 3- and 4-digit ones only when the
                    ' piece is long enough, so a one-character piece ends up unrecognized.
                    If barcodeConSeparatori(I).Length >= 2 Then
                        If barcodeConSeparatori(I).Substring(0, 2) = "00" Then
                            ' AI 00 expects exactly 18 data characters.
                            Barcode(IC) = CreaSpezzoneDiLunghezzaEsatta(barcodeConSeparatori(I), 2, 18)
                        ElseIf barcodeConSeparatori(I).Substring(0, 2) = "01" Then
                            Barcode(IC) = CreaSpezzoneDiLunghezzaEsatta(barcodeConSeparatori(I), 2, 14)
                        ElseIf (barcodeConSeparatori(I).Substring(0, 2) = "11") _
                                OrElse (barcodeConSeparatori(I).Substring(0, 2) = "13") _
                                OrElse (barcodeConSeparatori(I).Substring(0, 2) = "15") _
                                OrElse (barcodeConSeparatori(I).Substring(0, 2) = "17") Then
                            ' Identifiers 11, 13, 15 and 17 all expect exactly six data
                            ' characters.
                            Barcode(IC) = CreaSpezzoneDiLunghezzaEsatta(barcodeConSeparatori(I), 2, 6)
                        ElseIf barcodeConSeparatori(I).Substring(0, 2) = "20" Then
                            Barcode(IC) = CreaSpezzoneDiLunghezzaEsatta(barcodeConSeparatori(I), 2, 2)
                        ElseIf (barcodeConSeparatori(I).Substring(0, 2) = "10") _
                            OrElse (barcodeConSeparatori(I).Substring(0, 2) = "21") Then
                            ' Variable-length data is accepted up to the given maximum and is
                            ' never padded or cut.
                            Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 2, 20)
                        ElseIf (barcodeConSeparatori(I).Substring(0, 2) = "22") Then
                            Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 2, 29)
                        ElseIf barcodeConSeparatori(I).Length >= 3 Then
                            ' Only the first two characters are compared here, yet three are taken
                            ' as the identifier, so "23" plus the following digit forms the AI.
                            If barcodeConSeparatori(I).Substring(0, 2) = "23" Then
                                Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 3, 19)
                            ElseIf barcodeConSeparatori(I).Substring(0, 3) = "400" Then
                                Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 3, 29)
                            ElseIf (barcodeConSeparatori(I).Substring(0, 3) = "410") _
                                OrElse (barcodeConSeparatori(I).Substring(0, 3) = "411") _
                                OrElse (barcodeConSeparatori(I).Substring(0, 3) = "412") Then
                                Barcode(IC) = CreaSpezzoneDiLunghezzaEsatta(barcodeConSeparatori(I), 3, 6)
                            ElseIf barcodeConSeparatori(I).Substring(0, 3) = "420" Then
                                Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 3, 9)
                            ElseIf barcodeConSeparatori(I).Substring(0, 3) = "421" Then
                                Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 3, 12)
                            ElseIf barcodeConSeparatori(I).Length >= 4 Then
                                If barcodeConSeparatori(I).Substring(0, 4) = "8001" Then
                                    Barcode(IC) = CreaSpezzoneDiLunghezzaEsatta(barcodeConSeparatori(I), 4, 14)
                                ElseIf barcodeConSeparatori(I).Substring(0, 4) = "8002" Then
                                    Barcode(IC) = CreaSpezzoneDiLunghezzaVariabile(barcodeConSeparatori(I), 4, 20)
                                ElseIf (barcodeConSeparatori(I).Substring(0, 3) = "310") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "311") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "312") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "313") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "314") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "315") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "316") _
                                    OrElse (barcodeConSeparatori(I).Substring(0, 3) = "320") Then
                                    ' The fourth digit of identifiers 310 to 316 and 320 gives
                                    ' where the comma goes in the six data digits, counted from
                                    ' the left by String.Insert. Example: "3102001234" gives AI
                                    ' "3102" and "00,1234".
                                    Barcode(IC) = CreaSpezzoneDecimale(barcodeConSeparatori(I), 4, 6, CInt(barcodeConSeparatori(I).Substring(3, 1)))
                                End If
                            End If
                        End If
                    End If
                    ' A fresh array element has Nothing fields, so a missing identifier here means
                    ' no prefix matched; the whole piece is then kept as the identifier.
                    If Barcode(IC).ApplicationIdentifier Is Nothing Then
                        Barcode(IC).ApplicationIdentifier = barcodeConSeparatori(I)
                        Barcode(IC).Codice = "AI non presente tra quelli in analisi"
                    End If
                End If
            End If
        End While
        ' Trims to IC + 1 elements; with IC still -1, for example on an empty scan, the result is
        ' an empty array.
        ReDim Preserve Barcode(IC)
        Return Barcode
    End Function
    ''' <summary>
    ''' Takes the first lunghezza_AI characters as identifier and accepts the rest only when its
    ''' length is exactly lunghezza_Dato. Example: "0112345678901231" with 2 and 14 gives
    ''' "12345678901231"; a shorter or longer rest is returned with the expected length appended as
    ''' an error.
    ''' </summary>
    Private Shared Function CreaSpezzoneDiLunghezzaEsatta(ByVal stringa As String, ByVal lunghezza_AI As Integer, ByVal lunghezza_Dato As Integer) As BarcodeStruct
        Dim Ritorno As BarcodeStruct
        ' l'identificazione è data dai lenght
        Ritorno.ApplicationIdentifier = stringa.Substring(0, lunghezza_AI)
        If stringa.Length = lunghezza_AI + lunghezza_Dato Then
            Ritorno.Codice = stringa.Substring(lunghezza_AI, lunghezza_Dato)
        Else
            Ritorno.Codice = stringa.Substring(lunghezza_AI) & " - ERRORE: Lunghezza Attesa = " & lunghezza_Dato
        End If
        Return Ritorno
    End Function
    ''' <summary>
    ''' Same split, but the data may have any length up to lunghezzaMassima_Dato, zero included;
    ''' longer data is kept whole with an error text.
    ''' </summary>
    Private Shared Function CreaSpezzoneDiLunghezzaVariabile(ByVal stringa As String, ByVal lunghezza_AI As Integer, ByVal lunghezzaMassima_Dato As Integer) As BarcodeStruct
        Dim Ritorno As BarcodeStruct
        ' l'identificazione è data dai lenght
        Ritorno.ApplicationIdentifier = stringa.Substring(0, lunghezza_AI)
        If stringa.Length <= lunghezzaMassima_Dato + lunghezza_AI Then
            Ritorno.Codice = stringa.Substring(lunghezza_AI)
        Else
            Ritorno.Codice = stringa.Substring(lunghezza_AI) & " - ERRORE: Lunghezza Max Attesa = " & lunghezzaMassima_Dato
        End If
        Return Ritorno
    End Function
    ''' <summary>
    ''' Fixed-length data with a comma inserted posizioneSeparatoreDecimale characters from the
    ''' left, or an error text when the length or the digits do not fit.
    ''' </summary>
    Private Shared Function CreaSpezzoneDecimale(ByVal stringa As String, ByVal lunghezza_AI As Integer, ByVal lunghezza_Dato As Integer, ByVal posizioneSeparatoreDecimale As Integer) As BarcodeStruct
        Dim Ritorno As BarcodeStruct
        ' l'identificazione è data dai lenght
        Ritorno.ApplicationIdentifier = stringa.Substring(0, lunghezza_AI)
        If stringa.Length = lunghezza_AI + lunghezza_Dato Then
            ' IsNumeric is tested on the whole piece, identifier included.
            If IsNumeric(stringa) Then
                Ritorno.Codice = stringa.Substring(lunghezza_AI, lunghezza_Dato).Insert(posizioneSeparatoreDecimale, ",")
            Else
                Ritorno.Codice = stringa.Substring(lunghezza_AI) & " - ERRORE: Codice non decimale"
            End If
        Else
            Ritorno.Codice = stringa.Substring(lunghezza_AI) & " - ERRORE: Lunghezza Attesa = " & lunghezza_Dato
        End If
        Return Ritorno
    End Function

    ''' <summary>
    ''' Symbol table indexed by value 0 to 106; each row holds the value, its meaning in set A, set
    ''' B and set C, and its bar pattern from arCodes128.
    ''' </summary>
    Private Shared matrice(106)() As String

    ''' <summary>
    ''' Fills matrice. It must run before LeggiCodificaDallaMatrice, because the rows are Nothing
    ''' until then. The pattern column is read from BarCode128Class.arCodes128 at this moment.
    ''' </summary>
    Public Shared Sub FillMatrice()
        matrice(0) = New String() {"0", "", "", "00", BarCode128Class.arCodes128(0)}
        matrice(1) = New String() {"1", "!", "!", "01", BarCode128Class.arCodes128(1)}
        matrice(2) = New String() {"2", """", """", "02", BarCode128Class.arCodes128(2)}
        matrice(3) = New String() {"3", "#", "#", "03", BarCode128Class.arCodes128(3)}
        matrice(4) = New String() {"4", "$", "$", "04", BarCode128Class.arCodes128(4)}
        matrice(5) = New String() {"5", "%", "%", "05", BarCode128Class.arCodes128(5)}
        matrice(6) = New String() {"6", "&", "&", "06", BarCode128Class.arCodes128(6)}
        matrice(7) = New String() {"7", "'", "'", "07", BarCode128Class.arCodes128(7)}
        matrice(8) = New String() {"8", "(", "(", "08", BarCode128Class.arCodes128(8)}
        matrice(9) = New String() {"9", ")", ")", "09", BarCode128Class.arCodes128(9)}
        matrice(10) = New String() {"10", "*", "*", "10", BarCode128Class.arCodes128(10)}
        matrice(11) = New String() {"11", "+", "+", "11", BarCode128Class.arCodes128(11)}
        matrice(12) = New String() {"12", ",", ",", "12", BarCode128Class.arCodes128(12)}
        matrice(13) = New String() {"13", "-", "-", "13", BarCode128Class.arCodes128(13)}
        matrice(14) = New String() {"14", ".", ".", "14", BarCode128Class.arCodes128(14)}
        matrice(15) = New String() {"15", "/", "/", "15", BarCode128Class.arCodes128(15)}
        matrice(16) = New String() {"16", "0", "0", "16", BarCode128Class.arCodes128(16)}
        matrice(17) = New String() {"17", "1", "1", "17", BarCode128Class.arCodes128(17)}
        matrice(18) = New String() {"18", "2", "2", "18", BarCode128Class.arCodes128(18)}
        matrice(19) = New String() {"19", "3", "3", "19", BarCode128Class.arCodes128(19)}
        matrice(20) = New String() {"20", "4", "4", "20", BarCode128Class.arCodes128(20)}
        matrice(21) = New String() {"21", "5", "5", "21", BarCode128Class.arCodes128(21)}
        matrice(22) = New String() {"22", "6", "6", "22", BarCode128Class.arCodes128(22)}
        matrice(23) = New String() {"23", "7", "7", "23", BarCode128Class.arCodes128(23)}
        matrice(24) = New String() {"24", "8", "8", "24", BarCode128Class.arCodes128(24)}
        matrice(25) = New String() {"25", "9", "9", "25", BarCode128Class.arCodes128(25)}
        matrice(26) = New String() {"26", ":", ":", "26", BarCode128Class.arCodes128(26)}
        matrice(27) = New String() {"27", ";", ";", "27", BarCode128Class.arCodes128(27)}
        matrice(28) = New String() {"28", "<", "<", "28", BarCode128Class.arCodes128(28)}
        matrice(29) = New String() {"29", "=", "=", "29", BarCode128Class.arCodes128(29)}
        matrice(30) = New String() {"30", ">", ">", "30", BarCode128Class.arCodes128(30)}
        matrice(31) = New String() {"31", "?", "?", "31", BarCode128Class.arCodes128(31)}
        matrice(32) = New String() {"32", "@", "@", "32", BarCode128Class.arCodes128(32)}
        matrice(33) = New String() {"33", "A", "A", "33", BarCode128Class.arCodes128(33)}
        matrice(34) = New String() {"34", "B", "B", "34", BarCode128Class.arCodes128(34)}
        matrice(35) = New String() {"35", "C", "C", "35", BarCode128Class.arCodes128(35)}
        matrice(36) = New String() {"36", "D", "D", "36", BarCode128Class.arCodes128(36)}
        matrice(37) = New String() {"37", "E", "E", "37", BarCode128Class.arCodes128(37)}
        matrice(38) = New String() {"38", "F", "F", "38", BarCode128Class.arCodes128(38)}
        matrice(39) = New String() {"39", "G", "G", "39", BarCode128Class.arCodes128(39)}
        matrice(40) = New String() {"40", "H", "H", "40", BarCode128Class.arCodes128(40)}
        matrice(41) = New String() {"41", "I", "I", "41", BarCode128Class.arCodes128(41)}
        matrice(42) = New String() {"42", "J", "J", "42", BarCode128Class.arCodes128(42)}
        matrice(43) = New String() {"43", "K", "K", "43", BarCode128Class.arCodes128(43)}
        matrice(44) = New String() {"44", "L", "L", "44", BarCode128Class.arCodes128(44)}
        matrice(45) = New String() {"45", "M", "M", "45", BarCode128Class.arCodes128(45)}
        matrice(46) = New String() {"46", "N", "N", "46", BarCode128Class.arCodes128(46)}
        matrice(47) = New String() {"47", "O", "O", "47", BarCode128Class.arCodes128(47)}
        matrice(48) = New String() {"48", "P", "P", "48", BarCode128Class.arCodes128(48)}
        matrice(49) = New String() {"49", "Q", "Q", "49", BarCode128Class.arCodes128(49)}
        matrice(50) = New String() {"50", "R", "R", "50", BarCode128Class.arCodes128(50)}
        matrice(51) = New String() {"51", "S", "S", "51", BarCode128Class.arCodes128(51)}
        matrice(52) = New String() {"52", "T", "T", "52", BarCode128Class.arCodes128(52)}
        matrice(53) = New String() {"53", "U", "U", "53", BarCode128Class.arCodes128(53)}
        matrice(54) = New String() {"54", "V", "V", "54", BarCode128Class.arCodes128(54)}
        matrice(55) = New String() {"55", "W", "W", "55", BarCode128Class.arCodes128(55)}
        matrice(56) = New String() {"56", "X", "X", "56", BarCode128Class.arCodes128(56)}
        matrice(57) = New String() {"57", "Y", "Y", "57", BarCode128Class.arCodes128(57)}
        matrice(58) = New String() {"58", "Z", "Z", "58", BarCode128Class.arCodes128(58)}
        matrice(59) = New String() {"59", "[", "[", "59", BarCode128Class.arCodes128(59)}
        matrice(60) = New String() {"60", "\", "\", "60", BarCode128Class.arCodes128(60)}
        matrice(61) = New String() {"61", "]", "]", "61", BarCode128Class.arCodes128(61)}
        matrice(62) = New String() {"62", "^", "^", "62", BarCode128Class.arCodes128(62)}
        matrice(63) = New String() {"63", "_", "_", "63", BarCode128Class.arCodes128(63)}
        matrice(64) = New String() {"64", "NUL", "`", "64", BarCode128Class.arCodes128(64)}
        matrice(65) = New String() {"65", "SOH", "a", "65", BarCode128Class.arCodes128(65)}
        matrice(66) = New String() {"66", "STX", "b", "66", BarCode128Class.arCodes128(66)}
        matrice(67) = New String() {"67", "ETX", "c", "67", BarCode128Class.arCodes128(67)}
        matrice(68) = New String() {"68", "EOT", "d", "68", BarCode128Class.arCodes128(68)}
        matrice(69) = New String() {"69", "ENQ", "e", "69", BarCode128Class.arCodes128(69)}
        matrice(70) = New String() {"70", "ACK", "f", "70", BarCode128Class.arCodes128(70)}
        matrice(71) = New String() {"71", "BEL", "g", "71", BarCode128Class.arCodes128(71)}
        matrice(72) = New String() {"72", "BS", "h", "72", BarCode128Class.arCodes128(72)}
        matrice(73) = New String() {"73", "HT", "i", "73", BarCode128Class.arCodes128(73)}
        matrice(74) = New String() {"74", "LF", "j", "74", BarCode128Class.arCodes128(74)}
        matrice(75) = New String() {"75", "VT", "k", "75", BarCode128Class.arCodes128(75)}
        matrice(76) = New String() {"76", "FF", "l", "76", BarCode128Class.arCodes128(76)}
        matrice(77) = New String() {"77", "CR", "m", "77", BarCode128Class.arCodes128(77)}
        matrice(78) = New String() {"78", "SO", "n", "78", BarCode128Class.arCodes128(78)}
        matrice(79) = New String() {"79", "SI", "o", "79", BarCode128Class.arCodes128(79)}
        matrice(80) = New String() {"80", "DLE", "p", "80", BarCode128Class.arCodes128(80)}
        matrice(81) = New String() {"81", "DC1", "q", "81", BarCode128Class.arCodes128(81)}
        matrice(82) = New String() {"82", "DC2", "r", "82", BarCode128Class.arCodes128(82)}
        matrice(83) = New String() {"83", "DC3", "s", "83", BarCode128Class.arCodes128(83)}
        matrice(84) = New String() {"84", "DC4", "t", "84", BarCode128Class.arCodes128(84)}
        matrice(85) = New String() {"85", "NAK", "u", "85", BarCode128Class.arCodes128(85)}
        matrice(86) = New String() {"86", "SYN", "v", "86", BarCode128Class.arCodes128(86)}
        matrice(87) = New String() {"87", "ETB", "w", "87", BarCode128Class.arCodes128(87)}
        matrice(88) = New String() {"88", "CAN", "x", "88", BarCode128Class.arCodes128(88)}
        matrice(89) = New String() {"89", "EM", "y", "89", BarCode128Class.arCodes128(89)}
        matrice(90) = New String() {"90", "SUB", "Z", "90", BarCode128Class.arCodes128(90)}
        matrice(91) = New String() {"91", "ESC", "{", "91", BarCode128Class.arCodes128(91)}
        matrice(92) = New String() {"92", "FS", "", "92", BarCode128Class.arCodes128(92)}
        matrice(93) = New String() {"93", "GS", "}", "93", BarCode128Class.arCodes128(93)}
        matrice(94) = New String() {"94", "RS", "~", "94", BarCode128Class.arCodes128(94)}
        matrice(95) = New String() {"95", "US", "DEL", "95", BarCode128Class.arCodes128(95)}
        matrice(96) = New String() {"96", "FNC3", "FNC3", "96", BarCode128Class.arCodes128(96)}
        matrice(97) = New String() {"97", "FNC2", "FNC2", "97", BarCode128Class.arCodes128(97)}
        matrice(98) = New String() {"98", "SHIFT", "SHIFT", "98", BarCode128Class.arCodes128(98)}
        matrice(99) = New String() {"99", "Code_C", "Code_C", "99", BarCode128Class.arCodes128(99)}
        ' From value 100 on, the same value stands for different switches or functions in each
        ' set, so the three meaning columns differ.
        matrice(100) = New String() {"100", "Code_B", "FNC4", "Code_B", BarCode128Class.arCodes128(100)}
        matrice(101) = New String() {"101", "FNC4", "Code_A", "Code_A", BarCode128Class.arCodes128(101)}
        matrice(102) = New String() {"102", "FNC1", "FNC1", "FNC1", BarCode128Class.arCodes128(102)}
        matrice(103) = New String() {"103", "START_A", "START_A", "START_A", BarCode128Class.arCodes128(103)}
        matrice(104) = New String() {"104", "START_B", "START_B", "START_B", BarCode128Class.arCodes128(104)}
        matrice(105) = New String() {"105", "START_C", "START_C", "START_C", BarCode128Class.arCodes128(105)}
        matrice(106) = New String() {"106", "STOP", "STOP", "STOP", BarCode128Class.arCodes128(106)}
    End Sub

    ''' <summary>
    ''' Converts the value text with CInt and returns the column for the given set: A reads column
    ''' 1, B column 2, and any other set column 3. Example: value "33" gives "A" for set B and "33"
    ''' for set C. One entry of vettoreValori with its vettoreCodifiche set fits this argument pair.
    ''' </summary>
    Public Shared Function LeggiCodificaDallaMatrice(ByVal codice As BarCode128Class.Tipo128Enum, ByVal valore As String) As String
        If codice = BarCode128Class.Tipo128Enum.Code128A Then
            Return matrice(CInt(valore))(1)
        ElseIf codice = BarCode128Class.Tipo128Enum.Code128B Then
            Return matrice(CInt(valore))(2)
        Else
            Return matrice(CInt(valore))(3)
        End If
    End Function


End Class
