''' <summary>
''' Argomenti degli eventi dell'editor ad albero: riga del nodo interessato
''' </summary>
Public Class FdTreeEditorEventArgs
    Inherits System.EventArgs

    ''' <summary>
    ''' Holds whatever row reference is passed. Nothing is accepted and returned unchanged by
    ''' Row.
    ''' </summary>
    Private _row As FdTreeSchema.NodiRow

    Public Sub New(ByVal row As FdTreeSchema.NodiRow)
        _row = row
    End Sub

    Public ReadOnly Property Row() As FdTreeSchema.NodiRow
        Get
            Return _row
        End Get
    End Property

End Class
