Namespace UI.Execution
Partial Class ImageEditorForm
	Inherits Vellelio.UI.FdExtensionBaseForm

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Friend WithEvents pnlFoto As System.Windows.Forms.Panel
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlFoto = New System.Windows.Forms.Panel
        Me.pcbFoto = New System.Windows.Forms.PictureBox
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFoto.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 549)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(792, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 526
        '
        'pnlFoto
        '
        Me.pnlFoto.AutoScroll = True
        Me.pnlFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFoto.Controls.Add(Me.pcbFoto)
        Me.pnlFoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFoto.Location = New System.Drawing.Point(0, 0)
        Me.pnlFoto.Name = "pnlFoto"
        Me.pnlFoto.Size = New System.Drawing.Size(792, 549)
        Me.pnlFoto.TabIndex = 19
        Me.pnlFoto.Visible = False
        '
        'pcbFoto
        '
        Me.pcbFoto.Location = New System.Drawing.Point(0, 0)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(704, 460)
        Me.pcbFoto.TabIndex = 200
        Me.pcbFoto.TabStop = False
        '
        'ImageEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 571)
        Me.Controls.Add(Me.pnlFoto)
        Me.Name = "ImageEditorForm"
        Me.ShowInTaskbar = False
        Me.Text = "Visualizzatore Immagini"
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlFoto, 0)
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFoto.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
