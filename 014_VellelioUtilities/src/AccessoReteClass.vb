Imports System.Net
Imports Vellelio.Configuration

''' <summary>
''' Network access of the agent PCs: the dial-up (VPN) connection, the connection to the server's
''' shares, whether the server answers and whether an address is this machine's. The VPN and the
''' shares go through the Windows programs rasdial and net; where they are missing (not Windows)
''' the call fails with the error of the start of the program.
''' </summary>
Public Class AccessoReteClass

    ''' <summary>
    ''' True when ip (an address or a host name) is the loopback or one of this machine's
    ''' addresses.
    ''' </summary>
    Public Shared Function IsLocalIP(ByVal ip As String) As Boolean
        If ip Is Nothing OrElse ip.Trim() = "" Then Return False
        Try
            Dim locali As New List(Of IPAddress)(Dns.GetHostAddresses(Dns.GetHostName()))
            For Each indirizzo As IPAddress In Dns.GetHostAddresses(ip.Trim())
                If IPAddress.IsLoopback(indirizzo) OrElse locali.Contains(indirizzo) Then Return True
            Next
        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function

    ''' <summary>
    ''' True when the server answers a ping (Vellelio.Net.FdIcmpEcho).
    ''' </summary>
    Public Shared Function ServerRaggiungibile(ByVal ip As String, ByVal silentModeOnNotReachable As Boolean, ByVal silentModeOnError As Boolean) As Boolean
        Try
            If Vellelio.Net.FdIcmpEcho.Request(ip) Then Return True
            If Not silentModeOnNotReachable Then
                MsgBox.Warning(Nothing, "Il server" & Shortcut.TraApici(ip, "'", "'", True) & "non è raggiungibile." & Shortcut.CrLfDoppio() & Vellelio.Net.FdIcmpEcho.ErrorMessage, False)
            End If
        Catch ex As Exception
            If Not silentModeOnError Then
                MsgBox.Error(Nothing, "Errore nella verifica del server" & Shortcut.TraApici(ip, "'", "'", True) & Shortcut.CrLfDoppio() & ex.Message, False)
            End If
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Dials (connetti True) or hangs up (False) the dial-up connection of that name.
    ''' </summary>
    Public Shared Function ConnessioneVPN(ByVal nomeConnessione As String, ByVal connetti As Boolean, ByVal silentMode As Boolean) As Boolean
        Dim argomenti As String = """" & nomeConnessione & """"
        If Not connetti Then argomenti &= " /disconnect"
        Dim messaggio As String = ""
        If Esegui("rasdial", argomenti, messaggio) Then Return True
        If Not silentMode Then
            MsgBox.Error(Nothing, If(connetti, "Connessione", "Disconnessione") & " VPN" & Shortcut.TraApici(nomeConnessione, "'", "'", True) & "non riuscita." & _
                         Shortcut.CrLfDoppio() & messaggio, False)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Connects this machine to the shares of the server ip with the given user. When
    ''' accessoCifrato is Y or S, user and password are kept encrypted (Encryption64).
    ''' </summary>
    Public Shared Function ConnettiShare(ByVal ip As String, ByVal accessoCifrato As String, ByVal utente As String, ByVal password As String, ByVal silentMode As Boolean) As Boolean
        If accessoCifrato IsNot Nothing AndAlso (accessoCifrato.ToUpper = "Y" OrElse accessoCifrato.ToUpper = "S") Then
            utente = Encryption64.Decrypt(utente, Encryption64.ChiaveVellelio)
            password = Encryption64.Decrypt(password, Encryption64.ChiaveVellelio)
        End If
        Dim messaggio As String = ""
        If Esegui("net", "use \\" & ip & " """ & password & """ /user:""" & utente & """", messaggio) Then Return True
        If Not silentMode Then
            MsgBox.Error(Nothing, "Connessione alle aree condivise del server" & Shortcut.TraApici(ip, "'", "'", True) & "non riuscita." & Shortcut.CrLfDoppio() & messaggio, False)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Drops the connection to the shares of the server ip.
    ''' </summary>
    Public Shared Function DisconnettiShare(ByVal ip As String, ByVal silentMode As Boolean) As Boolean
        Dim messaggio As String = ""
        If Esegui("net", "use \\" & ip & " /delete /y", messaggio) Then Return True
        If Not silentMode Then
            MsgBox.Error(Nothing, "Disconnessione dalle aree condivise del server" & Shortcut.TraApici(ip, "'", "'", True) & "non riuscita." & Shortcut.CrLfDoppio() & messaggio, False)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Runs a program hidden and waits for it; True when it ends with exit code 0, else its
    ''' output (or the error of its start) is in messaggio.
    ''' </summary>
    Private Shared Function Esegui(ByVal programma As String, ByVal argomenti As String, ByRef messaggio As String) As Boolean
        Try
            Dim info As New ProcessStartInfo(programma, argomenti)
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using processo As Process = Process.Start(info)
                messaggio = processo.StandardOutput.ReadToEnd() & processo.StandardError.ReadToEnd()
                processo.WaitForExit()
                Return processo.ExitCode = 0
            End Using
        Catch ex As Exception
            messaggio = ex.Message
            Return False
        End Try
    End Function

End Class
