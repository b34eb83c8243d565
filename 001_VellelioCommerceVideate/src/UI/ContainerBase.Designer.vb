Namespace UI
	Partial Class ContainerBase

		Private containerComponents As System.ComponentModel.IContainer

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If (Not (containerComponents) Is Nothing) Then
					containerComponents.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		<System.Diagnostics.DebuggerStepThrough()> _
		Private Sub InitializeComponent()
		End Sub

	End Class
End Namespace
