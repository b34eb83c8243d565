Imports System.Runtime.InteropServices

Namespace Api

    ''' <summary>
    ''' user32 message-queue function and the WM_NOTIFY header.
    ''' </summary>
    Public Class FdMessage

        ''' <summary>
        ''' Header at the start of every WM_NOTIFY lParam; IntPtr keeps idFrom pointer-sized on
        ''' 64-bit.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)> _
        Public Structure NMHDR
            Public hwndFrom As IntPtr
            Public idFrom As IntPtr
            Public code As Integer
        End Structure

        ''' <summary>
        ''' High word: the message kinds now queued; low word: the kinds added since the last call.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function GetQueueStatus(ByVal flags As UInteger) As UInteger
        End Function

    End Class

End Namespace
