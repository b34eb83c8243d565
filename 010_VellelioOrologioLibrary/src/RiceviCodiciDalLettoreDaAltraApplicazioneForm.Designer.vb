<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RiceviCodiciDalLettoreDaAltraApplicazioneForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtTestoRicevente = New System.Windows.Forms.TextBox()
        Me.btnAvviaRicezione = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtTestoRicevente
        '
        Me.txtTestoRicevente.Location = New System.Drawing.Point(12, 12)
        Me.txtTestoRicevente.Name = "txtTestoRicevente"
        Me.txtTestoRicevente.Size = New System.Drawing.Size(192, 20)
        Me.txtTestoRicevente.TabIndex = 0
        '
        'btnAvviaRicezione
        '
        Me.btnAvviaRicezione.Location = New System.Drawing.Point(12, 38)
        Me.btnAvviaRicezione.Name = "btnAvviaRicezione"
        Me.btnAvviaRicezione.Size = New System.Drawing.Size(192, 23)
        Me.btnAvviaRicezione.TabIndex = 1
        Me.btnAvviaRicezione.Text = "Avvia ricezione"
        Me.btnAvviaRicezione.UseVisualStyleBackColor = True
        '
        'RiceviCodiciDalLettoreDaAltraApplicazioneForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(216, 76)
        Me.Controls.Add(Me.btnAvviaRicezione)
        Me.Controls.Add(Me.txtTestoRicevente)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RiceviCodiciDalLettoreDaAltraApplicazioneForm"
        Me.ShowInTaskbar = False
        Me.Text = "Comunicazione con lettore iButton"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTestoRicevente As System.Windows.Forms.TextBox
    Friend WithEvents btnAvviaRicezione As System.Windows.Forms.Button
End Class
