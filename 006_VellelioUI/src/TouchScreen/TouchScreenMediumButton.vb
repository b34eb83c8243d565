' Replaces the base button's bitmaps with the medium set; the base Load handler then resizes the
' control to match.
Namespace TouchScreen
    Public Class TouchScreenMediumButton
        Inherits TouchScreenButton

        Public Sub New()
            MyBase.New()

            Me.UpImage = EmbeddedResources.MediumButtonUpImage
            Me.DownImage = EmbeddedResources.MediumButtonDownImage
            Me.DisabledImage = EmbeddedResources.MediumButtonDisabledImage
        End Sub


    End Class

End Namespace
