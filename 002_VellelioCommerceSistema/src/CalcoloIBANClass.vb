''' <summary>
''' Validates Italian bank coordinates (ABI, CAB and account number) and derives from them the
''' one-letter CIN, the two IBAN check digits and the full IT IBAN, leaving every result in Shared
''' fields. Each public Calcola function runs the same Controllo pass and then returns one of those
''' fields, so every call recomputes everything and overwrites the previous call's outputs.
''' Controllo normalises and checks the input, loads the lookup arrays, and then calls GetCin. The
''' CIN letter it returns feeds GetCinIBAN, because the check digits are computed over CIN, ABI, CAB
''' and account together. GetCinIBAN uses GetValoreIBAN to turn each character into digits before
''' reducing the number modulo 97.
''' </summary>
Public Class CalcoloIBANClass

#Region " Dichiarazioni pubbliche "

#Region " Parametri di output "

    ''' <summary>
    ''' Results are Shared, so they hold only the outcome of the most recent Controllo run, and the
    ''' Calcola functions read them right after it.
    ''' </summary>
    Public Shared cin As String
    Public Shared cinIBAN As String
    Public Shared IBAN As String
    ''' <summary>
    ''' Normalised inputs (zero-padded, account upper-cased), copied here only after validation
    ''' passes. They are blanked on empty input but keep their old values when validation fails with
    ''' stopOnError False.
    ''' </summary>
    Public Shared codiceAbi As String
    Public Shared codiceCab As String
    Public Shared contoCorrente As String

#End Region

#End Region

#Region " Dichiarazioni private "

#Region " Parametri interni "

    ''' <summary>
    ''' Lookup table for GetCin: indices 1 to 26 hold A to Z and 30 to 39 hold 0 to 9. Each
    ''' character is paired with the weights at the same index in the odd and even value arrays.
    ''' </summary>
    Private Shared VettoreCaratteri(40) As String
    Private Shared VettoreValoriDispari(40) As Integer
    Private Shared VettoreValoriPari(40) As Integer
    ''' <summary>
    ''' Maps the remainder 0 to 25 of the weighted CIN sum back to a letter A to Z.
    ''' </summary>
    Private Shared VettoreRisultato(40) As String
    ''' <summary>
    ''' Holds 0 to 9 and then A to Z at indices 10 to 35, so a character's index is the numeric
    ''' value used in the modulo 97 step.
    ''' </summary>
    Private Shared VettoreCaratteriIBAN(40) As String

#End Region

#End Region

#Region " Gestione pubblica "

    ''' <summary>
    ''' Returns Controllo's result: True on success or when any field is empty, and False only when
    ''' validation fails with stopOnError False.
    ''' </summary>
    Public Shared Function CalcolaTutti(ByVal Abi As String, ByVal Cab As String, ByVal CC As String, Optional ByVal stopOnError As Boolean = True) As Boolean

        Return Controllo(Abi, Cab, CC, stopOnError)

    End Function

    ''' <summary>
    ''' Returns the Shared cin after recomputation; empty input or a non-stopping validation failure
    ''' gives an empty string.
    ''' </summary>
    Public Shared Function CalcolaCin(ByVal Abi As String, ByVal Cab As String, ByVal CC As String, Optional ByVal stopOnError As Boolean = True) As String

        Controllo(Abi, Cab, CC, stopOnError)

        Return cin

    End Function

    Public Shared Function CalcolaCinIBAN(ByVal Abi As String, ByVal Cab As String, ByVal CC As String, Optional ByVal stopOnError As Boolean = True) As String

        Controllo(Abi, Cab, CC, stopOnError)

        Return cinIBAN

    End Function

    Public Shared Function CalcolaIBAN(ByVal Abi As String, ByVal Cab As String, ByVal CC As String, Optional ByVal stopOnError As Boolean = True) As String

        Controllo(Abi, Cab, CC, stopOnError)

        Return IBAN

    End Function

#End Region

