<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdMessageBoxForm_Fatto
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

	Friend WithEvents pnlButtons As System.Windows.Forms.Panel
	Friend WithEvents pcbIcon As System.Windows.Forms.PictureBox
	Friend WithEvents pnlContent As System.Windows.Forms.Panel
	Friend WithEvents lblMessage As System.Windows.Forms.Label
	Friend WithEvents tltMain As System.Windows.Forms.ToolTip
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents lblBottom As System.Windows.Forms.Label
	Friend WithEvents lblTop As System.Windows.Forms.Label
	Friend WithEvents lblLeft As System.Windows.Forms.Label
	Friend WithEvents lblRight As System.Windows.Forms.Label

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdMessageBoxForm_Fatto))
		Me.pcbIcon = New System.Windows.Forms.PictureBox
		Me.pnlButtons = New System.Windows.Forms.Panel
		Me.pnlContent = New System.Windows.Forms.Panel
		Me.txtMessage = New System.Windows.Forms.TextBox
		Me.lblMessage = New System.Windows.Forms.Label
		Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
		Me.lblBottom = New System.Windows.Forms.Label
		Me.lblTop = New System.Windows.Forms.Label
		Me.lblLeft = New System.Windows.Forms.Label
		Me.lblRight = New System.Windows.Forms.Label
		Me.pnlContent.SuspendLayout()
		Me.SuspendLayout()
		'
		'pcbIcon
		'
		Me.pcbIcon.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.pcbIcon.Image = CType(resources.GetObject("pcbIcon.Image"), System.Drawing.Image)
		Me.pcbIcon.Location = New System.Drawing.Point(4, 64)
		Me.pcbIcon.Name = "pcbIcon"
		Me.pcbIcon.Size = New System.Drawing.Size(48, 48)
		Me.pcbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.pcbIcon.TabIndex = 0
		Me.pcbIcon.TabStop = False
		'
		'pnlButtons
		'
		Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlButtons.Location = New System.Drawing.Point(2, 179)
		Me.pnlButtons.Name = "pnlButtons"
		Me.pnlButtons.Size = New System.Drawing.Size(456, 32)
		Me.pnlButtons.TabIndex = 1
		'
		'pnlContent
		'
		Me.pnlContent.Controls.Add(Me.txtMessage)
		Me.pnlContent.Controls.Add(Me.lblMessage)
		Me.pnlContent.Controls.Add(Me.pcbIcon)
		Me.pnlContent.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlContent.Location = New System.Drawing.Point(2, 2)
		Me.pnlContent.Name = "pnlContent"
		Me.pnlContent.Size = New System.Drawing.Size(456, 177)
		Me.pnlContent.TabIndex = 2
		'
		'txtMessage
		'
		Me.txtMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtMessage.BackColor = System.Drawing.SystemColors.Control
		Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMessage.Location = New System.Drawing.Point(56, 0)
		Me.txtMessage.MaxLength = 1000000000
		Me.txtMessage.Multiline = True
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMessage.Size = New System.Drawing.Size(396, 176)
		Me.txtMessage.TabIndex = 3
		Me.txtMessage.Text = ""
		Me.txtMessage.Visible = False
		'
		'lblMessage
		'
		Me.lblMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblMessage.Location = New System.Drawing.Point(60, 4)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.Size = New System.Drawing.Size(392, 172)
		Me.lblMessage.TabIndex = 1
		Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblBottom
		'
		Me.lblBottom.BackColor = System.Drawing.Color.Red
		Me.lblBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lblBottom.Location = New System.Drawing.Point(2, 211)
		Me.lblBottom.Name = "lblBottom"
		Me.lblBottom.Size = New System.Drawing.Size(458, 2)
		Me.lblBottom.TabIndex = 3
		'
		'lblTop
		'
		Me.lblTop.BackColor = System.Drawing.Color.Red
		Me.lblTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblTop.Location = New System.Drawing.Point(2, 0)
		Me.lblTop.Name = "lblTop"
		Me.lblTop.Size = New System.Drawing.Size(458, 2)
		Me.lblTop.TabIndex = 4
		'
		'lblLeft
		'
		Me.lblLeft.BackColor = System.Drawing.Color.Red
		Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblLeft.Location = New System.Drawing.Point(0, 0)
		Me.lblLeft.Name = "lblLeft"
		Me.lblLeft.Size = New System.Drawing.Size(2, 213)
		Me.lblLeft.TabIndex = 5
		'
		'lblRight
		'
		Me.lblRight.BackColor = System.Drawing.Color.Red
		Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
		Me.lblRight.Location = New System.Drawing.Point(458, 2)
		Me.lblRight.Name = "lblRight"
		Me.lblRight.Size = New System.Drawing.Size(2, 209)
		Me.lblRight.TabIndex = 6
		'
		'FdMessageBoxForm_Fatto
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(460, 213)
		Me.Controls.Add(Me.pnlContent)
		Me.Controls.Add(Me.pnlButtons)
		Me.Controls.Add(Me.lblRight)
		Me.Controls.Add(Me.lblTop)
		Me.Controls.Add(Me.lblBottom)
		Me.Controls.Add(Me.lblLeft)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MinimumSize = New System.Drawing.Size(200, 188)
		Me.Name = "FdMessageBoxForm_Fatto"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Domanda"
		Me.pnlContent.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
