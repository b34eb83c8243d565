' Changes the menu returned by FdMenu.GetSystemMenu for one form, acting on the item whose ID is
' 61536. The SystemMenu property fetches the handle anew on every use from the form's Handle, so
' the form's window handle is needed whenever these methods run. The methods that change the menu
' finish with FdMenu.DrawMenuBar so that the menu bar is redrawn.
#Region " Using "

Imports Vellelio.Api

#End Region

Namespace UI

    Public Class FdSystemMenu

#Region " Constructors "

        Private _Form As Windows.Forms.Form
        Public Sub New(ByVal form As Windows.Forms.Form)
            MyBase.New()

            _Form = form

        End Sub

#End Region

#Region " Properties "

        Private ReadOnly Property SystemMenu() As IntPtr
            Get
                ' Convert.ToInt32(False) passes 0; DrawDefault passes 1 instead.
                Return FdMenu.GetSystemMenu(_Form.Handle, Convert.ToInt32(False))
            End Get
        End Property

#End Region

#Region " Methods "

#Region " Public "

        Public Sub DisableClose()
            FdMenu.EnableMenuItem(Me.SystemMenu, Convert.ToUInt32(61536), Convert.ToUInt32(3))
            FdMenu.DrawMenuBar(_Form.Handle)
        End Sub
        Public Sub EnableClose()
            FdMenu.EnableMenuItem(Me.SystemMenu, Convert.ToUInt32(61536), Convert.ToUInt32(0))
            FdMenu.DrawMenuBar(_Form.Handle)
        End Sub
        Public Sub RemoveClose()
            FdMenu.RemoveMenu(Me.SystemMenu, Convert.ToUInt32(61536), Convert.ToUInt32(0))
            Dim count As Integer = FdMenu.GetMenuItemCount(Me.SystemMenu)
            ' After the removal, if the last remaining item has ID 0, it is removed as well, using
            ' its index count - 1 with flag 1024.
            If FdMenu.GetMenuItemID(Me.SystemMenu, count - 1) = CType(0, UInt32) Then
                FdMenu.RemoveMenu(Me.SystemMenu, Convert.ToUInt32(count - 1), Convert.ToUInt32(1024))
            End If
            FdMenu.DrawMenuBar(_Form.Handle)
        End Sub
        Public Function ExistClose() As Boolean
            Dim count As Integer = FdMenu.GetMenuItemCount(Me.SystemMenu)
            ' When the menu has no items, the loop is skipped and the result is False.
            For i As Integer = 0 To count - 1
                If FdMenu.GetMenuItemID(Me.SystemMenu, i) = Convert.ToUInt32(61536) Then
                    Return True
                End If
            Next

            Return False
        End Function
        Public Sub DrawDefault()
            FdMenu.GetSystemMenu(_Form.Handle, Convert.ToInt32(True))
            FdMenu.DrawMenuBar(_Form.Handle)
        End Sub

#End Region

#End Region

    End Class
End Namespace
