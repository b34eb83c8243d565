Imports System.Runtime.InteropServices

Namespace Api

    ''' <summary>
    ''' user32 menu functions used by UI.FdSystemMenu.
    ''' </summary>
    Public Class FdMenu

        ''' <summary>
        ''' bRevert 0 returns the window's editable copy of its system menu; a nonzero value
        ''' restores the default menu and returns zero.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function GetSystemMenu(ByVal hWnd As IntPtr, ByVal bRevert As Integer) As IntPtr
        End Function

        ''' <summary>
        ''' uEnable joins MF_BYCOMMAND or MF_BYPOSITION with a state flag; returns the previous
        ''' state, or -1 when the item is missing.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function EnableMenuItem(ByVal hMenu As IntPtr, ByVal uIDEnableItem As UInteger, ByVal uEnable As UInteger) As Integer
        End Function

        ''' <summary>
        ''' When an item is removed by position, the items after it move up one place.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function RemoveMenu(ByVal hMenu As IntPtr, ByVal uPosition As UInteger, ByVal uFlags As UInteger) As Integer
        End Function

        ''' <summary>
        ''' Returns -1 on failure.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function GetMenuItemCount(ByVal hMenu As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' Returns 0xFFFFFFFF for a submenu or an invalid position.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function GetMenuItemID(ByVal hMenu As IntPtr, ByVal nPos As Integer) As UInteger
        End Function

        ''' <summary>
        ''' Redraws the window's menu bar after its menu has changed.
        ''' </summary>
        <DllImport("user32")> _
        Public Shared Function DrawMenuBar(ByVal hWnd As IntPtr) As Integer
        End Function

    End Class

End Namespace
