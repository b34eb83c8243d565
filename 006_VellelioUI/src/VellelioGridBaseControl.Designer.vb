<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VellelioGridBaseControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            FdRimuoviTutteLeRighe(True)
            FdDisposeIntestazione()
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents pnlIntestazione As System.Windows.Forms.Panel
    Public WithEvents pnlRighe As System.Windows.Forms.Panel
    Public WithEvents imlButton As System.Windows.Forms.ImageList


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata servendosi di Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlIntestazione = New System.Windows.Forms.Panel()
        Me.pnlRighe = New System.Windows.Forms.Panel()
        Me.imlButton = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'pnlIntestazione
        '
        Me.pnlIntestazione.BackColor = System.Drawing.Color.Magenta
        Me.pnlIntestazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIntestazione.Location = New System.Drawing.Point(0, 0)
        Me.pnlIntestazione.Name = "pnlIntestazione"
        Me.pnlIntestazione.Size = New System.Drawing.Size(400, 150)
        Me.pnlIntestazione.TabIndex = 0
        '
        'pnlRighe
        '
        Me.pnlRighe.AutoScroll = True
        Me.pnlRighe.BackColor = System.Drawing.Color.Thistle
        Me.pnlRighe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRighe.Location = New System.Drawing.Point(0, 150)
        Me.pnlRighe.Name = "pnlRighe"
        Me.pnlRighe.Size = New System.Drawing.Size(400, 50)
        Me.pnlRighe.TabIndex = 1
        '
        'imlButton
        '
        Me.imlButton.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imlButton.ImageSize = New System.Drawing.Size(18, 18)
        Me.imlButton.TransparentColor = System.Drawing.Color.Transparent
        '
        'VellelioGridBaseControl
        '
        Me.BackColor = System.Drawing.Color.Pink
        Me.Controls.Add(Me.pnlRighe)
        Me.Controls.Add(Me.pnlIntestazione)
        Me.Name = "VellelioGridBaseControl"
        Me.Size = New System.Drawing.Size(400, 200)
        Me.ResumeLayout(False)

    End Sub

End Class
