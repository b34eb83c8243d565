Namespace UI
    Partial Class FdDataGridComboBox
        Inherits Windows.Forms.ComboBox

        'Descargando el Componente
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)

            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

        'Requerido por el Diseñador de Windows Forms
        Private components As System.ComponentModel.IContainer

        'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
        'Se puede modificar usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        End Sub

    End Class
End Namespace
