Imports System.Math

Namespace Net

''' <summary>
''' All state is shared, so each Request overwrites the results of the previous one. The properties
''' always describe the most recent call.
''' </summary>
Public Class FdIcmpEcho

    Public Const TimeOutDefault As Integer = 2000
    Public Const DataSizeDefault As Integer = 32
    Public Const DataCharDefault As Char = "#"c
    Public Const PortDefault As Integer = 7

    Private Shared _TimeOut As Integer = TimeOutDefault

    Private Shared _ErrorMessage As String
    Private Shared _Port As Integer = PortDefault
    Private Shared _IPAddress As System.Net.IPAddress
    Private Shared _ResponseTime As Double

    Private Shared _SendPacket As New FdIcmpPacketEcho()
    Private Shared _SendBuffer() As Byte

    Private Shared _ReceivePacket As FdIcmpPacketEcho
    Private Shared _ReceiveBuffer() As Byte
    Private Shared _ReceiveIPPacket As FdIpPacket

    ''' <summary>
    ''' Fills the payload with 32 '#' bytes so Request can be used without calling SetPacketData
    ''' first. Identifier and sequence number stay 0 unless set through SendPacket.
    ''' </summary>
    Shared Sub New()
        SetPacketData()
    End Sub


    ''' <summary>
    ''' Sets the data that will be sent to the echo server.
    ''' </summary>
    ''' <overloads>Sets the data that will be sent to the echo server.</overloads>
    Public Shared Sub SetPacketData()
        SetPacketData(DataSizeDefault, DataCharDefault)
    End Sub

    ''' <summary>
    ''' Sets the data that will be sent to the echo server.
    ''' </summary>
    ''' <overloads>Sets the data that will be sent to the echo server.</overloads>
    ''' <param name="dataSize">Size of the buffer in characters.</param>
    Public Shared Sub SetPacketData(ByVal dataSize As Integer)
        SetPacketData(dataSize, DataCharDefault)
    End Sub

    ''' <summary>
    ''' Sets the data that will be sent to the echo server.
    ''' </summary>
    ''' <overloads>Sets the data that will be sent to the echo server.</overloads>
    ''' <param name="dataSize">Size of the buffer in characters.</param>
    ''' <param name="dataChar">The character to be used as filler.</param>
    Public Shared Sub SetPacketData(ByVal dataSize As Integer, ByVal dataChar As Char)
        Dim bytes As Byte()
        ' A dataSize of 0 gives an empty payload. Sizes above FdIcmpPacketEcho.MaxDataSize are
        ' rejected by the Data setter.
        ReDim bytes(dataSize - 1)
        For i As Integer = 0 To bytes.Length - 1
            ' Convert.ToByte throws OverflowException for a character code above 255, so the
            ' filler must fit in one byte.
            bytes(i) = Convert.ToByte(dataChar)
        Next
        _SendPacket.Data = bytes
    End Sub

    ''' <summary>
    ''' Sets the data that will be sent to the echo server.
    ''' </summary>
    ''' <overloads>Sets the data that will be sent to the echo server.</overloads>
    ''' <param name="buffer">String to be used as the buffer.</param>
    Public Shared Sub SetPacketData(ByVal buffer As String)
        SetPacketData(buffer.ToCharArray())
    End Sub

    ''' <summary>
    ''' Sets the data that will be sent to the echo server.
    ''' </summary>
    ''' <overloads>Sets the data that will be sent to the echo server.</overloads>
    ''' <param name="buffer">Buffer to be used as the packet data.</param>
    Public Shared Sub SetPacketData(ByVal buffer As Char())
        Dim bytes(buffer.Length - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            ' Every character must have a code from 0 to 255, or Convert.ToByte throws
            ' OverflowException.
            bytes(i) = Convert.ToByte(buffer(i))
        Next
        _SendPacket.Data = bytes
    End Sub

    Public Shared Property TimeOut() As Integer
        Get
            Return _TimeOut
        End Get
        Set(ByVal Value As Integer)
            _TimeOut = Value
        End Set
    End Property

    Public Shared ReadOnly Property ErrorMessage() As String
        Get
            Return _ErrorMessage
        End Get
    End Property

    Public Shared Property Port() As Integer
        Get
            Return _Port
        End Get
        Set(ByVal Value As Integer)
            _Port = Value
        End Set
    End Property

    Public Shared ReadOnly Property IPAddress() As System.Net.IPAddress
        Get
            Return _IPAddress
        End Get
    End Property

    Public Shared ReadOnly Property ResponseTime() As Double
        Get
            Return _ResponseTime
        End Get
    End Property

    Public Shared ReadOnly Property SendPacket() As FdIcmpPacketEcho
        Get
            Return _SendPacket
        End Get
    End Property

    Public Shared ReadOnly Property SendBuffer() As Byte()
        Get
            Return _SendBuffer
        End Get
    End Property

    Public Shared ReadOnly Property ReceivePacket() As FdIcmpPacketEcho
        Get
            Return _ReceivePacket
        End Get
    End Property

    Public Shared ReadOnly Property ReceiveBuffer() As Byte()
        Get
            Return _ReceiveBuffer
        End Get
    End Property

    Public Shared ReadOnly Property ReceiveIPPacket() As FdIpPacket
        Get
            Return _ReceiveIPPacket
        End Get
    End Property

    ''' <summary>
    ''' Clears the previous results so a failed request never leaves older values visible. Port,
    ''' TimeOut and the send packet are kept.
    ''' </summary>
    Private Shared Sub Initialize()

        _IPAddress = Nothing
        _ErrorMessage = String.Empty
        _ResponseTime = 0

        _SendBuffer = Nothing

        _ReceivePacket = Nothing
        _ReceiveIPPacket = Nothing
        _ReceiveBuffer = Nothing

    End Sub

    Public Shared Function Request(ByVal host As String) As Boolean
        Initialize()
        Try
            ' Only SocketException is caught, which is what an unresolvable name produces. Other
            ' exceptions reach the caller.
            _IPAddress = FdIPAddress.GetIPAddress(host)
        Catch ex As System.Net.Sockets.SocketException
            _ErrorMessage = ex.Message
            Return False
        End Try
        ' The overload calls Initialize again, then restores _IPAddress from its argument, so
        ' nothing set here is lost.
        Return Request(_IPAddress)
    End Function

    ''' <summary>
    ''' The checksum is computed before GetBytes because GetBytes copies the stored checksum.
    ''' Changing SendPacket afterwards does not update the sent bytes.
    ''' </summary>
    Public Shared Function Request(ByVal ipAddress As System.Net.IPAddress) As Boolean

        Dim result As Boolean = False

        Initialize()

        _IPAddress = ipAddress

        Dim iepHost As New System.Net.IPEndPoint(FdHost.GetIpAddress(), _Port)
        Dim iepDest As New System.Net.IPEndPoint(ipAddress, _Port)

        'Compute checksum
        _SendPacket.ComputeChecksum()

        'Convert packet to byte array
        _SendBuffer = _SendPacket.GetBytes()

        ' On Windows, creating a raw socket requires administrative rights. This line is outside
        ' the Try block, so its exception reaches the caller.
        Dim socket As New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, _
            System.Net.Sockets.SocketType.Raw, System.Net.Sockets.ProtocolType.Icmp)

        ' The timeout is in milliseconds and applies to each send and each receive separately. A
        ' receive that times out raises SocketException, which ends the loop with False.
        socket.SetSocketOption(System.Net.Sockets.SocketOptionLevel.Socket, System.Net.Sockets.SocketOptionName.ReceiveTimeout, _TimeOut)
        socket.SetSocketOption(System.Net.Sockets.SocketOptionLevel.Socket, System.Net.Sockets.SocketOptionName.SendTimeout, _TimeOut)

        ' The reply arrives with a 20-byte IPv4 header in front. With the default payload, 8 + 32
        ' = 40 bytes are sent, so the buffer is 60.
        Dim ReceiveBuffer(_SendBuffer.Length + FdIpPacket.HeaderSize - 1) As Byte

        ' TickCount is in milliseconds, so ResponseTime is a whole number of milliseconds. It
        ' includes any time spent skipping unrelated packets.
        Dim TickCount As Integer = Environment.TickCount
        Try
            Dim SendLen As Integer = socket.SendTo(_SendBuffer, _SendBuffer.Length, System.Net.Sockets.SocketFlags.None, iepDest)
            Dim ReceiveLen As Integer
            ' The loop ends only on a matching reply or an exception. Each skipped packet restarts
            ' the receive timeout, so the total wait can exceed TimeOut.
            While Not result

                ReceiveLen = socket.ReceiveFrom(ReceiveBuffer, ReceiveBuffer.Length, System.Net.Sockets.SocketFlags.None, CType(iepHost, System.Net.EndPoint))
                ' The same array is reused by every receive, so _ReceiveBuffer always shows the
                ' latest datagram.
                _ReceiveBuffer = ReceiveBuffer
                Dim IcmpBytes(_SendBuffer.Length - 1) As Byte
                ' The 20 header bytes are skipped, assuming no IP options are present. The copy
                ' runs before the length check, but IcmpBytes is only parsed when the length
                ' matches.
                Array.Copy(ReceiveBuffer, FdIpPacket.HeaderSize, IcmpBytes, 0, IcmpBytes.Length)

                ' Only datagrams exactly as long as the request plus 20 bytes are parsed. Anything
                ' else is ignored.
                If ReceiveLen = SendLen + FdIpPacket.HeaderSize Then

                    _ReceivePacket = New FdIcmpPacketEcho(IcmpBytes)

                    ' A reply is accepted only with type and code 0 and the same identifier and
                    ' sequence number that were sent.
                    If _ReceivePacket.IsMessage(FdIcmpPacketBase.Messages.EchoReply) AndAlso _
                       _ReceivePacket.Identifier = _SendPacket.Identifier AndAlso _
                       _ReceivePacket.SequenceNumber = _SendPacket.SequenceNumber Then

                        result = True

                        ' The IP packet wraps the same receive array without copying it.
                        _ReceiveIPPacket = New FdIpPacket(ReceiveBuffer)

                        _ResponseTime = Environment.TickCount - TickCount

                    Else
                        ' Cleared so the properties never expose a reply that did not match.
                        _ReceiveBuffer = Nothing
                        _ReceivePacket = Nothing
                    End If

                End If

            End While
        Catch ex As System.Net.Sockets.SocketException
            _ErrorMessage = ex.Message
        End Try

        socket.Shutdown(System.Net.Sockets.SocketShutdown.Both)
        socket.Close()

        Return result

    End Function

End Class

End Namespace
