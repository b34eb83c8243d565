''' <summary>
''' Reports whether a delete commit failed; the flag is set once by the constructor and only read
''' afterwards.
''' </summary>
Public Class FdDeleteAfterCommitEventArgs
    Inherits EventArgs

    Private _hasCommitError As Boolean

    Public ReadOnly Property HasCommitError() As Boolean
        Get
            Return _hasCommitError
        End Get
    End Property

    Public Sub New(ByVal hasError As Boolean)
        Me._hasCommitError = hasError
    End Sub
End Class
