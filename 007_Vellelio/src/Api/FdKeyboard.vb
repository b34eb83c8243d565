Imports System.Runtime.InteropServices

Namespace Api

    ''' <summary>
    ''' user32 keyboard state.
    ''' </summary>
    Public Class FdKeyboard

        ''' <summary>
        ''' A negative result means the key is down; a low bit of 1 means the key is toggled, as for
        ''' Caps Lock.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function GetKeyState(ByVal nVirtKey As Integer) As Short
        End Function

    End Class

End Namespace
