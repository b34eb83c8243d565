Imports System.IO
Imports System.Text
Imports Vellelio.MailFax.VellelioMailRemoteAccessClass

''' <summary>
''' Shared helpers that parse a raw mail held as one string: ParseEmail indexes the header fields
''' and GetCampo reads them back, while LeggiTestoEElencoAllegati splits the MIME parts and fills
''' the shared Mail* arrays with the plain-text body and the attachments. Every field is Shared, so
''' each parse replaces the results of the previous one.
''' </summary>
Public Class VellelioMailRemoteAccessUtilityClass

    ''' <summary>
    ''' Markers of an RFC 2047 encoded word (=?charset?Q?text?= or =?charset?B?text?=).
    ''' DecodeStringWithCharset matches them case-sensitively, and the Q marker is also DecodeText's
    ''' default.
    ''' </summary>
    Public Const EncodedStringEncodingTerminatorQ As String = "?Q?"
    Public Const EncodedStringEncodingTerminatorB As String = "?B?"

#Region "Estrazione Allegato"

    Public Shared MailNumeri() As Integer
    Public Shared MailNumeriDiBytes() As Integer
    Public Shared MailDestinatari() As String
    Public Shared MailMittenti() As String
    Public Shared MailDate() As String
    Public Shared MailSoggetti() As String
    Public Shared MailHeaders() As String
    Public Shared MailBody As String
    Public Shared MailDestinatario As String
    Public Shared MailMittente As String
    Public Shared MailSoggetto As String
    Public Shared MailData As String
    ''' <summary>
    ''' Holds the decoded text of the first text/plain part that is not an attachment, plus warnings
    ''' added for attachments with unhandled encodings. Each LeggiTestoEElencoAllegati call resets
    ''' it.
    ''' </summary>
    Public Shared MailTesto As String

    ''' <summary>
    ''' Holds the raw text after the blank line of each attachment part. This array,
    ''' MailFileNameAllegati and MailEncodigAllegati grow together, so one index names the same
    ''' attachment in all three.
    ''' </summary>
    Public Shared MailAllegatiInBase64() As String
    ''' <summary>
    ''' Stores the decoded attachments, one row each, with as many columns as the longest one needs.
    ''' No row length is kept, so shorter rows end in zero bytes.
    ''' </summary>
    Public Shared MailAllegatiByte(,) As Byte = New Byte(-1, -1) {}
    Public Shared MailFileNameAllegati() As String
    Public Shared MailEncodigAllegati() As String
    ''' <summary>
    ''' Leaf MIME parts in message order. ScomposizionePartiMIME only appends, so callers must empty
    ''' it first.
    ''' </summary>
    Public Shared MIMEParts() As String

    Public Const HDBoundary As String = "BOUNDARY="
    Public Const HDStartEndBoundary As String = "--"
    Public Const HDName As String = "name="
    Public Const HDIsAttachment As String = "Content-Disposition: attachment"
    Public Const HDContentTypeTextPlain As String = "Content-Type: text/plain"
    Public Const HDContentTypeApplicationOctetStream As String = "Content-Type: application/octet-stream"
    ''' <summary>
    ''' Includes the opening quote, so GetCharset finds only quoted charset values.
    ''' </summary>
    Public Const HDCharset As String = "charset="""
    Public Const HDEncodig As String = "Content-Transfer-Encoding:"
    Public Const VersioneMIME10 As String = "1.0"
    ''' <summary>
    ''' The leading line break makes the match fall at a line start, so a MIME-Version line at the
    ''' very start of the text is not found.
    ''' </summary>
    Public Shared HDVersioneMIME As String = CrLf() & "MIME-Version:"

    ''' <summary>
    ''' Marks a =XX hex escape in Q-encoded text.
    ''' </summary>
    Public Shared CodedValueIdentificationCharacters As String = "="
    Public Shared EncodedStringPrefix As String = "=?"
    Public Shared EncodedStringSuffix As String = "?="
    ''' <summary>
    ''' Q encoding writes a space as an underscore, and DecodeStringWithCharset turns it back into a
    ''' space before decoding.
    ''' </summary>
    Public Shared EncodedSpaceChar As String = "_"

    Public Shared MessaggioDiErrore As String = ""

#End Region

    Const IdentificatoreHeader As String = ": "

#Region "Strutture"

    ''' <summary>
    ''' Describes one header line found by ParseEmail: its name, its decoded value, and the offset
    ''' of the line's first character in the parsed text.
    ''' </summary>
    Structure CampoEmailStruttura
        Dim header As String
        Dim valore As String
        Dim posizione As Integer
    End Structure

#End Region

#Region "Automazione di lettura"

    Public Sub New()

    End Sub

#Region "Classi Tipo Variante Enumerate"

    Enum MailRicevuteGenericheStatus
        Ricevuto = 0
        Archiviato = 1
    End Enum

    Enum HeaderEnum
        Subject = 0
        From = 1
        [Date] = 2
        [To] = 3
        CC = 4
        BCC = 5
        Reply_To = 6
    End Enum

#End Region

    ''' <summary>
    ''' Returns the text after the first case-insensitive match of Identificativo, up to the next
    ''' CrLf() or QuantiCaratteri characters, trimmed of spaces. It returns "" when the identifier
    ''' is absent or, in line mode, when no line break follows, which is why callers append CrLf()
    ''' to a part first. With terminaConVirgolette, following lines are joined until the value ends
    ''' in a quote: name="long, a line break, then " file.pdf" gives "long file.pdf" in quotes.
    ''' </summary>
    Public Shared Function GetValoreDaIdentificativo(ByVal terminaConVirgolette As Boolean, ByVal mailBody As String, ByVal Identificativo As String, Optional ByVal Obbligatorio As Boolean = True, Optional ByVal QuantiCaratteri As Integer = 0) As String
        Dim ritorno As String
        Dim p As Integer
        Dim qt As String
        Dim word As String = CrLf()
        ' A name= with no quote after it can never end in a quote, so joining is switched off and
        ' the value stays on one line.
        If Identificativo.ToUpper() = HDName.ToUpper() Then
            p = mailBody.ToUpper().IndexOf(Identificativo.ToUpper() & """")
            If p = -1 Then
                terminaConVirgolette = False
            End If
        End If
        p = mailBody.ToUpper().IndexOf(Identificativo.ToUpper())
        If p = -1 Then
            If Obbligatorio = False Then
                Return ""
            Else
                Return ""
            End If
        Else
            ritorno = mailBody.Substring(p + Identificativo.Length)
            If QuantiCaratteri = 0 Then
                p = ritorno.IndexOf(word)
                If p = -1 Then
                    Return ""
                Else
                    qt = ritorno.Substring(0, p)
                End If
            Else
                If ritorno.Length < QuantiCaratteri Then
                    qt = ritorno
                Else
                    qt = ritorno.Substring(0, QuantiCaratteri)
                End If

            End If
            ' Each pass drops the consumed line and its two-character break, then appends the next
            ' line. It stops at a value ending in a quote or when no line break remains.
            If terminaConVirgolette = True Then
                While qt.EndsWith("""") = False
                    ritorno = ritorno.Substring(p + 2)
                    p = ritorno.IndexOf(word)
                    If p = -1 Then
                        Exit While
                    Else
                        qt = qt & ritorno.Substring(0, p)
                    End If
                End While
            End If
            Return qt.Trim(" "c)
        End If
    End Function

#Region "Decodifica Oggetto"

    ''' <summary>
    ''' Indexes header lines into _structCampiEmail in two passes. The first pass records the name
    ''' and start offset of each line that begins with a letter and contains ": ". The second cuts
    ''' each value from its own offset to the next header's, so folded continuation lines, which
    ''' start with white space, stay inside the previous value. Every line, the last included, is
    ''' expected to end with CrLf(). The function returns True, and GetCampo reads what it builds.
    ''' </summary>
    Public Shared Function ParseEmail(ByVal mailBody As String) As Boolean
        Dim ritorno As String
        Dim p As Integer
        Dim campo As String
        Dim posizioneAttuale As Integer = 0
        ' Clears the fields of any previous mail.
        ReDim _structCampiEmail(-1)
        ritorno = mailBody
        Do Until ritorno = ""
            p = ritorno.IndexOf(CrLf())
            ' A blank line (p = 0) is skipped and only advances the offset.
            If p <> 0 Then
                campo = ritorno.Substring(0, p)
                If Char.IsLetter(campo.ToCharArray(0, 1)(0)) Then
                    ' The header's own position: p still marks the line's end (a value holding ": " made a header of its own).
                    Dim c As Integer = campo.IndexOf(IdentificatoreHeader)
                    If c <> -1 Then
                        ReDim Preserve _structCampiEmail(_structCampiEmail.Length)
                        _structCampiEmail(_structCampiEmail.Length - 1).header = campo.Substring(0, c)
                        _structCampiEmail(_structCampiEmail.Length - 1).posizione = posizioneAttuale
                    End If
                End If
            End If
            ' posizioneAttuale follows the start of ritorno inside mailBody, stepping past the
            ' line and its two-character break.
            ritorno = ritorno.Substring(p + 2)
            posizioneAttuale += p + 2
        Loop
        For i As Integer = 0 To _structCampiEmail.Length - 1
            ' The last field has no successor, so its value runs to the end of the text.
            If i + 1 > _structCampiEmail.Length - 1 Then
                _structCampiEmail(i).valore = mailBody.Substring(_structCampiEmail(i).posizione)
                _structCampiEmail(i).valore = _structCampiEmail(i).valore.Substring(_structCampiEmail(i).valore.IndexOf(IdentificatoreHeader) + 2)
                Try
                    ' Removes any CrLfDoppio() followed by a lone dot and CrLf(), so a trailing
                    ' dot line does not end up in the last value.
                    _structCampiEmail(i).valore = _structCampiEmail(i).valore.Replace(CrLfDoppio() & "." & CrLf(), "")
                Catch ex As Exception
                End Try
            Else
                ' Subtracting 2 drops the line break before the next header. For example, fields
                ' at offsets 0 and 30 give a 28-character slice, and the header name is then cut
                ' off.
                _structCampiEmail(i).valore = mailBody.Substring(_structCampiEmail(i).posizione, _structCampiEmail(i + 1).posizione - _structCampiEmail(i).posizione - 2)
                ' Cutting at the first ": " removes the header name and leaves the value.
                _structCampiEmail(i).valore = _structCampiEmail(i).valore.Substring(_structCampiEmail(i).valore.IndexOf(IdentificatoreHeader) + 2)
            End If
            ' Only the first encoded word of each value is decoded, as DecodeStringWithCharset
            ' handles one word.
            _structCampiEmail(i).valore = DecodeStringWithCharset(_structCampiEmail(i).valore)
        Next
        Return True
    End Function

    ''' <summary>
    ''' ParseEmail fills this and GetCampo searches it; it stays empty until ParseEmail has run.
    ''' </summary>
    Private Shared _structCampiEmail() As CampoEmailStruttura = New CampoEmailStruttura() {}

    Public Shared Function GetCampo(ByVal header As String, ByVal returnValueBetweenMinorAndMajor As Boolean, ByVal isDate As Boolean) As String
        Dim p As Integer
        Dim valore As String
        For i As Integer = 0 To _structCampiEmail.Length - 1
            If _structCampiEmail(i).header = header Then
                valore = _structCampiEmail(i).valore
                If returnValueBetweenMinorAndMajor Then
                    p = valore.IndexOf("<")
                    If p <> -1 Then
                        valore = valore.Substring(p + 1)
                        p = valore.IndexOf(">")
                        If p <> -1 Then valore = valore.Substring(0, p)
                    End If
                End If
                If isDate Then
                    p = valore.IndexOf(",")
                    If p <> -1 Then valore = valore.Substring(p + 1)
                    p = valore.IndexOf(" +")
                    If p <> -1 Then valore = valore.Substring(0, p)
                    p = valore.IndexOf(" -")
                    If p <> -1 Then valore = valore.Substring(0, p)

                    ' A failed parse is swallowed, and the value is returned as NormalizzaData
                    ' left it.
                    Try
                        valore = NormalizzaData(valore)
                        Dim d As Date = CDate(valore)
                        valore = d.ToString("dd-MM-yyyy  HH:mm")
                    Catch ex As Exception
                    End Try
                End If
                Return valore
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Works on an upper-cased copy and replaces the first month abbreviation found between spaces
    ''' with its number between hyphens, so " 5 mar 2024" gives " 5-3-2024". The Italian list is
    ''' searched before the English one. arMesi and arNumeri are parallel, so index i of one maps to
    ''' index i of the other. Returns Nothing when no month is found.
    ''' </summary>
    Public Shared Function NormalizzaData(ByVal data As String) As String
        Dim aMesi As String = "GEN FEB MAR APR MAG GIU LUG AGO SET OTT NOV DIC " & _
                              "JAN FEB MAR APR MAY JUN JUL AUG SEP OCT NOV DEC"
        Dim aNumeri As String = "1 2 3 4 5 6 7 8 9 10 11 12 " & _
                                  "1 2 3 4 5 6 7 8 9 10 11 12"
        Dim dataPrima As String = Nothing
        Dim arMesi() As String = aMesi.Split(" "c)
        Dim arNumeri() As String = aNumeri.Split(" "c)
        For i As Integer = 0 To arMesi.Length - 1
            If data.ToUpper.IndexOf(" " & arMesi(i) & " ") <> -1 Then
                dataPrima = data.ToUpper.Replace(" " & arMesi(i) & " ", "-" & arNumeri(i) & "-")
                Exit For
            End If
        Next
        Return dataPrima
    End Function

    ''' <summary>
    ''' Decodes the first RFC 2047 encoded word and keeps the text around it. For example, "Re:
    ''' =?UTF-8?Q?Caf=C3=A9_bar?= ok" splits into "Re: ", the word and " ok", and DecodeText
    ''' receives charset "UTF-8" and code "Caf=C3=A9 bar". Without a ?Q? or ?B? marker the
    ''' placeholder marker never matches, so the text comes back unchanged.
    ''' </summary>
    Public Shared Function DecodeStringWithCharset(ByVal encodedStringWithCharset As String) As String
        Dim encodingTerminator As String
        If encodedStringWithCharset.IndexOf(EncodedStringEncodingTerminatorQ) > 0 Then
            encodingTerminator = EncodedStringEncodingTerminatorQ
        ElseIf encodedStringWithCharset.IndexOf(EncodedStringEncodingTerminatorB) > 0 Then
            encodingTerminator = EncodedStringEncodingTerminatorB
        Else
            encodingTerminator = "##EncodingError##"
        End If

        Dim spazioPrecedente As String = ""
        Dim spazioSuccessivo As String = ""

        Dim posizioneInizio As Integer
        Dim posizioneFine As Integer
        Dim testoDecodificato As String

        posizioneInizio = encodedStringWithCharset.IndexOf(EncodedStringPrefix)
        If posizioneInizio > 1 Then
            spazioPrecedente = encodedStringWithCharset.Substring(0, posizioneInizio)
            encodedStringWithCharset = encodedStringWithCharset.Substring(posizioneInizio, encodedStringWithCharset.Length - posizioneInizio)
        End If
        posizioneFine = encodedStringWithCharset.IndexOf(EncodedStringSuffix)
        ' Anything after the first ?= is set aside as trailing text, and any further encoded words
        ' in it stay undecoded.
        If posizioneFine + EncodedStringSuffix.Length < encodedStringWithCharset.Length Then
            spazioSuccessivo = encodedStringWithCharset.Substring(posizioneFine + EncodedStringSuffix.Length, encodedStringWithCharset.Length - posizioneFine - EncodedStringSuffix.Length)
            encodedStringWithCharset = encodedStringWithCharset.Substring(0, posizioneFine + EncodedStringSuffix.Length)
        End If

        ' Decoding happens only when the trimmed text is a single prefix-to-suffix span that holds
        ' the marker.
        If encodedStringWithCharset.StartsWith(EncodedStringPrefix) AndAlso encodedStringWithCharset.EndsWith(EncodedStringSuffix) AndAlso encodedStringWithCharset.IndexOf(encodingTerminator) > 0 Then
            Dim lunghezzaPrefisso As Integer = EncodedStringPrefix.Length
            ' The charset length is the marker position minus the two-character prefix, e.g. 7 - 2
            ' = 5 for "=?UTF-8?Q?".
            Dim indiceEncodingStartText As Integer = encodedStringWithCharset.IndexOf(encodingTerminator) - lunghezzaPrefisso
            Dim indiceEncodingStartCode As Integer = encodedStringWithCharset.IndexOf(encodingTerminator) + encodingTerminator.Length
            Dim indiceEncodingEndText As Integer = encodedStringWithCharset.IndexOf(EncodedStringSuffix) - indiceEncodingStartCode
            Dim encodingText As String = encodedStringWithCharset.Substring(lunghezzaPrefisso, indiceEncodingStartText)
            Dim encodingCode As String = encodedStringWithCharset.Substring(indiceEncodingStartCode, indiceEncodingEndText)
            encodingCode = encodingCode.Replace(EncodedSpaceChar, " ")
            testoDecodificato = DecodeText(encodingCode, encodingText, encodingTerminator)
        Else
            testoDecodificato = encodedStringWithCharset
        End If

        testoDecodificato = spazioPrecedente & testoDecodificato & spazioSuccessivo

        Return testoDecodificato
    End Function

    ''' <summary>
    ''' Turns B- or Q-encoded text into a string through the named charset; an empty charset returns
    ''' the text unchanged. In Q mode each "=XX" is read as one hex byte, decoded alone, and
    ''' replaced everywhere it occurs, so "Caf=E9" with ISO-8859-1 gives "Café". The "=" of a soft
    ''' break before CrLf() is dropped while the break is kept, and a pair that is not hex becomes
    ''' "§".
    ''' </summary>
    Public Shared Function DecodeText(ByVal encodedText As String, ByVal encodingCharsetString As String, Optional ByVal encoding As String = "?Q?") As String
        If encodingCharsetString <> "" Then
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(encodingCharsetString)
            Dim decodedByte(0) As Byte
            If encoding = EncodedStringEncodingTerminatorB Then
                decodedByte = Convert.FromBase64String(encodedText)
                encodedText = enc.GetString(decodedByte)
            ElseIf encoding = EncodedStringEncodingTerminatorQ Then
                While encodedText.IndexOf(CodedValueIdentificationCharacters) <> -1
                    Dim p As Integer = encodedText.IndexOf(CodedValueIdentificationCharacters)
                    Dim value_ As String = encodedText.Substring(p + 1, 2)
                    Dim newValue As String
                    Try
                        If value_ = CrLf() Then
                            encodedText = encodedText.Replace(CodedValueIdentificationCharacters & CrLf(), CrLf())
                        Else
                            decodedByte(0) = Byte.Parse(value_, Globalization.NumberStyles.AllowHexSpecifier)
                            newValue = enc.GetString(decodedByte)
                            encodedText = encodedText.Replace(CodedValueIdentificationCharacters & value_, newValue)
                        End If
                    Catch ex As Exception
                        encodedText = encodedText.Replace(CodedValueIdentificationCharacters & value_, "§")
                    End Try
                End While
            End If
        End If
        Return encodedText
    End Function

#End Region

    ''' <summary>
    ''' Fills MailTesto and the attachment arrays from a raw mail. It requires MIME-Version 1.0 and
    ''' splits the parts into MIMEParts. The first plain-text part that is not an attachment becomes
    ''' the body, and each octet-stream or attachment part becomes an attachment, decoded into a row
    ''' of MailAllegatiByte. Errors go to ChiudiEImpostaMessaggioErrore with silenzioso and return
    ''' False.
    ''' </summary>
    Public Shared Function LeggiTestoEElencoAllegati(mailBody As String, Optional silenzioso As Boolean = True) As Boolean

        Dim indice As Integer
        Dim p As Integer
        Dim ver As String = VersioneMIME10
        Dim encoding As String
        Dim byteVal() As Byte

        ' A missing header yields "", which fails the check below like any other version.
        ver = GetValoreDaIdentificativo(False, mailBody, HDVersioneMIME)

        If ver.ToUpper() <> VersioneMIME10.ToUpper() Then
            ChiudiEImpostaMessaggioErrore("E' stata ricevuta una mail con Versione MIME " & ver & CrLf() & "E' supportata solo la versione MIME 1.0" & CrLf() & "Email non elaborata", "ElencoAllegati", silenzioso)
            Return False
        Else
            ' Emptied here because ScomposizionePartiMIME only appends.
            ReDim MIMEParts(-1)

            ScomposizionePartiMIME(mailBody)

            ReDim MailAllegatiInBase64(-1)
            ReDim MailFileNameAllegati(-1)
            ReDim MailEncodigAllegati(-1)
            MailTesto = ""

            For indice = 0 To MIMEParts.Length - 1
                ' These tests ignore case, and a part must start with the Content-Type line, not
                ' merely contain it.
                If MIMEParts(indice).ToUpper.StartsWith(HDContentTypeTextPlain.ToUpper) And MIMEParts(indice).ToUpper.IndexOf(HDIsAttachment.ToUpper) = -1 Then
                    ' Later plain-text parts are ignored once a non-empty body has been set.
                    If MailTesto = "" Then
                        ' The body starts four characters after the first blank line, past the
                        ' CrLfDoppio() separator.
                        p = MIMEParts(indice).IndexOf(CrLfDoppio)
                        MailTesto = MIMEParts(indice).Substring(p + 4)
                        encoding = GetCharset(MIMEParts(indice))
                        ' With no encoding argument DecodeText uses its Q branch, and a part
                        ' without a quoted charset keeps its text as is.
                        MailTesto = DecodeText(MailTesto, encoding)
                    End If
                ElseIf MIMEParts(indice).ToUpper.StartsWith(HDContentTypeApplicationOctetStream.ToUpper) Or MIMEParts(indice).ToUpper.IndexOf(HDIsAttachment.ToUpper) <> -1 Then
                    ' The three arrays grow together, so index j refers to the same attachment in
                    ' each.
                    ReDim Preserve MailAllegatiInBase64(MailAllegatiInBase64.Length)
                    ReDim Preserve MailFileNameAllegati(MailFileNameAllegati.Length)
                    ReDim Preserve MailEncodigAllegati(MailEncodigAllegati.Length)
                    ' This test is case-sensitive and also matches inside "filename=". CrLf() is
                    ' appended so a value on the last line still has an end.
                    p = (MIMEParts(indice) & CrLf()).IndexOf(HDName)
                    If p = -1 Then
                        MailFileNameAllegati(MailFileNameAllegati.Length - 1) = ""
                    Else
                        MailFileNameAllegati(MailFileNameAllegati.Length - 1) = GetValoreDaIdentificativo(True, MIMEParts(indice) & CrLf(), HDName)
                        MailFileNameAllegati(MailFileNameAllegati.Length - 1) = MailFileNameAllegati(MailFileNameAllegati.Length - 1).Trim(Chr(34))
                        MailFileNameAllegati(MailFileNameAllegati.Length - 1) = Vellelio.UI.Common.Base.FileEDirectoryNome_EliminaCaratteriNonAmmessi(MailFileNameAllegati(MailFileNameAllegati.Length - 1), False, "§")
                    End If
                    p = MIMEParts(indice).IndexOf(CrLfDoppio)
                    MailAllegatiInBase64(MailAllegatiInBase64.Length - 1) = MIMEParts(indice).Substring(p + 4)
                    If MailAllegatiInBase64(MailFileNameAllegati.Length - 1) = "" Then
                        ChiudiEImpostaMessaggioErrore("La variabile AllegatiInBase64(" & MailFileNameAllegati.Length - 1 & ") è vuota", "ElencoAllegati", silenzioso)
                        Return False
                    End If
                    ' The encoding is stored as written, trimmed of spaces, and the comparisons
                    ' below are exact and case-sensitive.
                    MailEncodigAllegati(MailEncodigAllegati.Length - 1) = GetValoreDaIdentificativo(False, MIMEParts(indice) & CrLf(), HDEncodig)
                End If
            Next
            ' Starts with one row per attachment and no columns; columns are added as longer
            ' attachments appear.
            ReDim MailAllegatiByte(MailFileNameAllegati.Length, -1)
            Dim max As Integer = 0
            For j As Integer = 0 To MailFileNameAllegati.Length - 1
                ReDim byteVal(-1)
                If MailEncodigAllegati(j) = "base64" Then
                    ' Data of four characters or fewer counts as empty. A placeholder text is
                    ' stored and the extension becomes .txt, e.g. "scan.pdf" becomes "scan.txt".
                    If MailAllegatiInBase64(j).Length > 4 Then
                        Try   'Esegue la decodifica dell'allegato da base64
                            byteVal = Convert.FromBase64String(MailAllegatiInBase64(j))
                        Catch ex As Exception
                            ChiudiEImpostaMessaggioErrore("Errore nella lettura dell'allegato." & CrLfDoppio() & ex.Message, "ElencoAllegati", silenzioso)
                            Return False
                        End Try
                    Else
                        byteVal = System.Text.Encoding.ASCII.GetBytes("*** Allegato vuoto ***")
                        Dim estensione As String = Path.GetExtension(MailFileNameAllegati(j))
                        MailFileNameAllegati(j) = MailFileNameAllegati(j).Substring(0, MailFileNameAllegati(j).Length - estensione.Length) & ".txt"
                    End If
                ElseIf MailEncodigAllegati(j) = "quoted-printable" Then
                    ' Quoted-printable data is stored as its raw ASCII bytes, not decoded.
                    byteVal = System.Text.Encoding.ASCII.GetBytes(MailAllegatiInBase64(j))
                Else
                    ' Any other encoding gets a placeholder file, a warning in MailTesto and a
                    ' .txt name.
                    byteVal = System.Text.Encoding.ASCII.GetBytes("*** Allegato con codifica non gestita ***" & CrLfDoppio() & "*** Impossibile leggere i dati contentuti nel file ***" & CrLfDoppio() & "Nome file originale: " & TraApici(MailFileNameAllegati(j), "'", "'", True))
                    MailTesto &= CrLfDoppio() & "ATTENZIONE " & CrLf() & "E' stato ricevuto un allegato con codifica non gestita che non può essere letto." & CrLfDoppio() & "Nome file originale: " & TraApici(MailFileNameAllegati(j), "'", "'", True)
                    Dim estensione As String = Path.GetExtension(MailFileNameAllegati(j))
                    MailFileNameAllegati(j) = MailFileNameAllegati(j).Substring(0, MailFileNameAllegati(j).Length - estensione.Length) & ".txt"
                End If
                ' max tracks the highest column index in use, so the matrix only grows.
                If byteVal.Length - 1 > max Then
                    ReDim Preserve MailAllegatiByte(MailFileNameAllegati.Length - 1, byteVal.Length - 1)
                    max = byteVal.Length - 1
                End If
                ' Copies row j; columns past this attachment's length keep their zero default.
                For i As Integer = 0 To byteVal.Length - 1
                    MailAllegatiByte(j, i) = byteVal(i)
                Next
            Next
            Return True
        End If
    End Function

    ''' <summary>
    ''' Splits a multipart body recursively. It reads the boundary after the first case-insensitive
    ''' BOUNDARY=, trims ';' and quotes, and prefixes "--". Each span between two consecutive
    ''' delimiters becomes a part, and recursing into it splits nested multiparts too. Text without
    ''' a boundary is appended to MIMEParts as one leaf. Text before the first delimiter, such as
    ''' the mail headers, is not kept.
    ''' </summary>
    Public Shared Sub ScomposizionePartiMIME(mailBody As String)
        Dim p As Integer = mailBody.ToUpper.IndexOf(HDBoundary)
        Dim stringBoundary As String
        Dim mailResto As String
        Dim mailAPezzo As String
        If p <> -1 Then
            stringBoundary = mailBody.Substring(p + HDBoundary.Length)
            p = stringBoundary.IndexOf(CrLf)
            stringBoundary = stringBoundary.Substring(0, p)
            stringBoundary = HDStartEndBoundary & stringBoundary.Trim(";"c).Trim(Chr(34))
            While True
                p = mailBody.IndexOf(stringBoundary)
                ' Adding 2 skips the line break after the delimiter.
                mailResto = mailBody.Substring(p + stringBoundary.Length + 2)
                p = mailResto.IndexOf(stringBoundary)
                ' No further delimiter means the closing one was just passed, so splitting ends.
                If p = -1 Then Exit While
                mailAPezzo = mailResto.Substring(0, p)
                ScomposizionePartiMIME(mailAPezzo)
                ' Cutting mailBody after the part makes the next pass start at the delimiter that
                ' closed it. For "--b", A, "--b", B, "--b--", the first pass yields A, and the
                ' next pass starts at the "--b" before B.
                p = mailBody.IndexOf(mailAPezzo)
                mailBody = mailBody.Substring(p + mailAPezzo.Length)
            End While
        Else
            ReDim Preserve MIMEParts(MIMEParts.Length)
            MIMEParts(MIMEParts.Length - 1) = mailBody
        End If
    End Sub

    ''' <summary>
    ''' Returns the text from the first case-sensitive charset=" up to its closing quote, so
    ''' charset="iso-8859-1" gives iso-8859-1. An unquoted charset, or one at index 0, gives "".
    ''' </summary>
    Public Shared Function GetCharset(MIMEPart As String) As String
        Dim encoding As String = ""
        Dim pFine As Integer
        Dim pInizio As Integer
        If MIMEPart.IndexOf(HDCharset) > 0 Then
            pInizio = MIMEPart.IndexOf(HDCharset) + HDCharset.Length
            encoding = MIMEPart.Substring(pInizio)
            pFine = encoding.IndexOf("""")
            encoding = encoding.Substring(0, pFine)
        End If
        Return encoding
    End Function

#End Region

End Class
