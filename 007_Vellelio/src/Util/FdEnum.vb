Namespace Util
    Public MustInherit Class FdEnum

#Region " Methods "

#Region " Shared "

        ''' <summary>
        ''' Restituisce la description di un valore dell'enumerazione. 
        ''' Se la costante non ha associata la descrizione viene restituito il nome della costante.
        ''' </summary>
        ''' <param name="enumType">Tipo dell'enumerazione.</param>
        ''' <param name="value">Valore del quale voler esprimere la descrizione.</param>
        ''' <remarks>
        ''' <revision version="1.7.3353" date="18/08/2009">
        ''' </revision>
        ''' </remarks>
        Public Shared Function GetDescription(ByVal enumType As Type, ByVal value As Object) As String

            ' Define
            Dim enumArray As Array
            Dim enumName As String
            Dim enumField As System.Reflection.FieldInfo
            Dim attributes() As Object
            Dim description As String

            ' Get
            enumArray = System.Enum.GetValues(enumType)
            ' When the value does not match a defined constant no name is found, and the
            ' string form of the value is returned instead.
            enumName = System.Enum.GetName(enumType, value)
            If enumName Is Nothing Then
                Return System.Enum.ToObject(enumType, value).ToString()
            End If
            enumField = enumType.GetField(enumName, System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)

            ' Check
            description = enumName
            ' Only the first DescriptionAttribute is used, and attributes from inherited members
            ' are not searched.
            attributes = enumField.GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), False)
            If attributes.Length > 0 Then
                description = CType(attributes(0), System.ComponentModel.DescriptionAttribute).Description
            End If

            Return description
        End Function

#End Region

#End Region

    End Class
End Namespace
