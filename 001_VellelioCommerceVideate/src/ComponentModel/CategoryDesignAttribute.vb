' Property-level category attribute that files any property it marks under the fixed "Design"
' category in property grids.
Namespace ComponentModel

    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=True, inherited:=True)> _
            Public Class CategoryDesignAttribute
        Inherits System.ComponentModel.CategoryAttribute

        Public Sub New()
            MyBase.New("Design")
        End Sub
    End Class


End Namespace
