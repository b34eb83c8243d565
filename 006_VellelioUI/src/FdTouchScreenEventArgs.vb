''' <summary>
''' Carries a description, a value and the type of the control that raised the event; the control
''' type decides both how an empty value is normalised and which .NET type the Type property
''' reports.
''' </summary>
Public Class FdTouchScreenEventArgs
    Inherits EventArgs

    Private _description As String
    Private _baseType As Type
    Private _value As Object

    Public Sub New(ByVal description As String, ByVal value As Object, ByVal baseContainerType As Type)
        Me._description = description
        Me._baseType = baseContainerType
        Me._value = value
        ' For controls other than the two string controls, a value whose text is empty is stored
        ' as Nothing, so an empty string from FdDecimalSearchControl becomes Nothing, while the
        ' string controls keep empty strings.
        If Not value Is Nothing AndAlso Not Me._baseType Is GetType(FdStringSearchControl) AndAlso Not Me._baseType Is GetType(FdStringInputControl) Then
            If value.ToString = String.Empty Then
                Me._value = Nothing
            End If
        End If
    End Sub
    Public ReadOnly Property Description() As String
        Get
            Return _description
        End Get
    End Property
    Public ReadOnly Property Type() As Type
        Get
            If Me._baseType Is GetType(FdStringSearchControl) OrElse Me._baseType Is GetType(FdStringInputControl) Then
                Return GetType(System.String)
            ElseIf Me._baseType Is GetType(FdDecimalSearchControl) Then
                Return GetType(System.Decimal)
            ElseIf Me._baseType Is GetType(FdDateSearchControl) Then
                Return GetType(System.DateTime)
            End If
            ' Any other control type, including Nothing, gives Nothing.
            Return Nothing
        End Get
    End Property
    Public Property Value() As Object
        Get
            Return _value
        End Get
        Set(ByVal value As Object)
            Me._value = value
        End Set
    End Property
End Class
