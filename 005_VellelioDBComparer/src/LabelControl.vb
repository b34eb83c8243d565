''' <summary>
''' Pairs a description label with a colour swatch label, passing the Description and Color
''' properties straight through to those labels' Text and BackColor without keeping any state of its
''' own.
''' </summary>
Class LabelControl
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property Description() As String
        Get
            Return lblDescrizione.Text
        End Get

        Set(ByVal Value As String)
            lblDescrizione.Text = Value
        End Set
    End Property

    Public Property Color() As System.Drawing.Color
        Get
            Return lblColore.BackColor
        End Get

        Set(ByVal Value As System.Drawing.Color)
            lblColore.BackColor = Value
        End Set
    End Property

End Class
