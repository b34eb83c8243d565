' Replaces the base button's bitmaps with the large set; the base Load handler then resizes the
' control to match.
Namespace TouchScreen
    Public Class TouchScreenLargeButton
        Inherits TouchScreenButton

        Public Sub New()
            MyBase.New()

            Me.UpImage = EmbeddedResources.LargeButtonUpImage
            Me.DownImage = EmbeddedResources.LargeButtonDownImage
            Me.DisabledImage = EmbeddedResources.LargeButtonDisabledImage
        End Sub


    End Class

End Namespace
