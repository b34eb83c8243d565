Imports System.Net

Namespace Net

''' <summary>
''' Reads fields at fixed offsets of an IPv4 header held in a byte array. Multi-byte fields in the
''' array are in network byte order.
''' </summary>
Public Class FdIpPacket

    Public Enum Protocols As Integer
        ICMP = 1
        IGMP = 2
        TCP = 6
        UDP = 17
    End Enum

    Public Const MaximumPacketSize As Integer = 65535
    Public Const HeaderSize As Integer = 20

    Private _Bytes() As Byte

    Public Sub New()
        ' A full-size buffer for a new packet. The other constructor replaces it with the caller's
        ' array.
        ReDim _Bytes(MaximumPacketSize - 1)
    End Sub

    Public Sub New(ByVal bytes() As Byte)
        Me.New()
        ' The array is not copied, so changes through these properties also change the caller's
        ' buffer.
        _Bytes = bytes
    End Sub

    ''' <summary>
    ''' Get/sets the bytes of the ip packet header.
    ''' </summary>
    ''' <remarks>
    ''' Caution when setting.  Set in network byte order.
    ''' </remarks>
    Public Property Bytes() As Byte()
        Get
            Return _Bytes
        End Get
        Set(ByVal Value As Byte())
            _Bytes = Value
        End Set
    End Property


    ''' <summary>
    ''' Get/sets the 4-bit Version Number.
    ''' </summary>
    Public Property Version() As Short
        Get
            ' The high nibble is the version and the low nibble is the header length in 4-byte
            ' words. For example, &H45 gives version 4 and IHL 5, which is 20 bytes.
            Return Convert.ToInt16(_Bytes(0) >> 4)
        End Get
        Set(ByVal Value As Short)
            ' Keeps the low nibble. A value above 15 makes Convert.ToByte throw OverflowException.
            _Bytes(0) = Convert.ToByte(_Bytes(0) And &HFF0F)
            _Bytes(0) += Convert.ToByte(Value << 4)
        End Set
    End Property


    ''' <summary>
    ''' Get/sets the 4-bit Internet Header Length.
    ''' </summary>
    Public Property IHL() As Short
        Get
            Return Convert.ToInt16(_Bytes(0) And 15)
        End Get
        Set(ByVal Value As Short)
            ' Keeps the high nibble and only the low 4 bits of the value.
            _Bytes(0) = Convert.ToByte(_Bytes(0) And &HFFF0)
            _Bytes(0) += Convert.ToByte(Value And 15)
        End Set
    End Property

    ''' <summary>
    ''' Get/sets the 8-bit type of service.
    ''' </summary>
    Public Property ToS() As Short
        Get
            Return Convert.ToInt16(_Bytes(1))
        End Get
        Set(ByVal Value As Short)
            ' Values outside 0–255 make Convert.ToByte throw OverflowException. The TTL setter
            ' behaves the same way.
            _Bytes(1) = Convert.ToByte(Value)
        End Set
    End Property

    ''' <summary>
    ''' Get/sets the 16-bit total size of the ip datagram.
    ''' </summary>
    Public Property Size() As Short
        Get
            ' Bytes are swapped from network order for BitConverter, so bytes 00 3C read as 60.
            ' Totals above 32767 come out negative in a Short.
            Dim data(1) As Byte
            data(0) = _Bytes(3)
            data(1) = _Bytes(2)
            Return BitConverter.ToInt16(data, 0)
        End Get
        Set(ByVal Value As Short)
            _Bytes(2) = BitConverter.GetBytes(Value)(1)
            _Bytes(3) = BitConverter.GetBytes(Value)(0)
        End Set
    End Property

    ''' <summary>
    ''' Get/sets the 16-bit unique identification of the ip datagram.
    ''' </summary>
    Public Property Identification() As Integer
        Get
            Return (CInt(_Bytes(4)) << 8) Or CInt(_Bytes(5))
        End Get
        Set(ByVal Value As Integer)
            _Bytes(4) = CByte((Value >> 8) And &HFF)
            _Bytes(5) = CByte(Value And &HFF)
        End Set
    End Property

    ''' <summary>
    ''' Gets the ttl (time to live).
    ''' </summary>
    Public Property TTL() As Short
        Get
            Return Convert.ToInt16(_Bytes(8))
        End Get
        Set(ByVal Value As Short)
            _Bytes(8) = Convert.ToByte(Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the 8-bit procol for the ip packet data.
    ''' </summary>
    ''' <remarks>
    ''' This is how a machine knows which protocol handler 
    ''' should handle the data.
    ''' </remarks>
    Public Property Protocol() As Protocols
        Get
            ' Protocol numbers not listed in Protocols still come through as unnamed enum values.
            Return CType(_Bytes(9), Protocols)
        End Get
        Set(ByVal Value As Protocols)
            _Bytes(9) = Convert.ToByte(CInt(Value))
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the 32-bit source ip address of the ip datagram.
    ''' </summary>
    Public Property SourceIPAddress() As IPAddress
        Get
            ' BitConverter and the IPAddress constructor both use memory order, so bytes C0 A8 00
            ' 01 read back as 192.168.0.1.
            Dim address As Long = BitConverter.ToUInt32(_Bytes, 12)
            Return New IPAddress(address)
        End Get
        Set(ByVal Value As IPAddress)
            'Convert IP to byte array, gets network byte order according
            'to the docs...
            Value.GetAddressBytes()
            ' GetAddressBytes returns network order, which is copied straight into offsets 12–15.
            Array.Copy(Value.GetAddressBytes(), 0, _Bytes, 12, 4)
        End Set
    End Property

    ''' <summary>
    ''' Gets/sets the 32-bit destination ip address of the ip datagram.
    ''' </summary>
    Public Property DestinationIPAddress() As IPAddress
        Get
            Dim address As Long = BitConverter.ToUInt32(_Bytes, 16)
            Return New IPAddress(address)
        End Get
        Set(ByVal Value As IPAddress)
            'Convert IP to byte array, gets network byte order according
            'to the docs...
            Value.GetAddressBytes()
            Array.Copy(Value.GetAddressBytes(), 0, _Bytes, 16, 4)
        End Set
    End Property

End Class

End Namespace
