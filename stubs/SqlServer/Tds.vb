' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): the TDS wire format.
' Packets, the tokens the server writes (login ack, environment changes, column metadata, rows,
' browse-mode table and column info, errors, done) and the reading of request data and typed RPC
' parameters, as System.Data.SqlClient sends and reads them.
Imports System.Data.SqlTypes
Imports System.IO
Imports System.Text

''' <summary>
''' Carries TDS traffic between a SqlClient connection and this program. TdsPacketStream joins
''' incoming packets into one message body and splits outgoing bodies into packets of PacketSize
''' bytes. TdsWriter builds a response token stream in memory, describing columns and their values
''' through TdsColumn. TdsReader walks a request body by advancing its shared Position through
''' ALL_HEADERS, TYPE_INFO and parameter values, and fills TdsTypeInfo on the way. Every read and
''' write assumes little-endian integers and UTF-16 strings, except the big-endian length field in
''' packet headers.
''' </summary>
Friend Module TdsType
    Public Const Null As Byte = &H1F
    Public Const Int1 As Byte = &H30
    Public Const Bit As Byte = &H32
    Public Const Int2 As Byte = &H34
    Public Const Int4 As Byte = &H38
    Public Const DateTim4 As Byte = &H3A
    Public Const Flt4 As Byte = &H3B
    Public Const Money As Byte = &H3C
    Public Const DateTime As Byte = &H3D
    Public Const Flt8 As Byte = &H3E
    Public Const Money4 As Byte = &H7A
    Public Const Int8 As Byte = &H7F
    Public Const Guid As Byte = &H24
    Public Const IntN As Byte = &H26
    Public Const Decimal1 As Byte = &H37
    Public Const Numeric1 As Byte = &H3F
    Public Const BitN As Byte = &H68
    Public Const DecimalN As Byte = &H6A
    Public Const NumericN As Byte = &H6C
    Public Const FltN As Byte = &H6D
    Public Const MoneyN As Byte = &H6E
    Public Const DateTimN As Byte = &H6F
    Public Const DateN As Byte = &H28
    Public Const TimeN As Byte = &H29
    Public Const DateTime2N As Byte = &H2A
    Public Const DateTimeOffsetN As Byte = &H2B
    Public Const BigVarBin As Byte = &HA5
    Public Const BigVarChr As Byte = &HA7
    Public Const BigBinary As Byte = &HAD
    Public Const BigChar As Byte = &HAF
    Public Const NVarChar As Byte = &HE7
    Public Const NChar As Byte = &HEF
    Public Const Text As Byte = &H23
    Public Const Image As Byte = &H22
    Public Const NText As Byte = &H63
End Module

''' <summary>Reads and writes whole TDS messages, split into packets of the negotiated size.</summary>
Friend Class TdsPacketStream
    Private ReadOnly _stream As Stream
    Public PacketSize As Integer = 4096

    Public Sub New(stream As Stream)
        _stream = stream
    End Sub

    ''' <summary>One message (all packets up to end-of-message); Nothing when the client has gone.</summary>
    Public Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim header(7) As Byte
        Dim first = True
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            Dim length = (CInt(header(2)) << 8) Or header(3)
            If first Then
                type = header(0)
                status = header(1)
                first = False
            End If
            Dim data(length - 9) As Byte
            If Not ReadExact(data, length - 8) Then Return Nothing
            body.Write(data, 0, length - 8)
            If (header(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function ReadExact(buffer As Byte(), count As Integer) As Boolean
        Dim offset = 0
        While offset < count
            Dim n = _stream.Read(buffer, offset, count - offset)
            If n <= 0 Then Return False
            offset += n
        End While
        Return True
    End Function

    Public Sub WriteMessage(type As Byte, data As Byte())
        Dim room = PacketSize - 8
        Dim offset = 0
        Dim packetId = 1
        Do
            Dim n = Math.Min(room, data.Length - offset)
            Dim last = offset + n >= data.Length
            ' Header bytes 4 and 5 (the SPID) are always written as zero here, whereas SQL Server
            ' fills them with the session's SPID in every packet it sends.
            Dim header As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(packetId Mod 256), 0}
            _stream.Write(header, 0, 8)
            _stream.Write(data, offset, n)
            offset += n
            packetId += 1
            If last Then Exit Do
        Loop
        _stream.Flush()
    End Sub
End Class

''' <summary>A result column as it goes out in COLMETADATA (and browse-mode COLINFO).</summary>
Friend Class TdsColumn
    Public Name As String
    Public Type As Byte
    Public Length As Integer          ' INTN/FLTN/... byte length; NVARCHAR/VARBINARY max bytes (&HFFFF = max)
    Public Precision As Byte
    Public Scale As Byte
    Public Nullable As Boolean = True
    Public Identity As Boolean
    Public Updatable As Boolean
    Public TableNumber As Integer     ' 1-based index into the browse-mode table names, 0 = expression
    Public IsKey As Boolean
    Public BaseColumn As String

    Public ReadOnly Property IsPlp As Boolean
        Get
            Return (Type = TdsType.NVarChar OrElse Type = TdsType.BigVarBin) AndAlso Length = &HFFFF
        End Get
    End Property
