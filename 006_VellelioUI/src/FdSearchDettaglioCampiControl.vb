''' <summary>
''' Read-only row showing a field name beside its value; all layout comes from the designer.
''' </summary>
Public Class FdSearchDettaglioCampiControl
    Inherits System.Windows.Forms.UserControl


    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

End Class
