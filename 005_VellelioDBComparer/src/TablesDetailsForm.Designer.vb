Imports Vellelio.WinForm.Language

Partial Class TablesDetailsForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TablesDetailsForm))
        Me.tbcAlignTable = New System.Windows.Forms.TabControl
        Me.tbpColumns = New System.Windows.Forms.TabPage
        Me.grbDestination = New System.Windows.Forms.GroupBox
        Me.lsvTableDestination = New Vellelio.UI.FdListView
        Me.clhNomeDestination = New System.Windows.Forms.ColumnHeader
        Me.clhIDDestination = New System.Windows.Forms.ColumnHeader
        Me.clhTipoDestination = New System.Windows.Forms.ColumnHeader
        Me.clhMaxLenDestination = New System.Windows.Forms.ColumnHeader
        Me.cmnDestination = New System.Windows.Forms.ContextMenu
        Me.mniDelete = New System.Windows.Forms.MenuItem
        Me.mniPrimaryKey = New System.Windows.Forms.MenuItem
        Me.imlKeys = New System.Windows.Forms.ImageList(Me.components)
        Me.lblPropertiesDestination = New System.Windows.Forms.Label
        Me.HSplitterDestination = New System.Windows.Forms.Splitter
        Me.pgrDestination = New System.Windows.Forms.PropertyGrid
        Me.ColumnsVSplitter = New System.Windows.Forms.Splitter
        Me.grbSource = New System.Windows.Forms.GroupBox
        Me.lsvTableSource = New Vellelio.UI.FdListView
        Me.clhNomeSource = New System.Windows.Forms.ColumnHeader
        Me.clhIDSource = New System.Windows.Forms.ColumnHeader
        Me.clhTipoSource = New System.Windows.Forms.ColumnHeader
        Me.clhMaxLenSource = New System.Windows.Forms.ColumnHeader
        Me.cmnSource = New System.Windows.Forms.ContextMenu
        Me.mniCopy = New System.Windows.Forms.MenuItem
        Me.lblPropertiesSource = New System.Windows.Forms.Label
        Me.HSplitterSource = New System.Windows.Forms.Splitter
        Me.pgrSource = New System.Windows.Forms.PropertyGrid
        Me.grblegenda = New System.Windows.Forms.GroupBox
        Me.lblColModified = New LabelControl
        Me.lblColAdded = New LabelControl
        Me.lblColRemoved = New LabelControl
        Me.lblColUnmodified = New LabelControl
        Me.tbpIndexes = New System.Windows.Forms.TabPage
        Me.cntIndexesDestination = New Vellelio.DBComparer.TableElementListControl
        Me.IndexesVSplitter = New System.Windows.Forms.Splitter
        Me.cntIndexesSource = New Vellelio.DBComparer.TableElementListControl
        Me.grbLegendaIndexes = New System.Windows.Forms.GroupBox
        Me.lblIndexUnmodified = New LabelControl
        Me.lblIndexModified = New LabelControl
        Me.lblIndexAdded = New LabelControl
        Me.lblIndexRemoved = New LabelControl
        Me.tbpCheck = New System.Windows.Forms.TabPage
        Me.cntCheckDestination = New Vellelio.DBComparer.TableElementListControl
        Me.CheckVSplitter = New System.Windows.Forms.Splitter
        Me.cntCheckSource = New Vellelio.DBComparer.TableElementListControl
        Me.grbLegendaCheck = New System.Windows.Forms.GroupBox
        Me.lblCheckUnmodified = New LabelControl
        Me.lblCheckModified = New LabelControl
        Me.lblCheckAdded = New LabelControl
        Me.lblCheckRemoved = New LabelControl
        Me.tbpTriggers = New System.Windows.Forms.TabPage
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.cntTriggersDestination = New Vellelio.DBComparer.TableElementListControl
        Me.cntTriggersSource = New Vellelio.DBComparer.TableElementListControl
        Me.grbLegendaTriggers = New System.Windows.Forms.GroupBox
        Me.lblTriggerUnmodified = New LabelControl
        Me.lblTriggerModified = New LabelControl
        Me.lblTriggerAdded = New LabelControl
        Me.lblTriggerRemoved = New LabelControl
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.btnRefresh = New Vellelio.UI.FdButton
        Me.btnClose = New Vellelio.UI.FdButton
        Me.clhTipo = New System.Windows.Forms.ColumnHeader
        Me.clhTipoD = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.tbcAlignTable.SuspendLayout()
        Me.tbpColumns.SuspendLayout()
        Me.grbDestination.SuspendLayout()
        Me.grbSource.SuspendLayout()
        Me.grblegenda.SuspendLayout()
        Me.tbpIndexes.SuspendLayout()
        Me.grbLegendaIndexes.SuspendLayout()
        Me.tbpCheck.SuspendLayout()
        Me.grbLegendaCheck.SuspendLayout()
        Me.tbpTriggers.SuspendLayout()
        Me.grbLegendaTriggers.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcAlignTable
        '
        Me.tbcAlignTable.Controls.Add(Me.tbpColumns)
        Me.tbcAlignTable.Controls.Add(Me.tbpIndexes)
        Me.tbcAlignTable.Controls.Add(Me.tbpCheck)
        Me.tbcAlignTable.Controls.Add(Me.tbpTriggers)
        Me.tbcAlignTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcAlignTable.Location = New System.Drawing.Point(0, 0)
        Me.tbcAlignTable.Name = "tbcAlignTable"
        Me.tbcAlignTable.SelectedIndex = 0
        Me.tbcAlignTable.Size = New System.Drawing.Size(992, 613)
        Me.tbcAlignTable.TabIndex = 0
        '
        'tbpColumns
        '
        Me.tbpColumns.Controls.Add(Me.grbDestination)
        Me.tbpColumns.Controls.Add(Me.ColumnsVSplitter)
        Me.tbpColumns.Controls.Add(Me.grbSource)
        Me.tbpColumns.Controls.Add(Me.grblegenda)
        Me.tbpColumns.Location = New System.Drawing.Point(4, 22)
        Me.tbpColumns.Name = "tbpColumns"
        Me.tbpColumns.Size = New System.Drawing.Size(984, 587)
        Me.tbpColumns.TabIndex = 0
        Me.tbpColumns.Text = "Columns"
        '
        'grbDestination
        '
        Me.grbDestination.Controls.Add(Me.lsvTableDestination)
        Me.grbDestination.Controls.Add(Me.lblPropertiesDestination)
        Me.grbDestination.Controls.Add(Me.HSplitterDestination)
        Me.grbDestination.Controls.Add(Me.pgrDestination)
        Me.grbDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbDestination.Location = New System.Drawing.Point(495, 40)
        Me.grbDestination.Name = "grbDestination"
        Me.grbDestination.Size = New System.Drawing.Size(489, 547)
        Me.grbDestination.TabIndex = 7
        Me.grbDestination.TabStop = False
        Me.grbDestination.Text = "Destination table"
        '
        'lsvTableDestination
        '
        Me.lsvTableDestination.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhNomeDestination, Me.clhIDDestination, Me.clhTipoDestination, Me.clhMaxLenDestination})
        Me.lsvTableDestination.ContextMenu = Me.cmnDestination
        Me.lsvTableDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTableDestination.FdItemToolTips = True
        Me.lsvTableDestination.FullRowSelect = True
        Me.lsvTableDestination.GridLines = True
        Me.lsvTableDestination.HideSelection = False
        Me.lsvTableDestination.Location = New System.Drawing.Point(3, 16)
        Me.lsvTableDestination.Name = "lsvTableDestination"
        Me.lsvTableDestination.Size = New System.Drawing.Size(483, 284)
        Me.lsvTableDestination.SmallImageList = Me.imlKeys
        Me.lsvTableDestination.TabIndex = 1
        Me.lsvTableDestination.View = System.Windows.Forms.View.Details
        '
        'clhNomeDestination
        '
        Me.clhNomeDestination.Text = "Column"
        Me.clhNomeDestination.Width = 230
        '
        'clhIDDestination
        '
        Me.clhIDDestination.Text = "ID"
        Me.clhIDDestination.Width = 30
        '
        'clhTipoDestination
        '
        Me.clhTipoDestination.Text = "Type"
        Me.clhTipoDestination.Width = 100
        '
        'clhMaxLenDestination
        '
        Me.clhMaxLenDestination.Text = "Max Len"
        Me.clhMaxLenDestination.Width = 100
        '
        'cmnDestination
        '
        Me.cmnDestination.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniDelete, Me.mniPrimaryKey})
        '
        'mniDelete
        '
        Me.mniDelete.Index = 0
        Me.mniDelete.Text = "Cancella"
        '
        'mniPrimaryKey
        '
        Me.mniPrimaryKey.Index = 1
        Me.mniPrimaryKey.Text = "Gestione PK"
        '
        'imlKeys
        '
        Me.imlKeys.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlKeys.ImageStream = CType(resources.GetObject("imlKeys.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlKeys.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblPropertiesDestination
        '
        Me.lblPropertiesDestination.BackColor = System.Drawing.SystemColors.Desktop
        Me.lblPropertiesDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPropertiesDestination.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPropertiesDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPropertiesDestination.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblPropertiesDestination.Location = New System.Drawing.Point(3, 300)
        Me.lblPropertiesDestination.Name = "lblPropertiesDestination"
        Me.lblPropertiesDestination.Size = New System.Drawing.Size(483, 23)
        Me.lblPropertiesDestination.TabIndex = 5
        Me.lblPropertiesDestination.Text = "Properties"
        Me.lblPropertiesDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HSplitterDestination
        '
        Me.HSplitterDestination.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HSplitterDestination.Location = New System.Drawing.Point(3, 323)
        Me.HSplitterDestination.Name = "HSplitterDestination"
        Me.HSplitterDestination.Size = New System.Drawing.Size(483, 3)
        Me.HSplitterDestination.TabIndex = 3
        Me.HSplitterDestination.TabStop = False
        '
        'pgrDestination
        '
        Me.pgrDestination.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pgrDestination.CommandsBackColor = System.Drawing.SystemColors.ControlLight
        Me.pgrDestination.CommandsVisibleIfAvailable = True
        Me.pgrDestination.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pgrDestination.HelpVisible = False
        Me.pgrDestination.LargeButtons = False
        Me.pgrDestination.LineColor = System.Drawing.SystemColors.ControlLight
        Me.pgrDestination.Location = New System.Drawing.Point(3, 326)
        Me.pgrDestination.Name = "pgrDestination"
        Me.pgrDestination.Size = New System.Drawing.Size(483, 218)
        Me.pgrDestination.TabIndex = 2
        Me.pgrDestination.Text = "PropertyGrid"
        Me.pgrDestination.ToolbarVisible = False
        Me.pgrDestination.ViewBackColor = System.Drawing.SystemColors.Window
        Me.pgrDestination.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'ColumnsVSplitter
        '
        Me.ColumnsVSplitter.Location = New System.Drawing.Point(492, 40)
        Me.ColumnsVSplitter.Name = "ColumnsVSplitter"
        Me.ColumnsVSplitter.Size = New System.Drawing.Size(3, 547)
        Me.ColumnsVSplitter.TabIndex = 6
        Me.ColumnsVSplitter.TabStop = False
        '
        'grbSource
        '
        Me.grbSource.Controls.Add(Me.lsvTableSource)
        Me.grbSource.Controls.Add(Me.lblPropertiesSource)
        Me.grbSource.Controls.Add(Me.HSplitterSource)
        Me.grbSource.Controls.Add(Me.pgrSource)
        Me.grbSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.grbSource.Location = New System.Drawing.Point(0, 40)
        Me.grbSource.Name = "grbSource"
        Me.grbSource.Size = New System.Drawing.Size(492, 547)
        Me.grbSource.TabIndex = 5
        Me.grbSource.TabStop = False
        Me.grbSource.Text = "Source table"
        '
        'lsvTableSource
        '
        Me.lsvTableSource.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhNomeSource, Me.clhIDSource, Me.clhTipoSource, Me.clhMaxLenSource})
        Me.lsvTableSource.ContextMenu = Me.cmnSource
        Me.lsvTableSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvTableSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTableSource.FdItemToolTips = True
        Me.lsvTableSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvTableSource.FullRowSelect = True
        Me.lsvTableSource.GridLines = True
        Me.lsvTableSource.HideSelection = False
        Me.lsvTableSource.Location = New System.Drawing.Point(3, 16)
        Me.lsvTableSource.Name = "lsvTableSource"
        Me.lsvTableSource.Size = New System.Drawing.Size(486, 284)
        Me.lsvTableSource.SmallImageList = Me.imlKeys
        Me.lsvTableSource.TabIndex = 1
        Me.lsvTableSource.View = System.Windows.Forms.View.Details
        '
        'clhNomeSource
        '
        Me.clhNomeSource.Text = "Column"
        Me.clhNomeSource.Width = 230
        '
        'clhIDSource
        '
        Me.clhIDSource.Text = "ID"
        Me.clhIDSource.Width = 30
        '
        'clhTipoSource
        '
        Me.clhTipoSource.Text = "Type"
        Me.clhTipoSource.Width = 100
        '
        'clhMaxLenSource
        '
        Me.clhMaxLenSource.Text = "Max Len"
        Me.clhMaxLenSource.Width = 100
        '
        'cmnSource
        '
        Me.cmnSource.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mniCopy})
        '
        'mniCopy
        '
        Me.mniCopy.Index = 0
        Me.mniCopy.Text = "Copia"
        '
        'lblPropertiesSource
        '
        Me.lblPropertiesSource.BackColor = System.Drawing.SystemColors.Desktop
        Me.lblPropertiesSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPropertiesSource.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPropertiesSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPropertiesSource.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblPropertiesSource.Location = New System.Drawing.Point(3, 300)
        Me.lblPropertiesSource.Name = "lblPropertiesSource"
        Me.lblPropertiesSource.Size = New System.Drawing.Size(486, 23)
        Me.lblPropertiesSource.TabIndex = 4
        Me.lblPropertiesSource.Text = "Properties"
        Me.lblPropertiesSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HSplitterSource
        '
        Me.HSplitterSource.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HSplitterSource.Location = New System.Drawing.Point(3, 323)
        Me.HSplitterSource.Name = "HSplitterSource"
        Me.HSplitterSource.Size = New System.Drawing.Size(486, 3)
        Me.HSplitterSource.TabIndex = 3
        Me.HSplitterSource.TabStop = False
        '
        'pgrSource
        '
        Me.pgrSource.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pgrSource.CommandsBackColor = System.Drawing.SystemColors.ControlLight
        Me.pgrSource.CommandsVisibleIfAvailable = True
        Me.pgrSource.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pgrSource.HelpVisible = False
        Me.pgrSource.LargeButtons = False
        Me.pgrSource.LineColor = System.Drawing.SystemColors.ControlLight
        Me.pgrSource.Location = New System.Drawing.Point(3, 326)
        Me.pgrSource.Name = "pgrSource"
        Me.pgrSource.Size = New System.Drawing.Size(486, 218)
        Me.pgrSource.TabIndex = 2
        Me.pgrSource.Text = "PropertyGrid"
        Me.pgrSource.ToolbarVisible = False
        Me.pgrSource.ViewBackColor = System.Drawing.SystemColors.Window
        Me.pgrSource.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'grblegenda
        '
        Me.grblegenda.Controls.Add(Me.lblColModified)
        Me.grblegenda.Controls.Add(Me.lblColAdded)
        Me.grblegenda.Controls.Add(Me.lblColRemoved)
        Me.grblegenda.Controls.Add(Me.lblColUnmodified)
        Me.grblegenda.Dock = System.Windows.Forms.DockStyle.Top
        Me.grblegenda.Location = New System.Drawing.Point(0, 0)
        Me.grblegenda.Name = "grblegenda"
        Me.grblegenda.Size = New System.Drawing.Size(984, 40)
        Me.grblegenda.TabIndex = 4
        Me.grblegenda.TabStop = False
        '
        'lblColModified
        '
        Me.lblColModified.Color = System.Drawing.Color.Blue
        Me.lblColModified.Description = "Column Modified"
        Me.lblColModified.Location = New System.Drawing.Point(171, 10)
        Me.lblColModified.Name = "lblColModified"
        Me.lblColModified.Size = New System.Drawing.Size(128, 24)
        Me.lblColModified.TabIndex = 0
        '
        'lblColAdded
        '
        Me.lblColAdded.Color = System.Drawing.Color.Red
        Me.lblColAdded.Description = "Column Added"
        Me.lblColAdded.Location = New System.Drawing.Point(17, 10)
        Me.lblColAdded.Name = "lblColAdded"
        Me.lblColAdded.Size = New System.Drawing.Size(128, 24)
        Me.lblColAdded.TabIndex = 0
        '
        'lblColRemoved
        '
        Me.lblColRemoved.Color = System.Drawing.Color.Green
        Me.lblColRemoved.Description = "Column Removed"
        Me.lblColRemoved.Location = New System.Drawing.Point(325, 10)
        Me.lblColRemoved.Name = "lblColRemoved"
        Me.lblColRemoved.Size = New System.Drawing.Size(128, 24)
        Me.lblColRemoved.TabIndex = 0
        '
        'lblColUnmodified
        '
        Me.lblColUnmodified.Color = System.Drawing.SystemColors.ControlText
        Me.lblColUnmodified.Description = "Column Unchanged"
        Me.lblColUnmodified.Location = New System.Drawing.Point(479, 10)
        Me.lblColUnmodified.Name = "lblColUnmodified"
        Me.lblColUnmodified.Size = New System.Drawing.Size(129, 24)
        Me.lblColUnmodified.TabIndex = 0
        '
        'tbpIndexes
        '
        Me.tbpIndexes.Controls.Add(Me.cntIndexesDestination)
        Me.tbpIndexes.Controls.Add(Me.IndexesVSplitter)
        Me.tbpIndexes.Controls.Add(Me.cntIndexesSource)
        Me.tbpIndexes.Controls.Add(Me.grbLegendaIndexes)
        Me.tbpIndexes.Location = New System.Drawing.Point(4, 22)
        Me.tbpIndexes.Name = "tbpIndexes"
        Me.tbpIndexes.Size = New System.Drawing.Size(984, 587)
        Me.tbpIndexes.TabIndex = 1
        Me.tbpIndexes.Text = "Indexes & Keys"
        '
        'cntIndexesDestination
        '
        Me.cntIndexesDestination.AdActionText = "Delete selected Items"
        Me.cntIndexesDestination.AdIsActionEnabled = True
        Me.cntIndexesDestination.AdTitle = "Destinazione"
        Me.cntIndexesDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntIndexesDestination.Location = New System.Drawing.Point(493, 40)
        Me.cntIndexesDestination.Name = "cntIndexesDestination"
        Me.cntIndexesDestination.Size = New System.Drawing.Size(491, 547)
        Me.cntIndexesDestination.TabIndex = 8
        '
        'IndexesVSplitter
        '
        Me.IndexesVSplitter.Location = New System.Drawing.Point(490, 40)
        Me.IndexesVSplitter.Name = "IndexesVSplitter"
        Me.IndexesVSplitter.Size = New System.Drawing.Size(3, 547)
        Me.IndexesVSplitter.TabIndex = 7
        Me.IndexesVSplitter.TabStop = False
        '
        'cntIndexesSource
        '
        Me.cntIndexesSource.AdActionText = "Copy selected items"
        Me.cntIndexesSource.AdIsActionEnabled = True
        Me.cntIndexesSource.AdTitle = "Sorgente"
        Me.cntIndexesSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.cntIndexesSource.Location = New System.Drawing.Point(0, 40)
        Me.cntIndexesSource.Name = "cntIndexesSource"
        Me.cntIndexesSource.Size = New System.Drawing.Size(490, 547)
        Me.cntIndexesSource.TabIndex = 6
        '
        'grbLegendaIndexes
        '
        Me.grbLegendaIndexes.Controls.Add(Me.lblIndexUnmodified)
        Me.grbLegendaIndexes.Controls.Add(Me.lblIndexModified)
        Me.grbLegendaIndexes.Controls.Add(Me.lblIndexAdded)
        Me.grbLegendaIndexes.Controls.Add(Me.lblIndexRemoved)
        Me.grbLegendaIndexes.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbLegendaIndexes.Location = New System.Drawing.Point(0, 0)
        Me.grbLegendaIndexes.Name = "grbLegendaIndexes"
        Me.grbLegendaIndexes.Size = New System.Drawing.Size(984, 40)
        Me.grbLegendaIndexes.TabIndex = 5
        Me.grbLegendaIndexes.TabStop = False
        '
        'lblIndexUnmodified
        '
        Me.lblIndexUnmodified.Color = System.Drawing.SystemColors.ControlText
        Me.lblIndexUnmodified.Description = "Index Unchanged"
        Me.lblIndexUnmodified.Location = New System.Drawing.Point(482, 10)
        Me.lblIndexUnmodified.Name = "lblIndexUnmodified"
        Me.lblIndexUnmodified.Size = New System.Drawing.Size(121, 24)
        Me.lblIndexUnmodified.TabIndex = 1
        '
        'lblIndexModified
        '
        Me.lblIndexModified.Color = System.Drawing.Color.Blue
        Me.lblIndexModified.Description = "Index Modified"
        Me.lblIndexModified.Location = New System.Drawing.Point(172, 10)
        Me.lblIndexModified.Name = "lblIndexModified"
        Me.lblIndexModified.Size = New System.Drawing.Size(128, 24)
        Me.lblIndexModified.TabIndex = 0
        '
        'lblIndexAdded
        '
        Me.lblIndexAdded.Color = System.Drawing.Color.Red
        Me.lblIndexAdded.Description = "Index Added"
        Me.lblIndexAdded.Location = New System.Drawing.Point(17, 10)
        Me.lblIndexAdded.Name = "lblIndexAdded"
        Me.lblIndexAdded.Size = New System.Drawing.Size(128, 24)
        Me.lblIndexAdded.TabIndex = 0
        '
        'lblIndexRemoved
        '
        Me.lblIndexRemoved.Color = System.Drawing.Color.Green
        Me.lblIndexRemoved.Description = "Index Removed"
        Me.lblIndexRemoved.Location = New System.Drawing.Point(327, 10)
        Me.lblIndexRemoved.Name = "lblIndexRemoved"
        Me.lblIndexRemoved.Size = New System.Drawing.Size(128, 24)
        Me.lblIndexRemoved.TabIndex = 0
        '
        'tbpCheck
        '
        Me.tbpCheck.Controls.Add(Me.cntCheckDestination)
        Me.tbpCheck.Controls.Add(Me.CheckVSplitter)
        Me.tbpCheck.Controls.Add(Me.cntCheckSource)
        Me.tbpCheck.Controls.Add(Me.grbLegendaCheck)
        Me.tbpCheck.Location = New System.Drawing.Point(4, 22)
        Me.tbpCheck.Name = "tbpCheck"
        Me.tbpCheck.Size = New System.Drawing.Size(984, 587)
        Me.tbpCheck.TabIndex = 2
        Me.tbpCheck.Text = "Check Constraints"
        '
        'cntCheckDestination
        '
        Me.cntCheckDestination.AdActionText = "Delete selected Items"
        Me.cntCheckDestination.AdIsActionEnabled = True
        Me.cntCheckDestination.AdTitle = "Destinazione"
        Me.cntCheckDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntCheckDestination.Location = New System.Drawing.Point(493, 40)
        Me.cntCheckDestination.Name = "cntCheckDestination"
        Me.cntCheckDestination.Size = New System.Drawing.Size(491, 547)
        Me.cntCheckDestination.TabIndex = 9
        '
        'CheckVSplitter
        '
        Me.CheckVSplitter.Location = New System.Drawing.Point(490, 40)
        Me.CheckVSplitter.Name = "CheckVSplitter"
        Me.CheckVSplitter.Size = New System.Drawing.Size(3, 547)
        Me.CheckVSplitter.TabIndex = 8
        Me.CheckVSplitter.TabStop = False
        '
        'cntCheckSource
        '
        Me.cntCheckSource.AdActionText = "Copy selected items"
        Me.cntCheckSource.AdIsActionEnabled = True
        Me.cntCheckSource.AdTitle = "Sorgente"
        Me.cntCheckSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.cntCheckSource.Location = New System.Drawing.Point(0, 40)
        Me.cntCheckSource.Name = "cntCheckSource"
        Me.cntCheckSource.Size = New System.Drawing.Size(490, 547)
        Me.cntCheckSource.TabIndex = 7
        '
        'grbLegendaCheck
        '
        Me.grbLegendaCheck.Controls.Add(Me.lblCheckUnmodified)
        Me.grbLegendaCheck.Controls.Add(Me.lblCheckModified)
        Me.grbLegendaCheck.Controls.Add(Me.lblCheckAdded)
        Me.grbLegendaCheck.Controls.Add(Me.lblCheckRemoved)
        Me.grbLegendaCheck.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbLegendaCheck.Location = New System.Drawing.Point(0, 0)
        Me.grbLegendaCheck.Name = "grbLegendaCheck"
        Me.grbLegendaCheck.Size = New System.Drawing.Size(984, 40)
        Me.grbLegendaCheck.TabIndex = 6
        Me.grbLegendaCheck.TabStop = False
        '
        'lblCheckUnmodified
        '
        Me.lblCheckUnmodified.Color = System.Drawing.SystemColors.ControlText
        Me.lblCheckUnmodified.Description = "Constraint Unchanged"
        Me.lblCheckUnmodified.Location = New System.Drawing.Point(482, 10)
        Me.lblCheckUnmodified.Name = "lblCheckUnmodified"
        Me.lblCheckUnmodified.Size = New System.Drawing.Size(142, 24)
        Me.lblCheckUnmodified.TabIndex = 2
        '
        'lblCheckModified
        '
        Me.lblCheckModified.Color = System.Drawing.Color.Blue
        Me.lblCheckModified.Description = "Constraint Modified"
        Me.lblCheckModified.Location = New System.Drawing.Point(172, 10)
        Me.lblCheckModified.Name = "lblCheckModified"
        Me.lblCheckModified.Size = New System.Drawing.Size(128, 24)
        Me.lblCheckModified.TabIndex = 0
        '
        'lblCheckAdded
        '
        Me.lblCheckAdded.Color = System.Drawing.Color.Red
        Me.lblCheckAdded.Description = "Constraint Added"
        Me.lblCheckAdded.Location = New System.Drawing.Point(17, 10)
        Me.lblCheckAdded.Name = "lblCheckAdded"
        Me.lblCheckAdded.Size = New System.Drawing.Size(128, 24)
        Me.lblCheckAdded.TabIndex = 0
        '
        'lblCheckRemoved
        '
        Me.lblCheckRemoved.Color = System.Drawing.Color.Green
        Me.lblCheckRemoved.Description = "Constraint Removed"
        Me.lblCheckRemoved.Location = New System.Drawing.Point(327, 10)
        Me.lblCheckRemoved.Name = "lblCheckRemoved"
        Me.lblCheckRemoved.Size = New System.Drawing.Size(133, 24)
        Me.lblCheckRemoved.TabIndex = 0
        '
        'tbpTriggers
        '
        Me.tbpTriggers.Controls.Add(Me.cntTriggersDestination)
        Me.tbpTriggers.Controls.Add(Me.Splitter1)
        Me.tbpTriggers.Controls.Add(Me.cntTriggersSource)
        Me.tbpTriggers.Controls.Add(Me.grbLegendaTriggers)
        Me.tbpTriggers.Location = New System.Drawing.Point(4, 22)
        Me.tbpTriggers.Name = "tbpTriggers"
        Me.tbpTriggers.Size = New System.Drawing.Size(984, 587)
        Me.tbpTriggers.TabIndex = 3
        Me.tbpTriggers.Text = "Triggers"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(490, 40)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 547)
        Me.Splitter1.TabIndex = 7
        Me.Splitter1.TabStop = False
        '
        'cntTriggersDestination
        '
        Me.cntTriggersDestination.AdActionText = "Delete selected Items"
        Me.cntTriggersDestination.AdIsActionEnabled = True
        Me.cntTriggersDestination.AdTitle = "Destinazione"
        Me.cntTriggersDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntTriggersDestination.Location = New System.Drawing.Point(490, 40)
        Me.cntTriggersDestination.Name = "cntTriggersDestination"
        Me.cntTriggersDestination.Size = New System.Drawing.Size(494, 547)
        Me.cntTriggersDestination.TabIndex = 1
        '
        'cntTriggersSource
        '
        Me.cntTriggersSource.AdActionText = "Copy selected items"
        Me.cntTriggersSource.AdIsActionEnabled = True
        Me.cntTriggersSource.AdTitle = "Sorgente"
        Me.cntTriggersSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.cntTriggersSource.Location = New System.Drawing.Point(0, 40)
        Me.cntTriggersSource.Name = "cntTriggersSource"
        Me.cntTriggersSource.Size = New System.Drawing.Size(490, 547)
        Me.cntTriggersSource.TabIndex = 0
        '
        'grbLegendaTriggers
        '
        Me.grbLegendaTriggers.Controls.Add(Me.lblTriggerUnmodified)
        Me.grbLegendaTriggers.Controls.Add(Me.lblTriggerModified)
        Me.grbLegendaTriggers.Controls.Add(Me.lblTriggerAdded)
        Me.grbLegendaTriggers.Controls.Add(Me.lblTriggerRemoved)
        Me.grbLegendaTriggers.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbLegendaTriggers.Location = New System.Drawing.Point(0, 0)
        Me.grbLegendaTriggers.Name = "grbLegendaTriggers"
        Me.grbLegendaTriggers.Size = New System.Drawing.Size(984, 40)
        Me.grbLegendaTriggers.TabIndex = 6
        Me.grbLegendaTriggers.TabStop = False
        '
        'lblTriggerUnmodified
        '
        Me.lblTriggerUnmodified.Color = System.Drawing.SystemColors.ControlText
        Me.lblTriggerUnmodified.Description = "Trigger Unchanged"
        Me.lblTriggerUnmodified.Location = New System.Drawing.Point(482, 10)
        Me.lblTriggerUnmodified.Name = "lblTriggerUnmodified"
        Me.lblTriggerUnmodified.Size = New System.Drawing.Size(126, 24)
        Me.lblTriggerUnmodified.TabIndex = 3
        '
        'lblTriggerModified
        '
        Me.lblTriggerModified.Color = System.Drawing.Color.Blue
        Me.lblTriggerModified.Description = "Trigger Modified"
        Me.lblTriggerModified.Location = New System.Drawing.Point(172, 10)
        Me.lblTriggerModified.Name = "lblTriggerModified"
        Me.lblTriggerModified.Size = New System.Drawing.Size(128, 24)
        Me.lblTriggerModified.TabIndex = 0
        '
        'lblTriggerAdded
        '
        Me.lblTriggerAdded.Color = System.Drawing.Color.Red
        Me.lblTriggerAdded.Description = "Trigger Added"
        Me.lblTriggerAdded.Location = New System.Drawing.Point(17, 10)
        Me.lblTriggerAdded.Name = "lblTriggerAdded"
        Me.lblTriggerAdded.Size = New System.Drawing.Size(128, 24)
        Me.lblTriggerAdded.TabIndex = 0
        '
        'lblTriggerRemoved
        '
        Me.lblTriggerRemoved.Color = System.Drawing.Color.Green
        Me.lblTriggerRemoved.Description = "Trigger Removed"
        Me.lblTriggerRemoved.Location = New System.Drawing.Point(327, 10)
        Me.lblTriggerRemoved.Name = "lblTriggerRemoved"
        Me.lblTriggerRemoved.Size = New System.Drawing.Size(128, 24)
        Me.lblTriggerRemoved.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnRefresh)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 613)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(992, 20)
        Me.pnlButtons.TabIndex = 1
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Location = New System.Drawing.Point(842, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 20)
        Me.btnRefresh.TabIndex = 5
        Me.btnRefresh.Text = "Refresh"
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(917, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 20)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        '
        'clhTipo
        '
        Me.clhTipo.Text = "Tipo"
        '
        'clhTipoD
        '
        Me.clhTipoD.Text = "Tipo"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 102
        '
        'TablesDetailsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(992, 633)
        Me.Controls.Add(Me.tbcAlignTable)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "TablesDetailsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.tbcAlignTable.ResumeLayout(False)
        Me.tbpColumns.ResumeLayout(False)
        Me.grbDestination.ResumeLayout(False)
        Me.grbSource.ResumeLayout(False)
        Me.grblegenda.ResumeLayout(False)
        Me.tbpIndexes.ResumeLayout(False)
        Me.grbLegendaIndexes.ResumeLayout(False)
        Me.tbpCheck.ResumeLayout(False)
        Me.grbLegendaCheck.ResumeLayout(False)
        Me.tbpTriggers.ResumeLayout(False)
        Me.grbLegendaTriggers.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tbcAlignTable As System.Windows.Forms.TabControl
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents tbpColumns As System.Windows.Forms.TabPage
    Friend WithEvents grblegenda As System.Windows.Forms.GroupBox
    Friend WithEvents grbSource As System.Windows.Forms.GroupBox
    Friend WithEvents lsvTableSource As Vellelio.UI.FdListView
    Friend WithEvents pgrSource As System.Windows.Forms.PropertyGrid
    Friend WithEvents grbDestination As System.Windows.Forms.GroupBox
    Friend WithEvents lsvTableDestination As Vellelio.UI.FdListView
    Friend WithEvents pgrDestination As System.Windows.Forms.PropertyGrid
    Friend WithEvents HSplitterSource As System.Windows.Forms.Splitter
    Friend WithEvents HSplitterDestination As System.Windows.Forms.Splitter
    Friend WithEvents lblPropertiesSource As System.Windows.Forms.Label
    Friend WithEvents lblPropertiesDestination As System.Windows.Forms.Label
    Friend WithEvents imlKeys As System.Windows.Forms.ImageList
    Friend WithEvents lblColModified As LabelControl
    Friend WithEvents lblColAdded As LabelControl
    Friend WithEvents lblColRemoved As LabelControl
    Friend WithEvents lblColUnmodified As LabelControl
    Friend WithEvents mniCopy As System.Windows.Forms.MenuItem
    Friend WithEvents cmnSource As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnDestination As System.Windows.Forms.ContextMenu
    Friend WithEvents mniDelete As System.Windows.Forms.MenuItem
    Friend WithEvents clhNomeDestination As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhTipoDestination As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhMaxLenDestination As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhIDDestination As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhNomeSource As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhTipoSource As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhMaxLenSource As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhIDSource As System.Windows.Forms.ColumnHeader
    Friend WithEvents mniPrimaryKey As System.Windows.Forms.MenuItem
    Friend WithEvents btnRefresh As Vellelio.UI.FdButton
    Friend WithEvents btnClose As Vellelio.UI.FdButton
    Friend WithEvents tbpIndexes As System.Windows.Forms.TabPage
    Friend WithEvents lsvIndexSource As Vellelio.UI.FdListView
    Friend WithEvents FdListView1 As Vellelio.UI.FdListView
    Friend WithEvents ColumnsVSplitter As System.Windows.Forms.Splitter
    Friend WithEvents cntIndexesSource As Vellelio.DBComparer.TableElementListControl
    Friend WithEvents IndexesVSplitter As System.Windows.Forms.Splitter
    Friend WithEvents cntIndexesDestination As Vellelio.DBComparer.TableElementListControl
    Friend WithEvents clhTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhTipoD As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblIndexModified As LabelControl
    Friend WithEvents lblIndexAdded As LabelControl
    Friend WithEvents lblIndexRemoved As LabelControl
    Friend WithEvents grbLegendaIndexes As System.Windows.Forms.GroupBox
    Friend WithEvents tbpCheck As System.Windows.Forms.TabPage
    Friend WithEvents grbLegendaCheck As System.Windows.Forms.GroupBox
    Friend WithEvents lblCheckModified As LabelControl
    Friend WithEvents lblCheckAdded As LabelControl
    Friend WithEvents lblCheckRemoved As LabelControl
    Friend WithEvents cntCheckSource As Vellelio.DBComparer.TableElementListControl
    Friend WithEvents CheckVSplitter As System.Windows.Forms.Splitter
    Friend WithEvents cntCheckDestination As Vellelio.DBComparer.TableElementListControl
    Friend WithEvents tbpTriggers As System.Windows.Forms.TabPage
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents cntTriggersDestination As Vellelio.DBComparer.TableElementListControl
    Friend WithEvents cntTriggersSource As Vellelio.DBComparer.TableElementListControl
    Friend WithEvents lblIndexUnmodified As LabelControl
    Friend WithEvents lblCheckUnmodified As LabelControl
    Friend WithEvents grbLegendaTriggers As System.Windows.Forms.GroupBox
    Friend WithEvents lblTriggerModified As LabelControl
    Friend WithEvents lblTriggerAdded As LabelControl
    Friend WithEvents lblTriggerRemoved As LabelControl
    Friend WithEvents lblTriggerUnmodified As LabelControl
#End Region

End Class
