Imports System.Text.RegularExpressions
Imports System.Net

Namespace Net

''' <summary>
''' Names are resolved through DNS and the first address returned is used, whatever its address
''' family.
''' </summary>
Public MustInherit Class FdIPAddress

    Public Const IPAddressPattern As String = "^((25[0-5]|2[0-4][0-9]|1[0-9][0-9]|[1-9][0-9]|[0-9])\.){3}(25[0-5]|2[0-4][0-9]|1[0-9][0-9]|[1-9][0-9]|[0-9])$"

    ''' <summary>
    ''' Gets the ip address of the host.
    ''' </summary>
    ''' <param name="host">passed in host string.</param>
    ''' <returns>IPAddress for first item in the addresslist.</returns>
    Public Shared Function GetIPAddress(ByVal host As String) As IPAddress

        'See if the string matches the IPv4 address pattern...
        If Regex.IsMatch(host, IPAddressPattern) Then
            Return IPAddress.Parse(host)
        End If

        'Otherwise resolve the host name through DNS...
        Return Dns.GetHostEntry(host).AddressList(0)

    End Function

End Class

End Namespace
