Namespace UI
  Partial Public Class FdEnvForm
    Inherits FdForm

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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Private WithEvents pcbLogo As System.Windows.Forms.PictureBox
    Protected WithEvents stbMain As System.Windows.Forms.StatusBar
    Protected WithEvents stpMainMessage As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainWorkStation As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainUser As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainDatabase As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainCapsLock As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainNumLock As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainEnterprise As System.Windows.Forms.StatusBarPanel
    Protected WithEvents stpMainProgressBar As System.Windows.Forms.StatusBarPanel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdEnvForm))
      Me.stbMain = New System.Windows.Forms.StatusBar()
      Me.stpMainMessage = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainProgressBar = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainEnterprise = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainWorkStation = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainUser = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainDatabase = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainCapsLock = New System.Windows.Forms.StatusBarPanel()
      Me.stpMainNumLock = New System.Windows.Forms.StatusBarPanel()
      Me.pcbLogo = New System.Windows.Forms.PictureBox()
      CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainWorkStation, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'stbMain
      '
      Me.stbMain.Location = New System.Drawing.Point(0, 712)
      Me.stbMain.Name = "stbMain"
      Me.stbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stpMainMessage, Me.stpMainProgressBar, Me.stpMainEnterprise, Me.stpMainWorkStation, Me.stpMainUser, Me.stpMainDatabase, Me.stpMainCapsLock, Me.stpMainNumLock})
      Me.stbMain.ShowPanels = True
      Me.stbMain.Size = New System.Drawing.Size(1016, 22)
      Me.stbMain.SizingGrip = False
      Me.stbMain.TabIndex = 0
      '
      'stpMainMessage
      '
      Me.stpMainMessage.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
      Me.stpMainMessage.Width = 812
      '
      'stpMainProgressBar
      '
      Me.stpMainProgressBar.MinWidth = 0
      Me.stpMainProgressBar.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
      Me.stpMainProgressBar.Width = 0
      '
      'stpMainEnterprise
      '
      Me.stpMainEnterprise.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
      Me.stpMainEnterprise.Icon = CType(resources.GetObject("stpMainEnterprise.Icon"), System.Drawing.Icon)
      Me.stpMainEnterprise.Width = 31
      '
      'stpMainWorkStation
      '
      Me.stpMainWorkStation.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
      Me.stpMainWorkStation.Icon = CType(resources.GetObject("stpMainWorkStation.Icon"), System.Drawing.Icon)
      Me.stpMainWorkStation.Width = 31
      '
      'stpMainUser
      '
      Me.stpMainUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
      Me.stpMainUser.Icon = CType(resources.GetObject("stpMainUser.Icon"), System.Drawing.Icon)
      Me.stpMainUser.Width = 31
      '
      'stpMainDatabase
      '
      Me.stpMainDatabase.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
      Me.stpMainDatabase.Icon = CType(resources.GetObject("stpMainDatabase.Icon"), System.Drawing.Icon)
      Me.stpMainDatabase.Width = 31
      '
      'stpMainCapsLock
      '
      Me.stpMainCapsLock.Alignment = System.Windows.Forms.HorizontalAlignment.Center
      Me.stpMainCapsLock.Width = 40
      '
      'stpMainNumLock
      '
      Me.stpMainNumLock.Alignment = System.Windows.Forms.HorizontalAlignment.Center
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
      'FdEnvForm
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.ClientSize = New System.Drawing.Size(1016, 734)
      Me.Controls.Add(Me.pcbLogo)
      Me.Controls.Add(Me.stbMain)
      Me.FdCloseEnabled = False
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.KeyPreview = True
      Me.Name = "FdEnvForm"
      CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainWorkStation, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainDatabase, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

  End Class
End Namespace
