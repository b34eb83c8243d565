' Implements a POP3 mail client over TCP, optionally wrapped in SSL, that lists, reads header
' summaries of, fetches and deletes messages on a remote mailbox. Each public operation opens its
' own session through Connetti (greeting, USER, PASS), sends its command, reads the reply and
' disconnects, storing results in the shared fields and arrays of
' VellelioMailRemoteAccessUtilityClass. Writes go through WriteInternet, which starts an
' asynchronous write and polls a flag that AsyncWriteInternet sets. Reads go through ReadMessage,
' which decodes UTF-8 and arms a timer that closes the socket stream if reading stalls. All state
' is Shared, so only one session can be active at a time, and failures are reported through
' ChiudiEImpostaMessaggioErrore, which records the message and closes the connection.
Imports System.Net.Sockets
Imports Vellelio.Utilities

''' <summary>
''' Accesso a Mailbox di Internet 
''' (accesso remoto e recupero delle mail)
''' </summary>
Public Class VellelioMailRemoteAccessClass

    ''' <summary>
    ''' Replaced by every Connetti call and closed by Disconnetti or Chiudi.
    ''' </summary>
    Public Shared tcpClient As System.Net.Sockets.TcpClient
    ''' <summary>
    ''' Raw socket stream; _readTimer_Elapsed closes it to break a stalled read.
    ''' </summary>
    Public Shared networkStream As System.Net.Sockets.NetworkStream
    ''' <summary>
    ''' Every read and write goes through this: the SslStream when SSL was requested, otherwise
    ''' networkStream itself.
    ''' </summary>
    Private Shared _stream As System.IO.Stream

