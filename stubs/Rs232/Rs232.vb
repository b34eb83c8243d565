' Stand-in for the third-party Rs232 serial-port class (not in the repository, not served by a
' registry): the members 014's serial reader calls (LetturaDaSerialeConInterrompi,
' ThreadPerLetturaAsincrona), over System.IO.Ports.SerialPort. Under Mono a device such as
' /dev/ttyS0 or /dev/ttyUSB0 is opened by its path; a device without modem lines, which Mono's
' SerialPort refuses (a pseudo-terminal, e.g. one end of a socat pty pair), is read as a stream.
Imports System.IO
Imports System.IO.Ports

''' <summary>
''' Error of the serial channel (open, read).
''' </summary>
Public Class CIOChannelException
    Inherits ApplicationException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
End Class

''' <summary>
''' A serial port read a given number of characters at a time; the last read is kept in
''' InputStreamString.
''' </summary>
Public Class Rs232

    Private _serial As SerialPort
    Private _stream As Stream
    Private _inputStream As Byte() = New Byte() {}

    ''' <summary>Device name or path (COM1, /dev/ttyS0, ...).</summary>
    Public Property Port As String = "COM1"
    Public Property BaudRate As Integer = 9600

    ''' <summary>Opens Port at BaudRate, 8 data bits, no parity, one stop bit.</summary>
    Public Sub Open()
        Try
            _serial = New SerialPort(Port, BaudRate, Parity.None, 8, StopBits.One)
            _serial.Open()
            _stream = _serial.BaseStream
        Catch ex As IOException When File.Exists(Port)
            _serial = Nothing
            _stream = New FileStream(Port, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        Catch ex As Exception
            _serial = Nothing
            Throw New CIOChannelException("Impossibile aprire la porta " & Port & ": " & ex.Message, ex)
        End Try
    End Sub

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return _stream IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Reads exactly count bytes (waiting for them) and returns how many were read.
    ''' </summary>
    Public Function Read(ByVal count As Integer) As Integer
        If Not IsOpen Then Throw New CIOChannelException("La porta " & Port & " non è aperta")
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = _stream.Read(buffer, done, count - done)
            If n = 0 Then Throw New CIOChannelException("La porta " & Port & " è stata chiusa")
            done += n
        End While
        _inputStream = buffer
        Return done
    End Function

    ''' <summary>The last read as text (one character a byte).</summary>
    Public ReadOnly Property InputStreamString As String
        Get
            Return Text.Encoding.GetEncoding(28591).GetString(_inputStream)
        End Get
    End Property

    Public Sub Close()
        If _stream IsNot Nothing Then _stream.Close()
        If _serial IsNot Nothing Then _serial.Close()
        _stream = Nothing
        _serial = Nothing
    End Sub
End Class
