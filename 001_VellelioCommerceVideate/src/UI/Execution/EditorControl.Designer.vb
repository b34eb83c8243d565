Namespace UI.Execution
Partial Class EditorControl
	Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    Friend WithEvents pnlContainer As Vellelio.Commerce.Videate.UI.Design.GUPanel
    Friend WithEvents pnlWorkSpace As Vellelio.Commerce.Videate.UI.ContainerBase
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlContainer = New Vellelio.Commerce.Videate.UI.Design.GUPanel
        Me.pnlWorkSpace = New Vellelio.Commerce.Videate.UI.ContainerBase
        Me.pnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContainer
        '
        Me.pnlContainer.AutoScroll = True
        Me.pnlContainer.Controls.Add(Me.pnlWorkSpace)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(448, 352)
        Me.pnlContainer.TabIndex = 0
        '
        'pnlWorkSpace
        '
        Me.pnlWorkSpace.AllowDrop = True
        Me.pnlWorkSpace.BackColor = System.Drawing.SystemColors.Window
        Me.pnlWorkSpace.FullScreenMode = False
        Me.pnlWorkSpace.Location = New System.Drawing.Point(0, 0)
        Me.pnlWorkSpace.Name = "pnlWorkSpace"
        Me.pnlWorkSpace.Size = New System.Drawing.Size(360, 232)
        Me.pnlWorkSpace.TabIndex = 1
        Me.pnlWorkSpace.Visible = False
        '
        'ExecutionEditor
        '
        Me.Controls.Add(Me.pnlContainer)
        Me.Name = "ExecutionEditor"
        Me.Size = New System.Drawing.Size(448, 352)
        Me.pnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
