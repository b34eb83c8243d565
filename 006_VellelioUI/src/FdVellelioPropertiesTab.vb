Imports System.Windows.Forms.PropertyGridInternal

Public Class FdVellelioPropertiesTab
    Inherits PropertiesTab

    Public Overrides ReadOnly Property TabName() As String
        Get
            Return "Vellelio Framework Properties"
        End Get
    End Property

    Private _bitmap As System.Drawing.Bitmap

    ' used to display a image of 16x16 pixels on the tab
    Public Overrides ReadOnly Property Bitmap() As System.Drawing.Bitmap
        Get
            ' A 16x16 copy of the base image is built on the first read and then reused.
            If _bitmap Is Nothing Then
                _bitmap = New System.Drawing.Bitmap(MyBase.Bitmap, New System.Drawing.Size(16, 16))
            End If
            Return _bitmap
        End Get
    End Property

    ''' <summary>
    ''' Always True, so the tab is offered for every selected object.
    ''' </summary>
    Public Overrides Function CanExtend(ByVal extendee As Object) As Boolean
        'qui può essere gestito se l'oggetto è visibile oppure no
        Return True
    End Function


    Public Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal component As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
        ' Components listed by this tab get only browsable properties carrying
        ' FdCategoryAttribute, and the caller's attributes are ignored. Any other object falls
        ' back to the base filtering.
        If Array.IndexOf(Me.Components, component) <> -1 Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(component, New System.Attribute() {New System.ComponentModel.BrowsableAttribute(True), New ComponentModel.FdCategoryAttribute})
        Else
            Return MyBase.GetProperties(context, component, attributes)
        End If
    End Function

End Class
