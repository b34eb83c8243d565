''' <summary>
''' Gives handlers the ContextMenu passed to the constructor, exposed read-only, for the row
''' context-menu popup event.
''' </summary>
Public Class FdRowContextMenuPopupEventArgs
    Inherits EventArgs
    Private _contextMenu As Windows.Forms.ContextMenu
    Public ReadOnly Property [ContextMenu]() As Windows.Forms.ContextMenu
        Get
            Return _contextMenu
        End Get
    End Property
    Public Sub New(ByVal cmn As Windows.Forms.ContextMenu)
        _contextMenu = cmn
    End Sub
End Class
