Imports System.Net
Imports System.Net.Sockets

Namespace Net

''' <summary>
''' The computer the program runs on.
''' </summary>
Public MustInherit Class FdHost

    ''' <summary>
    ''' The first IPv4 address of this computer's name (the loopback address when the name has
    ''' none).
    ''' </summary>
    Public Shared Function GetIpAddress() As IPAddress
        For Each address As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList
            If address.AddressFamily = AddressFamily.InterNetwork Then Return address
        Next
        Return IPAddress.Loopback
    End Function

End Class

End Namespace
