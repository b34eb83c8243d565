Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdSplashForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pcbLogoProduct As System.Windows.Forms.PictureBox
    Friend WithEvents lblDevelop As System.Windows.Forms.Label
    Friend WithEvents pcbLogoDevelop As System.Windows.Forms.PictureBox
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdSplashForm))
        Me.pcbLogoProduct = New System.Windows.Forms.PictureBox()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblDevelop = New System.Windows.Forms.Label()
        Me.pcbLogoDevelop = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pnlForm = New System.Windows.Forms.Panel()
        Me.lblLinea = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogoProduct
        '
        Me.pcbLogoProduct.Image = CType(resources.GetObject("pcbLogoProduct.Image"), System.Drawing.Image)
        Me.pcbLogoProduct.Location = New System.Drawing.Point(8, 8)
        Me.pcbLogoProduct.Name = "pcbLogoProduct"
        Me.pcbLogoProduct.Size = New System.Drawing.Size(388, 50)
        Me.pcbLogoProduct.TabIndex = 0
        Me.pcbLogoProduct.TabStop = False
        '
        'lblCopyright
        '
        Me.lblCopyright.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lblCopyright.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.Color.White
        Me.lblCopyright.Location = New System.Drawing.Point(0, 64)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(400, 20)
        Me.lblCopyright.TabIndex = 1
        Me.lblCopyright.Text = "Copyright©"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.Location = New System.Drawing.Point(48, 216)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(336, 13)
        Me.lblVersion.TabIndex = 9
        Me.lblVersion.Text = "Versione applicazione: "
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescription.Location = New System.Drawing.Point(48, 152)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(336, 52)
        Me.lblDescription.TabIndex = 8
        Me.lblDescription.Text = "Descrizione applicazione"
        '
        'lblDevelop
        '
        Me.lblDevelop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevelop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevelop.Location = New System.Drawing.Point(192, 276)
        Me.lblDevelop.Name = "lblDevelop"
        Me.lblDevelop.Size = New System.Drawing.Size(152, 20)
        Me.lblDevelop.TabIndex = 5
        Me.lblDevelop.Text = "Developed with technology"
        Me.lblDevelop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pcbLogoDevelop
        '
        Me.pcbLogoDevelop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcbLogoDevelop.Image = CType(resources.GetObject("pcbLogoDevelop.Image"), System.Drawing.Image)
        Me.pcbLogoDevelop.Location = New System.Drawing.Point(348, 272)
        Me.pcbLogoDevelop.Name = "pcbLogoDevelop"
        Me.pcbLogoDevelop.Size = New System.Drawing.Size(45, 22)
        Me.pcbLogoDevelop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbLogoDevelop.TabIndex = 4
        Me.pcbLogoDevelop.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(48, 112)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(336, 16)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Titolo applicazione"
        '
        'pnlForm
        '
        Me.pnlForm.BackColor = System.Drawing.Color.White
        Me.pnlForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlForm.Controls.Add(Me.Label1)
        Me.pnlForm.Controls.Add(Me.lblLinea)
        Me.pnlForm.Controls.Add(Me.lblTitle)
        Me.pnlForm.Controls.Add(Me.lblDescription)
        Me.pnlForm.Controls.Add(Me.lblDevelop)
        Me.pnlForm.Controls.Add(Me.pcbLogoProduct)
        Me.pnlForm.Controls.Add(Me.pcbLogoDevelop)
        Me.pnlForm.Controls.Add(Me.lblVersion)
        Me.pnlForm.Controls.Add(Me.lblCopyright)
        Me.pnlForm.Location = New System.Drawing.Point(0, 0)
        Me.pnlForm.Name = "pnlForm"
        Me.pnlForm.Size = New System.Drawing.Size(400, 300)
        Me.pnlForm.TabIndex = 4
        '
        'lblLinea
        '
        Me.lblLinea.BackColor = System.Drawing.Color.Black
        Me.lblLinea.Location = New System.Drawing.Point(40, 128)
        Me.lblLinea.Name = "lblLinea"
        Me.lblLinea.Size = New System.Drawing.Size(344, 2)
        Me.lblLinea.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 276)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Versione applicazione: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FdSplashForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Controls.Add(Me.pnlForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FdSplashForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlForm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlForm As System.Windows.Forms.Panel
    Friend WithEvents lblLinea As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
