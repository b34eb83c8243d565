' Class-level attribute carrying the display name of a toolbox item, where an empty name means the
' class's own type name is used. Equality and hash code both depend only on that name, so two
' attributes with the same text are interchangeable.
Namespace ComponentModel

    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=True, Inherited:=True)> _
    Public Class ToolBoxItemAttribute
        Inherits Attribute

        Private _toolboxItemVisualizedName As String

        Public Sub New()
            _toolboxItemVisualizedName = String.Empty
        End Sub

        Public Sub New(ByVal toolboxItemVisualizedName As String)
            _toolboxItemVisualizedName = toolboxItemVisualizedName
        End Sub

        Public Overrides Function GetHashCode() As Integer
            Return _toolboxItemVisualizedName.GetHashCode()
        End Function

        ''' <summary>
        ''' The first call with an empty stored name replaces it with t.Name for good, so later
        ''' calls ignore t, and equality and hashing then use the type name.
        ''' </summary>
        Public Function GetToolboxItemVisualizedName(ByVal t As Type) As String
            If _toolboxItemVisualizedName = String.Empty Then _toolboxItemVisualizedName = t.Name
            Return _toolboxItemVisualizedName
        End Function

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If obj Is Me Then
                Return True
            Else
                Dim other As ToolBoxItemAttribute = TryCast(obj, ToolBoxItemAttribute)
                If Not other Is Nothing Then
                    Return other._toolboxItemVisualizedName = _toolboxItemVisualizedName
                Else
                    Return False
                End If
            End If
        End Function

    End Class

End Namespace
