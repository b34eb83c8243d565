' Lets a property grid edit any value as text in a modal dialog. GetEditStyle returns Modal, so
' the grid shows an ellipsis button. EditValue loads the current text into FdEditorStringForm,
' shows the form through the grid's IWindowsFormsEditorService, and returns the edited text.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.Windows.Forms

Namespace UI.Design
''' <summary>
''' The editor used by string properties, edited in a multiline dialog
''' </summary>
Public Class FdEditorString
    Inherits UITypeEditor

    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        Return UITypeEditorEditStyle.Modal
    End Function

    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
        Dim pDialog As FdEditorStringForm = New FdEditorStringForm()
        Dim s As String
        ' A null value opens the dialog empty, and any other object opens as its ToString text, so
        ' the result is always a String.
        If value Is Nothing Then
            s = String.Empty
        Else
            s = value.ToString()
        End If
        Dim editorService As IWindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
        pDialog.FdString = s

        ' If the dialog is cancelled, s keeps its starting text, so a null property comes back as
        ' String.Empty.
        If editorService.ShowDialog(pDialog) = DialogResult.OK Then
            s = pDialog.FdString
        End If

        ' The editor disposes the dialog itself because it creates a new one for every edit.
        pDialog.Dispose()
        pDialog = Nothing

        Return s 'Your new value!

    End Function
End Class
End Namespace
