Partial Public Class VellelioGridBaseRowControl
    Inherits System.Windows.Forms.UserControl

    Public WithEvents pnlIntestazione As System.Windows.Forms.Panel
    Public WithEvents pnlRiga As System.Windows.Forms.Panel
    Public WithEvents btnInserisciPCB As System.Windows.Forms.PictureBox
    Public WithEvents btnCancellaPCB As System.Windows.Forms.PictureBox
    Public WithEvents imlButton As System.Windows.Forms.ImageList

    'Required by the Windows.Forms Form Designer
    Private components As System.ComponentModel.IContainer

#Region " Component Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows.Forms Form Designer
    'It can be modified using the Windows.Forms Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlIntestazione = New System.Windows.Forms.Panel
        Me.pnlRiga = New System.Windows.Forms.Panel
        Me.btnInserisciPCB = New System.Windows.Forms.PictureBox
        Me.btnCancellaPCB = New System.Windows.Forms.PictureBox
        Me.imlButton = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlRiga.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlIntestazione
        '
        Me.pnlIntestazione.BackColor = System.Drawing.Color.Lavender
        Me.pnlIntestazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIntestazione.Location = New System.Drawing.Point(0, 0)
        Me.pnlIntestazione.Name = "pnlIntestazione"
        Me.pnlIntestazione.Size = New System.Drawing.Size(400, 50)
        Me.pnlIntestazione.TabIndex = 0
        '
        'pnlRiga
        '
        Me.pnlRiga.BackColor = System.Drawing.Color.LightGreen
        Me.pnlRiga.Controls.Add(Me.btnInserisciPCB)
        Me.pnlRiga.Controls.Add(Me.btnCancellaPCB)
        Me.pnlRiga.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRiga.Location = New System.Drawing.Point(0, 50)
        Me.pnlRiga.Name = "pnlRiga"
        Me.pnlRiga.Size = New System.Drawing.Size(400, 62)
        Me.pnlRiga.TabIndex = 1
        '
        'btnInserisciPCB
        '
        Me.btnInserisciPCB.Location = New System.Drawing.Point(8, 8)
        Me.btnInserisciPCB.Name = "btnInserisciPCB"
        Me.btnInserisciPCB.Size = New System.Drawing.Size(18, 18)
        Me.btnInserisciPCB.TabIndex = 2
        Me.btnInserisciPCB.TabStop = False
        '
        'btnCancellaPCB
        '
        Me.btnCancellaPCB.Location = New System.Drawing.Point(8, 36)
        Me.btnCancellaPCB.Name = "btnCancellaPCB"
        Me.btnCancellaPCB.Size = New System.Drawing.Size(18, 18)
        Me.btnCancellaPCB.TabIndex = 2
        Me.btnCancellaPCB.TabStop = False
        '
        'imlButton
        '
        Me.imlButton.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imlButton.ImageSize = New System.Drawing.Size(18, 18)
        Me.imlButton.TransparentColor = System.Drawing.Color.Transparent
        '
        'VellelioGridBaseRowControl
        '
        Me.Controls.Add(Me.pnlRiga)
        Me.Controls.Add(Me.pnlIntestazione)
        Me.Name = "VellelioGridBaseRowControl"
        Me.Size = New System.Drawing.Size(400, 112)
        Me.pnlRiga.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
