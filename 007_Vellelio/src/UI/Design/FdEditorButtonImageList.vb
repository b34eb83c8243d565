Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Namespace UI.Design

    ''' <summary>
    ''' Drop-down editor that offers "(Default)" followed by every ImageList in the designer
    ''' container, listed by site name. "(Default)" maps to Nothing.
    ''' </summary>
    Public Class FdEditorButtonImageList
        Inherits UITypeEditor

#Region " Private Variables "

        Private _FdEditorService As IWindowsFormsEditorService 'used to show the list of available values
        Private Const _FdDefaultString As String = "(Default)"

#End Region

#Region " UITypeEditor Overrides "

        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            Return UITypeEditorEditStyle.DropDown
        End Function

        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
            'requests an editor service to be provided
            _FdEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)

            'checks if a valid service was provided
            If (_FdEditorService Is Nothing) Then Return value

            'creates a new listbox to hold available ImageLists
            Dim flb As New ListBox
            ' Closing on the first selection change commits a single click. Otherwise
            ' DropDownControl would keep blocking until the user dismisses the drop-down.
            AddHandler flb.SelectedValueChanged, AddressOf FdListBoxTextChanged

            'add the default option
            flb.Items.Add(_FdDefaultString)

            'in a loop, makes a list of all available image lists in the parent form
            Dim alImageList As New ArrayList
            ' alImageList is filled in step with the list items after "(Default)", so list index n
            ' maps to alImageList(n - 1). For example, index 2 returns alImageList(1).
            For Each objComponent As System.ComponentModel.IComponent In context.Container.Components
                If TypeOf (objComponent) Is ImageList Then
                    flb.Items.Add(objComponent.Site.Name)
                    alImageList.Add(objComponent)
                End If
            Next

            '_FdEditorService.DropDownControl automatically selects the current item in the list box. 
            _FdEditorService.DropDownControl(flb)

            'this returns and assigns the ImageList only if an ImageList 
            'is selected from the drop down. 
            If flb.SelectedIndex = 0 Then
                'if the default item was selected
                value = Nothing
            ElseIf (flb.SelectedIndex > 0) Then
                'if an image list was selected
                value = alImageList(flb.SelectedIndex - 1)
            End If

            'dispose automatically to release resource
            RemoveHandler flb.SelectedValueChanged, AddressOf FdListBoxTextChanged
            flb.Dispose()
            flb = Nothing

            ' When nothing was selected, SelectedIndex is -1 and the incoming value comes back
            ' unchanged.
            Return value
        End Function

        Private Sub FdListBoxTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            'close the drop-down list if the selected index changed.
            _FdEditorService.CloseDropDown()
        End Sub

        Public Overrides Function GetPaintValueSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            ' Returning True makes the property grid call PaintValue for this property's value
            ' box.
            Return True
        End Function

        Public Overrides Sub PaintValue(ByVal e As System.Drawing.Design.PaintValueEventArgs)
            'draw the Default string if that option is selected from the drop-down
            Dim objInstance As Object = e.Context.Instance
            If TypeOf objInstance Is Object() Then objInstance = CType(objInstance, Object())(0)
            If e.Value Is CType(objInstance, FdButton).FdImageListDefault Then
                Dim sbrForText As New SolidBrush(Control.DefaultForeColor)
                e.Graphics.DrawString(_FdDefaultString, Control.DefaultFont, sbrForText, e.Bounds.X + 25, e.Bounds.Y)
                sbrForText.Dispose()
                sbrForText = Nothing
            End If
        End Sub

#End Region

    End Class

End Namespace
