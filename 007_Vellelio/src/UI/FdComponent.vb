' Design-time helpers. One finds the toolbox image for a type by walking its class hierarchy. The
' other checks a form's type chain for a property named after a component's site.
Imports System.ComponentModel
Imports System.Reflection

Namespace UI

    Public MustInherit Class FdComponent

        Public Shared Function GetSystemToolboxBitmap(ByVal type As Type) As Drawing.Image
            Dim attributes As Object()
            Dim bitmapAttribute As ToolboxBitmapAttribute = Nothing
            Dim currentType As Type = type
            ' Climbs from the type through its base types until one carries a
            ' ToolboxBitmapAttribute. Exit Do leaves both loops at the first match. If none is
            ' found, a default attribute built from the type supplies the image.
            Do Until currentType Is Nothing
                attributes = currentType.GetCustomAttributes(True)

                If attributes IsNot Nothing Then
                    For index As Integer = 0 To attributes.Length - 1
                        If TypeOf attributes(index) Is ToolboxBitmapAttribute Then
                            bitmapAttribute = CType(attributes(index), ToolboxBitmapAttribute)
                            Exit Do
                        End If
                    Next
                End If

                If bitmapAttribute Is Nothing Then currentType = currentType.BaseType
            Loop

            If bitmapAttribute Is Nothing Then bitmapAttribute = New ToolboxBitmapAttribute(type)
            Return bitmapAttribute.GetImage(Nothing, False)
        End Function

        Public Shared Function IsInstance(ByVal form As Form, ByVal component As System.ComponentModel.IComponent) As Boolean
            Dim type As Type = form.GetType()
            Do Until type Is Nothing
                ' Returns False as soon as any type in the form's hierarchy declares an instance
                ' property, public or not, with the component's site name. component.Site must be
                ' set.
                If type.GetProperty(component.Site.Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public) IsNot Nothing Then Return False
                type = type.BaseType
            Loop
            Return True
        End Function
    End Class

End Namespace
