Partial Class FdSearchDettaglioCampiControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCampo As Vellelio.UI.FdLabelExt
    Friend WithEvents txtValore As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblLinea As System.Windows.Forms.Label

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    '(Il metodo Codice non può essere modificato con l'editor del codice.)
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCampo = New Vellelio.UI.FdLabelExt
        Me.txtValore = New Vellelio.UI.FdTextBoxExt
        Me.lblLinea = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblCampo
        '
        Me.lblCampo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblCampo.Location = New System.Drawing.Point(4, 0)
        Me.lblCampo.Name = "lblCampo"
        Me.lblCampo.Size = New System.Drawing.Size(200, 13)
        Me.lblCampo.TabIndex = 1
        Me.lblCampo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValore
        '
        Me.txtValore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtValore.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtValore.FdDescrizione = ""
        Me.txtValore.FdMaxLengthManualSet = False
        Me.txtValore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValore.Location = New System.Drawing.Point(208, 0)
        Me.txtValore.Name = "txtValore"
        Me.txtValore.ReadOnly = True
        Me.txtValore.Size = New System.Drawing.Size(224, 13)
        Me.txtValore.TabIndex = 2
        Me.txtValore.TabStop = False
        Me.txtValore.Text = ""
        '
        'lblLinea
        '
        Me.lblLinea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblLinea.BackColor = System.Drawing.Color.Teal
        Me.lblLinea.Location = New System.Drawing.Point(4, 14)
        Me.lblLinea.Name = "lblLinea"
        Me.lblLinea.Size = New System.Drawing.Size(428, 1)
        Me.lblLinea.TabIndex = 3
        '
        'FdSearchDettaglioCampiControl
        '
        Me.Controls.Add(Me.lblLinea)
        Me.Controls.Add(Me.txtValore)
        Me.Controls.Add(Me.lblCampo)
        Me.Name = "FdSearchDettaglioCampiControl"
        Me.Size = New System.Drawing.Size(436, 15)
        Me.ResumeLayout(False)

    End Sub

End Class
