' Property-level category attribute that places marked properties under the fixed "Info" category
' in property grids.
Namespace ComponentModel



    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=True, inherited:=True)> _
    Public Class CategoryInfoAttribute
        Inherits System.ComponentModel.CategoryAttribute

        Public Sub New()
            MyBase.New("Info")
        End Sub
    End Class


End Namespace
