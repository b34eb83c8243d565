Partial Class FdExtensionBaseForm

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
    Public WithEvents pcbLogo As System.Windows.Forms.PictureBox
    Public WithEvents stbMain As System.Windows.Forms.StatusBar
    Public WithEvents stpMainMessage As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainUser As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainCapsLock As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainNumLock As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainEnterprise As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainProgressBar As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainEnvironment As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainServer As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainWorkdate As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainHelp As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainLanguage As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainSaveData As System.Windows.Forms.StatusBarPanel
    Public WithEvents stpMainCustom As System.Windows.Forms.StatusBarPanel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdExtensionBaseForm))
        Me.stbMain = New System.Windows.Forms.StatusBar
        Me.stpMainMessage = New System.Windows.Forms.StatusBarPanel
        Me.stpMainCustom = New System.Windows.Forms.StatusBarPanel
        Me.stpMainProgressBar = New System.Windows.Forms.StatusBarPanel
        Me.stpMainEnterprise = New System.Windows.Forms.StatusBarPanel
        Me.stpMainServer = New System.Windows.Forms.StatusBarPanel
        Me.stpMainUser = New System.Windows.Forms.StatusBarPanel
        Me.stpMainEnvironment = New System.Windows.Forms.StatusBarPanel
        Me.stpMainWorkdate = New System.Windows.Forms.StatusBarPanel
        Me.stpMainHelp = New System.Windows.Forms.StatusBarPanel
        Me.stpMainSaveData = New System.Windows.Forms.StatusBarPanel
        Me.stpMainLanguage = New System.Windows.Forms.StatusBarPanel
        Me.stpMainCapsLock = New System.Windows.Forms.StatusBarPanel
        Me.stpMainNumLock = New System.Windows.Forms.StatusBarPanel
        Me.pcbLogo = New System.Windows.Forms.PictureBox
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 712)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stpMainMessage, Me.stpMainCustom, Me.stpMainProgressBar, Me.stpMainEnterprise, Me.stpMainServer, Me.stpMainUser, Me.stpMainEnvironment, Me.stpMainWorkdate, Me.stpMainHelp, Me.stpMainSaveData, Me.stpMainLanguage, Me.stpMainCapsLock, Me.stpMainNumLock})
        Me.stbMain.ShowPanels = True
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.SizingGrip = False
        Me.stbMain.TabIndex = 0
        '
        'stpMainMessage
        '
        Me.stpMainMessage.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.stpMainMessage.ToolTipText = "Messaggio all'utente"
        Me.stpMainMessage.Width = 688
        '
        'stpMainCustom
        '
        Me.stpMainCustom.MinWidth = 0
        Me.stpMainCustom.ToolTipText = "Pannello personalizzato"
        Me.stpMainCustom.Width = 0
        '
        'stpMainProgressBar
        '
        Me.stpMainProgressBar.MinWidth = 0
        Me.stpMainProgressBar.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.stpMainProgressBar.ToolTipText = "Barra di progressione"
        Me.stpMainProgressBar.Width = 0
        '
        'stpMainEnterprise
        '
        Me.stpMainEnterprise.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainEnterprise.Icon = CType(resources.GetObject("stpMainEnterprise.Icon"), System.Drawing.Icon)
        Me.stpMainEnterprise.ToolTipText = "Intestatario licenza"
        Me.stpMainEnterprise.Width = 31
        '
        'stpMainServer
        '
        Me.stpMainServer.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainServer.Icon = CType(resources.GetObject("stpMainServer.Icon"), System.Drawing.Icon)
        Me.stpMainServer.ToolTipText = "Server del database"
        Me.stpMainServer.Width = 31
        '
        'stpMainUser
        '
        Me.stpMainUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainUser.Icon = CType(resources.GetObject("stpMainUser.Icon"), System.Drawing.Icon)
        Me.stpMainUser.ToolTipText = "Utente"
        Me.stpMainUser.Width = 31
        '
        'stpMainEnvironment
        '
        Me.stpMainEnvironment.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainEnvironment.Icon = CType(resources.GetObject("stpMainEnvironment.Icon"), System.Drawing.Icon)
        Me.stpMainEnvironment.ToolTipText = "Ambiente di esecuzione"
        Me.stpMainEnvironment.Width = 31
        '
        'stpMainWorkdate
        '
        Me.stpMainWorkdate.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stpMainWorkdate.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainWorkdate.Icon = CType(resources.GetObject("stpMainWorkdate.Icon"), System.Drawing.Icon)
        Me.stpMainWorkdate.MinWidth = 0
        Me.stpMainWorkdate.ToolTipText = "Data di lavoro"
        Me.stpMainWorkdate.Width = 31
        '
        'stpMainHelp
        '
        Me.stpMainHelp.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stpMainHelp.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainHelp.Icon = CType(resources.GetObject("stpMainHelp.Icon"), System.Drawing.Icon)
        Me.stpMainHelp.MinWidth = 0
        Me.stpMainHelp.ToolTipText = "Guida in linea"
        Me.stpMainHelp.Width = 31
        '
        'stpMainSaveData
        '
        Me.stpMainSaveData.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stpMainSaveData.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainSaveData.Icon = CType(resources.GetObject("stpMainSaveData.Icon"), System.Drawing.Icon)
        Me.stpMainSaveData.MinWidth = 0
        Me.stpMainSaveData.ToolTipText = "Salva le impostazioni a video"
        Me.stpMainSaveData.Width = 31
        '
        'stpMainLanguage
        '
        Me.stpMainLanguage.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stpMainLanguage.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.stpMainLanguage.Icon = CType(resources.GetObject("stpMainLanguage.Icon"), System.Drawing.Icon)
        Me.stpMainLanguage.MinWidth = 0
        Me.stpMainLanguage.ToolTipText = "Lingua in uso"
        Me.stpMainLanguage.Width = 31
        '
        'stpMainCapsLock
        '
        Me.stpMainCapsLock.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stpMainCapsLock.ToolTipText = "Posizione del tasto di blocco maiuscole"
        Me.stpMainCapsLock.Width = 40
        '
        'stpMainNumLock
        '
        Me.stpMainNumLock.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.stpMainNumLock.ToolTipText = "Posizione del tasto di blocco numeri"
        Me.stpMainNumLock.Width = 40
        '
        'pcbLogo
        '
        Me.pcbLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pcbLogo.Location = New System.Drawing.Point(3, 680)
        Me.pcbLogo.Name = "pcbLogo"
        Me.pcbLogo.Size = New System.Drawing.Size(200, 28)
        Me.pcbLogo.TabIndex = 1
        Me.pcbLogo.TabStop = False
        '
        'FdExtensionBaseForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.pcbLogo)
        Me.Controls.Add(Me.stbMain)
        Me.FdCloseEnabled = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FdExtensionBaseForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
