<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdStringSearchControl
    Inherits Vellelio.UI.FdSearchControlBase

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtContains As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtBegin As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtEqual As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblContains As Vellelio.UI.FdLabelExt
    Friend WithEvents lblBegin As Vellelio.UI.FdLabelExt
    Friend WithEvents lblEqual As Vellelio.UI.FdLabelExt
    Private tooltipContains As System.Windows.Forms.ToolTip
    Private tooltipEqual As System.Windows.Forms.ToolTip
    Private tooltipBegin As System.Windows.Forms.ToolTip
    Public WithEvents lblRigaRossa As System.Windows.Forms.Label
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtContains = New Vellelio.UI.FdTextBoxExt()
        Me.txtBegin = New Vellelio.UI.FdTextBoxExt()
        Me.txtEqual = New Vellelio.UI.FdTextBoxExt()
        Me.lblContains = New Vellelio.UI.FdLabelExt()
        Me.lblBegin = New Vellelio.UI.FdLabelExt()
        Me.lblEqual = New Vellelio.UI.FdLabelExt()
        Me.lblRigaRossa = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtContains
        '
        Me.txtContains.FdModified = False
        Me.txtContains.Location = New System.Drawing.Point(252, 0)
        Me.txtContains.MaxLength = 60000
        Me.txtContains.Name = "txtContains"
        Me.txtContains.Size = New System.Drawing.Size(32, 20)
        Me.txtContains.TabIndex = 2
        Me.txtContains.Text = ""
        '
        'txtBegin
        '
        Me.txtBegin.FdModified = False
        Me.txtBegin.Location = New System.Drawing.Point(344, 0)
        Me.txtBegin.MaxLength = 60000
        Me.txtBegin.Name = "txtBegin"
        Me.txtBegin.Size = New System.Drawing.Size(32, 20)
        Me.txtBegin.TabIndex = 4
        Me.txtBegin.Text = ""
        '
        'txtEqual
        '
        Me.txtEqual.FdModified = False
        Me.txtEqual.Location = New System.Drawing.Point(436, 0)
        Me.txtEqual.MaxLength = 60000
        Me.txtEqual.Name = "txtEqual"
        Me.txtEqual.Size = New System.Drawing.Size(32, 20)
        Me.txtEqual.TabIndex = 6
        Me.txtEqual.Text = ""
        '
        'lblContains
        '
        Me.lblContains.FdTranslate = True
        Me.lblContains.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblContains.Location = New System.Drawing.Point(204, 4)
        Me.lblContains.Name = "lblContains"
        Me.lblContains.Size = New System.Drawing.Size(48, 16)
        Me.lblContains.TabIndex = 1
        Me.lblContains.Text = "Contiene"
        Me.lblContains.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBegin
        '
        Me.lblBegin.FdTranslate = True
        Me.lblBegin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblBegin.Location = New System.Drawing.Point(288, 4)
        Me.lblBegin.Name = "lblBegin"
        Me.lblBegin.Size = New System.Drawing.Size(52, 16)
        Me.lblBegin.TabIndex = 3
        Me.lblBegin.Text = "Inizia con"
        Me.lblBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEqual
        '
        Me.lblEqual.FdTranslate = True
        Me.lblEqual.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblEqual.Location = New System.Drawing.Point(380, 4)
        Me.lblEqual.Name = "lblEqual"
        Me.lblEqual.Size = New System.Drawing.Size(52, 16)
        Me.lblEqual.TabIndex = 5
        Me.lblEqual.Text = "Uguale a"
        Me.lblEqual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 22)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(476, 1)
        Me.lblRigaRossa.TabIndex = 7
        '
        'FdStringSearchControl
        '
        Me.Controls.Add(Me.lblRigaRossa)
        Me.Controls.Add(Me.txtContains)
        Me.Controls.Add(Me.lblContains)
        Me.Controls.Add(Me.txtBegin)
        Me.Controls.Add(Me.txtEqual)
        Me.Controls.Add(Me.lblBegin)
        Me.Controls.Add(Me.lblEqual)
        Me.Name = "FdStringSearchControl"
        Me.Size = New System.Drawing.Size(476, 24)
        Me.Controls.SetChildIndex(Me.lblEqual, 0)
        Me.Controls.SetChildIndex(Me.lblBegin, 0)
        Me.Controls.SetChildIndex(Me.txtEqual, 0)
        Me.Controls.SetChildIndex(Me.txtBegin, 0)
        Me.Controls.SetChildIndex(Me.lblContains, 0)
        Me.Controls.SetChildIndex(Me.txtContains, 0)
        Me.Controls.SetChildIndex(Me.lblRigaRossa, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