#Region "Write Internet Variables"

    ''' <summary>
    ''' Set False by WriteInternet just before BeginWrite and True by AsyncWriteInternet;
    ''' WriteInternet polls it to know when the write has ended.
    ''' </summary>
    Private Shared _finitaScrittura As Boolean
    ''' <summary>
    ''' Set to 1 by AsyncWriteInternet after a completed EndWrite, or to -1 when it fails.
    ''' </summary>
    Private Shared _codiceExitDaAsyncWriteInternet As Integer

#End Region

#Region "READ MESSAGE VARIABLES"

    ''' <summary>
    ''' Declared WithEvents so that _readTimer_Elapsed can handle it; ReadMessage creates a new
    ''' instance for each read.
    ''' </summary>
    Private Shared WithEvents _readTimer As Timers.Timer
    ''' <summary>
    ''' 2 * 60 * 1000 = 120000 ms, that is two minutes; Chiudi divides it back into minutes for its
    ''' message.
    ''' </summary>
    Private Const ReadTimerIntervalMS As Integer = 2 * 60 * 1000
#End Region

#Region "CONNETTI E DISCONNETTI"
    ''' <summary>
    ''' Returns True only when the greeting, the USER reply and the PASS reply all start with "+OK";
    ''' on any False the error text is set and the connection is already closed.
    ''' </summary>
    Public Shared Function Connetti(ByVal server As String, ByVal porta As Integer, ByVal utente As String, ByVal password As String, ByVal SSL As Boolean, ByVal silenzioso As Boolean) As Boolean

        Dim errorMessage As String
        Dim ipAddress As System.Net.IPAddress = Nothing

        tcpClient = New TcpClient()


        Dim isValidIPAddress As Boolean
        Try
            ipAddress = System.Net.IPAddress.Parse(server)
            isValidIPAddress = True
        Catch
            errorMessage = server
            isValidIPAddress = False
        End Try

        Try
            If isValidIPAddress Then
                tcpClient.Connect(ipAddress, porta)       'USA L'INDRIZZO IP
            Else
                tcpClient.Connect(server, porta)            'USA UN NOME DI DOMINO
            End If

        Catch
            ' Covers both an unreachable host and a name that cannot be resolved.
            ChiudiEImpostaMessaggioErrore("Server" & server.TraApici("'", "'", True) & "non raggiungibile", "Connetti", silenzioso)
            Return False
        End Try

        networkStream = tcpClient.GetStream

        If SSL Then
            ' With leaveInnerStreamOpen set to False, closing the SslStream also closes
            ' networkStream.
            Dim sslStream As New System.Net.Security.SslStream(networkStream, False)
            _stream = sslStream
            Try
                ' The server string is the target host checked against the certificate, so it must
                ' match the name on the server certificate.
                sslStream.AuthenticateAsClient(server)
            Catch ex As Exception
                ChiudiEImpostaMessaggioErrore("Impossibile stabilire una connessione SSL con il server" & server.TraApici("'", "'", True) & [Shortcut].CrLf & ex.Message, "Connetti", silenzioso)
                Return False
            End Try
        Else
            _stream = networkStream
        End If

        'accoglie il benvenro del pop server
        Dim ret As String = ReadMessage(False)
        ' POP3 positive replies begin with "+OK" and negative replies with "-ERR", so this prefix
        ' test is the success check for every exchange.
        If Not ret.StartsWith("+OK") Then
            ChiudiEImpostaMessaggioErrore("Impossibile stabilire la connessione al server" & server.TraApici("'", "'", True), "Connetti", silenzioso)
            Return False
        End If

        'invia utente
        WriteInternet("USER " & utente & [Shortcut].CrLf)

        ' USER and PASS answers are one line, so ReadMessage(False) is enough.
        ret = ReadMessage(False)
        If Not ret.StartsWith("+OK") Then
            ChiudiEImpostaMessaggioErrore("Utente" & utente.TraApici("'", "'", True) & "non riconosciuto", "Connetti", silenzioso)
            Return False
        End If

        'invia password
        WriteInternet("PASS " & password & [Shortcut].CrLf)

        ret = ReadMessage(False)
        If Not ret.StartsWith("+OK") Then
            ChiudiEImpostaMessaggioErrore("Password errata per l'utente" & utente.TraApici("'", "'", True), "Connetti", silenzioso)
            Return False
        End If

        'se tutto è ok
        Return True

    End Function

    ''' <summary>
    ''' Sends QUIT without reading the reply, then closes the socket; both steps swallow exceptions
    ''' so that it can be called on a half-closed connection.
    ''' </summary>
    Public Shared Sub Disconnetti()
        ' Closes the connection
        Try
            WriteInternet("QUIT" & [Shortcut].CrLf)
        Catch
        End Try

        Try
            tcpClient.Close()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Builds the error as a header naming the function, a dash line as long as that header
    ''' including its CrLf, the caller's text, then whatever Chiudi returns; Chiudi also closes the
    ''' socket.
    ''' </summary>
    Public Shared Sub ChiudiEImpostaMessaggioErrore(ByVal messaggioErroreFunzione As String, ByVal nomeFunzione As String, ByVal silenzioso As Boolean)

        VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore = "'VellelioMailRemoteAccessClass' - funzione" & nomeFunzione.TraApici("'", "'", True) & [Shortcut].CrLf
        VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore &= "".PadRight(VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore.Length, "-"c) & [Shortcut].CrLf
        VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore &= messaggioErroreFunzione
        VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore &= Chiudi()

        ' When silenzioso is True the message is only stored, never shown; WriteInternet and
        ' ReadMessage always pass True.
        If Not silenzioso Then MsgBox.Error(Nothing, VellelioMailRemoteAccessUtilityClass.MessaggioDiErrore, False)

    End Sub

    ''' <summary>
    ''' Returns an empty string when QUIT could be written, otherwise a formatted explanation; the
    ''' Finally closes tcpClient in every case.
    ''' </summary>
    Public Shared Function Chiudi() As String

        Try
            Dim ErrMsg As String = ""

            Dim WriteBuffer As [Byte]() = System.Text.Encoding.ASCII.GetBytes(("QUIT" & [Shortcut].CrLf))

            ' CanWrite becomes False once the stream is closed, for example after
            ' _readTimer_Elapsed fired during a read.
            If Not _stream.CanWrite Then
                ErrMsg = [Shortcut].CrLfDoppio & "'VellelioMailCoreClass' Funzione 'Chiudi'" & [Shortcut].CrLf
                ErrMsg &= "".PadRight(ErrMsg.Length, "-"c) & [Shortcut].CrLf
                ErrMsg &= "Impossibile eseguire la funzione write dell'oggetto networkStream." & [Shortcut].CrLf
                ErrMsg &= "Possibile flush dell'oggetto nella funzione '_readTimer_Elapsed' in seguito al blocco della funzione 'ReadMessage'" & [Shortcut].CrLf
                ' 120000 / (60 * 1000) evaluates to 2, so the text reads "2 minuti".
                ErrMsg &= "e al conseguente  raggiungimento del timeout di " & VellelioMailRemoteAccessClass.ReadTimerIntervalMS / (60 * 1000) & " minuti"
            Else
                _stream.Write(WriteBuffer, 0, WriteBuffer.Length)
            End If

            Return ErrMsg
        Catch ex As Exception
            Dim ErrMsg As String = [Shortcut].CrLfDoppio & "'VellelioMailCoreClass' Funzione 'Chiudi'" & [Shortcut].CrLf
            ErrMsg &= "".PadRight(ErrMsg.Length, "-"c) & [Shortcut].CrLf
            ErrMsg &= ex.Message
            Return ErrMsg
        Finally
            Try
                tcpClient.Close()
            Catch
            End Try
        End Try

    End Function

