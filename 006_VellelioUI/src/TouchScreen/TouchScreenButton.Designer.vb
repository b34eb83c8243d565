Namespace TouchScreen

    Partial Public Class TouchScreenButton

        Private components As System.ComponentModel.IContainer

        'Elimina le risorse utilizzate dalla classe base
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If (disposing AndAlso Components IsNot Nothing) Then
                Components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Nome controllo
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.Name = "ControlButton"
            Me.Size = New System.Drawing.Size(55, 55)
        End Sub

    End Class

End Namespace
