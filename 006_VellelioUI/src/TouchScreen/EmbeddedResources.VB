Imports System.Drawing
Imports System.Windows.Forms
Namespace TouchScreen
Public Class EmbeddedResources

    Private Shared Assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
    Public Shared _SmallButtonUpImage As Bitmap
    Public Shared _SmallButtonDownImage As Bitmap
    Public Shared _SmallButtonDisabledImage As Bitmap
    Public Shared _MediumButtonUpImage As Bitmap
    Public Shared _MediumButtonDownImage As Bitmap
    Public Shared _MediumButtonDisabledImage As Bitmap
    Public Shared _LargeButtonUpImage As Bitmap
    Public Shared _LargeButtonDownImage As Bitmap
    Public Shared _LargeButtonDisabledImage As Bitmap

    Public Shared ReadOnly Property SmallButtonUpImage() As Bitmap
        Get
            If _SmallButtonUpImage Is Nothing Then
                _SmallButtonUpImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("s_up.png"))
            End If
            Return _SmallButtonUpImage
        End Get

    End Property
    Public Shared ReadOnly Property SmallButtonDownImage() As Bitmap
        Get
            If _SmallButtonDownImage Is Nothing Then
                _SmallButtonDownImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("s_down.png"))
            End If
            Return _SmallButtonDownImage
        End Get
    End Property
    Public Shared ReadOnly Property SmallButtonDisabledImage() As Bitmap
        Get
            If _SmallButtonDisabledImage Is Nothing Then
                _SmallButtonDisabledImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("s_disabled.png"))
            End If
            Return _SmallButtonDisabledImage
        End Get
    End Property
    Public Shared ReadOnly Property MediumButtonUpImage() As Bitmap
        Get
            If _MediumButtonUpImage Is Nothing Then
                _MediumButtonUpImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("m_up.png"))
            End If
            Return _MediumButtonUpImage
        End Get
    End Property
    Public Shared ReadOnly Property MediumButtonDownImage() As Bitmap
        Get
            If _MediumButtonDownImage Is Nothing Then
                _MediumButtonDownImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("m_down.png"))
            End If
            Return _MediumButtonDownImage
        End Get
    End Property
    Public Shared ReadOnly Property MediumButtonDisabledImage() As Bitmap
        Get
            If _MediumButtonDisabledImage Is Nothing Then
                _MediumButtonDisabledImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("s_disabled.png"))
            End If
            Return _MediumButtonDisabledImage
        End Get
    End Property
    Public Shared ReadOnly Property LargeButtonUpImage() As Bitmap
        Get
            If _LargeButtonUpImage Is Nothing Then
                _LargeButtonUpImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("l_up.png"))
            End If
            Return _LargeButtonUpImage
        End Get
    End Property
    Public Shared ReadOnly Property LargeButtonDownImage() As Bitmap
        Get
            If _LargeButtonDownImage Is Nothing Then
                _LargeButtonDownImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("l_down.png"))
            End If
            Return _LargeButtonDownImage
        End Get
    End Property
    Public Shared ReadOnly Property LargeButtonDisabledImage() As Bitmap
        Get
            If _LargeButtonDisabledImage Is Nothing Then
                _LargeButtonDisabledImage = Bitmap.FromStream(Assembly.GetManifestResourceStream("s_disabled.png"))
            End If
            Return _LargeButtonDisabledImage
        End Get
    End Property

End Class
End Namespace
