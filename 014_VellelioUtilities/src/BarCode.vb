''' <summary>
''' Draws an EAN-13 or EAN-8 barcode into a 32-bit bitmap whose size the constructor fixes from the
''' module width, bar height and symbology. GetPicture repaints the whole bitmap white and draws the
''' fixed quiet zones and guard bars. It then checks the code's length and check digit through
''' ctrlCIN. CodiceEAN13 or CodiceEAN8 chooses a pattern set for each digit and hands the digit to
''' Carattere, which positions it and calls DisegnaCarattere. Bars are painted pixel by pixel
''' through Disegna, while digit text goes through a Graphics object bound to the same bitmap, which
''' every call reuses before returning a clone.
''' </summary>
Public Class BarCode

    Public Enum TipoFont
        fontTahoma12 = 0
        fontTahoma10 = 1
    End Enum

    Public Enum TipoCodeBar
        EAN13 = 0
        EAN8 = 1
    End Enum

    ''' <summary>
    ''' Set by GetPicture to the full code, check digit included, only when the checks pass; a
    ''' rejected call leaves the previous value in place.
    ''' </summary>
    Public CodiceBarreTesto As String

    ''' <summary>
    ''' One bitmap reused by every GetPicture call; bars are written into it with SetPixel and text
    ''' through graficoMyBitMap.
    ''' </summary>
    Private myBitMap As Bitmap
    Private graficoMyBitMap As Graphics
    Private fontDaUsare As Font
    ''' <summary>
    ''' margineLeft is never reassigned in this class, so every horizontal position counts from
    ''' column 0; the constructor sets margineTop to one module width.
    ''' </summary>
    Private margineTop As Integer = 0, margineLeft As Integer = 0
    Private altezzaCodice As Integer
    Private tipoCodice As TipoCodeBar
    ''' <summary>
    ''' Width of one barcode module in pixels; every x coordinate below is a module index multiplied
    ''' by this value.
    ''' </summary>
    Private spessoreInPixel As Integer
    Private ocrVisibile As Boolean

    ''' <summary>
    ''' Sizes the bitmap once for the chosen symbology, so height, module width and type cannot
    ''' change for later calls.
    ''' </summary>
    Public Sub New(ByVal altezza As Integer, ByVal spessore As Integer, ByVal numeriVisibili As Boolean, ByVal tipo As TipoCodeBar, ByVal cheFont As TipoFont)
        altezzaCodice = altezza
        spessoreInPixel = spessore
        tipoCodice = tipo
        ocrVisibile = numeriVisibili

        margineTop = spessore

        If cheFont = TipoFont.fontTahoma12 Then
            fontDaUsare = New Font("Tahoma", 12, FontStyle.Bold)
        ElseIf cheFont = TipoFont.fontTahoma10 Then
            fontDaUsare = New Font("Tahoma", 10, FontStyle.Bold)
        End If

        '	Crea la immagine 
        If tipo = TipoCodeBar.EAN13 Then
            ' 113 modules for EAN-13: 11 left margin, 3 start guard, 6×7 left digits, 5 centre
            ' guard, 6×7 right digits, 3 end guard, 7 right margin. The height adds 8 modules
            ' below the bars for the text plus one row, so the margins' bottom row
            ' margineTop+altezza+8·spessore is the last valid y. With spessore 2 and altezza 50
            ' the bitmap is 226×69.
            myBitMap = New Bitmap(113 * spessore, margineTop + altezzaCodice + (8 * spessoreInPixel) + 1, Imaging.PixelFormat.Format32bppArgb)
        Else
            ' 81 modules for EAN-8: 7 margin, 3 guard, 4×7 digits, 5 centre guard, 4×7 digits, 3
            ' guard, 7 margin.
            myBitMap = New Bitmap(81 * spessore, margineTop + altezzaCodice + (8 * spessoreInPixel) + 1, Imaging.PixelFormat.Format32bppArgb)
        End If

        ' Created once and kept for the object's lifetime, so DrawString writes onto myBitMap.
        graficoMyBitMap = Graphics.FromImage(myBitMap)

    End Sub

    '	Disegna il codice a barre e ne restituisce una copia 
    Public Function GetPicture(ByVal codiceEAN As String) As Bitmap
        Dim cin As String

        ' The white fill covers the whole image, including the top rows that no other step paints,
        ' and so wipes bars and text left by a previous call on the reused bitmap.
        Disegna(0, 0, myBitMap.Width - 1, myBitMap.Height - 1, "B")
        ' Margins and guards depend only on the symbology and are drawn before the code is
        ' checked; a rejected code returns Nothing, and the next call repaints from white.
        MargineSinistro()
        MargineDestro()
        ControlloLateraleSx()
        ControlloLateraleDx()
        ControlloCentrale()

        If tipoCodice = TipoCodeBar.EAN13 Then
            ' A wrong length or a wrong check digit shows an error and returns Nothing to the
            ' caller instead of an image.
            If codiceEAN.Length < 12 Or codiceEAN.Length > 13 Then
                MsgBox.Error(Nothing, "Codice EAN13; la lunghezza è diversa da 12-13", False)
                Return Nothing
            End If
            ' ctrlCIN reads only the first 12 digits, so a 13-digit input is checked against a
            ' digit computed from its own prefix; CInt throws on a non-numeric character in that
            ' prefix.
            cin = ctrlCIN(codiceEAN)
            ' ctrlCIN returns 10 when the weighted sum is already a multiple of 10, which stands
            ' for check digit 0.
            If cin = "10" Then cin = "0"
            ' A 12-digit input gets the computed digit appended; a 13-digit input must already end
            ' with it.
            If codiceEAN.Length = 12 Then
                codiceEAN &= cin
            ElseIf cin <> codiceEAN.Substring(12, 1) Then
                MsgBox.Error(Nothing, "Codice EAN13; il carattere di controllo deve essere '" & cin & "' anzichè '" & codiceEAN.Substring(12, 1) & "'", False)
                Return Nothing
            End If
            CodiceBarreTesto = codiceEAN
            CodiceEAN13(codiceEAN)
        Else
            If codiceEAN.Length < 7 Or codiceEAN.Length > 8 Then
                MsgBox.Error(Nothing, "Codice EAN8; la lunghezza è diversa da 7-8", False)
                Return Nothing
            End If
            ' Same flow for EAN-8 on the first 7 digits: 1234567 yields check digit 0 and becomes
            ' 12345670.
            cin = ctrlCIN(codiceEAN)
            If cin = "10" Then cin = "0"
            If codiceEAN.Length = 7 Then
                codiceEAN &= cin
            ElseIf cin <> codiceEAN.Substring(7, 1) Then
                MsgBox.Error(Nothing, "Codice EAN8; il carattere di controllo deve essere '" & cin & "' anzichè '" & codiceEAN.Substring(7, 1) & "'", False)
                Return Nothing
            End If
            CodiceBarreTesto = codiceEAN
            CodiceEAN8(codiceEAN)
        End If

        ' Returns a clone, so later calls that repaint myBitMap do not alter the image handed to
        ' the caller.
        Return CType(myBitMap.Clone(), Bitmap)
    End Function

    '	Disegna il pattern del carattere 
    Private Sub Disegna(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal bn As String)
        ' Fills the inclusive rectangle x1..x2, y1..y2: "B" paints white, "R" red and any other
        ' value black, all fully opaque. Both bounds are included, which is why callers pass end
        ' coordinates with -1.
        Dim i As Integer, j As Integer
        For i = x1 To x2
            For j = y1 To y2
                If bn = "B" Then
                    myBitMap.SetPixel(i, j, Color.FromArgb(255, 255, 255))
                ElseIf bn = "R" Then
                    myBitMap.SetPixel(i, j, Color.FromArgb(255, 0, 0))
                Else
                    myBitMap.SetPixel(i, j, Color.FromArgb(0, 0, 0))
                End If
            Next j
        Next i

    End Sub

#Region "EAN13"

    '	Magine sinistro 
    '	Posizione fissa
    Private Sub MargineSinistro()
        If tipoCodice = TipoCodeBar.EAN13 Then
            ' Left quiet zone, modules 0–10 for EAN-13 or 0–6 for EAN-8, white down to the bottom
            ' row.
            Disegna(margineLeft, margineTop, margineLeft + (11 * spessoreInPixel) - 1, margineTop + altezzaCodice + (8 * spessoreInPixel), "B")
        Else
            Disegna(margineLeft, margineTop, margineLeft + (7 * spessoreInPixel) - 1, margineTop + altezzaCodice + (8 * spessoreInPixel), "B")
        End If
    End Sub

    '	Margine destro 
    '	Posizione fissa
    Private Sub MargineDestro()
        If tipoCodice = TipoCodeBar.EAN13 Then
            ' Right quiet zone, modules 106–112 or 74–80, ending at the bitmap's last column.
            Disegna(margineLeft + (106 * spessoreInPixel), margineTop, margineLeft + (113 * spessoreInPixel) - 1, margineTop + altezzaCodice + (8 * spessoreInPixel), "B")
        Else
            Disegna(margineLeft + (74 * spessoreInPixel), margineTop, margineLeft + (81 * spessoreInPixel) - 1, margineTop + altezzaCodice + (8 * spessoreInPixel), "B")
        End If
    End Sub

    '	Controllo laterale sx 
    '	Posizione fissa
    Private Sub ControlloLateraleSx()
        If tipoCodice = TipoCodeBar.EAN13 Then
            ' Start guard, black-white-black at one module each; it reaches 5 modules below the
            ' digit bars, so the guards extend down beside the digit text.
            Disegna(margineLeft + (11 * spessoreInPixel), margineTop, margineLeft + (12 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (12 * spessoreInPixel), margineTop, margineLeft + (13 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (13 * spessoreInPixel), margineTop, margineLeft + (14 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
        Else
            Disegna(margineLeft + (7 * spessoreInPixel), margineTop, margineLeft + (8 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (8 * spessoreInPixel), margineTop, margineLeft + (9 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (9 * spessoreInPixel), margineTop, margineLeft + (10 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
        End If
    End Sub

    '	Controllo laterale dx 
    '	Posizione fissa
    Private Sub ControlloLateraleDx()
        If tipoCodice = TipoCodeBar.EAN13 Then
            ' End guard with the same black-white-black layout and extended height, at modules
            ' 103–105 for EAN-13 or 71–73 for EAN-8.
            Disegna(margineLeft + (103 * spessoreInPixel), margineTop, margineLeft + (104 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (104 * spessoreInPixel), margineTop, margineLeft + (105 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (105 * spessoreInPixel), margineTop, margineLeft + (106 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
        Else
            Disegna(margineLeft + (71 * spessoreInPixel), margineTop, margineLeft + (72 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (72 * spessoreInPixel), margineTop, margineLeft + (73 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (73 * spessoreInPixel), margineTop, margineLeft + (74 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
        End If
    End Sub

    '	Controllo centrale 
    '	Posizione fissa
    Private Sub ControlloCentrale()
        If tipoCodice = TipoCodeBar.EAN13 Then
            ' Centre guard, white-black-white-black-white at modules 56–60 for EAN-13 or 38–42 for
            ' EAN-8, separating the two halves of digits.
            Disegna(margineLeft + (56 * spessoreInPixel), margineTop, margineLeft + (57 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (57 * spessoreInPixel), margineTop, margineLeft + (58 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (58 * spessoreInPixel), margineTop, margineLeft + (59 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (59 * spessoreInPixel), margineTop, margineLeft + (60 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (60 * spessoreInPixel), margineTop, margineLeft + (61 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
        Else
            Disegna(margineLeft + (38 * spessoreInPixel), margineTop, margineLeft + (39 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (39 * spessoreInPixel), margineTop, margineLeft + (40 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (40 * spessoreInPixel), margineTop, margineLeft + (41 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
            Disegna(margineLeft + (41 * spessoreInPixel), margineTop, margineLeft + (42 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "N")
            Disegna(margineLeft + (42 * spessoreInPixel), margineTop, margineLeft + (43 * spessoreInPixel) - 1, margineTop + altezzaCodice + (5 * spessoreInPixel), "B")
        End If
    End Sub

    '	Prepara il codice ean13 da stamapare 
    Private Sub CodiceEAN13(ByVal codice As String)
        Dim tabulazione As String
        Dim i As Integer
        Dim cifra As String

        ' Digits 7–12, check digit included, always use pattern set C in the right half.
        For i = 7 To 12
            Carattere(codice.Substring(i, 1), "C", i)
        Next

        tabulazione = ""
        ' The first digit gets no bars of its own; it picks whether set A or set B encodes each of
        ' digits 1–6. A leading 4 selects ABAABB, so digits 1, 3 and 4 use A and digits 2, 5 and 6
        ' use B.
        cifra = codice.Substring(0, 1)

        If cifra = "0" Then
            tabulazione = "AAAAAA"
        ElseIf cifra = "1" Then
            tabulazione = "AABABB"
        ElseIf cifra = "2" Then
            tabulazione = "AABBAB"
        ElseIf cifra = "3" Then
            tabulazione = "AABBBA"
        ElseIf cifra = "4" Then
            tabulazione = "ABAABB"
        ElseIf cifra = "5" Then
            tabulazione = "ABBAAB"
        ElseIf cifra = "6" Then
            tabulazione = "ABBBAA"
        ElseIf cifra = "7" Then
            tabulazione = "ABABAB"
        ElseIf cifra = "8" Then
            tabulazione = "ABABBA"
        ElseIf cifra = "9" Then
            tabulazione = "ABBABA"
        End If

        For i = 1 To 6
            ' Position i reads letter i-1 of the selection, because tabulazione is indexed from 0.
            Carattere(codice.Substring(i, 1), tabulazione.Substring(i - 1, 1), i)
        Next

        If ocrVisibile Then
            ' The first digit is printed as text 14 pixels left of the start guard, inside the
            ' left quiet zone, at the same height as the other digits.
            graficoMyBitMap.DrawString(codice.Substring(0, 1), fontDaUsare, Brushes.Black, margineLeft + (11 * spessoreInPixel) - 14, margineTop + altezzaCodice - 1)
        End If

    End Sub

#End Region

#Region "EAN8"

    '	Prepara il codice ean8 da stampare 
    Private Sub CodiceEAN8(ByVal codice As String)
        Dim i As Integer

        ' EAN-8 has no leading parity digit: positions 4–7 use set C and positions 0–3 always use
        ' set A.
        For i = 4 To 7
            Carattere(codice.Substring(i, 1), "C", i)
        Next

        For i = 0 To 3
            Carattere(codice.Substring(i, 1), "A", i)
        Next

    End Sub

#End Region

#Region "Parti comuni ai codici EAN"

    '	Traduce carattere per carattere in cifre grafiche e lo passa alla sub che lo disegna 
    Private Sub Carattere(ByVal cifra As String, ByVal codifica As String, ByVal posizione As Integer)
        Dim Pattern As String
        Dim x As Integer
        Dim cifraA As String
        Dim cifraB As String
        Dim cifraC As String

        '	X è la posizione del carattere ............
        If tipoCodice = TipoCodeBar.EAN13 Then
            ' EAN-13 positions run 1–12, so the first left digit sits at module 14, right after
            ' the start guard, and positions 7–12 skip the 5-module centre guard; position 7 lands
            ' at 14 + 6·7 + 5 = module 61.
            x = margineLeft + (14 * spessoreInPixel) + ((posizione - 1) * 7 * spessoreInPixel)
            If posizione > 6 Then
                x += 5 * spessoreInPixel
            End If
        Else
            ' EAN-8 positions run 0–7 from module 10; positions 4–7 skip the centre guard, so
            ' position 4 starts at 10 + 28 + 5 = module 43.
            x = margineLeft + (10 * spessoreInPixel) + (posizione * 7 * spessoreInPixel)
            If posizione > 3 Then
                x += 5 * spessoreInPixel
            End If
        End If

        ' Each pattern is 7 modules, 1 black and 0 white. Set C is the bitwise complement of set A
        ' (digit 0: 0001101 becomes 1110010), and set B is set C read backwards (0100111).
        If codifica = "A" Then
            cifraA = cifra
            If cifraA = "0" Then
                DisegnaCarattere(x, "0001101", cifra)
            ElseIf cifraA = "1" Then
                DisegnaCarattere(x, "0011001", cifra)
            ElseIf cifraA = "2" Then
                DisegnaCarattere(x, "0010011", cifra)
            ElseIf cifraA = "3" Then
                DisegnaCarattere(x, "0111101", cifra)
            ElseIf cifraA = "4" Then
                DisegnaCarattere(x, "0100011", cifra)
            ElseIf cifraA = "5" Then
                DisegnaCarattere(x, "0110001", cifra)
            ElseIf cifraA = "6" Then
                DisegnaCarattere(x, "0101111", cifra)
            ElseIf cifraA = "7" Then
                DisegnaCarattere(x, "0111011", cifra)
            ElseIf cifraA = "8" Then
                DisegnaCarattere(x, "0110111", cifra)
            ElseIf cifraA = "9" Then
                DisegnaCarattere(x, "0001011", cifra)
            End If
        End If

        If codifica = "B" Then
            cifraB = cifra
            If cifraB = "0" Then
                DisegnaCarattere(x, "0100111", cifra)
            ElseIf cifraB = "1" Then
                DisegnaCarattere(x, "0110011", cifra)
            ElseIf cifraB = "2" Then
                DisegnaCarattere(x, "0011011", cifra)
            ElseIf cifraB = "3" Then
                DisegnaCarattere(x, "0100001", cifra)
            ElseIf cifraB = "4" Then
                DisegnaCarattere(x, "0011101", cifra)
            ElseIf cifraB = "5" Then
                DisegnaCarattere(x, "0111001", cifra)
            ElseIf cifraB = "6" Then
                DisegnaCarattere(x, "0000101", cifra)
            ElseIf cifraB = "7" Then
                DisegnaCarattere(x, "0010001", cifra)
            ElseIf cifraB = "8" Then
                DisegnaCarattere(x, "0001001", cifra)
            ElseIf cifraB = "9" Then
                DisegnaCarattere(x, "0010111", cifra)
            End If
        End If

        ' A character outside 0–9 matches no branch in any set, and its slot keeps whatever was
        ' already drawn there.
        If codifica = "C" Then
            cifraC = cifra
            If cifraC = "0" Then
                DisegnaCarattere(x, "1110010", cifra)
            ElseIf cifraC = "1" Then
                DisegnaCarattere(x, "1100110", cifra)
            ElseIf cifraC = "2" Then
                DisegnaCarattere(x, "1101100", cifra)
            ElseIf cifraC = "3" Then
                DisegnaCarattere(x, "1000010", cifra)
            ElseIf cifraC = "4" Then
                DisegnaCarattere(x, "1011100", cifra)
            ElseIf cifraC = "5" Then
                DisegnaCarattere(x, "1001110", cifra)
            ElseIf cifraC = "6" Then
                DisegnaCarattere(x, "1010000", cifra)
            ElseIf cifraC = "7" Then
                DisegnaCarattere(x, "1000100", cifra)
            ElseIf cifraC = "8" Then
                DisegnaCarattere(x, "1001000", cifra)
            ElseIf cifraC = "9" Then
                DisegnaCarattere(x, "1110100", cifra)
            End If
        End If
    End Sub

    '	Passata la posizione ed il Pattern da disegnare, disegna il carattere 
    Private Sub DisegnaCarattere(ByVal x As Integer, ByVal pattern As String, ByVal cifra As String)
        Dim i As Integer
        Dim bn As String

        ' Each of the 7 modules becomes a column spessoreInPixel wide, running from margineTop to
        ' margineTop+altezzaCodice inclusive.
        For i = 0 To 6
            If pattern.Substring(i, 1) = "0" Then
                bn = "B"
            Else
                bn = "N"
            End If
            Disegna(x + i * spessoreInPixel, margineTop, x + (i * spessoreInPixel) + spessoreInPixel - 1, margineTop + altezzaCodice, bn)
        Next i

        If ocrVisibile Then
            ' The text starts at the pattern's left edge, one row above the bottom of the bars,
            ' and fills the band below them that the taller guards reach into.
            graficoMyBitMap.DrawString(cifra, fontDaUsare, Brushes.Black, x, margineTop + altezzaCodice - 1)
        End If

    End Sub

    '	Passato il codice, calcola il carattere di controllo 
    Public Function ctrlCIN(ByVal codice As String) As String
        ' The type, not the string length, picks the formula, so the input must hold at least 12
        ' or 7 characters. EAN-13 weights odd indices 1–11 by 3 and even indices 0–10 by 1; EAN-8
        ' weights indices 1, 3 and 5 by 1 and indices 0, 2, 4 and 6 by 3.
        Dim i As Integer, som1 As Integer, som2 As Integer, res As Integer
        Dim valore As String

        If tipoCodice = TipoCodeBar.EAN13 Then
            ' For 400638133393 the odd indices give 0+6+8+3+3+3 = 23, tripled to 69, and the even
            ' indices give 4+0+3+1+3+9 = 20.
            som1 = CInt(codice.Substring(1, 1)) + CInt(codice.Substring(3, 1)) + CInt(codice.Substring(5, 1)) + CInt(codice.Substring(7, 1)) + CInt(codice.Substring(9, 1)) + CInt(codice.Substring(11, 1))
            som1 *= 3
            som2 = CInt(codice.Substring(0, 1)) + CInt(codice.Substring(2, 1)) + CInt(codice.Substring(4, 1)) + CInt(codice.Substring(6, 1)) + CInt(codice.Substring(8, 1)) + CInt(codice.Substring(10, 1))
        Else
            som1 = CInt(codice.Substring(1, 1)) + CInt(codice.Substring(3, 1)) + CInt(codice.Substring(5, 1))
            som2 = CInt(codice.Substring(0, 1)) + CInt(codice.Substring(2, 1)) + CInt(codice.Substring(4, 1)) + CInt(codice.Substring(6, 1))
            som2 *= 3
        End If

        ' In that example the total is 89.
        som1 += som2
        i = 10

        ' Finds the smallest multiple of 10 strictly above the sum: 90 for 89, or 70 for a sum of
        ' exactly 60. Sums are at most 216 for EAN-13 and 135 for EAN-8, so the loop always exits
        ' well before 1000.
        For i = 10 To 1000 Step 10
            If i > som1 Then Exit For
        Next

        ' The result lies between 1 and 10: 90 − 89 = 1, while a sum divisible by 10 gives 10,
        ' which GetPicture maps to 0.
        res = i - som1
        valore = res.ToString

        Return valore
    End Function

#End Region

End Class
