Namespace UI

Partial Class FdDataGrid
	Inherits DataGrid

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
			cmnMain.Dispose() : cmnMain = Nothing
			mniClone.Dispose() : mniClone = Nothing
			mniDelete.Dispose() : mniDelete = Nothing
			mniEditSeparator.Dispose() : mniEditSeparator = Nothing
			mniSelectAll.Dispose() : mniSelectAll = Nothing
			tltMain.Dispose() : tltMain = Nothing
		End If

		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Component Designer
	'It can be modified using the Component Designer.  Do not modify it
	'using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.cmnMain = New System.Windows.Forms.ContextMenu
		Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'FdDataGrid
		'
		Me.ContextMenu = cmnMain
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub

	Friend WithEvents cmnMain As System.Windows.Forms.ContextMenu
	Friend WithEvents tltMain As System.Windows.Forms.ToolTip

End Class

End Namespace
