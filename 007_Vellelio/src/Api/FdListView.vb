Imports System.Runtime.InteropServices

Namespace Api

    ''' <summary>
    ''' List-view messages sent through user32 SendMessage (LVM_SUBITEMHITTEST).
    ''' </summary>
    Public Class FdListView

        ''' <summary>
        ''' Sequential layout matches the Win32 POINT: two 32-bit integers, x then y.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)> _
        Public Structure POINT
            Public x As Integer
            Public y As Integer
        End Structure

        ''' <summary>
        ''' The caller sets pt in list-view client coordinates; the message fills flags, iItem and
        ''' iSubItem, which are -1 when nothing is hit.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)> _
        Public Structure LVHITTESTINFO
            Public pt As POINT
            Public flags As UInteger
            Public iItem As Integer
            Public iSubItem As Integer
        End Structure

        ''' <summary>
        ''' A ByRef lParam passes the structure by pointer and copies the hit-test results back into
        ''' it.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As Integer, ByRef lParam As LVHITTESTINFO) As Integer
        End Function

    End Class

End Namespace
