Namespace UI
Partial Class FdListEnvForm
    Inherits FdDatabaseEnvForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Protected WithEvents lsvMain As FdListView
    Friend WithEvents tbbNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDuplicate As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDelete As System.Windows.Forms.ToolBarButton
    Protected WithEvents cmpSqlFilterMain As FdSqlFilter
    Friend WithEvents tbbRefresh As System.Windows.Forms.ToolBarButton
    Protected WithEvents cmpSqlQueryMain As FdSqlQuery
    Friend WithEvents btnChiudi As FdButton
    Protected WithEvents tlbMain As System.Windows.Forms.ToolBar
    Protected WithEvents imlToolBar As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdListEnvForm))
        Me.lsvMain = New Vellelio.UI.FdListView()
        Me.cmnListView = New System.Windows.Forms.ContextMenu()
        Me.mniListViewNew = New System.Windows.Forms.MenuItem()
        Me.mniListViewDuplicate = New System.Windows.Forms.MenuItem()
        Me.mniListViewDelete = New System.Windows.Forms.MenuItem()
        Me.mniListViewSeparator = New System.Windows.Forms.MenuItem()
        Me.mniListViewProperty = New System.Windows.Forms.MenuItem()
        Me.tlbMain = New System.Windows.Forms.ToolBar()
        Me.tbbNew = New System.Windows.Forms.ToolBarButton()
        Me.tbbProperty = New System.Windows.Forms.ToolBarButton()
        Me.tbbDuplicate = New System.Windows.Forms.ToolBarButton()
        Me.tbbDelete = New System.Windows.Forms.ToolBarButton()
        Me.tbbRefresh = New System.Windows.Forms.ToolBarButton()
        Me.imlToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.cmpSqlFilterMain = New Vellelio.UI.FdSqlFilter(Me.components)
        Me.cmpSqlQueryMain = New Vellelio.UI.FdSqlQuery(Me.components)
        Me.btnChiudi = New Vellelio.UI.FdButton()
        CType(Me.stpMainCapsLock,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainNumLock,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainMessage,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainEnterprise,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainDatabase,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainUser,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainWorkStation,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.stpMainProgressBar,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        '
        'lsvMain
        '
        Me.lsvMain.ContextMenu = Me.cmnListView
        Me.lsvMain.FullRowSelect = true
        Me.lsvMain.GridLines = true
        Me.lsvMain.HideSelection = false
        Me.lsvMain.Location = New System.Drawing.Point(8, 36)
        Me.lsvMain.Name = "lsvMain"
        Me.lsvMain.Size = New System.Drawing.Size(1008, 568)
        Me.lsvMain.TabIndex = 1
        Me.lsvMain.View = System.Windows.Forms.View.Details
        '
        'cmnListView
        '
        Me.cmnListView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniListViewNew, Me.mniListViewDuplicate, Me.mniListViewDelete, Me.mniListViewSeparator, Me.mniListViewProperty})
        '
        'mniListViewNew
        '
        Me.mniListViewNew.Index = 0
        Me.mniListViewNew.Text = "Nuovo"
        '
        'mniListViewDuplicate
        '
        Me.mniListViewDuplicate.Index = 1
        Me.mniListViewDuplicate.Text = "Duplica"
        '
        'mniListViewDelete
        '
        Me.mniListViewDelete.Index = 2
        Me.mniListViewDelete.Text = "Elimina"
        '
        'mniListViewSeparator
        '
        Me.mniListViewSeparator.Index = 3
        Me.mniListViewSeparator.Text = "-"
        '
        'mniListViewProperty
        '
        Me.mniListViewProperty.Index = 4
        Me.mniListViewProperty.Text = "Proprietà"
        '
        'tlbMain
        '
        Me.tlbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbNew, Me.tbbProperty, Me.tbbDuplicate, Me.tbbDelete, Me.tbbRefresh})
        Me.tlbMain.DropDownArrows = true
        Me.tlbMain.ImageList = Me.imlToolBar
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = true
        Me.tlbMain.Size = New System.Drawing.Size(1016, 29)
        Me.tlbMain.TabIndex = 3
        '
        'tbbNew
        '
        Me.tbbNew.ImageIndex = 0
        '
        'tbbProperty
        '
        Me.tbbProperty.Enabled = false
        Me.tbbProperty.ImageIndex = 1
        '
        'tbbDuplicate
        '
        Me.tbbDuplicate.Enabled = false
        Me.tbbDuplicate.ImageIndex = 2
        '
        'tbbDelete
        '
        Me.tbbDelete.Enabled = false
        Me.tbbDelete.ImageIndex = 3
        '
        'tbbRefresh
        '
        Me.tbbRefresh.ImageIndex = 4
        Me.tbbRefresh.ToolTipText = "Aggiorna"
        '
        'imlToolBar
        '
        Me.imlToolBar.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlToolBar.ImageStream = CType(resources.GetObject("imlToolBar.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.imlToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmpSqlQueryMain
        '
        Me.cmpSqlQueryMain.FdFilter = Me.cmpSqlFilterMain
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.CausesValidation = false
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(932, 680)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 2
        Me.btnChiudi.Text = "Chiudi"
        '
        'FdListEnvForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.lsvMain)
        Me.Name = "FdListEnvForm"
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.lsvMain, 0)
        Me.Controls.SetChildIndex(Me.tlbMain, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        CType(Me.stpMainCapsLock,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainNumLock,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainMessage,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainEnterprise,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainDatabase,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainUser,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainWorkStation,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.stpMainProgressBar,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents mniListViewNew As System.Windows.Forms.MenuItem
    Friend WithEvents mniListViewDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mniListViewSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mniListViewProperty As System.Windows.Forms.MenuItem
    Friend WithEvents mniListViewDuplicate As System.Windows.Forms.MenuItem
    Protected WithEvents cmnListView As System.Windows.Forms.ContextMenu
    Friend WithEvents tbbProperty As System.Windows.Forms.ToolBarButton

End Class
End Namespace
