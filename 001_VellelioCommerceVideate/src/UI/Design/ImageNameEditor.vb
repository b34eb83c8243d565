Imports System.ComponentModel.Design

Namespace UI.Design
Public Class ImageNameEditor : Inherits System.Windows.Forms.Design.FileNameEditor

    Protected Overrides Sub InitializeDialog(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)
        ' Mono's FileNameEditor implements neither this nor EditValue (below).
        Try
            MyBase.InitializeDialog(openFileDialog)
        Catch ex As NotImplementedException
        End Try
        ' Replaces the filter set by the base call; the translated string must keep valid filter
        ' syntax, or OpenFileDialog throws.
        openFileDialog.Filter = Traduci("Immagini(*.BMP,*.JPG,*.JPEG,*.GIF,*.ICO,*.PNG,*.PDF,*.TIF,*.EMF,*.WMF)|*.BMP;*.JPG;*.JPEG;*.GIF;*.ICO;*.PNG;*.PDF;*.TIF;*.EMF;*.WMF")

    End Sub

    ''' <summary>Shows the dialog set up above and gives back the file chosen (else the value as it was).</summary>
    Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As IServiceProvider, ByVal value As Object) As Object
        Using dialog As New System.Windows.Forms.OpenFileDialog
            InitializeDialog(dialog)
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Return dialog.FileName
        End Using
        Return value
    End Function

End Class
End Namespace
