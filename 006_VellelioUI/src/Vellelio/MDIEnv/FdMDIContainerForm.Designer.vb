Imports Vellelio.UI
Namespace Global.Vellelio.MDIEnv
Partial Class FdMDIContainerForm
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'Chiamata richiesta da Progettazione Windows Form.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdMDIContainerForm))
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.Finestre = New System.Windows.Forms.MenuItem
        Me.Info = New System.Windows.Forms.MenuItem
        Me.Setup = New System.Windows.Forms.MenuItem
        Me.Help = New System.Windows.Forms.MenuItem
        Me.tlbMain = New Vellelio.UI.myToolbar
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Finestre, Me.Info, Me.Help})
        '
        'Finestre
        '
        Me.Finestre.Index = 0
        Me.Finestre.MdiList = True
        Me.Finestre.Text = "&Finestre"
        '
        'Info
        '
        Me.Info.Index = 1
        Me.Info.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Setup})
        Me.Info.Text = "&Info"
        '
        'Setup
        '
        Me.Setup.Index = 0
        Me.Setup.Text = "&Setup"
        '
        'Help
        '
        Me.Help.Index = 2
        Me.Help.Text = "Help"
        '
        'tlbMain
        '
        Me.tlbMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.Size = New System.Drawing.Size(554, 16)
        Me.tlbMain.TabIndex = 1
        '
        'FdMDIContainerForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(554, 383)
        Me.Controls.Add(Me.tlbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.mnuMain
        Me.Name = "FdMDIContainerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents Finestre As System.Windows.Forms.MenuItem
    Friend WithEvents Info As System.Windows.Forms.MenuItem
    Friend WithEvents Setup As System.Windows.Forms.MenuItem
    Friend WithEvents Help As System.Windows.Forms.MenuItem
    Public WithEvents tlbMain As Vellelio.UI.myToolbar
#End Region

End Class
End Namespace
