' Gives read and write access to the text of the form's txtString box as one string property.
Namespace UI.Design
Public Class StringEditorForm

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

	End Sub

	Public Property AdString() As String
		Get
			' No separate copy is kept, so the value always matches the box's current text.
			Return txtString.Text
		End Get
		Set(ByVal Value As String)
			txtString.Text = Value
		End Set
	End Property

End Class
End Namespace