#End Region

#Region "Write Internet"

    ''' <summary>
    ''' Encodes the command as ASCII, starts an asynchronous write and polls every 40 ms for up to
    ''' 10 minutes (600000 ms, at most 15000 polls); on any failure it closes the connection
    ''' silently and returns False.
    ''' </summary>
    Private Shared Function WriteInternet(ByVal WriteString As String) As Boolean

        'dichiarazioni variabili
        Dim expired As Boolean = False
        ' Cleared before BeginWrite so the loop below waits for this write's callback.
        _finitaScrittura = False 'globale

        'timer definitions
        Dim timeOutMinuti As Integer = 10
        Dim sleepTimeMilliSeconds As Integer = 40
        Dim timeOutTotaleMilliSeconds As Integer = timeOutMinuti * 60 * 1000

        'static timer variables
        Dim totalWaitMilliSeconds As Integer = 0
        'iniziallizzazione variabile scrittura
        Dim WriteBuffer As [Byte]() = System.Text.Encoding.ASCII.GetBytes(WriteString)

        'scrittura
        Try
            ' The callback may run on another thread and reports through the shared fields.
            _stream.BeginWrite(WriteBuffer, 0, WriteBuffer.Length, New AsyncCallback(AddressOf AsyncWriteInternet), "")
        Catch ex As Exception
            ChiudiEImpostaMessaggioErrore("ERRORE: eccezione nel tentativo di scrivere Su Internet (VellelioMailCore)" & [Shortcut].CrLfDoppio & ex.Message, "WriteInternet", True)
            Return False
        End Try

        'loop sleeping
        Do While 1
            ' Sleeps before the first check, so even an instant write costs at least 40 ms.
            System.Threading.Thread.Sleep(sleepTimeMilliSeconds)
            'se raggiunge il timeout oppure è finita la scrittura
            If _finitaScrittura Or totalWaitMilliSeconds >= timeOutTotaleMilliSeconds Then

                If totalWaitMilliSeconds >= timeOutTotaleMilliSeconds Then expired = True
                Exit Do
            Else
                totalWaitMilliSeconds += sleepTimeMilliSeconds
            End If
        Loop

        ' -1 is set only by AsyncWriteInternet when the result is not completed or EndWrite fails.
        If _codiceExitDaAsyncWriteInternet = -1 Then
            ChiudiEImpostaMessaggioErrore("ERRORE: la scrittura su Internet non è stata completata.", "WriteInternet", True)
            Return False
        ElseIf expired Then
            ' Checked only after the callback's result, so a failed write is reported as such even
            ' if it also ran out of time.
            ChiudiEImpostaMessaggioErrore("ERRORE. Timeout scaduto: il ciclo di scrittura è durato più di " & timeOutMinuti & " minuti.", "WriteInternet", True)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Sets the exit code before raising _finitaScrittura, so when the polling loop sees the flag
    ''' the code is already in place.
    ''' </summary>
    Public Shared Sub AsyncWriteInternet(ByVal IAsR As IAsyncResult)
        Try
            _stream.EndWrite(IAsR)
            If IAsR.IsCompleted Then
                _codiceExitDaAsyncWriteInternet = 1
            Else
                _codiceExitDaAsyncWriteInternet = -1
            End If
        Catch
            _codiceExitDaAsyncWriteInternet = -1
        End Try
        _finitaScrittura = True
    End Sub

#End Region

#Region "Read Internet"

    ''' <summary>
    ''' Returns "-1" when Read throws. With controllaPuntoEACapo False the loop stops on the first
    ''' read shorter than 4096 bytes, which fits single-line replies. With True it continues until
    ''' the text ends with CrLf &amp; "." &amp; CrLf (or is a whole "-ERR" line), Read returns 0, or the loop timeout passes.
    ''' </summary>
    Public Shared Function ReadMessage(Optional ByVal controllaPuntoEACapo As Boolean = False) As String

        ' Replies are read in chunks of up to 4096 bytes.
        Dim packetSize As Integer = 4096
        Dim readBuffer As [Byte]() = New [Byte](packetSize - 1) {}
        Dim readTotal As New System.Text.StringBuilder
        Dim nRead As Integer = -1

        'timer definitions
        Dim timeOutMinuti As Integer = 10
        Dim sleepTimeMilliSeconds As Integer = 10
        Dim timeOutTotaleMilliSeconds As Integer = timeOutMinuti * 60 * 1000

        'static timer variables
        Dim totalWaitMilliSeconds As Integer = 0

        ' If a read is still running after two minutes, _readTimer_Elapsed closes networkStream
        ' and the blocked Read ends with an exception, which makes this function return "-1".
        _readTimer = New Timers.Timer
        _readTimer.Interval = VellelioMailRemoteAccessClass.ReadTimerIntervalMS
        _readTimer.Enabled = True


        ' One Decoder is kept across chunks so that a UTF-8 character split across two 4096-byte
        ' reads is still decoded correctly.
        Dim decoder As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()

        Do
            Try
                nRead = _stream.Read(readBuffer, 0, readBuffer.Length) 'read ritorna 0 oppure i bytes letti dal canale internet (vedi parametro ByteOrByteCount)
            Catch ex As Exception
                ' "-1" does not start with "+OK", so every caller treats it as a failed reply.
                Return "-1"
            End Try

            ' When nRead is 0 the array has zero length and nothing is appended.
            Dim chars(decoder.GetCharCount(readBuffer, 0, nRead) - 1) As Char

            decoder.GetChars(readBuffer, 0, nRead, chars, 0)
            readTotal.Append(chars)

            If Not controllaPuntoEACapo Then                  'significa che bisogna finire il ciclo anche in mezzo ad una stringa
                ' A short reply such as "+OK 2 messages" plus CrLf arrives in well under 4096
                ' bytes, so the loop ends after one read.
                If nRead < packetSize Then Exit Do
            End If

            ' A multi-line reply ends with a line holding only "."; an "-ERR" reply is one line.
            If readTotal.ToString.EndsWith([Shortcut].CrLf & "." & [Shortcut].CrLf) OrElse (readTotal.ToString.StartsWith("-ERR") AndAlso readTotal.ToString.EndsWith([Shortcut].CrLf)) Then Exit Do

            ' Only these 10 ms sleeps count toward the 10-minute limit (60000 iterations); time
            ' spent blocked inside Read is not counted.
            System.Threading.Thread.Sleep(sleepTimeMilliSeconds)
            totalWaitMilliSeconds += sleepTimeMilliSeconds

        Loop While totalWaitMilliSeconds <= timeOutTotaleMilliSeconds And nRead <> 0



        ' The timer is stopped and released once the loop ends.
        _readTimer.Enabled = False
        _readTimer.Dispose()
        _readTimer = Nothing

        'timeout scaduto?
        If totalWaitMilliSeconds >= timeOutTotaleMilliSeconds Then
            ' The error is stored and the connection closed, but the text read so far is still
            ' returned to the caller.
            ChiudiEImpostaMessaggioErrore("ERRORE. Timeout scaduto: il ciclo di lettura è durato più di " & timeOutMinuti & " minuti.", "ReadMessage", True)
        End If

        ' The UTF-8 preamble decodes to the byte order mark character; any occurrence in the reply
        ' is replaced with "$".
        Dim preamble As String = System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetPreamble)
        Return readTotal.ToString.Replace(preamble, "$")


    End Function

    ''' <summary>
    ''' Runs on a timer thread and closes the socket stream under any read in progress.
    ''' </summary>
    Private Shared Sub _readTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles _readTimer.Elapsed

        _readTimer.Enabled = False

        networkStream.Close()
        networkStream.Flush()

    End Sub

#End Region

#Region "INTESTAZIONI"

    ''' <summary>
    ''' Calls ElencoMails first (its own session) to fill MailNumeri, then opens a second session
    ''' and sends "TOP n 0" for each number, so only headers are returned; for MailNumeri = {1, 2}
    ''' it sends "TOP 1 0" then "TOP 2 0".
    ''' </summary>
    Public Shared Function GetIntestazioni(ByVal server As String, ByVal porta As Integer, ByVal utente As String, ByVal password As String, ByVal SSL As Boolean, ByVal silenzioso As Boolean) As Boolean

        If Not ElencoMails(server, porta, utente, password, SSL, silenzioso) Then
            Return False
        End If

        'dimensiona le variabili esterne qualora non lo fossero
        ReDim VellelioMailRemoteAccessUtilityClass.MailDestinatari(0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1)
        ' These ReDims size all the header arrays to match MailNumeri; without Preserve they
        ' discard earlier values, so index i always refers to MailNumeri(i).
        ReDim VellelioMailRemoteAccessUtilityClass.MailMittenti(0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1)
        ReDim VellelioMailRemoteAccessUtilityClass.MailHeaders(0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1)
        ReDim VellelioMailRemoteAccessUtilityClass.MailSoggetti(0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1)
        ReDim VellelioMailRemoteAccessUtilityClass.MailDate(0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1)


        If Not Connetti(server, porta, utente, password, SSL, silenzioso) Then
            Return False
        End If

        For i As Integer = 0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1

            Dim j As Integer
            ' The trailing 0 asks for zero lines of body after the headers.
            Dim cmd As String = "TOP " & VellelioMailRemoteAccessUtilityClass.MailNumeri(i).ToString & " 0"

            If Not WriteInternet(cmd & [Shortcut].CrLf) Then
                ChiudiEImpostaMessaggioErrore("Impossibile inviare il comando:" & cmd.TraApici("'", "'", True), "GetIntestazioni", silenzioso)
                Return False
            End If

            'legge le intestazioni
            Dim ret As String = ReadMessage(True)

            If Not ret.StartsWith("+OK") Then
                VellelioMailRemoteAccessUtilityClass.MailSoggetti(i) = "-ERR" & [Shortcut].CrLf
            Else
                ' j marks the end of the status line; for "+OK" followed by CrLf, j = 3 and the
                ' headers start at index 5.
                j = ret.IndexOf([Shortcut].CrLf)

                ' A status line shorter than "+OK" is treated like an error reply.
                If j < 3 Then
                    VellelioMailRemoteAccessUtilityClass.MailSoggetti(i) = "-ERR" & [Shortcut].CrLf
                Else
                    VellelioMailRemoteAccessUtilityClass.MailHeaders(i) = ret.Substring(j + 2)

                    ' GetCampo takes no message text, so these four calls read the headers just
                    ' given to ParseEmail and must follow it.
                    If VellelioMailRemoteAccessUtilityClass.ParseEmail(VellelioMailRemoteAccessUtilityClass.MailHeaders(i)) Then
                        VellelioMailRemoteAccessUtilityClass.MailDestinatari(i) = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.To.ToString, True, False)
                        VellelioMailRemoteAccessUtilityClass.MailMittenti(i) = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.From.ToString, True, False)
                        VellelioMailRemoteAccessUtilityClass.MailSoggetti(i) = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.Subject.ToString, False, False)
                        VellelioMailRemoteAccessUtilityClass.MailDate(i) = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.Date.ToString, False, True)
                    End If

                End If

            End If

        Next

        ' Error paths have already closed the connection through ChiudiEImpostaMessaggioErrore, so
        ' only the success path needs this.
        Disconnetti()

        Return True

    End Function

