Partial Class LabelControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents lblColore As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.lblColore = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescrizione.Location = New System.Drawing.Point(24, 0)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(336, 24)
        Me.lblDescrizione.TabIndex = 3
        Me.lblDescrizione.Text = "Tabella modificata"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColore
        '
        Me.lblColore.BackColor = System.Drawing.Color.Blue
        Me.lblColore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColore.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblColore.Location = New System.Drawing.Point(0, 0)
        Me.lblColore.Name = "lblColore"
        Me.lblColore.Size = New System.Drawing.Size(24, 24)
        Me.lblColore.TabIndex = 2
        '
        'AdLabelControl
        '
        Me.Controls.Add(Me.lblDescrizione)
        Me.Controls.Add(Me.lblColore)
        Me.Name = "AdLabelControl"
        Me.Size = New System.Drawing.Size(360, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
