''' <summary>
''' Carries one Boolean Recursive flag to event handlers; it is set by the constructor and read-only
''' afterwards.
''' </summary>
Public Class FdRecursionEventArgs
    Inherits EventArgs

    Private _recursive As Boolean

    Public ReadOnly Property Recursive() As Boolean
        Get
            Return _recursive
        End Get
    End Property

    Public Sub New(ByVal recursive As Boolean)
        Me._recursive = recursive
    End Sub
End Class
