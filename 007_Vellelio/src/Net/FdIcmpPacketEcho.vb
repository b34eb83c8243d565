' Builds ICMP echo packets whose body is identifier, sequence number and data, which the base
' class prefixes with its header and checksums. On the send side the caller sets Data, calls
' ComputeChecksum, then GetBytes. On the receive side the byte-array constructor parses a packet
' through FromBytes.
Namespace Net

Public Class FdIcmpPacketEcho : Inherits FdIcmpPacketBase

    ''' <summary>
    ''' Four base header bytes plus two for the identifier and two for the sequence number.
    ''' </summary>
    Public Const HeaderSize As Integer = 8
    Public Const MaxDataSize As Integer = 65507

    Private _Identifier, _SequenceNumber As Short
    Private _Data() As Byte

    Public Sub New()
        MyBase.New()
        MyBase.Type = FdIcmpPacketBase.Types.Echo
        MyBase.Code = FdIcmpPacketBase.Codes.Echo
    End Sub

    Public Sub New(ByVal identifier As Short, ByVal sequenceNumber As Short)
        Me.New()
        _Identifier = identifier
        _SequenceNumber = sequenceNumber
    End Sub

    Public Sub New(ByVal identifier As Short, ByVal sequenceNumber As Short, ByVal data As Byte())
        Me.New(identifier, sequenceNumber)
        _Data = data
    End Sub


    ''' <summary>
    ''' The base constructor still runs implicitly and allocates the checksum array that SetHeader
    ''' fills.
    ''' </summary>
    Public Sub New(ByVal buffer As Byte())
        FromBytes(buffer)
    End Sub

    ''' <summary>
    ''' Gets/sets identifier for this echo packet.
    ''' </summary>
    Public Property Identifier() As Short
        Get
            Return _Identifier
        End Get
        Set(ByVal Value As Short)
            _Identifier = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the sequence number for this echo packet.
    ''' </summary>
    Public Property SequenceNumber() As Short
        Get
            Return _SequenceNumber
        End Get
        Set(ByVal Value As Short)
            _SequenceNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the optional data.
    ''' </summary>
    Public Property Data() As Byte()
        Get
            Return _Data
        End Get
        Set(ByVal Value As Byte())
            ' Oversized data is rejected here, before any packet bytes are built.
            If Value.Length > MaxDataSize Then _
                Throw New ArgumentException( _
                "The max size is " & MaxDataSize & " bytes.")
            _Data = Value
        End Set
    End Property

    Public Sub ComputeChecksum()
        MyBase.ComputeChecksum(GetPacketDataBytes())
    End Sub

    Public Function GetBytes() As Byte()
        Return MyBase.GetBytes(GetPacketDataBytes())
    End Function

    ''' <summary>
    ''' Requires Data to be set, since the parameterless and two-argument constructors leave it
    ''' Nothing.
    ''' </summary>
    Private Function GetPacketDataBytes() As Byte()

        'Compute size of packet
        Dim size As Integer = BitConverter.GetBytes(_Identifier).Length
        size += BitConverter.GetBytes(_SequenceNumber).Length
        size += _Data.Length

        ' With 32 data bytes the body is 2 + 2 + 32 = 36 bytes, and GetBytes adds the four header
        ' bytes for a total of 40.
        Dim result(size - 1) As Byte
        Dim index As Integer = 0

        ' The fields are written in BitConverter's machine byte order, and FromBytes reads them
        ' back the same way.
        Array.Copy(BitConverter.GetBytes(_Identifier), 0, result, index, BitConverter.GetBytes(_Identifier).Length)
        index += BitConverter.GetBytes(_Identifier).Length

        Array.Copy(BitConverter.GetBytes(_SequenceNumber), 0, result, index, BitConverter.GetBytes(_SequenceNumber).Length)
        index += BitConverter.GetBytes(_SequenceNumber).Length

        Array.Copy(_Data, 0, result, index, _Data.Length)

        Return result

    End Function

    ''' <summary>
    ''' Requires at least HeaderSize bytes; the first four go to the base header.
    ''' </summary>
    Public Sub FromBytes(ByVal buffer As Byte())

        MyBase.SetHeader(buffer)
        Dim index As Integer = 4

        _Identifier = BitConverter.ToInt16(buffer, index)
        index += BitConverter.GetBytes(_Identifier).Length

        _SequenceNumber = BitConverter.ToInt16(buffer, index)
        index += BitConverter.GetBytes(_SequenceNumber).Length

        'Get data
        Dim DataBytes(buffer.Length - HeaderSize - 1) As Byte
        ' A 40-byte buffer leaves 40 - 8 = 32 data bytes, copied from offset 8.
        Array.Copy(buffer, index, DataBytes, 0, DataBytes.Length)
        _Data = DataBytes

    End Sub

End Class

End Namespace
