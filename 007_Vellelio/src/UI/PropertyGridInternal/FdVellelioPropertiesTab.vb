' Supplies a property grid tab that, for each component the tab currently holds, lists only that
' component's properties matching BrowsableAttribute(True) and a default FdCategoryAttribute, and
' returns the base tab's properties for any other object.
Imports System.Windows.Forms.PropertyGridInternal
Imports System.Drawing
Imports System.ComponentModel
Imports Vellelio.ComponentModel

Namespace UI.PropertyGridInternal
Public Class FdVellelioPropertiesTab
  Inherits PropertiesTab

#Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub

#End Region

#Region " Properties "

  Public Overrides ReadOnly Property TabName() As String
    Get
      Return "Vellelio Framework Properties"
    End Get
  End Property

  Public Overrides ReadOnly Property Bitmap() As Bitmap
    Get
      ' Builds a new 16x16 copy of the base tab image on every read.
      Return New Bitmap(MyBase.Bitmap, New Size(16, 16))
    End Get
  End Property

#End Region

#Region " Methods "

  ''' <summary>
  ''' Accepts any object, so the tab is offered for every selection.
  ''' </summary>
  Public Overrides Function CanExtend(ByVal extendee As Object) As Boolean
    Return True
  End Function

  Public Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, _
                                          ByVal component As Object, _
                                          ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
  
  ' Array.IndexOf gives -1 when the component is not among the tab's components; only the others
  ' get the filtered list, and the passed attributes are ignored there.
  If Array.IndexOf(Components, component) <> -1 Then
    Return TypeDescriptor.GetProperties(component, _
                                        New Attribute() {New BrowsableAttribute(True), _
                                                         New FdCategoryAttribute})
  Else
    Return MyBase.GetProperties(context, component, attributes)
  End If

  End Function

#End Region

End Class
End Namespace
