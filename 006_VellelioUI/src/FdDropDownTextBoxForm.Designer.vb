Partial Class FdDropDownTextBoxForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lsvMain As System.Windows.Forms.ListView
    Friend WithEvents lblAlto As System.Windows.Forms.Label
    Friend WithEvents lblBasso As System.Windows.Forms.Label
    Friend WithEvents lblSinistra As System.Windows.Forms.Label
    Friend WithEvents lblDestra As System.Windows.Forms.Label
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lsvMain = New System.Windows.Forms.ListView
        Me.lblAlto = New System.Windows.Forms.Label
        Me.lblBasso = New System.Windows.Forms.Label
        Me.lblSinistra = New System.Windows.Forms.Label
        Me.lblDestra = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lsvMain
        '
        Me.lsvMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvMain.FullRowSelect = True
        Me.lsvMain.GridLines = True
        Me.lsvMain.Location = New System.Drawing.Point(0, 0)
        Me.lsvMain.MultiSelect = False
        Me.lsvMain.Name = "lsvMain"
        Me.lsvMain.Size = New System.Drawing.Size(300, 300)
        Me.lsvMain.TabIndex = 27
        Me.lsvMain.View = System.Windows.Forms.View.Details
        '
        'lblAlto
        '
        Me.lblAlto.BackColor = System.Drawing.Color.Red
        Me.lblAlto.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAlto.Location = New System.Drawing.Point(0, 0)
        Me.lblAlto.Name = "lblAlto"
        Me.lblAlto.Size = New System.Drawing.Size(300, 2)
        Me.lblAlto.TabIndex = 28
        '
        'lblBasso
        '
        Me.lblBasso.BackColor = System.Drawing.Color.Red
        Me.lblBasso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBasso.Location = New System.Drawing.Point(0, 298)
        Me.lblBasso.Name = "lblBasso"
        Me.lblBasso.Size = New System.Drawing.Size(300, 2)
        Me.lblBasso.TabIndex = 29
        '
        'lblSinistra
        '
        Me.lblSinistra.BackColor = System.Drawing.Color.Red
        Me.lblSinistra.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSinistra.Location = New System.Drawing.Point(0, 2)
        Me.lblSinistra.Name = "lblSinistra"
        Me.lblSinistra.Size = New System.Drawing.Size(2, 296)
        Me.lblSinistra.TabIndex = 30
        '
        'lblDestra
        '
        Me.lblDestra.BackColor = System.Drawing.Color.Red
        Me.lblDestra.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDestra.Location = New System.Drawing.Point(298, 2)
        Me.lblDestra.Name = "lblDestra"
        Me.lblDestra.Size = New System.Drawing.Size(2, 296)
        Me.lblDestra.TabIndex = 31
        '
        'FdDropDownTextBoxForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.lblDestra)
        Me.Controls.Add(Me.lblSinistra)
        Me.Controls.Add(Me.lblBasso)
        Me.Controls.Add(Me.lblAlto)
        Me.Controls.Add(Me.lsvMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FdDropDownTextBoxForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
