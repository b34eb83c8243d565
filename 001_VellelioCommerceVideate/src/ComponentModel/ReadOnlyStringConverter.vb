' String converter that reports no conversion from or to any type, so callers that consult these
' checks treat the value as not convertible from typed text, while the inherited StringConverter
' conversions remain.
Imports System.ComponentModel
Namespace ComponentModel


    Public Class ReadOnlyStringConverter

        Inherits StringConverter

        Public Sub New()
        End Sub

        Public Overloads Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return False
        End Function

        Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            Return False
        End Function

    End Class

End Namespace