#End Region

#Region "ElencoMails"

    ''' <summary>
    ''' Sends LIST and fills MailNumeri and MailNumeriDiBytes with each message's number and size in
    ''' bytes.
    ''' </summary>
    Public Shared Function ElencoMails(ByVal server As String, ByVal porta As Integer, ByVal utente As String, ByVal password As String, ByVal SSL As Boolean, ByVal silenzioso As Boolean) As Boolean

        Dim numeri As String()
        Dim ret, cmd As String

        If Not Connetti(server, porta, utente, password, SSL, silenzioso) Then
            Return False
        End If

        'invia il comando usando il canale internet
        cmd = "LIST"

        If WriteInternet(cmd & [Shortcut].CrLf) Then
            ' Waits one second before reading the multi-line reply.
            System.Threading.Thread.Sleep(1000)
            ret = ReadMessage(True)
        Else
            'chiude il canale ed imposta il messaggio d'errore
            ChiudiEImpostaMessaggioErrore("Impossibile inviare il comando:" & cmd.TraApici("'", "'", True), "ElencoMails", silenzioso)
            Return False
        End If

        'controlla
        If Not ret.StartsWith("+OK") Then
            ChiudiEImpostaMessaggioErrore("La stringa ricevuta non inizia con +OK" & [Shortcut].CrLf & "Stringa ricevuta: " & [Shortcut].CrLf & ret, "ElencoMails", silenzioso)
            Return False
        End If

        ' The whole reply is already in ret, so the session is closed before parsing.
        Disconnetti()

        'output e formattazione dati
        Dim separatoreRighe(0) As Char
        separatoreRighe(0) = Chr(13)
        ' Turns each CrLf into a single CR and splits on it: "+OK 2 messages", "1 120", "2 340",
        ' "." and a trailing empty string give five parts, so the arrays get indices 0 to 1 and k
        ' runs 1 to 2; an empty mailbox gives three parts and zero-length arrays.
        ret = ret.Replace([Shortcut].CrLf, Chr(13))
        Dim splittedString As String() = ret.Split(separatoreRighe)

        'dimensiona le variabili esterne qualora non lo fossero
        ReDim VellelioMailRemoteAccessUtilityClass.MailNumeri(0 To splittedString.Length - 4)
        ReDim VellelioMailRemoteAccessUtilityClass.MailNumeriDiBytes(0 To splittedString.Length - 4)

        Dim k As Integer

        For k = 1 To splittedString.Length - 3

            Dim separatoreCampi As Char() = {Chr(32)}
            numeri = splittedString(k).Split(separatoreCampi)
            ' Each line holds "number size" separated by a space.
            VellelioMailRemoteAccessUtilityClass.MailNumeri(k - 1) = CInt(numeri(0))
            VellelioMailRemoteAccessUtilityClass.MailNumeriDiBytes(k - 1) = CInt(numeri(1))

        Next

        Return True

    End Function

