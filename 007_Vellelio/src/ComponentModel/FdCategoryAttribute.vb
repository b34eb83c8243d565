Namespace ComponentModel

    ''' <summary>
    ''' Puts a property in the framework's own category; the "Vellelio Framework" properties tab
    ''' (UI.PropertyGridInternal.FdVellelioPropertiesTab) shows the properties that carry it.
    ''' </summary>
    <AttributeUsage(AttributeTargets.All)> _
    Public Class FdCategoryAttribute
        Inherits System.ComponentModel.CategoryAttribute

        Public Const FdCategoryName As String = "Vellelio Framework"

        Public Sub New()
            MyBase.New(FdCategoryName)
        End Sub

    End Class

End Namespace
