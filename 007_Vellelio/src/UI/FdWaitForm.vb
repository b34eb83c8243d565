Namespace UI

''' <summary>
''' Progress dialog; its controls and layout are defined in the designer partial class.
''' </summary>
Public Class FdWaitForm

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

End Class

End Namespace
