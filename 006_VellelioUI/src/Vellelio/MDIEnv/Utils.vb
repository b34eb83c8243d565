Imports System.IO

Namespace Global.Vellelio.MDIEnv

''' <summary>
''' Helpers of the MDI shell: forms made from a type name, images from manifest resources and to
''' and from bytes.
''' </summary>
Public Module Utils

    ''' <summary>
    ''' The image saved as the manifest resource of that name (the name given to the resource in
    ''' the project), or Nothing when the assembly has no such resource.
    ''' </summary>
    Public Function GetBitmapFromResource(ByVal assembly As Reflection.Assembly, ByVal resourceName As String) As Bitmap
        Dim stream As Stream = assembly.GetManifestResourceStream(resourceName)
        If stream Is Nothing Then Return Nothing
        Return New Bitmap(stream)
    End Function

    ''' <summary>
    ''' A new instance of the form whose full type name is given, looked up in the loaded
    ''' assemblies; Nothing when no such form type is found.
    ''' </summary>
    Public Function CreateFormInstanceFromFullTypeName(ByVal fullTypeName As String) As Form
        If String.IsNullOrEmpty(fullTypeName) Then Return Nothing
        Dim formType As Type = Type.GetType(fullTypeName, False)
        If formType Is Nothing Then
            For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                formType = asm.GetType(fullTypeName, False)
                If formType IsNot Nothing Then Exit For
            Next
        End If
        If formType Is Nothing OrElse Not GetType(Form).IsAssignableFrom(formType) Then Return Nothing
        Return CType(Activator.CreateInstance(formType), Form)
    End Function

    Public Function ImageToByteArray(ByVal image As Image, ByVal format As Imaging.ImageFormat) As Byte()
        If image Is Nothing Then Return New Byte() {}
        Using ms As New MemoryStream
            image.Save(ms, format)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Nothing for an empty array.
    ''' </summary>
    Public Function ByteArrayToImage(ByVal bytes() As Byte) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        ' The stream stays open with the image, as GDI+ requires.
        Return Image.FromStream(New MemoryStream(bytes))
    End Function

End Module

End Namespace
