Namespace Console
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdUsersListForm
    Inherits Vellelio.UI.FdListEnvForm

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
    Friend WithEvents dstMain As Env.Common.FdEnterpriseSchema
    Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhWorkstationName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhDatabaseDefaultName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhConsole As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhPassword As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbbChangeUserPassword As System.Windows.Forms.ToolBarButton
    Friend WithEvents imlListView As System.Windows.Forms.ImageList
    Friend WithEvents mniListViewChangePasswordSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mnimniListViewChangePassword As System.Windows.Forms.MenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdUsersListForm))
        Me.dstMain = New Vellelio.Env.Common.FdEnterpriseSchema()
        Me.clhName = New System.Windows.Forms.ColumnHeader()
        Me.clhDescription = New System.Windows.Forms.ColumnHeader()
        Me.clhWorkstationName = New System.Windows.Forms.ColumnHeader()
        Me.clhDatabaseDefaultName = New System.Windows.Forms.ColumnHeader()
        Me.clhConsole = New System.Windows.Forms.ColumnHeader()
        Me.clhPassword = New System.Windows.Forms.ColumnHeader()
        Me.tbbChangeUserPassword = New System.Windows.Forms.ToolBarButton()
        Me.imlListView = New System.Windows.Forms.ImageList(Me.components)
        Me.mniListViewChangePasswordSeparator = New System.Windows.Forms.MenuItem()
        Me.mnimniListViewChangePassword = New System.Windows.Forms.MenuItem()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dstMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnListView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniListViewChangePasswordSeparator, Me.mnimniListViewChangePassword})
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbChangeUserPassword})
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.Size = New System.Drawing.Size(1016, 29)
        Me.imlToolBar.ImageStream = CType(resources.GetObject("imlToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lsvMain.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName, Me.clhDescription, Me.clhWorkstationName, Me.clhDatabaseDefaultName, Me.clhConsole, Me.clhPassword})
        Me.lsvMain.Name = "lsvMain"
        Me.lsvMain.SmallImageList = Me.imlListView
        Me.stpMainWorkStation.MinWidth = 0
        Me.stpMainUser.MinWidth = 0
        Me.stpMainDatabase.MinWidth = 0
        Me.stbMain.Name = "stbMain"
        Me.stpMainEnterprise.MinWidth = 0
        '
        'dstMain
        '
        Me.dstMain.DataSetName = "FdEnterpriseSchema"
        Me.dstMain.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'clhName
        '
        Me.clhName.Text = "Nome"
        Me.clhName.Width = 160
        '
        'clhDescription
        '
        Me.clhDescription.Text = "Descrizione"
        Me.clhDescription.Width = 260
        '
        'clhWorkstationName
        '
        Me.clhWorkstationName.Text = "Workstation"
        Me.clhWorkstationName.Width = 150
        '
        'clhDatabaseDefaultName
        '
        Me.clhDatabaseDefaultName.Text = "Database Default"
        Me.clhDatabaseDefaultName.Width = 150
        '
        'clhConsole
        '
        Me.clhConsole.Text = "Console"
        Me.clhConsole.Width = 150
        '
        'clhPassword
        '
        Me.clhPassword.Text = "Protetto da password"
        Me.clhPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.clhPassword.Width = 115
        '
        'tbbChangeUserPassword
        '
        Me.tbbChangeUserPassword.Enabled = False
        Me.tbbChangeUserPassword.ImageIndex = 5
        '
        'imlListView
        '
        Me.imlListView.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlListView.ImageStream = CType(resources.GetObject("imlListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlListView.TransparentColor = System.Drawing.Color.Transparent
        '
        'mniListViewChangePasswordSeparator
        '
        Me.mniListViewChangePasswordSeparator.Index = 5
        Me.mniListViewChangePasswordSeparator.Text = "-"
        '
        'mnimniListViewChangePassword
        '
        Me.mnimniListViewChangePassword.Index = 6
        Me.mnimniListViewChangePassword.Text = "Reimpostazione Password"
        '
        'FdUsersListForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.DataMember = "Users"
        Me.DataSource = Me.dstMain
        Me.FdRowModalFormType = GetType(FdUserRowForm)
        Me.FdShowStatusBar = False
        Me.Name = "FdUsersListForm"
        Me.ShowInTaskbar = False
        Me.Text = "Gestione utenti Enterprise"
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dstMain, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
