' Lets a property grid choose a Type for a row's modal form. EditValue opens FdTypePickerForm with
' FdSubclassOf set to FdRowModalForm, shows it through the grid's editor service, and returns
' FdType when the user confirms.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.Windows.Forms

Namespace UI.Design
''' <summary>
''' The editor used for setting the FormModal property on row PropertyGrid.
''' Constrains the type picker to subclasses of FdRowModalForm
''' </summary>
Public Class FdEditorTypeRowModalForm
    Inherits UITypeEditor

    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        Return UITypeEditorEditStyle.Modal
    End Function

    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
        Dim Form As FdTypePickerForm = New FdTypePickerForm()
        ' The current Type, or Nothing, is kept as the fallback, so cancelling returns the
        ' property unchanged.
        Dim t As Type = CType(value, Type)
        Dim editorService As IWindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
        ' Setting the base type to FdRowModalForm is the only difference from
        ' FdEditorTypeSearchForm.
        Form.FdSubclassOf = GetType(FdRowModalForm)
        If editorService.ShowDialog(Form) = DialogResult.OK Then
            t = Form.FdType
        End If
        ' The picker is created for each edit, so it is disposed here and not reused.
        Form.Dispose()
        Form = Nothing
        Return t
    End Function
End Class
End Namespace
