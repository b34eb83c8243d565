Imports System.Runtime.InteropServices

Namespace Api

    ''' <summary>
    ''' wininet connection state.
    ''' </summary>
    Public Class FdInternet

        ''' <summary>
        ''' True when connected; lpdwFlags receives the connection kind (modem, LAN, proxy) and
        ''' dwReserved must be 0.
        ''' </summary>
        <DllImport("wininet")> _
        Public Shared Function InternetGetConnectedState(ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Boolean
        End Function

    End Class

End Namespace