#Region " Gestione privata "

    ''' <summary>
    ''' Validates and normalises the three fields, stores them, and fills cin, cinIBAN and IBAN.
    ''' Everything it produces goes into Shared fields rather than a return value, and the Boolean
    ''' only reports whether the input was accepted.
    ''' </summary>
    Private Shared Function Controllo(ByVal Abi As String, ByVal Cab As String, ByVal CC As String, ByVal stopOnError As Boolean) As Boolean

        Dim errore As Boolean
        Dim msgContent As String
        Dim msgInfo As String
        Dim cifra As String
        Dim msgTitle As String
        Dim i As Integer

        ' Se alcuno dei tre campi e' vuoto
        ' esce senza effettuare alcun controllo
        ' e senza dare alcun error (ritorna True).
        If Abi = "" Or Cab = "" Or CC = "" Then

            ' Empty input is not treated as an error. All outputs, the stored codes included, are
            ' blanked so no value from an earlier call is returned.
            cin = ""
            cinIBAN = ""
            IBAN = ""

            codiceAbi = ""
            codiceCab = ""
            contoCorrente = ""

            Return True

        End If

        ' Riaggiunge gli eventuali zeri mancanti.
        Abi = Abi.PadLeft(5, "0"c).Substring(0, 5).Replace(".", "?").Replace(",", "?")
        ' Each field is left-padded with zeros and cut to its fixed length of 5, 5 or 12:
        ' "123" becomes "00123", and a longer value keeps only its first characters. Dots and
        ' commas become "?" so that the digit check rejects values such as "1.234" and the account
        ' check flags them.
        Cab = Cab.PadLeft(5, "0"c).Substring(0, 5).Replace(".", "?").Replace(",", "?")
        ' The account is padded to 12 characters, so ABI, CAB and account always total 22
        ' characters, which GetCin and GetCinIBAN depend on.
        CC = CC.PadLeft(12, "0"c).Substring(0, 12).Replace(".", "?").Replace(",", "?")

        ' Upper-casing lets lower-case account letters pass the A to Z check below and be found in
        ' the upper-case lookup tables.
        CC = CC.ToUpper

        ' Crea la stringa delle informazioni
        ' Riferita alla riga.
        msgInfo = Shortcut.CrLfDoppio()
        ' This coordinate summary, with each value shown in quotes, is appended to whichever error
        ' message is chosen below.
        msgInfo = msgInfo & "Le coordinate della richiesta sono:" & Shortcut.CrLf()
        msgInfo = msgInfo & "Abi: " & Shortcut.TraApici(Abi, "'", "'", True) & Shortcut.CrLf()
        msgInfo = msgInfo & "Cab: " & Shortcut.TraApici(Cab, "'", "'", True) & Shortcut.CrLf()
        msgInfo = msgInfo & "Conto corrente: " & Shortcut.TraApici(CC, "'", "'", True)

        ' Inizializzo titolo e testo del messaggio in uscita.
        msgTitle = "Chiamata della funzione 'CalcoloIBAN'"
        ' Each failing check overwrites msgContent, so when several fields are invalid the message
        ' names the last one checked, with the account taking precedence over CAB and ABI.
        msgContent = ""

        ' Prima controllo l'Abi.
        If Not SoloCifre(Abi) Then
            msgContent = "Il valore del campo 'Abi' è invalido. (contiene caratteri diversi da 0-9)" & msgInfo
        End If

        ' Poi controllo il Cab.
        If Not SoloCifre(Cab) Then
            msgContent = "Il valore del campo 'Cab' è invalido. (contiene caratteri diversi da 0-9)" & msgInfo
        End If

        ' Infine controlla il conto corrente.
        errore = False
        ' Unlike ABI and CAB, the account may contain letters; the loop stops at the first
        ' character outside 0-9 and A-Z.
        For i = 0 To CC.Length - 1
            cifra = CC.Substring(i, 1)

            If (cifra >= "0" And cifra <= "9") Then
                ' Ok, nulla.
            ElseIf (cifra >= "A" And cifra <= "Z") Then
                ' Ok, nulla.
            Else
                errore = True
                Exit For
            End If
        Next

        ' Se ha trovato un errore
        ' aggiorna il messaggio in uscita (da visualizzare al termine della funzione).
        If errore Then
            msgContent = "Il valore del campo 'Conto corrente' è invalido. (contiene caratteri diversi da 0-9 o A-Z)" & msgInfo
        End If

        ' Se il controllo fallisce
        ' torna un errore bloccante.
        If Not SoloCifre(Abi) Or Not SoloCifre(Cab) Or errore Then
            If stopOnError Then
                MsgBox.Stop(Nothing, msgContent, msgTitle, True)
            Else
                ' On the non-stopping path the user is warned, the three computed outputs are
                ' cleared and False is returned, while codiceAbi, codiceCab and contoCorrente keep
                ' their previous values.
                MsgBox.Warning(Nothing, msgContent, msgTitle, False)
                cin = ""
                cinIBAN = ""
                IBAN = ""
                Return False
            End If
        End If

        ' Copio i valori di Abi, Cab e conto corrente nelle proprieta' pubbliche
        ' (serve nel caso l'utente non passi piu' alcun parametro di ingresso).
        codiceAbi = Abi
        codiceCab = Cab
        contoCorrente = CC

        ' Carica i vettori dei valori.
        CaricaValoriBBAN()
        ' Both tables must be loaded before GetCin and GetCinIBAN, whose search loops look every
        ' character up in them.
        CaricaValoriIBAN()

        ' Calcola il CIN.
        cin = GetCin(Abi, Cab, CC)

        ' Calcola il CIN IBAN.
        cinIBAN = GetCinIBAN(cin & Abi & Cab & CC)

        ' Determina l'IBAN.
        IBAN = "IT" & cinIBAN & cin & Abi & Cab & CC

        ' Tutto e' andato a buon fine.
        Return True

    End Function

#Region " Funzioni di calcolo "

    ''' <summary>
    ''' True when every character is 0 to 9. An empty string would return True, but Controllo never
    ''' passes one, because padding guarantees at least five characters.
    ''' </summary>
    Private Shared Function SoloCifre(ByVal valore As String) As Boolean
        For Each c As Char In valore
            If c < "0"c Or c > "9"c Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Weights the 22-character ABI+CAB+account string and returns one letter. Characters at even
    ''' indices 0, 2 … 20 take the odd-position weight, characters at odd indices 1 … 21 take the
    ''' even-position weight, and the total modulo 26 selects the letter.
    ''' </summary>
    Private Shared Function GetCin(ByVal Abi As String, ByVal Cab As String, ByVal CC As String) As String

        Dim carattere As String
        Dim stringa As String
        Dim Ccin As Decimal
        Dim i As Integer
        Dim posizione As Integer

        stringa = Abi & Cab & CC

        ' Inizializza la variabile che
        ' contiene il valore del Cin.
        Ccin = 0

        ' Calcola il Cin (prima parte)
        ' sulle posizioni dispari.
        For posizione = 0 To 21 Step 2
            ' The search starts at index 1 and walks the table until the character matches.
            ' Validation has already limited the string to 0-9 and A-Z, all of which appear in
            ' VettoreCaratteri.
            carattere = stringa.Substring(posizione, 1)
            i = 1
            While True
                If VettoreCaratteri(i) = carattere Then
                    Ccin = Ccin + VettoreValoriDispari(i)
                    Exit While
                End If
                i = i + 1
            End While
        Next

        ' Calcola il Cin (seconda parte)
        ' sulle posizioni pari.
        For posizione = 1 To 21 Step 2
            carattere = stringa.Substring(posizione, 1)
            i = 1
            While True
                If VettoreCaratteri(i) = carattere Then
                    Ccin = Ccin + VettoreValoriPari(i)
                    Exit While
                End If
                i = i + 1
            End While
        Next

        ' Calcola il modulo 26 della 
        ' somma il ccin, e restituisce
        ' la lettera associata al risultato.
        posizione = CInt(Ccin - (Int(Ccin / 26) * 26))

        ' Worked case: 22 zeros add 11 odd weights of 1 (index 30) and 11 even weights of 0, so
        ' the sum is 11 and the CIN is "L".
        Return VettoreRisultato(posizione)

    End Function

    ''' <summary>
    ''' Computes the two IBAN check digits over CIN+ABI+CAB+account followed by "IT97". Appending 97
    ''' leaves the same remainder modulo 97 as appending 00, because 97 is itself 0 modulo 97.
    ''' </summary>
    Private Shared Function GetCinIBAN(ByVal BBAN As String) As String

        Dim stringa As String
        Dim risultato As Integer
        Dim i As Integer
        Dim intero As String

        ' Aggiunge "IT97" in fondo al resto del BBAN (CIN + ABI + CAB + CC).
        stringa = BBAN & "IT97"

        ' Riscrive tutte le lettere della stringa
        ' con le loro rispettive coppie numeriche.
        i = 0 : intero = ""
        ' The input is 1 + 5 + 5 + 12 + 4 = 27 characters. The loop appends indices 0 through 26
        ' and exits once i passes 25 after appending, so it converts exactly that many characters.
        While True
            intero = intero & GetValoreIBAN(stringa.Substring(i, 1))
            If i > 25 Then Exit While
            i = i + 1
        End While

        ' Esegue il modulo 97 sulla stringa iterativamente
        ' finche non e rimasto nessun carattere.
        While True
            ' Capping chunks at eight digits keeps every CInt value below 100,000,000, which fits
            ' an Integer.
            If intero.Length < 8 Then
                risultato = CInt(intero) - Int(CInt(intero) / 97) * 97
                ' The check value is 98 minus the final remainder, padded to two digits below: a
                ' remainder of 96 gives 2, which becomes "02".
                risultato = 98 - risultato
                stringa = CDec(Math.Floor(CDec(risultato))).ToString
                If stringa.Length = 1 Then stringa = "0" & stringa
                Exit While
            Else
                ' Replaces the leading eight digits with their remainder modulo 97 and keeps the
                ' rest. For example, 12345678 leaves 3, so the string becomes "3" followed by the
                ' remaining digits, and it shrinks on every pass.
                stringa = intero.Substring(0, 8)
                risultato = CInt(CInt(stringa) - (Int(CInt(stringa) / 97) * 97))
                intero = CDec(Math.Floor(CDec(risultato))).ToString & intero.Substring(8)
            End If
        End While

        Return stringa

    End Function

    ''' <summary>
    ''' Returns the character's index in VettoreCaratteriIBAN as text, so "7" gives "7" and "T"
    ''' gives "29".
    ''' </summary>
    Private Shared Function GetValoreIBAN(ByVal Carattere As String) As String

        Dim valore As String
        Dim i As Integer

        i = 0
        While True
            If VettoreCaratteriIBAN(i) = Carattere Then
                valore = i.ToString
                Exit While
            End If
            i = i + 1
        End While

        Return valore

    End Function

