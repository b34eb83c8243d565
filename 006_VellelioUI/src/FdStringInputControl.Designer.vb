Partial Class FdStringInputControl
    Inherits FdInputControlBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(200, 2)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(112, 20)
        Me.txtValue.TabIndex = 1
        Me.txtValue.Text = ""
        '
        'FdStringInputControl
        '
        Me.Controls.Add(Me.txtValue)
        Me.Name = "FdStringInputControl"
        Me.Size = New System.Drawing.Size(312, 24)
        Me.Controls.SetChildIndex(Me.txtValue, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtValue As System.Windows.Forms.TextBox

End Class
