Namespace Management
Partial Class FdFormSystemInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then

            If Not (components Is Nothing) Then

                components.Dispose()

            End If

        End If

        MyBase.Dispose(disposing)

    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents trvMain As System.Windows.Forms.TreeView
    Friend WithEvents splVeritical As System.Windows.Forms.Splitter
    Friend WithEvents lsvMain As System.Windows.Forms.ListView
    Friend WithEvents clhElemento As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhValore As System.Windows.Forms.ColumnHeader
    Friend WithEvents imlTreeView As System.Windows.Forms.ImageList
    Friend WithEvents chkRemoteComputer As System.Windows.Forms.CheckBox
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdFormSystemInfo))
        Me.btnConnect = New System.Windows.Forms.Button
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.lsvMain = New System.Windows.Forms.ListView
        Me.clhElemento = New System.Windows.Forms.ColumnHeader
        Me.clhValore = New System.Windows.Forms.ColumnHeader
        Me.splVeritical = New System.Windows.Forms.Splitter
        Me.trvMain = New System.Windows.Forms.TreeView
        Me.imlTreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.chkRemoteComputer = New System.Windows.Forms.CheckBox
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.lblUsername = New System.Windows.Forms.Label
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnConnect
        '
        Me.btnConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConnect.Enabled = False
        Me.btnConnect.Location = New System.Drawing.Point(566, 420)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.TabIndex = 7
        Me.btnConnect.Text = "Connetti"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lsvMain)
        Me.pnlMain.Controls.Add(Me.splVeritical)
        Me.pnlMain.Controls.Add(Me.trvMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(644, 410)
        Me.pnlMain.TabIndex = 0
        '
        'lsvMain
        '
        Me.lsvMain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhElemento, Me.clhValore})
        Me.lsvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvMain.FullRowSelect = True
        Me.lsvMain.HideSelection = False
        Me.lsvMain.Location = New System.Drawing.Point(153, 0)
        Me.lsvMain.Name = "lsvMain"
        Me.lsvMain.Size = New System.Drawing.Size(491, 410)
        Me.lsvMain.TabIndex = 4
        Me.lsvMain.View = System.Windows.Forms.View.Details
        '
        'clhElemento
        '
        Me.clhElemento.Text = "Elemento"
        Me.clhElemento.Width = 160
        '
        'clhValore
        '
        Me.clhValore.Text = "Valore"
        Me.clhValore.Width = 310
        '
        'splVeritical
        '
        Me.splVeritical.Location = New System.Drawing.Point(150, 0)
        Me.splVeritical.Name = "splVeritical"
        Me.splVeritical.Size = New System.Drawing.Size(3, 410)
        Me.splVeritical.TabIndex = 1
        Me.splVeritical.TabStop = False
        '
        'trvMain
        '
        Me.trvMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.trvMain.HideSelection = False
        Me.trvMain.ImageList = Me.imlTreeView
        Me.trvMain.Location = New System.Drawing.Point(0, 0)
        Me.trvMain.Name = "trvMain"
        Me.trvMain.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Sistema Operativo", 1, 1), New System.Windows.Forms.TreeNode("Computer", 2, 2), New System.Windows.Forms.TreeNode("Scheda madre", 3, 3), New System.Windows.Forms.TreeNode("Bios", 4, 4), New System.Windows.Forms.TreeNode("Processori", 5, 5), New System.Windows.Forms.TreeNode("Memoria", 6, 6), New System.Windows.Forms.TreeNode("Unità disco", 8, 8), New System.Windows.Forms.TreeNode("Schede di rete", 10, 10)})
        Me.trvMain.Size = New System.Drawing.Size(150, 410)
        Me.trvMain.TabIndex = 0
        '
        'imlTreeView
        '
        Me.imlTreeView.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlTreeView.ImageStream = CType(resources.GetObject("imlTreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTreeView.TransparentColor = System.Drawing.Color.Transparent
        '
        'chkRemoteComputer
        '
        Me.chkRemoteComputer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkRemoteComputer.Location = New System.Drawing.Point(4, 416)
        Me.chkRemoteComputer.Name = "chkRemoteComputer"
        Me.chkRemoteComputer.Size = New System.Drawing.Size(115, 24)
        Me.chkRemoteComputer.TabIndex = 1
        Me.chkRemoteComputer.Text = "Computer remoto:"
        '
        'txtServer
        '
        Me.txtServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtServer.Enabled = False
        Me.txtServer.Location = New System.Drawing.Point(120, 420)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.TabIndex = 2
        Me.txtServer.Text = ""
        '
        'lblUsername
        '
        Me.lblUsername.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblUsername.Enabled = False
        Me.lblUsername.Location = New System.Drawing.Point(224, 416)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(42, 23)
        Me.lblUsername.TabIndex = 3
        Me.lblUsername.Text = "Utente:"
        Me.lblUsername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsername
        '
        Me.txtUsername.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUsername.Enabled = False
        Me.txtUsername.Location = New System.Drawing.Point(268, 420)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.TabIndex = 4
        Me.txtUsername.Text = "Administrator"
        '
        'lblPassword
        '
        Me.lblPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPassword.Enabled = False
        Me.lblPassword.Location = New System.Drawing.Point(372, 416)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(60, 23)
        Me.lblPassword.TabIndex = 5
        Me.lblPassword.Text = "Password:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Enabled = False
        Me.txtPassword.Location = New System.Drawing.Point(432, 420)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.TabIndex = 6
        Me.txtPassword.Text = ""
        '
        'FdFormSystemInfo
        '
        Me.AcceptButton = Me.btnConnect
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(644, 448)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.lblUsername)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.chkRemoteComputer)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.btnConnect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdFormSystemInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Info"
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
