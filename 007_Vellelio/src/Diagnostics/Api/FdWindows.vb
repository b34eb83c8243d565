' Declares the user32 SetForegroundWindow call used to raise a window.
Imports System.Runtime.InteropServices

Namespace Diagnostics.Api

    Public Class FdWindows
        
        <DllImport("user32")> _
        Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Integer

        End Function

    End Class

End Namespace
