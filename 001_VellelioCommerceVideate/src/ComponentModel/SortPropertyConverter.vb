Imports System.ComponentModel

Namespace ComponentModel


    ''' <summary>
    ''' Type converter that lists an object's browsable properties in the order reflection gives
    ''' them on its runtime type, not in the default alphabetical order. Because
    ''' GetPropertiesSupported returns True the object can be expanded, and GetProperties builds the
    ''' name list from value.GetType and sorts the browsable descriptors by it.
    ''' </summary>
    Public Class SortPropertyConverter
        Inherits TypeConverter

        Public Overloads Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
            Dim sortOrder(value.GetType.GetProperties.Length) As String
            For i As Integer = 0 To value.GetType.GetProperties.Length - 1
                sortOrder(i) = CType(value.GetType.GetProperties.GetValue(i), System.Reflection.PropertyInfo).Name
            Next
            Return System.ComponentModel.TypeDescriptor.GetProperties(value, _
                    New System.Attribute() {New BrowsableAttribute(True)}).Sort(sortOrder)
        End Function

        Public Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function
    End Class

End Namespace
