<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatturaPorzioneDiSchermoFullImageForm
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents btnIstruzioni As Vellelio.UI.FdButtonExt
    Friend WithEvents lblIstruzioni As Vellelio.UI.FdLabelExt
    Public WithEvents pcbImmagine As System.Windows.Forms.PictureBox

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.lblIstruzioni = New Vellelio.UI.FdLabelExt
        Me.btnIstruzioni = New Vellelio.UI.FdButtonExt
        Me.pcbImmagine = New System.Windows.Forms.PictureBox
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblIstruzioni)
        Me.pnlMain.Controls.Add(Me.btnIstruzioni)
        Me.pnlMain.Controls.Add(Me.pcbImmagine)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1912, 1046)
        Me.pnlMain.TabIndex = 0
        '
        'lblIstruzioni
        '
        Me.lblIstruzioni.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblIstruzioni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIstruzioni.FdTranslate = True
        Me.lblIstruzioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIstruzioni.Location = New System.Drawing.Point(10, 10)
        Me.lblIstruzioni.Name = "lblIstruzioni"
        Me.lblIstruzioni.Size = New System.Drawing.Size(500, 150)
        Me.lblIstruzioni.TabIndex = 2
        Me.lblIstruzioni.Text = "Parte della finestra sottostante può essere catturata disegnando un rettangolo"
        Me.lblIstruzioni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIstruzioni
        '
        Me.btnIstruzioni.BackColor = System.Drawing.Color.PaleTurquoise
        Me.btnIstruzioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIstruzioni.Location = New System.Drawing.Point(10, 160)
        Me.btnIstruzioni.Name = "btnIstruzioni"
        Me.btnIstruzioni.Size = New System.Drawing.Size(500, 100)
        Me.btnIstruzioni.TabIndex = 1
        Me.btnIstruzioni.Text = "Cliccare su questo bottone per nascondere le istruzioni"
        '
        'pcbImmagine
        '
        Me.pcbImmagine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbImmagine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbImmagine.Location = New System.Drawing.Point(0, 0)
        Me.pcbImmagine.Name = "pcbImmagine"
        Me.pcbImmagine.Size = New System.Drawing.Size(1912, 1046)
        Me.pcbImmagine.TabIndex = 0
        Me.pcbImmagine.TabStop = False
        '
        'CatturaPorzioneDiSchermoFullImageForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1912, 1046)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CatturaPorzioneDiSchermoFullImageForm"
        Me.ShowInTaskbar = False
        Me.Text = "Cattura porzione di schermo"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
