Partial Class FdTreeEditorControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Friend WithEvents cmnNode As System.Windows.Forms.ContextMenu
    Friend WithEvents mniNodeNew As System.Windows.Forms.MenuItem
    Friend WithEvents mniNodeRemove As System.Windows.Forms.MenuItem
    Friend WithEvents imlToolbar As System.Windows.Forms.ImageList
    Friend WithEvents imlTree As System.Windows.Forms.ImageList
    Friend WithEvents pnlTree As System.Windows.Forms.Panel
    Friend WithEvents tlbMain As System.Windows.Forms.ToolBar
    Friend WithEvents tbbRemove As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMoveUp As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMoveDown As System.Windows.Forms.ToolBarButton
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents lsvDetails As System.Windows.Forms.ListView
    Friend WithEvents tbbListviewMode As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmnListviewMode As System.Windows.Forms.ContextMenu
    Friend WithEvents mniListviewModeDetails As System.Windows.Forms.MenuItem
    Friend WithEvents mniListviewModeLargeIcons As System.Windows.Forms.MenuItem
    Friend WithEvents mniListviewModeList As System.Windows.Forms.MenuItem
    Friend WithEvents imlSmall As System.Windows.Forms.ImageList
    Friend WithEvents imlLarge As System.Windows.Forms.ImageList
    Friend WithEvents clhDescrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblRoot As FdLabelExt
    Friend WithEvents dstTree As FdTreeSchema
    Friend WithEvents tbbSaveNow As System.Windows.Forms.ToolBarButton
    Friend WithEvents tmrExpand As System.Windows.Forms.Timer
    Public WithEvents tvwSets As System.Windows.Forms.TreeView
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Friend WithEvents splVerticale As System.Windows.Forms.Splitter

    ' Richiesto da Progettazione controlli Windows Form.
    Private components As System.ComponentModel.IContainer

    ' Esegue l'override del metodo Dispose della Classe di base per terminare 
    ' la pulitura eseguita dai componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: la procedura che segue è richiesta da Progettazione componenti Windows Form
    'Può essere modificata in Progettazione componenti Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdTreeEditorControl))
        Me.cmnNode = New System.Windows.Forms.ContextMenu
        Me.mniNodeNew = New System.Windows.Forms.MenuItem
        Me.mniNodeRemove = New System.Windows.Forms.MenuItem
        Me.imlToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.imlTree = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlTree = New System.Windows.Forms.Panel
        Me.tvwSets = New System.Windows.Forms.TreeView
        Me.lblRoot = New FdLabelExt
        Me.tlbMain = New System.Windows.Forms.ToolBar
        Me.tbbNew = New System.Windows.Forms.ToolBarButton
        Me.tbbRemove = New System.Windows.Forms.ToolBarButton
        Me.tbbMoveUp = New System.Windows.Forms.ToolBarButton
        Me.tbbMoveDown = New System.Windows.Forms.ToolBarButton
        Me.tbbListviewMode = New System.Windows.Forms.ToolBarButton
        Me.cmnListviewMode = New System.Windows.Forms.ContextMenu
        Me.mniListviewModeDetails = New System.Windows.Forms.MenuItem
        Me.mniListviewModeLargeIcons = New System.Windows.Forms.MenuItem
        Me.mniListviewModeList = New System.Windows.Forms.MenuItem
        Me.tbbSaveNow = New System.Windows.Forms.ToolBarButton
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.lsvDetails = New System.Windows.Forms.ListView
        Me.clhDescrizione = New System.Windows.Forms.ColumnHeader
        Me.clhID = New System.Windows.Forms.ColumnHeader
        Me.imlLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.splVerticale = New System.Windows.Forms.Splitter
        Me.dstTree = New FdTreeSchema
        Me.tmrExpand = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTree.SuspendLayout()
        Me.pnlControls.SuspendLayout()
        CType(Me.dstTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmnNode
        '
        Me.cmnNode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniNodeNew, Me.mniNodeRemove})
        '
        'mniNodeNew
        '
        Me.mniNodeNew.Index = 0
        Me.mniNodeNew.Text = "Nuovo sottoinsieme"
        '
        'mniNodeRemove
        '
        Me.mniNodeRemove.Index = 1
        Me.mniNodeRemove.Text = "Cancella"
        '
        'imlToolbar
        '
        Me.imlToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlToolbar.ImageSize = New System.Drawing.Size(32, 32)
        Me.imlToolbar.ImageStream = CType(resources.GetObject("imlToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlToolbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'imlTree
        '
        Me.imlTree.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlTree.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlTree.ImageStream = CType(resources.GetObject("imlTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTree.TransparentColor = System.Drawing.Color.Transparent
        '
        'pnlTree
        '
        Me.pnlTree.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTree.Controls.Add(Me.tvwSets)
        Me.pnlTree.Controls.Add(Me.lblRoot)
        Me.pnlTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTree.Location = New System.Drawing.Point(0, 0)
        Me.pnlTree.Name = "pnlTree"
        Me.pnlTree.Size = New System.Drawing.Size(165, 318)
        Me.pnlTree.TabIndex = 1
        '
        'tvwSets
        '
        Me.tvwSets.AllowDrop = True
        Me.tvwSets.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvwSets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwSets.ImageIndex = 1
        Me.tvwSets.ImageList = Me.imlTree
        Me.tvwSets.Location = New System.Drawing.Point(0, 18)
        Me.tvwSets.Name = "tvwSets"
        Me.tvwSets.SelectedImageIndex = 1
        Me.tvwSets.Size = New System.Drawing.Size(161, 296)
        Me.tvwSets.TabIndex = 0
        '
        'lblRoot
        '
        Me.lblRoot.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblRoot.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRoot.FdTranslate = True
        Me.lblRoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoot.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblRoot.Location = New System.Drawing.Point(0, 0)
        Me.lblRoot.Name = "lblRoot"
        Me.lblRoot.Size = New System.Drawing.Size(161, 18)
        Me.lblRoot.TabIndex = 1
        Me.lblRoot.Text = "Radice"
        Me.lblRoot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tlbMain
        '
        Me.tlbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbNew, Me.tbbRemove, Me.tbbMoveUp, Me.tbbMoveDown, Me.tbbListviewMode, Me.tbbSaveNow})
        Me.tlbMain.Divider = False
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.imlToolbar
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(676, 42)
        Me.tlbMain.TabIndex = 3
        Me.tlbMain.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.tlbMain.Wrappable = False
        '
        'tbbNew
        '
        Me.tbbNew.ImageIndex = 0
        Me.tbbNew.Text = "Nuovo"
        Me.tbbNew.ToolTipText = "Aggiunge un nuovo nodo al nodo selezionato"
        '
        'tbbRemove
        '
        Me.tbbRemove.ImageIndex = 1
        Me.tbbRemove.Text = "Cancella"
        Me.tbbRemove.ToolTipText = "Rimuove il nodo selezionato"
        '
        'tbbMoveUp
        '
        Me.tbbMoveUp.ImageIndex = 2
        Me.tbbMoveUp.Text = "Sposta in sù"
        Me.tbbMoveUp.ToolTipText = "Sposta in sù il nodo selezionato"
        '
        'tbbMoveDown
        '
        Me.tbbMoveDown.ImageIndex = 3
        Me.tbbMoveDown.Text = "Sposta in giù"
        Me.tbbMoveDown.ToolTipText = "Sposta in giù il nodo selezionato"
        '
        'tbbListviewMode
        '
        Me.tbbListviewMode.DropDownMenu = Me.cmnListviewMode
        Me.tbbListviewMode.ImageIndex = 4
        Me.tbbListviewMode.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbListviewMode.Text = "Modo visualizzazione"
        Me.tbbListviewMode.ToolTipText = "Permette di scegliere il modo di visualizzazione degli oggetti"
        '
        'cmnListviewMode
        '
        Me.cmnListviewMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniListviewModeDetails, Me.mniListviewModeLargeIcons, Me.mniListviewModeList})
        '
        'mniListviewModeDetails
        '
        Me.mniListviewModeDetails.Checked = True
        Me.mniListviewModeDetails.Index = 0
        Me.mniListviewModeDetails.RadioCheck = True
        Me.mniListviewModeDetails.Text = "Dettagli"
        '
        'mniListviewModeLargeIcons
        '
        Me.mniListviewModeLargeIcons.Index = 1
        Me.mniListviewModeLargeIcons.RadioCheck = True
        Me.mniListviewModeLargeIcons.Text = "Icone grandi"
        '
        'mniListviewModeList
        '
        Me.mniListviewModeList.Index = 2
        Me.mniListviewModeList.RadioCheck = True
        Me.mniListviewModeList.Text = "Lista"
        '
        'tbbSaveNow
        '
        Me.tbbSaveNow.ImageIndex = 6
        Me.tbbSaveNow.Text = "Salva adesso"
        Me.tbbSaveNow.ToolTipText = "Salva le modifiche apportate"
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.lsvDetails)
        Me.pnlControls.Controls.Add(Me.splVerticale)
        Me.pnlControls.Controls.Add(Me.pnlTree)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlControls.Location = New System.Drawing.Point(0, 42)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(676, 318)
        Me.pnlControls.TabIndex = 4
        '
        'lsvDetails
        '
        Me.lsvDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.lsvDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhDescrizione, Me.clhID})
        Me.lsvDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvDetails.FullRowSelect = True
        Me.lsvDetails.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvDetails.HideSelection = False
        Me.lsvDetails.LabelEdit = True
        Me.lsvDetails.LargeImageList = Me.imlLarge
        Me.lsvDetails.Location = New System.Drawing.Point(169, 0)
        Me.lsvDetails.Name = "lsvDetails"
        Me.lsvDetails.Size = New System.Drawing.Size(507, 318)
        Me.lsvDetails.SmallImageList = Me.imlSmall
        Me.lsvDetails.TabIndex = 3
        Me.lsvDetails.View = System.Windows.Forms.View.Details
        '
        'clhDescrizione
        '
        Me.clhDescrizione.Text = "Descrizione"
        Me.clhDescrizione.Width = 350
        '
        'clhID
        '
        Me.clhID.Text = "ID"
        Me.clhID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imlLarge
        '
        Me.imlLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.imlLarge.ImageStream = CType(resources.GetObject("imlLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'imlSmall
        '
        Me.imlSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'splVerticale
        '
        Me.splVerticale.BackColor = System.Drawing.Color.Red
        Me.splVerticale.Location = New System.Drawing.Point(165, 0)
        Me.splVerticale.Name = "splVerticale"
        Me.splVerticale.Size = New System.Drawing.Size(4, 318)
        Me.splVerticale.TabIndex = 4
        Me.splVerticale.TabStop = False
        '
        'dstTree
        '
        Me.dstTree.DataSetName = "FdTreeSchema"
        Me.dstTree.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'tmrExpand
        '
        Me.tmrExpand.Interval = 1500
        '
        'FdTreeEditorControl
        '
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.tlbMain)
        Me.Name = "FdTreeEditorControl"
        Me.Size = New System.Drawing.Size(676, 360)
        Me.pnlTree.ResumeLayout(False)
        Me.pnlControls.ResumeLayout(False)
        CType(Me.dstTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
