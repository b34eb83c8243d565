' Carries a touch-screen key type and a user value to handlers, both set once by the constructor.
Namespace TouchScreen
Public Class TouchScreenKeyEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Here Enums resolves to the TouchScreen namespace's own Enums class, which holds
    ''' TouchScreenKeyType.
    ''' </summary>
    Private _keyType As Enums.TouchScreenKeyType
    Private _userValue As String

    Public Sub New(ByVal keyType As Enums.TouchScreenKeyType, ByVal userValue As String)
        Me._keyType = keyType
        Me._userValue = userValue
    End Sub
    Public ReadOnly Property KeyType() As Enums.TouchScreenKeyType
        Get
            Return _keyType
        End Get
    End Property
    Public ReadOnly Property UserValue() As String
        Get
            Return _userValue
        End Get
    End Property
End Class
End Namespace
