Namespace UI.Design
Public Class FdEditorStringForm

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' Reads and writes the text box directly. Do not read it after the form is disposed.
    ''' </summary>
    Public Property FdString() As String
        Get
            Return txtString.Text
        End Get
        Set(ByVal value As String)
            txtString.Text = value
        End Set
    End Property
#End Region

End Class
End Namespace
