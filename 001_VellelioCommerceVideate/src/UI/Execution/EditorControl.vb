Namespace UI.Execution
Friend Class EditorControl
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

#Region " Custom "

    ''' <summary>
    ''' Letto dal designer nelle impostazioni della videata
    ''' </summary>
    Public Property AdPanel() As Vellelio.Commerce.Videate.UI.Design.GUPanel
        Get
            ' The setter only swaps this reference; the panel added to Controls in
            ' InitializeComponent stays there and keeps hosting pnlWorkSpace.
            Return pnlContainer
        End Get
        Set(ByVal value As Vellelio.Commerce.Videate.UI.Design.GUPanel)
            pnlContainer = value
        End Set
    End Property

    ''' <summary>
    ''' Letto dal designer per gestirne gli oggetti
    ''' </summary>
    Public Shadows Property AdWorkSpace() As Vellelio.Commerce.Videate.UI.ContainerBase
        Get
            ' Same here: assigning a new workspace does not move it into pnlContainer.
            Return pnlWorkSpace
        End Get
        Set(ByVal value As Vellelio.Commerce.Videate.UI.ContainerBase)
            pnlWorkSpace = value
        End Set
    End Property

#End Region

End Class
End Namespace
