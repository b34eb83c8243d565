Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdAboutForm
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
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents pcbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDevelop As System.Windows.Forms.Label
    Friend WithEvents pcbLogoDevelop As System.Windows.Forms.PictureBox
    Friend WithEvents lblLicensedTo As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtLicensedTo As System.Windows.Forms.TextBox
    Friend WithEvents lblLegalNote As System.Windows.Forms.Label
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdAboutForm))
        Me.pcbLogo = New System.Windows.Forms.PictureBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pnlLogo = New System.Windows.Forms.Panel
        Me.lblLicensedTo = New System.Windows.Forms.Label
        Me.lblDevelop = New System.Windows.Forms.Label
        Me.pcbLogoDevelop = New System.Windows.Forms.PictureBox
        Me.txtLicensedTo = New System.Windows.Forms.TextBox
        Me.lblLegalNote = New System.Windows.Forms.Label
        Me.pnlLogo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pcbLogo.Image = CType(resources.GetObject("pcbLogo.Image"), System.Drawing.Image)
        Me.pcbLogo.Location = New System.Drawing.Point(4, 6)
        Me.pcbLogo.Name = "pcbLogo"
        Me.pcbLogo.Size = New System.Drawing.Size(385, 35)
        Me.pcbLogo.TabIndex = 0
        Me.pcbLogo.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(312, 347)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'lblCopyright
        '
        Me.lblCopyright.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.lblCopyright.ForeColor = System.Drawing.Color.White
        Me.lblCopyright.Location = New System.Drawing.Point(0, 47)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(400, 20)
        Me.lblCopyright.TabIndex = 2
        Me.lblCopyright.Text = "Copyright©"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Location = New System.Drawing.Point(8, 96)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(380, 120)
        Me.txtDescription.TabIndex = 4
        Me.txtDescription.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(8, 76)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(380, 16)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Titolo aplicazione (Versione)"
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.White
        Me.pnlLogo.Controls.Add(Me.pcbLogo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLogo.Location = New System.Drawing.Point(0, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(394, 47)
        Me.pnlLogo.TabIndex = 1
        '
        'lblLicensedTo
        '
        Me.lblLicensedTo.Location = New System.Drawing.Point(8, 224)
        Me.lblLicensedTo.Name = "lblLicensedTo"
        Me.lblLicensedTo.Size = New System.Drawing.Size(380, 13)
        Me.lblLicensedTo.TabIndex = 5
        Me.lblLicensedTo.Text = "Questo prodotto è concesso in licenza a:"
        '
        'lblDevelop
        '
        Me.lblDevelop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDevelop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevelop.Location = New System.Drawing.Point(8, 355)
        Me.lblDevelop.Name = "lblDevelop"
        Me.lblDevelop.Size = New System.Drawing.Size(148, 16)
        Me.lblDevelop.TabIndex = 7
        Me.lblDevelop.Text = "Sviluppato con tecnologia"
        Me.lblDevelop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pcbLogoDevelop
        '
        Me.pcbLogoDevelop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pcbLogoDevelop.Image = CType(resources.GetObject("pcbLogoDevelop.Image"), System.Drawing.Image)
        Me.pcbLogoDevelop.Location = New System.Drawing.Point(156, 347)
        Me.pcbLogoDevelop.Name = "pcbLogoDevelop"
        Me.pcbLogoDevelop.Size = New System.Drawing.Size(45, 22)
        Me.pcbLogoDevelop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbLogoDevelop.TabIndex = 15
        Me.pcbLogoDevelop.TabStop = False
        '
        'txtLicensedTo
        '
        Me.txtLicensedTo.Location = New System.Drawing.Point(8, 244)
        Me.txtLicensedTo.Multiline = True
        Me.txtLicensedTo.Name = "txtLicensedTo"
        Me.txtLicensedTo.ReadOnly = True
        Me.txtLicensedTo.Size = New System.Drawing.Size(380, 40)
        Me.txtLicensedTo.TabIndex = 6
        Me.txtLicensedTo.Text = "Prodotto non registrato."
        '
        'lblLegalNote
        '
        Me.lblLegalNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLegalNote.Location = New System.Drawing.Point(8, 288)
        Me.lblLegalNote.Name = "lblLegalNote"
        Me.lblLegalNote.Size = New System.Drawing.Size(380, 50)
        Me.lblLegalNote.TabIndex = 16
        Me.lblLegalNote.Text = "Note legali"
        '
        'FdFormAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(394, 375)
        Me.Controls.Add(Me.lblLegalNote)
        Me.Controls.Add(Me.txtLicensedTo)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDevelop)
        Me.Controls.Add(Me.pcbLogoDevelop)
        Me.Controls.Add(Me.lblLicensedTo)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdFormAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informazioni su "
        Me.pnlLogo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
