' Models the four-byte ICMP header (type, code and a two-byte checksum) that derived packets place
' before their own body. A derived class must call ComputeChecksum with its body before GetBytes,
' because GetBytes copies the stored checksum, which is two zero bytes after construction.
' SetHeader and IsMessage serve the receive side.
Namespace Net

Public MustInherit Class FdIcmpPacketBase

    Public Enum Types As Byte
        EchoReply = 0
        Echo = 8
    End Enum

    Public Enum Codes As Byte
        EchoReply = 0
        Echo = 0
    End Enum

    ''' <summary>
    ''' Member names must match names in Types and Codes, because IsMessage looks values up by name.
    ''' </summary>
    Public Enum Messages As Integer
        EchoReply
        Echo
    End Enum

    Private _Type As Byte
    Private _Code As Byte
    Private _Checksum() As Byte

    Protected Sub New()
        ReDim _Checksum(1)
    End Sub


    ''' <summary>
    ''' Gets type of the icmp message.
    ''' </summary>
    Public Property Type() As Byte
        Get
            Return _Type
        End Get
        Set(ByVal Value As Byte)
            _Type = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets the code of the icmp message.
    ''' </summary>
    Public Property Code() As Byte
        Get
            Return _Code
        End Get
        Set(ByVal Value As Byte)
            _Code = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets the checksum of the icmp packet.
    ''' </summary>
    Public ReadOnly Property Checksum() As Byte()
        Get
            Return _Checksum
        End Get
    End Property

    ''' <summary>
    ''' Gets the checksum of the passed in data.
    ''' </summary>
    ''' <param name="data">packet data</param>
    Public Function GetChecksum(ByVal data As Byte()) As Byte()
        ' GetChecksumPacket pads to an even length, so every byte falls into a 16-bit word.
        Dim buffer As Byte() = GetChecksumPacket(data)
        Dim shorts(CInt(buffer.Length / 2) - 1) As Short
        For i As Integer = 0 To shorts.Length - 1
            shorts(i) = BitConverter.ToInt16(buffer, i * 2)
        Next
        Dim sum As Integer
        For i As Integer = 0 To shorts.Length - 1
            ' Masking with &HFFFF turns negative words into their unsigned value, so -1 adds
            ' &HFFFF.
            sum += Convert.ToInt32(shorts(i)) And &HFFFF
        Next
        ' Carries above 16 bits are folded back in twice. For a sum of &H2ABCD, the first fold
        ' gives 2 + &HABCD = &HABCF, the second adds nothing, and after Not the low 16 bits are
        ' &H5430.
        sum = (sum >> 16) + (sum And &HFFFF)
        sum += (sum >> 16)
        sum = Not sum
        Dim result(1) As Byte
        ' Words are read and written back through BitConverter in the same byte order, which the
        ' ones'-complement sum allows.
        result(0) = BitConverter.GetBytes(sum)(0)
        result(1) = BitConverter.GetBytes(sum)(1)
        Return result
    End Function

    Private Function GetChecksumPacket(ByVal data() As Byte) As Byte()
        Dim size As Integer = 4 + data.Length
        ' An odd length gets one trailing zero byte, which leaves the sum unchanged.
        If (size Mod 2 <> 0) Then size += 1
        Dim buffer(size - 1) As Byte
        buffer(0) = _Type
        buffer(1) = _Code
        buffer(2) = 0
        buffer(3) = 0
        Array.Copy(data, 0, buffer, 4, data.Length)
        Return buffer
    End Function

    Protected Overridable Sub ComputeChecksum(ByVal data As Byte())
        _Checksum = GetChecksum(data)
    End Sub

    Protected Function GetBytes(ByVal data As Byte()) As Byte()
        Dim size As Integer = 4 + data.Length
        Dim result(size - 1) As Byte
        Dim index As Integer = 0
        result(index) = _Type
        index += 1
        result(index) = _Code
        index += 1
        Array.Copy(_Checksum, 0, result, index, _Checksum.Length)
        index += _Checksum.Length
        Array.Copy(data, 0, result, index, data.Length)
        Return result
    End Function


    Public Function IsMessage(ByVal message As FdIcmpPacketBase.Messages) As Boolean
        ' The enum name picks both values: EchoReply gives type 0 and code 0, and Echo gives type
        ' 8 and code 0.
        Dim intType As Byte = Convert.ToByte(System.Enum.Parse(GetType(Types), message.ToString))
        Dim intCode As Byte = Convert.ToByte(System.Enum.Parse(GetType(Codes), message.ToString))
        Return (_Type = intType AndAlso _Code = intCode)
    End Function

    ''' <summary>
    ''' Needs at least four bytes and writes into the checksum array allocated by the constructor.
    ''' </summary>
    Public Sub SetHeader(ByVal buffer As Byte())
        Dim index As Integer = 0
        _Type = buffer(index)
        index += 1
        _Code = buffer(index)
        index += 1
        _Checksum(0) = buffer(index)
        _Checksum(1) = buffer(index + 1)
    End Sub

End Class

End Namespace