#End Region

#Region " Creazione vettori dei caratteri "

    ''' <summary>
    ''' Rewrites the same CIN tables on every Controllo call. Each index ties a character to its odd
    ''' and even weight, so the three arrays must be changed together.
    ''' </summary>
    Private Shared Sub CaricaValoriBBAN()

        VettoreCaratteri(1) = "A"
        VettoreCaratteri(2) = "B"
        VettoreCaratteri(3) = "C"
        VettoreCaratteri(4) = "D"
        VettoreCaratteri(5) = "E"
        VettoreCaratteri(6) = "F"
        VettoreCaratteri(7) = "G"
        VettoreCaratteri(8) = "H"
        VettoreCaratteri(9) = "I"
        VettoreCaratteri(10) = "J"
        VettoreCaratteri(11) = "K"
        VettoreCaratteri(12) = "L"
        VettoreCaratteri(13) = "M"
        VettoreCaratteri(14) = "N"
        VettoreCaratteri(15) = "O"
        VettoreCaratteri(16) = "P"
        VettoreCaratteri(17) = "Q"
        VettoreCaratteri(18) = "R"
        VettoreCaratteri(19) = "S"
        VettoreCaratteri(20) = "T"
        VettoreCaratteri(21) = "U"
        VettoreCaratteri(22) = "V"
        VettoreCaratteri(23) = "W"
        VettoreCaratteri(24) = "X"
        VettoreCaratteri(25) = "Y"
        VettoreCaratteri(26) = "Z"
        ' These empty entries leave indices 27 to 29 unused, so the digits sit at 30 to 39 and
        ' their weights sit at the same indices in the other arrays.
        VettoreCaratteri(27) = ""
        VettoreCaratteri(28) = ""
        VettoreCaratteri(29) = ""
        VettoreCaratteri(30) = "0"
        VettoreCaratteri(31) = "1"
        VettoreCaratteri(32) = "2"
        VettoreCaratteri(33) = "3"
        VettoreCaratteri(34) = "4"
        VettoreCaratteri(35) = "5"
        VettoreCaratteri(36) = "6"
        VettoreCaratteri(37) = "7"
        VettoreCaratteri(38) = "8"
        VettoreCaratteri(39) = "9"

        ' Weights for characters at even string indices 0, 2 … 20.
        VettoreValoriDispari(1) = 1
        VettoreValoriDispari(2) = 0
        VettoreValoriDispari(3) = 5
        VettoreValoriDispari(4) = 7
        VettoreValoriDispari(5) = 9
        VettoreValoriDispari(6) = 13
        VettoreValoriDispari(7) = 15
        VettoreValoriDispari(8) = 17
        VettoreValoriDispari(9) = 19
        VettoreValoriDispari(10) = 21
        VettoreValoriDispari(11) = 2
        VettoreValoriDispari(12) = 4
        VettoreValoriDispari(13) = 18
        VettoreValoriDispari(14) = 20
        VettoreValoriDispari(15) = 11
        VettoreValoriDispari(16) = 3
        VettoreValoriDispari(17) = 6
        VettoreValoriDispari(18) = 8
        VettoreValoriDispari(19) = 12
        VettoreValoriDispari(20) = 14
        VettoreValoriDispari(21) = 16
        VettoreValoriDispari(22) = 10
        VettoreValoriDispari(23) = 22
        VettoreValoriDispari(24) = 25
        VettoreValoriDispari(25) = 24
        VettoreValoriDispari(26) = 23
        VettoreValoriDispari(27) = 0
        VettoreValoriDispari(28) = 0
        VettoreValoriDispari(29) = 0
        VettoreValoriDispari(30) = 1
        VettoreValoriDispari(31) = 0
        VettoreValoriDispari(32) = 5
        VettoreValoriDispari(33) = 7
        VettoreValoriDispari(34) = 9
        VettoreValoriDispari(35) = 13
        VettoreValoriDispari(36) = 15
        VettoreValoriDispari(37) = 17
        VettoreValoriDispari(38) = 19
        VettoreValoriDispari(39) = 21

        ' Weights for characters at odd string indices 1 … 21. For letters this is their position
        ' from 0, and for digits it is the digit itself.
        VettoreValoriPari(1) = 0
        VettoreValoriPari(2) = 1
        VettoreValoriPari(3) = 2
        VettoreValoriPari(4) = 3
        VettoreValoriPari(5) = 4
        VettoreValoriPari(6) = 5
        VettoreValoriPari(7) = 6
        VettoreValoriPari(8) = 7
        VettoreValoriPari(9) = 8
        VettoreValoriPari(10) = 9
        VettoreValoriPari(11) = 10
        VettoreValoriPari(12) = 11
        VettoreValoriPari(13) = 12
        VettoreValoriPari(14) = 13
        VettoreValoriPari(15) = 14
        VettoreValoriPari(16) = 15
        VettoreValoriPari(17) = 16
        VettoreValoriPari(18) = 17
        VettoreValoriPari(19) = 18
        VettoreValoriPari(20) = 19
        VettoreValoriPari(21) = 20
        VettoreValoriPari(22) = 21
        VettoreValoriPari(23) = 22
        VettoreValoriPari(24) = 23
        VettoreValoriPari(25) = 24
        VettoreValoriPari(26) = 25
        VettoreValoriPari(27) = 0
        VettoreValoriPari(28) = 0
        VettoreValoriPari(29) = 0
        VettoreValoriPari(30) = 0
        VettoreValoriPari(31) = 1
        VettoreValoriPari(32) = 2
        VettoreValoriPari(33) = 3
        VettoreValoriPari(34) = 4
        VettoreValoriPari(35) = 5
        VettoreValoriPari(36) = 6
        VettoreValoriPari(37) = 7
        VettoreValoriPari(38) = 8
        VettoreValoriPari(39) = 9

        ' Indexed by the remainder computed in GetCin, which always lies between 0 and 25.
        VettoreRisultato(0) = "A"
        VettoreRisultato(1) = "B"
        VettoreRisultato(2) = "C"
        VettoreRisultato(3) = "D"
        VettoreRisultato(4) = "E"
        VettoreRisultato(5) = "F"
        VettoreRisultato(6) = "G"
        VettoreRisultato(7) = "H"
        VettoreRisultato(8) = "I"
        VettoreRisultato(9) = "J"
        VettoreRisultato(10) = "K"
        VettoreRisultato(11) = "L"
        VettoreRisultato(12) = "M"
        VettoreRisultato(13) = "N"
        VettoreRisultato(14) = "O"
        VettoreRisultato(15) = "P"
        VettoreRisultato(16) = "Q"
        VettoreRisultato(17) = "R"
        VettoreRisultato(18) = "S"
        VettoreRisultato(19) = "T"
        VettoreRisultato(20) = "U"
        VettoreRisultato(21) = "V"
        VettoreRisultato(22) = "W"
        VettoreRisultato(23) = "X"
        VettoreRisultato(24) = "Y"
        VettoreRisultato(25) = "Z"

    End Sub

    ''' <summary>
    ''' Fills the character-to-value table that GetValoreIBAN searches. Digits map to themselves and
    ''' letters map to 10 through 35.
    ''' </summary>
    Private Shared Sub CaricaValoriIBAN()

        VettoreCaratteriIBAN(0) = "0"
        VettoreCaratteriIBAN(1) = "1"
        VettoreCaratteriIBAN(2) = "2"
        VettoreCaratteriIBAN(3) = "3"
        VettoreCaratteriIBAN(4) = "4"
        VettoreCaratteriIBAN(5) = "5"
        VettoreCaratteriIBAN(6) = "6"
        VettoreCaratteriIBAN(7) = "7"
        VettoreCaratteriIBAN(8) = "8"
        VettoreCaratteriIBAN(9) = "9"
        VettoreCaratteriIBAN(10) = "A"
        VettoreCaratteriIBAN(11) = "B"
        VettoreCaratteriIBAN(12) = "C"
        VettoreCaratteriIBAN(13) = "D"
        VettoreCaratteriIBAN(14) = "E"
        VettoreCaratteriIBAN(15) = "F"
        VettoreCaratteriIBAN(16) = "G"
        VettoreCaratteriIBAN(17) = "H"
        VettoreCaratteriIBAN(18) = "I"
        VettoreCaratteriIBAN(19) = "J"
        VettoreCaratteriIBAN(20) = "K"
        VettoreCaratteriIBAN(21) = "L"
        VettoreCaratteriIBAN(22) = "M"
        VettoreCaratteriIBAN(23) = "N"
        VettoreCaratteriIBAN(24) = "O"
        VettoreCaratteriIBAN(25) = "P"
        VettoreCaratteriIBAN(26) = "Q"
        VettoreCaratteriIBAN(27) = "R"
        VettoreCaratteriIBAN(28) = "S"
        VettoreCaratteriIBAN(29) = "T"
        VettoreCaratteriIBAN(30) = "U"
        VettoreCaratteriIBAN(31) = "V"
        VettoreCaratteriIBAN(32) = "W"
        VettoreCaratteriIBAN(33) = "X"
        VettoreCaratteriIBAN(34) = "Y"
        VettoreCaratteriIBAN(35) = "Z"

    End Sub

#End Region

#End Region

End Class
