Namespace UI

Partial Class FdListView
    Inherits System.Windows.Forms.ListView

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            If Me.FdIsFillBackground Then Me.FdFillBackgroundAbort()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tltMain As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
        '
        'FdListView
        '

    End Sub

#End Region

End Class

End Namespace
