''' <summary>
''' Exception for I/O timeouts, passing its message and optional inner exception to
''' CIOChannelException.
''' </summary>
Public Class IOTimeoutException
    Inherits CIOChannelException

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

    Public Sub New(ByVal Message As String, ByVal InnerException As Exception)
        MyBase.New(Message, InnerException)
    End Sub

End Class
