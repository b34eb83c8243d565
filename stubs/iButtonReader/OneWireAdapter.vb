' Stand-in for the 1-Wire iButton reader (see README.md, "Stand-ins"): the USB adapter with its drivers
' and the keys put on it. The device is a folder (the "port"): VELLELIO_IBUTTON_PORT, else
' <temp>/vellelio-ibutton. The file "adapter" there holds the adapter's 1-Wire ROM ID (no file: no
' adapter plugged in); the file "keys" holds the ROM ID of each key touching the reader, one a line.
' A ROM ID is 16 hex digits, most significant byte first, so the family code is the last byte (01 for
' the time-clock keys). ibutton.sh beside this file plugs the adapter and puts/takes off keys.
Imports System.IO

Public Class OneWireAdapter

    Private ReadOnly _cartella As String
    Private ReadOnly _indirizzo As String

    Private Sub New(ByVal cartella As String, ByVal indirizzo As String)
        _cartella = cartella
        _indirizzo = indirizzo
    End Sub

    ''' <summary>The folder standing for the port the adapter is plugged in.</summary>
    Public Shared ReadOnly Property Porta() As String
        Get
            Dim cartella As String = Environment.GetEnvironmentVariable("VELLELIO_IBUTTON_PORT")
            If String.IsNullOrEmpty(cartella) Then cartella = Path.Combine(Path.GetTempPath(), "vellelio-ibutton")
            Return cartella
        End Get
    End Property

    ''' <summary>Opens the adapter on the port; an IOException tells why it can't.</summary>
    Public Shared Function Open() As OneWireAdapter
        Dim cartella As String = Porta
        Dim indirizzo As String = LeggiAdattatore(cartella)
        If indirizzo Is Nothing Then Throw New IOException("No 1-Wire adapter found on port " & cartella)
        If Not IsRomId(indirizzo) Then Throw New IOException("The 1-Wire adapter on port " & cartella & " gives an invalid ID: " & indirizzo)
        Return New OneWireAdapter(cartella, indirizzo)
    End Function

    ''' <summary>The adapter's own 1-Wire ROM ID (16 hex digits).</summary>
    Public ReadOnly Property Address() As String
        Get
            Return _indirizzo
        End Get
    End Property

    ''' <summary>
    ''' Searches the bus: the ROM IDs of the keys touching the reader whose family code is one of
    ''' families (hex, e.g. "01"), in the order they were put on. Throws IOException once the adapter
    ''' is unplugged.
    ''' </summary>
    Public Function SearchDevices(ByVal ParamArray families() As String) As String()
        If LeggiAdattatore(_cartella) Is Nothing Then Throw New IOException("The 1-Wire adapter was unplugged from port " & _cartella)
        Dim trovati As New List(Of String)
        Dim fileChiavi As String = Path.Combine(_cartella, "keys")
        If Not File.Exists(fileChiavi) Then Return trovati.ToArray()
        For Each riga As String In File.ReadAllLines(fileChiavi)
            Dim id As String = riga.Trim().ToUpperInvariant()
            If Not IsRomId(id) Then Continue For
            For Each famiglia As String In families
                If String.Equals(id.Substring(14), famiglia.Trim(), StringComparison.OrdinalIgnoreCase) Then
                    trovati.Add(id)
                    Exit For
                End If
            Next
        Next
        Return trovati.ToArray()
    End Function

    Private Shared Function LeggiAdattatore(ByVal cartella As String) As String
        Dim fileAdattatore As String = Path.Combine(cartella, "adapter")
        If Not File.Exists(fileAdattatore) Then Return Nothing
        Return File.ReadAllText(fileAdattatore).Trim().ToUpperInvariant()
    End Function

    Private Shared Function IsRomId(ByVal id As String) As Boolean
        If id.Length <> 16 Then Return False
        For Each c As Char In id
            If Not Uri.IsHexDigit(c) Then Return False
        Next
        Return True
    End Function

End Class