End Class

''' <summary>Builds a token stream.</summary>
Friend Class TdsWriter
    Private ReadOnly _ms As New MemoryStream
    Private ReadOnly _w As BinaryWriter
    ' SQL_Latin1_General_CP1_CI_AS
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New()
        _w = New BinaryWriter(_ms, Encoding.Unicode)
    End Sub

    Public ReadOnly Property Length As Long
        Get
            Return _ms.Length
        End Get
    End Property

    Public Function ToArray() As Byte()
        _w.Flush()
        Return _ms.ToArray()
    End Function

    Public Sub U8(v As Integer)
        _w.Write(CByte(v And 255))
    End Sub
    Public Sub U16(v As Integer)
        _w.Write(CUShort(v And &HFFFF))
    End Sub
    Public Sub I32(v As Integer)
        _w.Write(v)
    End Sub
    Public Sub U32(v As UInteger)
        _w.Write(v)
    End Sub
    Public Sub I64(v As Long)
        _w.Write(v)
    End Sub
    Public Sub Raw(b As Byte())
        _w.Write(b)
    End Sub
    Public Sub BVarChar(s As String)
        s = If(s, "")
        U8(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        s = If(s, "")
        U16(s.Length)
        Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token whose body is preceded by its 2-byte length.
    Private Sub Sized(token As Byte, body As TdsWriter)
        Dim b = body.ToArray()
        U8(token)
        U16(b.Length)
        Raw(b)
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Dim b As New TdsWriter
        b.U8(type)
        b.BVarChar(newValue)
        b.BVarChar(oldValue)
        Sized(&HE3, b)
    End Sub

    Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        Dim b As New TdsWriter
        b.U8(type)
        b.U8(newValue.Length) : b.Raw(newValue)
        b.U8(oldValue.Length) : b.Raw(oldValue)
        Sized(&HE3, b)
    End Sub

    Public Sub LoginAck(programName As String)
        Dim b As New TdsWriter
        b.U8(1)
        ' The same TDS version and server version are acknowledged whatever the client's login
        ' record asked for, whereas SQL Server answers with the version it negotiates.
        b.Raw(New Byte() {&H74, 0, 0, 4})          ' TDS 7.4
        b.BVarChar(programName)
        b.Raw(New Byte() {15, 0, &H7, &HD0})       ' 15.0.2000
        Sized(&HAD, b)
    End Sub

    Public Sub Message(isError As Boolean, number As Integer, state As Integer, severity As Integer, text As String, server As String, procName As String, line As Integer)
        Dim b As New TdsWriter
        b.I32(number)
        b.U8(state)
        b.U8(severity)
        b.UsVarChar(text)
        b.BVarChar(server)
        b.BVarChar(procName)
        b.I32(line)
        Sized(CByte(If(isError, &HAA, &HAB)), b)
    End Sub

    Public Const DoneMore As Integer = &H1
    Public Const DoneError As Integer = &H2
    Public Const DoneCount As Integer = &H10
    Public Const DoneAttention As Integer = &H20

    Public Sub Done(token As Byte, status As Integer, command As Integer, count As Long)
        U8(token)
        U16(status)
        U16(command)
        I64(count)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        U8(&H79)
        I32(value)
    End Sub

    Public Sub ReturnValue(ordinal As Integer, name As String, c As TdsColumn, v As Object)
        U8(&HAC)
        U16(ordinal)
        BVarChar(name)
        U8(1)
        U32(0)
        U16(1)
        TypeInfo(c)
        Value(c, v)
    End Sub

    Public Sub ColMetadata(columns As IList(Of TdsColumn))
        U8(&H81)
        U16(columns.Count)
        For Each c In columns
            ' The user type is always written as zero, whereas SQL Server sends the column's user
            ' type there.
            U32(0)
            Dim flags = If(c.Nullable, 1, 0) Or If(c.Updatable, &H8, 0) Or If(c.Identity, &H10, 0)
            U16(flags)
            TypeInfo(c)
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub TypeInfo(c As TdsColumn)
        U8(c.Type)
        Select Case c.Type
            Case TdsType.IntN, TdsType.BitN, TdsType.FltN, TdsType.MoneyN, TdsType.DateTimN, TdsType.Guid
                U8(c.Length)
            Case TdsType.DecimalN, TdsType.NumericN
                ' The maximum length is always 17, whereas SQL Server sends the length that fits
                ' the precision (5, 9, 13 or 17 bytes). Value likewise always writes 17 bytes for
                ' every decimal.
                U8(17) : U8(c.Precision) : U8(c.Scale)
            Case TdsType.DateN
            Case TdsType.NVarChar, TdsType.NChar
                ' Every character column reports the one fixed Collation, whereas SQL Server sends
                ' each column's own collation.
                U16(c.Length) : Raw(Collation)
            Case TdsType.BigVarBin
                U16(c.Length)
            Case Else
                Throw New InvalidOperationException("type " & c.Type)
        End Select
    End Sub

    ''' <summary>Browse mode: the base tables of the result, one-part names.</summary>
    Public Sub TabName(tables As IList(Of String))
        Dim b As New TdsWriter
        For Each t In tables
            b.U8(1)
            b.UsVarChar(t)
        Next
        Sized(&HA4, b)
    End Sub

    Public Sub ColInfo(columns As IList(Of TdsColumn))
        Dim b As New TdsWriter
        For i = 0 To columns.Count - 1
            Dim c = columns(i)
            b.U8(i + 1)
            b.U8(c.TableNumber)
            Dim different = c.TableNumber > 0 AndAlso c.BaseColumn IsNot Nothing AndAlso c.BaseColumn <> c.Name
            b.U8(If(c.TableNumber = 0, &H4, 0) Or If(c.IsKey, &H8, 0) Or If(different, &H20, 0))
            If different Then b.BVarChar(c.BaseColumn)
        Next
        Sized(&HA5, b)
    End Sub

    Public Sub Row(columns As IList(Of TdsColumn), values As Object())
        U8(&HD1)
        For i = 0 To columns.Count - 1
            Value(columns(i), values(i))
        Next
    End Sub

    Private Shared ReadOnly Base1900 As New Date(1900, 1, 1)

    Public Sub Value(c As TdsColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        If Not c.Nullable AndAlso (c.Type = TdsType.IntN OrElse c.Type = TdsType.BitN OrElse c.Type = TdsType.FltN OrElse
                                   c.Type = TdsType.MoneyN OrElse c.Type = TdsType.DateTimN) Then
            ' A NOT NULL column is read as its fixed-length type: the value without its length byte.
            Dim w As New TdsWriter
            w.Value(New TdsColumn With {.Type = c.Type, .Length = c.Length, .Nullable = True}, v)
            Dim b = w.ToArray()
            _w.Write(b, 1, b.Length - 1)
            Return
        End If
        Select Case c.Type
            Case TdsType.IntN
                If isNull Then U8(0) : Return
                U8(c.Length)
                Select Case c.Length
                    Case 1 : U8(CInt(v))
                    Case 2 : U16(CShort(v))
                    Case 4 : I32(CInt(v))
                    Case Else : I64(CLng(v))
                End Select
            Case TdsType.BitN
                If isNull Then U8(0) : Return
                U8(1)
                U8(If(Convert.ToBoolean(v), 1, 0))
            Case TdsType.FltN
                If isNull Then U8(0) : Return
                U8(c.Length)
                If c.Length = 4 Then _w.Write(CSng(v)) Else _w.Write(CDbl(v))
            Case TdsType.MoneyN
                If isNull Then U8(0) : Return
                U8(8)
                Dim tenThousandths = CLng(Math.Round(CDec(v) * 10000D))
                I32(CInt(tenThousandths >> 32))
                U32(CUInt(tenThousandths And &HFFFFFFFFL))
            Case TdsType.DateTimN
                If isNull Then U8(0) : Return
                Dim d = CDate(v)
                Dim days = CInt(Math.Floor((d.Date - Base1900).TotalDays))
                Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                If ticks >= 300L * 86400 Then days += 1 : ticks = 0
                U8(8)
                I32(days)
                U32(CUInt(ticks))
            Case TdsType.DateN
                If isNull Then U8(0) : Return
                Dim days = CInt((CDate(v).Date - Date.MinValue).TotalDays)
                U8(3) : U8(days) : U8(days >> 8) : U8(days >> 16)
            Case TdsType.DecimalN, TdsType.NumericN
                If isNull Then U8(0) : Return
                Dim sd = SqlDecimal.ConvertToPrecScale(New SqlDecimal(CDec(v)), c.Precision, c.Scale)
                U8(17)
                U8(If(sd.IsPositive, 1, 0))
                For Each part In sd.Data
                    I32(part)
                Next
            Case TdsType.Guid
                If isNull Then U8(0) : Return
                U8(16)
                Raw(CType(v, System.Guid).ToByteArray())
            Case TdsType.NVarChar, TdsType.NChar, TdsType.BigVarBin
                Dim bytes As Byte() = Nothing
                If Not isNull Then bytes = If(c.Type = TdsType.BigVarBin, CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                If c.IsPlp Then
                    If isNull Then I64(-1) : Return
                    I64(bytes.Length)
                    If bytes.Length > 0 Then
                        I32(bytes.Length)
                        Raw(bytes)
                    End If
                    I32(0)
                Else
                    If isNull Then U16(&HFFFF) : Return
                    U16(bytes.Length)
                    Raw(bytes)
                End If
        End Select
    End Sub
End Class

''' <summary>Type of an RPC parameter, as read from its TYPE_INFO.</summary>
Friend Class TdsTypeInfo
    Public Type As Byte
    Public Length As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public Collation As Byte()

    Public ReadOnly Property IsPlp As Boolean
        Get
            Return Length = &HFFFF AndAlso (Type = TdsType.NVarChar OrElse Type = TdsType.BigVarChr OrElse Type = TdsType.BigVarBin)
        End Get
    End Property
End Class

''' <summary>Reads request data: login record, RPC names, parameter types and values.</summary>
Friend Class TdsReader
    Private ReadOnly _data As Byte()
    Public Position As Integer

    Public Sub New(data As Byte(), Optional position As Integer = 0)
        _data = data
        Me.Position = position
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Position >= _data.Length
        End Get
    End Property

    Public Function U8() As Integer
        Position += 1
        Return _data(Position - 1)
    End Function
    Public Function U16() As Integer
        Position += 2
        Return BitConverter.ToUInt16(_data, Position - 2)
    End Function
    Public Function I32() As Integer
        Position += 4
        Return BitConverter.ToInt32(_data, Position - 4)
    End Function
    Public Function U32() As UInteger
        Position += 4
        Return BitConverter.ToUInt32(_data, Position - 4)
    End Function
    Public Function I64() As Long
        Position += 8
        Return BitConverter.ToInt64(_data, Position - 8)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(_data, Position, b, 0, n)
        Position += n
        Return b
    End Function
    Public Function Chars(n As Integer) As String
        Dim s = Encoding.Unicode.GetString(_data, Position, n * 2)
        Position += n * 2
        Return s
    End Function
    Public Function BVarChar() As String
        Return Chars(U8())
    End Function

    ''' <summary>Skips the ALL_HEADERS block that starts batch, RPC and transaction requests.</summary>
    Public Sub SkipAllHeaders()
        If _data.Length >= 4 Then
            Dim total = BitConverter.ToInt32(_data, 0)
            If total >= 4 AndAlso total <= _data.Length Then Position = total
        End If
    End Sub

    Public Function TypeInfo() As TdsTypeInfo
        Dim t As New TdsTypeInfo With {.Type = CByte(U8())}
        Select Case t.Type
            Case TdsType.Null, TdsType.Int1, TdsType.Bit, TdsType.Int2, TdsType.Int4, TdsType.Int8, TdsType.Flt4, TdsType.Flt8,
                 TdsType.Money, TdsType.Money4, TdsType.DateTime, TdsType.DateTim4, TdsType.DateN
            Case TdsType.Guid, TdsType.IntN, TdsType.BitN, TdsType.FltN, TdsType.MoneyN, TdsType.DateTimN
                t.Length = U8()
            Case TdsType.DecimalN, TdsType.NumericN, TdsType.Decimal1, TdsType.Numeric1
                t.Length = U8() : t.Precision = CByte(U8()) : t.Scale = CByte(U8())
            Case TdsType.TimeN, TdsType.DateTime2N, TdsType.DateTimeOffsetN
                t.Scale = CByte(U8())
            Case TdsType.BigVarBin, TdsType.BigBinary
                t.Length = U16()
            Case TdsType.BigVarChr, TdsType.BigChar, TdsType.NVarChar, TdsType.NChar
                t.Length = U16() : t.Collation = Bytes(5)
            Case TdsType.Text, TdsType.NText
                t.Length = I32() : t.Collation = Bytes(5)
            Case TdsType.Image
                t.Length = I32()
            Case Else
                Throw New NotSupportedException("TDS type 0x" & t.Type.ToString("X2"))
        End Select
        Return t
    End Function

    Private Shared ReadOnly Base1900 As New Date(1900, 1, 1)

    ''' <summary>A parameter value; DBNull.Value for NULL.</summary>
    Public Function Value(t As TdsTypeInfo) As Object
        Select Case t.Type
            Case TdsType.Null : Return DBNull.Value
            Case TdsType.Int1 : Return CShort(U8())
            Case TdsType.Bit : Return CShort(U8())
            Case TdsType.Int2 : Return BitConverter.ToInt16(Bytes(2), 0)
            Case TdsType.Int4 : Return I32()
            Case TdsType.Int8 : Return I64()
            Case TdsType.Flt4 : Return BitConverter.ToSingle(Bytes(4), 0)
            Case TdsType.Flt8 : Return BitConverter.ToDouble(Bytes(8), 0)
            Case TdsType.Money, TdsType.Money4, TdsType.DateTime, TdsType.DateTim4
                Return FixedValue(t.Type, If(t.Type = TdsType.Money OrElse t.Type = TdsType.DateTime, 8, 4))
        End Select
        Select Case t.Type
            Case TdsType.IntN, TdsType.BitN, TdsType.FltN, TdsType.MoneyN, TdsType.DateTimN, TdsType.Guid,
                 TdsType.DecimalN, TdsType.NumericN, TdsType.Decimal1, TdsType.Numeric1,
                 TdsType.DateN, TdsType.TimeN, TdsType.DateTime2N, TdsType.DateTimeOffsetN
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Select Case t.Type
                    Case TdsType.IntN
                        Select Case n
                            Case 1 : Return CShort(U8())
                            Case 2 : Return BitConverter.ToInt16(Bytes(2), 0)
                            Case 4 : Return I32()
                            Case Else : Return I64()
                        End Select
                    Case TdsType.BitN : Return CShort(If(U8() <> 0, 1, 0))
                    Case TdsType.FltN : Return If(n = 4, CDbl(BitConverter.ToSingle(Bytes(4), 0)), BitConverter.ToDouble(Bytes(8), 0))
                    Case TdsType.MoneyN : Return FixedValue(TdsType.Money, n)
                    Case TdsType.DateTimN : Return FixedValue(TdsType.DateTime, n)
                    Case TdsType.Guid : Return New System.Guid(Bytes(16))
                    Case TdsType.DateN : Return ReadDate()
                    Case TdsType.TimeN : Return New TimeSpan(ReadTime(n, t.Scale))
                    Case TdsType.DateTime2N
                        Dim time = ReadTime(n - 3, t.Scale)
                        Return ReadDate().AddTicks(time)
                    Case TdsType.DateTimeOffsetN
                        Dim time = ReadTime(n - 5, t.Scale)
                        Dim utc = ReadDate().AddTicks(time)
                        Dim offset = BitConverter.ToInt16(Bytes(2), 0)
                        Return New DateTimeOffset(utc.AddMinutes(offset).Ticks, TimeSpan.FromMinutes(offset))
                    Case Else
                        Dim positive = U8() = 1
                        Dim ints(3) As Integer
                        For i = 0 To (n - 1) \ 4 - 1
                            ints(i) = I32()
                        Next
                        Return New SqlDecimal(t.Precision, t.Scale, positive, ints).Value
                End Select
            Case TdsType.BigVarBin, TdsType.BigBinary, TdsType.BigVarChr, TdsType.BigChar, TdsType.NVarChar, TdsType.NChar
                Dim bytes As Byte()
                If t.IsPlp Then
                    bytes = ReadPlp()
                    If bytes Is Nothing Then Return DBNull.Value
                Else
                    Dim n = U16()
                    If n = &HFFFF Then Return DBNull.Value
                    bytes = Me.Bytes(n)
                End If
                Return Decode(t, bytes)
            Case TdsType.Text, TdsType.NText, TdsType.Image
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Return Decode(t, Bytes(n))
        End Select
        Throw New NotSupportedException("TDS type 0x" & t.Type.ToString("X2"))
    End Function

    Private Function FixedValue(type As Byte, n As Integer) As Object
        If type = TdsType.Money Then
            If n = 4 Then Return I32() / 10000D
            Dim high = CLng(I32())
            Dim low = CLng(U32())
            Return ((high << 32) Or low) / 10000D
        End If
        If n = 4 Then
            Dim days = U16()
            Dim minutes = U16()
            Return Base1900.AddDays(days).AddMinutes(minutes)
        End If
        Dim d = I32()
        Dim ticks = U32()
        ' datetime counts 1/300 s; stored columns keep milliseconds, so the value is rounded to them.
        Return Base1900.AddDays(d).AddMilliseconds(Math.Round(ticks * 10.0 / 3.0))
    End Function

    Private Function ReadDate() As Date
        Dim days = U8() Or (U8() << 8) Or (U8() << 16)
        Return Date.MinValue.AddDays(days)
    End Function

    Private Function ReadTime(n As Integer, scale As Integer) As Long
        Dim v As Long = 0
        For i = 0 To n - 1
            v = v Or (CLng(U8()) << (8 * i))
        Next
        For i = scale To 6
            v *= 10
        Next
        Return v
    End Function

    Private Function ReadPlp() As Byte()
        Dim total = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(_data, Position, n)
            Position += n
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function Decode(t As TdsTypeInfo, bytes As Byte()) As Object
        Select Case t.Type
            Case TdsType.NVarChar, TdsType.NChar, TdsType.NText
                Return Encoding.Unicode.GetString(bytes)
            Case TdsType.BigVarChr, TdsType.BigChar, TdsType.Text
                ' The parameter's collation in t.Collation is ignored and code page 1252 is always
                ' used, whereas SQL Server decodes non-Unicode data with the code page of that
                ' collation.
                Return Encoding.GetEncoding(1252).GetString(bytes)
            Case Else
                Return bytes
        End Select
    End Function
End Class
