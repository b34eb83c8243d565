' Property-level category attribute that groups any marked property under the fixed "Extension"
' category, and overriding properties inherit it.
Namespace ComponentModel


    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=True, inherited:=True)> _
   Public Class CategoryExtensionsAttribute
        Inherits System.ComponentModel.CategoryAttribute

        Public Sub New()
            MyBase.New("Extension")
        End Sub
    End Class

End Namespace