#End Region

#Region "LeggiUnaMail"

    ''' <summary>
    ''' Sends RETR for the given number, reads the whole message, then checks, strips the status
    ''' line and parses it, filling the single-message fields; a Reply-To header overrides the
    ''' sender.
    ''' </summary>
    Public Shared Function LeggiUnaMail(ByVal numeroRestituitoDallaGetElencoMail As Integer, ByVal server As String, ByVal porta As Integer, ByVal utente As String, ByVal password As String, ByVal SSL As Boolean, ByVal silenzioso As Boolean) As Boolean

        If Not Connetti(server, porta, utente, password, SSL, silenzioso) Then
            Return False
        End If

        'invia il comando
        Dim cmd As String = "RETR " & numeroRestituitoDallaGetElencoMail.ToString
        If Not WriteInternet(cmd & [Shortcut].CrLf) Then
            Disconnetti()
            'chiude il canale ed imposta il messaggio d'errore
            ChiudiEImpostaMessaggioErrore("Impossibile inviare il comando:" & cmd.TraApici("'", "'", True), "LeggiUnaMail", silenzioso)
            Return False
        End If

        'verifica preliminare
        Dim ret As String = ReadMessage(True)
        ' The full reply is already held in ret, so the session is closed before it is checked.
        Disconnetti()

        ' ToUpper makes the prefix test case-insensitive.
        If Not ret.ToUpper.StartsWith("+OK") Then
            ChiudiEImpostaMessaggioErrore("La stringa ricevuta non inizia con +OK" & [Shortcut].CrLf & "Stringa ricevuta: " & [Shortcut].CrLf & ret, "LeggiUnaMail", silenzioso)
            Return False
        End If

        If Not ret.EndsWith("." & [Shortcut].CrLf) Then
            ChiudiEImpostaMessaggioErrore("La stringa ricevuta non termina con 'punto a capo'", "LeggiUnaMail", silenzioso)
            Return False
        End If

        Dim j As Integer = ret.IndexOf([Shortcut].CrLf)

        ' MailBody keeps headers and body after the status line, including the final "." line.
        VellelioMailRemoteAccessUtilityClass.MailBody = ret.Substring(j + 2)
        VellelioMailRemoteAccessUtilityClass.ParseEmail(VellelioMailRemoteAccessUtilityClass.MailBody)

        'popola le variabili pubbliche

        VellelioMailRemoteAccessUtilityClass.MailDestinatario = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.To.ToString, True, False)
        VellelioMailRemoteAccessUtilityClass.MailMittente = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.From.ToString, True, False)

        'verifica dell'intestazione Reply-to
        Dim inReplyTo As String = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.Reply_To.ToString.Replace("_", "-"), True, False)
        ' Enum member names cannot contain a hyphen, so Reply_To is turned into "Reply-To" to
        ' match the header name; when that header is present its address replaces MailMittente.
        If inReplyTo <> "" Then VellelioMailRemoteAccessUtilityClass.MailMittente = inReplyTo

        VellelioMailRemoteAccessUtilityClass.MailSoggetto = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.Subject.ToString, False, False)
        VellelioMailRemoteAccessUtilityClass.MailData = VellelioMailRemoteAccessUtilityClass.GetCampo(VellelioMailRemoteAccessUtilityClass.HeaderEnum.Date.ToString, False, True)

        Return True

    End Function

#End Region

#Region "CancellaUnaMail"

    ''' <summary>
    ''' Sends DELE for the given number, whose reply is a single line; under POP3 the message is
    ''' only marked and is removed when the session ends with QUIT.
    ''' </summary>
    Public Shared Function CancellaUnaMail(ByVal numeroRestituitoDallaGetElencoMail As Integer, ByVal server As String, ByVal porta As Integer, ByVal utente As String, ByVal password As String, ByVal SSL As Boolean, ByVal silenzioso As Boolean) As Boolean

        If Not Connetti(server, porta, utente, password, SSL, silenzioso) Then
            Return False
        End If


        'invia il comando
        Dim cmd As String = "DELE " & numeroRestituitoDallaGetElencoMail.ToString
        If Not WriteInternet(cmd & [Shortcut].CrLf) Then
            'chiude il canale ed imposta il messaggio d'errore
            ChiudiEImpostaMessaggioErrore("Impossibile inviare il comando: " & cmd.TraApici("'", "'", True), "CancellaUnaMail", silenzioso)
            Return False
        End If

        'verifica preliminare
        Dim ret As String = ReadMessage(False)

        If Not ret.ToUpper.StartsWith("+OK") Then
            ChiudiEImpostaMessaggioErrore("La stringa ricevuta non inizia con +OK" & [Shortcut].CrLf & "Stringa ricevuta: " & [Shortcut].CrLf & ret, "CancellaUnaMail", silenzioso)
            Return False
        End If

        ' The QUIT sent here ends the session, which is when the server removes the marked
        ' message.
        Disconnetti()
        Return True


    End Function

#End Region

End Class
