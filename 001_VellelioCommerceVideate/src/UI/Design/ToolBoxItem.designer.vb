Namespace UI.Design
Partial Class ToolBoxItem
    Inherits System.Windows.Forms.UserControl

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents lblToolboxItemImage As System.Windows.Forms.Label
    Friend WithEvents lblToolboxItemDescription As System.Windows.Forms.Label
    Friend WithEvents tltDescription As System.Windows.Forms.ToolTip

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblToolboxItemImage = New System.Windows.Forms.Label
        Me.lblToolboxItemDescription = New System.Windows.Forms.Label
        Me.tltDescription = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblToolboxItemImage
        '
        Me.lblToolboxItemImage.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblToolboxItemImage.Location = New System.Drawing.Point(2, 2)
        Me.lblToolboxItemImage.Name = "lblToolboxItemImage"
        Me.lblToolboxItemImage.Size = New System.Drawing.Size(22, 18)
        Me.lblToolboxItemImage.TabIndex = 0
        '
        'lblToolboxItemDescription
        '
        Me.lblToolboxItemDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblToolboxItemDescription.Location = New System.Drawing.Point(24, 2)
        Me.lblToolboxItemDescription.Name = "lblToolboxItemDescription"
        Me.lblToolboxItemDescription.Size = New System.Drawing.Size(688, 18)
        Me.lblToolboxItemDescription.TabIndex = 1
        Me.lblToolboxItemDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tltDescription
        '
        Me.tltDescription.Active = False
        Me.tltDescription.AutomaticDelay = 0
        Me.tltDescription.AutoPopDelay = 50000
        Me.tltDescription.InitialDelay = 10
        Me.tltDescription.ReshowDelay = 10
        '
        'AdToolBoxItem
        '
        Me.Controls.Add(Me.lblToolboxItemDescription)
        Me.Controls.Add(Me.lblToolboxItemImage)
        Me.DockPadding.All = 2
        Me.Name = "ToolBoxItem"
        Me.Size = New System.Drawing.Size(714, 22)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
