Namespace UI
Partial Class FdDataGridDateTimePicker
    Inherits System.Windows.Forms.DateTimePicker

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        ' Added this because we need to show the checkbox if they want it
        '  otherwise nothing shows up in the grid!
        Me.ShowUpDown = True
    End Sub

End Class
End Namespace
