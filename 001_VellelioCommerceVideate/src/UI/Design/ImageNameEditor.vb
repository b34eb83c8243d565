Imports System.ComponentModel.Design

Namespace UI.Design
Public Class ImageNameEditor : Inherits System.Windows.Forms.Design.FileNameEditor

    Protected Overrides Sub InitializeDialog(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)
        MyBase.InitializeDialog(openFileDialog)
        ' Replaces the filter set by the base call; the translated string must keep valid filter
        ' syntax, or OpenFileDialog throws.
        openFileDialog.Filter = Traduci("Immagini(*.BMP,*.JPG,*.JPEG,*.GIF,*.ICO,*.PNG,*.PDF,*.TIF,*.EMF,*.WMF)|*.BMP;*.JPG;*.JPEG;*.GIF;*.ICO;*.PNG;*.PDF;*.TIF;*.EMF;*.WMF")

    End Sub

End Class
End Namespace
