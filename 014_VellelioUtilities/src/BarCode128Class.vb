' Turns a text into a Code 128 barcode image. The input is checked against the chosen code set and
' optionally rewritten with switches into digit-pair mode. Each symbol is then mapped to a string
' of '1' and '0' modules from a shared pattern table, closed with a weighted checksum and the stop
' symbol, and painted as module columns on a bitmap. DrawBarCode is the entry point: it calls
' CheckBarcodeString and then CreateBarcodeImage, which calls CompressString and MakeBinaryString,
' and MakeBinaryString picks one of the three checksum routines. LoadCodes must fill the tables
' before any encoding, which the constructor ensures. The last checksum, module string and raw
' input stay in fields exposed by read-only properties.
Imports System.Text
Imports System.Windows.Forms

Public Class BarCode128Class

    ''' <summary>
    ''' One run built by CompressString: sValue holds consecutive characters of one kind, and sType
    ''' is "N" for a digit run or "S" for a run of anything else.
    ''' </summary>
    Private Structure Part
        Dim sValue As String
        Dim sType As String
    End Structure
    ''' <summary>
    ''' Occurrences of this string are encoded as symbol 102 by MakeBinaryString, weighted as 102 by
    ''' CalculateCheckSumC and removed before the Code128C digit check; while it is Nothing, no
    ''' character gets this treatment.
    ''' </summary>
    Public carattereDaSostituireConFNC1 As String
    ''' <summary>
    ''' Each value is also the index of that set's start pattern in arCodes128 and the starting
    ''' value of its checksum, so mEncoding is used directly as both.
    ''' </summary>
    Public Enum Tipo128Enum As Integer
        Code128A = 103
        Code128B = 104
        Code128C = 105
    End Enum

    ''' <summary>
    ''' Pixel offsets of the first module inside the bitmap; the left offset leaves a white margin
    ''' before the first bar.
    ''' </summary>
    Const BARCODE_TOP = 0
    Const BARCODE_LEFT = 10

    Private mShowString As Boolean = False
    Private mUseCompression As Boolean = False
    ''' <summary>
    ''' Used both as the pen width and as the horizontal step between module columns.
    ''' </summary>
    Private mBarWidth As Single = 1  'in pixels
    Private mBarHeight As Integer = 80  'in pixels
    ''' <summary>
    ''' Written by whichever checksum routine ran last, so it reflects the most recent
    ''' MakeBinaryString call.
    ''' </summary>
    Private mCheckSum As Integer = 0
    ''' <summary>
    ''' Module string of the last image: either the encoded result or a copy of
    ''' binaryStringFromOutside.
    ''' </summary>
    Private mBinaryString As String = ""
    Private mEncodedString As String = ""

    Private mEncoding As Tipo128Enum

    ''' <summary>
    ''' Bracketed names that Code128A input may contain; GetSymbolIndex turns a match at position n
    ''' into symbol value n + 64.
    ''' </summary>
    Private arSymbols(31) As String

    ''' <summary>
    ''' Symbol values in arCodes128: 106 is the stop pattern, 103 to 105 are the start patterns, and
    ''' 99 to 101 are appended when switching to sets C, B and A. The value 103 of BC_STARTA also
    ''' serves as the checksum modulus.
    ''' </summary>
    Private Const BC_STOP = 106
    Private Const BC_STARTA = 103
    Private Const BC_STARTB = 104
    Private Const BC_STARTC = 105
    Private Const BC_CODEC = 99
    Private Const BC_CODEB = 100
    Private Const BC_CODEA = 101
    ''' <summary>
    ''' Delimiters counted by CheckBarcodeString; GetSymbol and CalculateCheckSumA test the same
    ''' characters as literals.
    ''' </summary>
    Const SPECIAL_CODE_START = "["
    Const SPECIAL_CODE_END = "]"

    ''' <summary>
    ''' Shared by all instances and indexed by symbol value 0 to 106, each entry being an 11-module
    ''' pattern; LoadCodes rewrites it on every construction.
    ''' </summary>
    Public Shared arCodes128(106) As String

    ''' <summary>
    ''' When not empty, CreateBarcodeImage draws this module string as it is instead of encoding its
    ''' argument, so compression and the checksum are skipped.
    ''' </summary>
    Public binaryStringFromOutside As String = ""

    ''' <summary>
    ''' Code set and compression are fixed here; UseCompression has no setter, so a different choice
    ''' needs a new instance.
    ''' </summary>
    Public Sub New(ByVal CodeType As Tipo128Enum, Optional ByVal UseCompression As Boolean = False)

        mEncoding = CodeType
        mUseCompression = UseCompression
        LoadCodes()

    End Sub

    ''' <summary>
    ''' Returns Nothing when the input fails CheckBarcodeString, or when drawing fails or has
    ''' nothing to draw.
    ''' </summary>
    Public Function DrawBarCode(ByVal sBarcodeString As String) As System.Drawing.Image

        If CheckBarcodeString(sBarcodeString) Then
            Return CreateBarcodeImage(sBarcodeString)
        Else
            Return Nothing
        End If


    End Function

    ''' <summary>
    ''' The page unit of the caller's Graphics is switched to millimetres and stays that way after
    ''' the call, so position and size are in millimetres. The bitmap is stretched to the given
    ''' size, so each module's width scales with snBarcodeWidth.
    ''' </summary>
    Public Sub DrawBarCode(ByVal sBarcodeString As String, ByVal g As System.Drawing.Graphics, ByVal snXPos As Single, _
                            ByVal snYPos As Single, ByVal snBarcodeWidth As Single, ByVal snBarcodeHeight As Single)


        If CheckBarcodeString(sBarcodeString) Then

            Dim oB As System.Drawing.Image
            oB = CreateBarcodeImage(sBarcodeString)
            With g
                .PageUnit = System.Drawing.GraphicsUnit.Millimeter
                .InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                .SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality
                .CompositingQuality = Drawing.Drawing2D.CompositingQuality.HighQuality
                .CompositingMode = Drawing.Drawing2D.CompositingMode.SourceCopy

                .DrawImage(oB, snXPos, snYPos, snBarcodeWidth, snBarcodeHeight)
            End With

        End If


    End Sub

    ''' <summary>
    ''' Chooses the module string, sizes a bitmap to fit it, paints one column per module and
    ''' optionally a caption; mEncodedString keeps the argument as received.
    ''' </summary>
    Private Function CreateBarcodeImage(ByVal sBarcodeString As String) As System.Drawing.Image


        Dim oG As System.Drawing.Graphics = Nothing
        Dim sPartialCode As String
        Dim nIndex As Integer
        Dim nWidth As Integer
        Dim oTextSize As System.Drawing.SizeF
        Dim oTextRectangle As System.Drawing.RectangleF



        'Save the encoded string without any compression
        mEncodedString = sBarcodeString


        ' With an empty argument, drawing goes ahead only if an external module string was
        ' supplied; if both are empty, the function falls through to return Nothing.
        If sBarcodeString <> "" OrElse binaryStringFromOutside <> "" Then


            If binaryStringFromOutside = "" Then

                'Compress the string if needed (only for 128A and 128B)
                If mUseCompression = True And mEncoding <> Tipo128Enum.Code128C Then
                    ' The compressed text replaces the argument, so it is also what
                    ' MakeBinaryString and the caption see, while mEncodedString still keeps the
                    ' original.
                    sBarcodeString = CompressString(sBarcodeString)
                End If
                'Create the binary string
                mBinaryString = MakeBinaryString(sBarcodeString)
            Else
                mBinaryString = binaryStringFromOutside
            End If

            'Find the width of the bar code
            nWidth = (mBinaryString.Length - 1) * mBarWidth + 20
            Dim oPicture As New PictureBox
            With oPicture
                .Width = nWidth
                .Height = mBarHeight
            End With
            ' The PictureBox only sizes and holds the bitmap; the bitmap is what gets returned.
            oPicture.Image = New System.Drawing.Bitmap(oPicture.Width, oPicture.Height)


            Try

                oG = System.Drawing.Graphics.FromImage(oPicture.Image)

                oG.Clear(System.Drawing.Color.White)

                ' Both pens are mBarWidth wide, black for '1' modules and white for '0' modules,
                ' so every module column is painted explicitly over the cleared background.
                Dim myPen As New System.Drawing.Pen(System.Drawing.Color.Black, mBarWidth)

                Dim myPen2 As New System.Drawing.Pen(System.Drawing.Color.White, mBarWidth)


                ' Module n is drawn at x = BARCODE_LEFT + n * mBarWidth; with width 1, module n =
                ' 4 lands at x = 14.
                For nIndex = 0 To mBinaryString.Length - 1
                    sPartialCode = mBinaryString.Substring(nIndex, 1)
                    If sPartialCode = "1" Then
                        oG.DrawRectangle(myPen, BARCODE_LEFT + nIndex * mBarWidth, BARCODE_TOP, 1, mBarHeight)

                    Else
                        oG.DrawRectangle(myPen2, BARCODE_LEFT + nIndex * mBarWidth, BARCODE_TOP, 1, mBarHeight)
                    End If
                Next

                ' After the loop nIndex equals the string length, so this paints one more white
                ' column just past the last module.
                oG.DrawRectangle(myPen2, BARCODE_LEFT + nIndex * mBarWidth, BARCODE_TOP, 1, mBarHeight)

                If mShowString = True Then
                    'Create the font for the string
                    Dim oFont As New System.Drawing.Font("Tahoma", 10, Drawing.FontStyle.Bold)

                    'get the text dimensions to center it
                    oTextSize = oG.MeasureString(sBarcodeString, oFont)

                    With oTextRectangle
                        ' Centres the caption across the span from x = 0 to the end of the
                        ' modules; a span of 78 and text 40 wide give X = (78 - 40) / 2 = 19.
                        .X = (((BARCODE_LEFT + nIndex * mBarWidth) - oTextSize.Width) / 2)
                        ' The caption's bottom edge lines up with the bottom of the bars, and the
                        ' white fill beneath it blanks the bars it overlaps.
                        .Y = BARCODE_TOP + mBarHeight - oTextSize.Height
                        .Width = oTextSize.Width
                        .Height = oTextSize.Height
                    End With

                    oG.FillRectangle(System.Drawing.Brushes.White, oTextRectangle)
                    oG.DrawString(sBarcodeString, oFont, System.Drawing.Brushes.Black, oTextRectangle)
                End If

                Return oPicture.Image

            Catch ex As Exception
                ' Errors are shown in a message box instead of being thrown, and the caller then
                ' gets Nothing from the final Return.
                MessageBox.Show(ex.Message)
            Finally
                ' Finally also runs after the successful Return, disposing the PictureBox and the
                ' Graphics.
                oPicture.Dispose()
                oG.Dispose()
            End Try
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns False for unbalanced or unknown special codes in Code128A, or for an odd length or
    ''' non-digits in Code128C; Code128B input always passes.
    ''' </summary>
    Private Function CheckBarcodeString(ByVal sIn As String) As Boolean

        Dim nLenght As Integer
        Dim nIndex As Integer
        Dim sPartString As String


        If mEncoding = Tipo128Enum.Code128A Then


            ' nLenght is used here as a running balance, +1 per '[' and -1 per ']'; only the
            ' totals are compared, so the order of the brackets is not checked.
            nLenght = 0

            'Count the opening and closing brackets of the special codes
            For nIndex = 0 To sIn.Length - 1
                If sIn(nIndex) = SPECIAL_CODE_START Then
                    nLenght = nLenght + 1
                ElseIf sIn(nIndex) = SPECIAL_CODE_END Then
                    nLenght = nLenght - 1
                End If
            Next

            'If it isn't even, it's not in the format [...] and not good
            If nLenght <> 0 Then Return False

            'Check the validity of each special code
            nIndex = 0
            Do
                ' Each pass searches after the previous hit, and IndexOf returns -1 once no '[' is
                ' left, which ends the loop.
                nIndex = sIn.IndexOf(SPECIAL_CODE_START, nIndex + 1)
                If nIndex > 0 Then
                    ' GetSymbol gives the text from '[' up to but not including the next ']', and
                    ' GetSymbolIndex returns 0 when that text is not in arSymbols.
                    sPartString = GetSymbol(sIn, nIndex)

                    If GetSymbolIndex(sPartString) = 0 Then
                        Return False
                    End If

                Else
                    Exit Do
                End If
            Loop


        End If

        If mEncoding = Tipo128Enum.Code128C Then

            'We don't accept a barcode string with odd number of digits or characters other than digits

            sPartString = sIn

            If carattereDaSostituireConFNC1 IsNot Nothing Then
                ' The substitute character is removed so it does not count toward the length and
                ' digit tests; with "#" as the substitute, "#1234" is checked as "1234" and
                ' passes.
                sPartString = sPartString.Replace(carattereDaSostituireConFNC1, "")
            End If

            ' Code128C packs two digits per symbol, so an odd count is rejected; an empty string
            ' passes both this test and the digit loop.
            If sPartString.Length Mod 2 <> 0 Then
                Return False
            End If

            For nIndex = 0 To sPartString.Length - 1

                If Not (IsNumeric(sPartString(nIndex))) Then

                    Return False

                End If

            Next

        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds the full module string: start pattern, one pattern per symbol, checksum pattern, stop
    ''' pattern and two closing modules. In Code128C each digit pair is one symbol, so "1234" yields
    ''' start, patterns 12 and 34, checksum 82, and stop.
    ''' </summary>
    Public Function MakeBinaryString(ByVal sIn As String) As String

        Dim nCheck As Integer
        Dim sAllCodes As String
        Dim nIndex As Integer
        Dim nLenght As Integer
        Dim sChar As String
        Dim nCharCode As Integer

        'Add the start code
        sAllCodes = arCodes128(mEncoding)

        ' The start pattern was taken from mEncoding's value (103, 104 or 105). nIndex starts at
        ' 0, and on an empty input no data symbols are added but the checksum step still runs on
        ' it.
        nLenght = sIn.Length
        If nLenght > 0 Then

            'The first part of the code
            Do
                'Code128A and Code128B
                If mEncoding = Tipo128Enum.Code128B OrElse mEncoding = Tipo128Enum.Code128A Then

                    'Get the ASCII code of the current character
                    sChar = sIn(nIndex)
                    ' Character code 99 is lowercase 'c', the marker CompressString inserts, so
                    ' any 'c' reaching this point starts a run of digit pairs.
                    nCharCode = Asc(sChar)

                    If nCharCode = BC_CODEC Then
                        'The string starts with a special code
                        sAllCodes = sAllCodes + arCodes128(BC_CODEC)
                        nIndex = nIndex + 1

                        Do
                            If sIn(nIndex) >= "0"c AndAlso sIn(nIndex) <= "9"c Then
                                ' Each digit pair is read as a number from 0 to 99 and used
                                ' directly as the symbol index; "07" appends pattern 7.
                                sAllCodes = sAllCodes + arCodes128(CInt(Val(sIn.Substring(nIndex, 2))))
                                nIndex = nIndex + 2
                                If nIndex >= nLenght Then Exit Do
                            Else
                                ' The first non-digit ends the run: the switch back to the
                                ' instance's own set is appended, and that character itself is
                                ' stepped over rather than encoded.
                                If mEncoding = Tipo128Enum.Code128A Then
                                    sAllCodes = sAllCodes + arCodes128(BC_CODEA)
                                ElseIf mEncoding = Tipo128Enum.Code128B Then
                                    sAllCodes = sAllCodes + arCodes128(BC_CODEB)
                                End If
                                nIndex = nIndex + 1
                                Exit Do

                            End If
                        Loop
                    Else
                        ' The substitute string, when set, becomes symbol 102; any other character
                        ' maps to its character code minus 32, so 'A' (65) becomes symbol 33.
                        If sIn(nIndex) = carattereDaSostituireConFNC1 Then
                            sAllCodes += arCodes128(102)
                        Else
                            'Add the code for the character
                            sAllCodes = sAllCodes + arCodes128(Asc(sIn(nIndex)) - 32)
                        End If

                    End If
                    nIndex = nIndex + 1
                    If nIndex >= nLenght Then Exit Do
                Else 'Code128C
                    'Does the start string contains one digit only or
                    'is it a special code (only the SHIFT is allowed)?
                    If mEncoding = Tipo128Enum.Code128C Then

                        ' In Code128C a substitute character may precede a pair; it adds symbol
                        ' 102 and is consumed before the two digits are read.
                        If sIn(nIndex) = carattereDaSostituireConFNC1 Then
                            sAllCodes += arCodes128(102)
                            nIndex = nIndex + 1
                        End If

                        'Add the code for the two digit number
                        sAllCodes = sAllCodes + arCodes128(CInt(Val(sIn.Substring(nIndex, 2))))
                        nIndex = nIndex + 2
                        If nIndex >= nLenght Then Exit Do

                    End If

                End If


            Loop


        End If

        'Calculate and add the check sum
        Select Case mEncoding
            ' The checksum routines read the same possibly compressed text as the loop above and
            ' also store their result in mCheckSum.
            Case Tipo128Enum.Code128A
                nCheck = CalculateCheckSumA(sIn)
            Case Tipo128Enum.Code128B
                nCheck = CalculateCheckSumB(sIn)
            Case Tipo128Enum.Code128C
                nCheck = CalculateCheckSumC(sIn)
        End Select

        'Add the check sum and the stop code
        sAllCodes = sAllCodes + arCodes128(nCheck) + arCodes128(BC_STOP) + "11"

        Return sAllCodes

    End Function

    ''' <summary>
    ''' Rewrites Code128A or B text so that digit runs use pair mode. The text is split into digit
    ''' and non-digit runs, then rejoined with the markers 'c', 'd' and 'e', whose character codes
    ''' equal the switch symbols 99, 100 and 101. In Code128B, "AB1234567X" becomes "ABc123456d7X".
    ''' </summary>
    Private Function CompressString(ByVal sIn As String) As String

        Dim aParts() As Part = Nothing
        Dim nLenght As Integer
        Dim nSIndex As Integer = -1
        Dim sChar As String
        Dim sLastType As String = ""
        Dim bInsertSpecialCode As Boolean
        Dim sTemp As String = ""
        Dim iLastPosInSentence As Integer


        ' In Like patterns '#' matches one digit and '*' any run of characters, so this tests for
        ' six digits in a row anywhere; other text is returned unchanged.
        If sIn Like "*######*" Then

        
            'Split the string into type (Digit or Special) chunks
            nLenght = sIn.Length - 1

            ' Consecutive characters of the same kind accumulate in the current Part, and a change
            ' of kind opens a new one, so the parts alternate between "N" and "S".
            For iLastPosInSentence = 0 To nLenght

                sChar = sIn(iLastPosInSentence)
                Select Case sChar
                    Case "0" To "9"
                        'If it's a Number
                        If sLastType = "S" OrElse sLastType = "" Then
                            'Create the new structure
                            sLastType = "N"
                            nSIndex = nSIndex + 1
                            ReDim Preserve aParts(nSIndex)
                            aParts(nSIndex).sValue = sChar
                            aParts(nSIndex).sType = "N"
                        Else
                            'Add to the old structure
                            aParts(nSIndex).sValue = aParts(nSIndex).sValue + sChar  'Strings are immutable
                        End If

                    Case Else
                        'If it's a special
                        If sLastType = "N" OrElse sLastType = "" Then
                            'Create the new structure
                            sLastType = "S"
                            nSIndex = nSIndex + 1
                            ReDim Preserve aParts(nSIndex)
                            aParts(nSIndex).sValue = sChar
                            aParts(nSIndex).sType = "S"
                        Else
                            'Add to the old structure
                            aParts(nSIndex).sValue = aParts(nSIndex).sValue + sChar
                        End If
                End Select


            Next iLastPosInSentence

        Else
            Return sIn 'I sentence non contiene stringhe di cifre, esco
        End If

        'Join the partial sentences with the special characters
        bInsertSpecialCode = False
        ' bInsertSpecialCode is True when the text built so far already ends outside pair mode,
        ' after a single digit or after the odd digit of a run, so the next non-digit run needs no
        ' marker.
        For iLastPosInSentence = 0 To nSIndex

            If aParts(iLastPosInSentence).sType = "N" Then
                'Cifre
                If aParts(iLastPosInSentence).sValue.Length > 1 Then

                    'Check if it's even or odd
                    If aParts(iLastPosInSentence).sValue.Length Mod 2 = 0 Then
                        ' An even run is fully pair-encoded after a 'c' marker, so "123456"
                        ' becomes "c123456" and leaves the text in pair mode.
                        sTemp = sTemp + "c" + aParts(iLastPosInSentence).sValue
                    Else
                        ' The last digit of an odd run cannot form a pair, so it follows a marker
                        ' back to the instance's set: "1234567" becomes "c123456" then "e7" in A
                        ' or "d7" in B.
                        If mEncoding = Tipo128Enum.Code128A Then
                            sTemp = sTemp + "c" + aParts(iLastPosInSentence).sValue.Substring(0, aParts(iLastPosInSentence).sValue.Length - 1) + _
                                    "e" + aParts(iLastPosInSentence).sValue.Substring(aParts(iLastPosInSentence).sValue.Length - 1, 1)
                        ElseIf mEncoding = Tipo128Enum.Code128B Then
                            sTemp = sTemp + "c" + aParts(iLastPosInSentence).sValue.Substring(0, aParts(iLastPosInSentence).sValue.Length - 1) + _
                                    "d" + aParts(iLastPosInSentence).sValue.Substring(aParts(iLastPosInSentence).sValue.Length - 1, 1)
                        End If
                        bInsertSpecialCode = True 'If we didn't compress the whole string, we add the special code to the string
                    End If
                Else
                    'Add the 1-digit sentence
                    sTemp = sTemp + aParts(iLastPosInSentence).sValue
                    bInsertSpecialCode = True 'If we didn't compress the whole string, we add the special code to the string
                End If
            ElseIf aParts(iLastPosInSentence).sType = "S" Then

                'Caratteristiche speciali
                If bInsertSpecialCode = True Then
                    sTemp = sTemp + aParts(iLastPosInSentence).sValue
                    bInsertSpecialCode = False
                Else
                    ' A non-digit run at the very start needs no marker, because the text begins
                    ' in the instance's own set.
                    If iLastPosInSentence = 0 Then
                        sTemp = aParts(iLastPosInSentence).sValue
                    Else
                        ' Otherwise the previous even digit run left pair mode active, so a marker
                        ' back to the instance's set is written first.
                        If mEncoding = Tipo128Enum.Code128A Then
                            sTemp = sTemp + "e" + aParts(iLastPosInSentence).sValue
                        ElseIf mEncoding = Tipo128Enum.Code128B Then
                            sTemp = sTemp + "d" + aParts(iLastPosInSentence).sValue
                        ElseIf mEncoding = Tipo128Enum.Code128C Then
                            sTemp = sTemp + "c" + aParts(iLastPosInSentence).sValue
                        End If
                    End If
                End If

            End If
        Next iLastPosInSentence

        Return sTemp

    End Function
    ''' <summary>
    ''' Code128B checksum: start value 104 plus each character's value (code minus 32) times its
    ''' 1-based position, modulo 103; "AB" gives 104 + 33*1 + 34*2 = 205, and 205 mod 103 = 102. The
    ''' loop reads sIn(0) before any length test, so at least one character is required.
    ''' </summary>
    Private Function CalculateCheckSumB(ByVal sIn As String) As Integer


        Dim nIndex As Integer
        Dim nPos As Integer
        Dim nLenght As Integer
        Dim nCheck As Integer

        nCheck = mEncoding


        nLenght = sIn.Length - 1
        Do
            nCheck = nCheck + ((Asc(sIn(nIndex)) - 32) * (nPos + 1))
            nPos = nPos + 1

            nIndex = nIndex + 1
            If nIndex > nLenght Then Exit Do
        Loop
        mCheckSum = nCheck Mod BC_STARTA

        Return mCheckSum

    End Function

    ''' <summary>
    ''' Code128C checksum: start value 105 plus each two-digit pair times its position, modulo 103;
    ''' "1234" gives 105 + 12*1 + 34*2 = 185, and 185 mod 103 = 82.
    ''' </summary>
    Private Function CalculateCheckSumC(ByVal sIn As String) As Integer

        Dim j As Integer
        Dim i As Integer
        Dim nLenght As Integer
        Dim nCheck As Integer

        nCheck = mEncoding

        nLenght = sIn.Length - 1

        Do
            ' An exception from Substring or CInt is caught and ignored, so that step adds nothing
            ' while the position i still advances.
            Try
                ' A substitute character weighs 102 at its own position; j steps back by one so
                ' that the usual +2 below resumes reading at the very next character.
                If sIn.Substring(j, 1) = carattereDaSostituireConFNC1 Then
                    nCheck = nCheck + ((102) * (i + 1))
                    j = j - 1
                Else
                    nCheck = nCheck + (CInt(sIn.Substring(j, 2)) * (i + 1))
                End If
            Catch ex As Exception

            End Try

            i = i + 1
            j = j + 2

            If j > nLenght Then Exit Do

        Loop

        mCheckSum = nCheck Mod BC_STARTA

        Return mCheckSum

    End Function

    ''' <summary>
    ''' Code128A checksum: start value 103, then each symbol times its position, modulo 103. Plain
    ''' characters count as their code minus 32, bracketed names go through GetSymbolIndex, and
    ''' 'c'-marked digit runs count as 99 followed by the pair values.
    ''' </summary>
    Private Function CalculateCheckSumA(ByVal sIn As String) As Integer


        Dim nIndex As Integer
        Dim nPos As Integer
        Dim sSpecialCode As String
        Dim nLenght As Integer
        Dim nCheck As Integer
        Dim sChar As String

        nCheck = mEncoding

        nLenght = sIn.Length - 1

        Do
            ' Character code 99 ('c') is the pair-mode marker from CompressString and is itself
            ' counted as symbol 99.
            If Asc(sIn(nIndex)) = BC_CODEC Then 'switch to C
                nCheck = nCheck + (BC_CODEC * (nPos + 1)) 'This is the value of the current code 99, i.e. the C code
                nPos = nPos + 1
                nIndex = nIndex + 1 'Next character

                Do
                    ' Code 101 ('e') is counted as the switch back to set A, and scanning stays
                    ' inside this inner loop.
                    If Asc(sIn(nIndex)) = BC_CODEA Then
                        nCheck = nCheck + (BC_CODEA * (nPos + 1))
                        nPos = nPos + 1
                        nIndex = nIndex + 1
                    Else

                        ' Val of a single character is 0 for a non-digit and also for '0'; either
                        ' case ends the pair run, leaving nIndex on the current character.
                        If Val(sIn(nIndex + 1)) = 0 Then
                            Exit Do
                        End If

                        nCheck = nCheck + CInt(Val(sIn.Substring(nIndex, 2)) * (nPos + 1))
                        nPos = nPos + 1
                        nIndex = nIndex + 2
                        If nIndex > nLenght Then Exit Do
                    End If
                Loop

            Else

                sChar = sIn(nIndex)
                If sChar = "[" Then
                    'It's a special code
                    sSpecialCode = GetSymbol(sIn, nIndex)
                    If sSpecialCode <> "" Then
                        nCheck = nCheck + (GetSymbolIndex(sSpecialCode) * (nPos + 1))
                        nPos = nPos + 1 'Next position
                        ' GetSymbol's result stops just before the closing ']', so nIndex lands on
                        ' that ']'.
                        nIndex = nIndex + sSpecialCode.Length 'Next character
                    End If
                Else
                    'It's a normal character
                    nCheck = nCheck + ((Asc(sIn(nIndex)) - 32) * (nPos + 1))

                    nPos = nPos + 1 'Next position
                    nIndex = nIndex + 1 'Next character
                End If

            End If

            If nIndex > nLenght Then Exit Do

        Loop

        mCheckSum = nCheck Mod BC_STARTA

        Return mCheckSum

    End Function

    ''' <summary>
    ''' Scans forward from the '[' at iStartPos and returns the text up to but not including the
    ''' first following ']', or "" if none follows; "x[CR]y" at position 1 gives "[CR".
    ''' </summary>
    Private Function GetSymbol(ByVal sIn As String, ByVal iStartPos As Integer) As String

        Dim nIndex As Integer

        nIndex = iStartPos
        Do
            nIndex = nIndex + 1
            If nIndex <= sIn.Length - 1 Then
                If sIn(nIndex) = "]"c Then
                    Return sIn.Substring(iStartPos, nIndex - iStartPos)
                End If
            Else
                Return ""
            End If
        Loop
    End Function

    ''' <summary>
    ''' Linear search over the 32 names; a match at n returns n + 64, so results run from 64 to 95
    ''' and 0 means no match, e.g. "[CR]" at position 13 returns 77.
    ''' </summary>
    Private Function GetSymbolIndex(ByVal sSymbol As String) As Integer


        Dim nIndex As Integer

        For nIndex = 0 To 31
            If sSymbol = arSymbols(nIndex) Then
                Return nIndex + 64
            End If
        Next

        Return 0

    End Function

    ''' <summary>
    ''' Fills both lookup tables and must run before MakeBinaryString, any checksum or any symbol
    ''' lookup; the code table is indexed by symbol value, so its order must not change.
    ''' </summary>
    Private Sub LoadCodes()

        arCodes128(0) = "11011001100"
        arCodes128(1) = "11001101100"
        arCodes128(2) = "11001100110"
        arCodes128(3) = "10010011000"
        arCodes128(4) = "10010001100"
        arCodes128(5) = "10001001100"
        arCodes128(6) = "10011001000"
        arCodes128(7) = "10011000100"
        arCodes128(8) = "10001100100"
        arCodes128(9) = "11001001000"
        arCodes128(10) = "11001000100"
        arCodes128(11) = "11000100100"
        arCodes128(12) = "10110011100"
        arCodes128(13) = "10011011100"
        arCodes128(14) = "10011001110"
        arCodes128(15) = "10111001100"
        arCodes128(16) = "10011101100"
        arCodes128(17) = "10011100110"
        arCodes128(18) = "11001110010"
        arCodes128(19) = "11001011100"
        arCodes128(20) = "11001001110"
        arCodes128(21) = "11011100100"
        arCodes128(22) = "11001110100"
        arCodes128(23) = "11101101110"
        arCodes128(24) = "11101001100"
        arCodes128(25) = "11100101100"
        arCodes128(26) = "11100100110"
        arCodes128(27) = "11101100100"
        arCodes128(28) = "11100110100"
        arCodes128(29) = "11100110010"
        arCodes128(30) = "11011011000"
        arCodes128(31) = "11011000110"
        arCodes128(32) = "11000110110"
        arCodes128(33) = "10100011000"
        arCodes128(34) = "10001011000"
        arCodes128(35) = "10001000110"
        arCodes128(36) = "10110001000"
        arCodes128(37) = "10001101000"
        arCodes128(38) = "10001100010"
        arCodes128(39) = "11010001000"
        arCodes128(40) = "11000101000"
        arCodes128(41) = "11000100010"
        arCodes128(42) = "10110111000"
        arCodes128(43) = "10110001110"
        arCodes128(44) = "10001101110"
        arCodes128(45) = "10111011000"
        arCodes128(46) = "10111000110"
        arCodes128(47) = "10001110110"
        arCodes128(48) = "11101110110"
        arCodes128(49) = "11010001110"
        arCodes128(50) = "11000101110"
        arCodes128(51) = "11011101000"
        arCodes128(52) = "11011100010"
        arCodes128(53) = "11011101110"
        arCodes128(54) = "11101011000"
        arCodes128(55) = "11101000110"
        arCodes128(56) = "11100010110"
        arCodes128(57) = "11101101000"
        arCodes128(58) = "11101100010"
        arCodes128(59) = "11100011010"
        arCodes128(60) = "11101111010"
        arCodes128(61) = "11001000010"
        arCodes128(62) = "11110001010"
        arCodes128(63) = "10100110000"
        arCodes128(64) = "10100001100"
        arCodes128(65) = "10010110000"
        arCodes128(66) = "10010000110"
        arCodes128(67) = "10000101100"
        arCodes128(68) = "10000100110"
        arCodes128(69) = "10110010000"
        arCodes128(70) = "10110000100"
        arCodes128(71) = "10011010000"
        arCodes128(72) = "10011000010"
        arCodes128(73) = "10000110100"
        arCodes128(74) = "10000110010"
        arCodes128(75) = "11000010010"
        arCodes128(76) = "11001010000"
        arCodes128(77) = "11110111010"
        arCodes128(78) = "11000010100"
        arCodes128(79) = "10001111010"
        arCodes128(80) = "10100111100"
        arCodes128(81) = "10010111100"
        arCodes128(82) = "10010011110"
        arCodes128(83) = "10111100100"
        arCodes128(84) = "10011110100"
        arCodes128(85) = "10011110010"
        arCodes128(86) = "11110100100"
        arCodes128(87) = "11110010100"
        arCodes128(88) = "11110010010"
        arCodes128(89) = "11011011110"
        arCodes128(90) = "11011110110"
        arCodes128(91) = "11110110110"
        arCodes128(92) = "10101111000"
        arCodes128(93) = "10100011110"
        arCodes128(94) = "10001011110"
        arCodes128(95) = "10111101000"
        arCodes128(96) = "10111100010"
        arCodes128(97) = "11110101000"
        arCodes128(98) = "11110100010"
        arCodes128(99) = "10111011110"
        arCodes128(100) = "10111101110"
        arCodes128(101) = "11101011110"
        arCodes128(102) = "11110101110"
        arCodes128(103) = "11010000100"
        arCodes128(104) = "11010010000"
        arCodes128(105) = "11010011100"
        arCodes128(106) = "11000111010"

        arSymbols(0) = "[NUL]"
        arSymbols(1) = "[SOH]"
        arSymbols(2) = "[STX]"
        arSymbols(3) = "[ETX]"
        arSymbols(4) = "[EOT]"
        arSymbols(5) = "[ENQ]"
        arSymbols(6) = "[ACK]"
        arSymbols(7) = "[BEL]"
        arSymbols(8) = "[BS]"
        arSymbols(9) = "[HT]"
        arSymbols(10) = "[LF]"
        arSymbols(11) = "[VT]"
        arSymbols(12) = "[FF]"
        arSymbols(13) = "[CR]"
        arSymbols(14) = "[SO]"
        arSymbols(15) = "[SI]"
        arSymbols(16) = "[DLE]"
        arSymbols(17) = "[DC1]"
        arSymbols(18) = "[DC2]"
        arSymbols(19) = "[DC3]"
        arSymbols(20) = "[DC4]"
        arSymbols(21) = "[NAK]"
        arSymbols(22) = "[SYN]"
        arSymbols(23) = "[ETB]"
        arSymbols(24) = "[CAN]"
        arSymbols(25) = "[EM]"
        arSymbols(26) = "[SUB]"
        arSymbols(27) = "[ESC]"
        arSymbols(28) = "[FS]"
        arSymbols(29) = "[GS]"
        arSymbols(30) = "[RS]"
        arSymbols(31) = "[US]"


    End Sub

    ''' <summary>
    ''' When True, CreateBarcodeImage writes the text passed to MakeBinaryString, centred over the
    ''' bottom of the bars.
    ''' </summary>
    Public Property ShowString() As Boolean
        Get
            Return mShowString
        End Get
        Set(ByVal value As Boolean)
            mShowString = value
        End Set
    End Property

    Public ReadOnly Property UseCompression() As Boolean
        Get
            Return mUseCompression
        End Get
    End Property

    ''' <summary>
    ''' Stored as Single but exposed as Integer; a value of zero or less throws and keeps the old
    ''' width.
    ''' </summary>
    Public Property BarWidth() As Integer
        Get
            Return CInt(mBarWidth)
        End Get
        Set(ByVal value As Integer)
            If value > 0 Then
                mBarWidth = value
            Else
                Throw New Exception("The Bar width must be greater than zero")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same rule as BarWidth: the height must be positive, otherwise it throws and the old value
    ''' stays.
    ''' </summary>
    Public Property BarHeight() As Integer
        Get
            Return mBarHeight
        End Get
        Set(ByVal value As Integer)
            If value > 0 Then
                mBarHeight = value
            Else
                Throw New Exception("The Bar Height must be greater than zero")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Value from the most recent checksum run; it is not updated when binaryStringFromOutside is
    ''' drawn.
    ''' </summary>
    Public ReadOnly Property CheckSum() As Integer
        Get
            Return mCheckSum
        End Get
    End Property

    Public ReadOnly Property BinaryString() As String
        Get
            Return mBinaryString
        End Get
    End Property

    ''' <summary>
    ''' The text last passed to CreateBarcodeImage, before any compression.
    ''' </summary>
    Public ReadOnly Property EncodedString() As String
        Get
            Return mEncodedString
        End Get
    End Property

    Public ReadOnly Property EncodingType() As Tipo128Enum
        Get
            Return mEncoding
        End Get
    End Property

End Class
