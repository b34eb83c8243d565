' Resizes a PictureBox to its image's aspect ratio by shrinking one side, then stretches the image
' to fill the box. pictureBox.Image must be set.
Imports System.Windows.Forms
Namespace UI

    Public MustInherit Class FdPictureBox

        Public Shared Sub SetToBestFit(ByVal pictureBox As PictureBox)

            If pictureBox.Width = pictureBox.Image.Width And pictureBox.Height = pictureBox.Image.Height Then Return

            Dim imageAspect As Double
            Dim pictureBoxAspect As Double
            pictureBoxAspect = CDbl(pictureBox.Width / pictureBox.Height)
            imageAspect = CDbl(pictureBox.Image.Width / pictureBox.Image.Height)
            ' Example: a 200x100 box (aspect 2) with a 300x100 image (aspect 3) gets height
            ' CInt(200 / 3) = 67. An image narrower than the box shrinks the width instead.
            If imageAspect >= pictureBoxAspect Then
                pictureBox.Height = CInt(pictureBox.Width / imageAspect)
            Else
                pictureBox.Width = CInt(pictureBox.Height * imageAspect)
            End If
            pictureBox.SizeMode = PictureBoxSizeMode.StretchImage

        End Sub


    End Class
End Namespace
