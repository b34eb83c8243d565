<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangesForm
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
    Friend WithEvents btnAction As Vellelio.UI.FdButton
    Friend WithEvents tbcAlign As System.Windows.Forms.TabControl
    Friend WithEvents tbpFunctions As System.Windows.Forms.TabPage
    Friend WithEvents tbpTables As System.Windows.Forms.TabPage
    Friend WithEvents tbpProcedures As System.Windows.Forms.TabPage
    Friend WithEvents tbpViews As System.Windows.Forms.TabPage
    Friend WithEvents tbpRelations As System.Windows.Forms.TabPage
    Friend WithEvents lsvFunctions As Vellelio.UI.FdListView
    Friend WithEvents cmpFRemoved As LabelControl
    Friend WithEvents cmpFAdded As LabelControl
    Friend WithEvents cmpFModified As LabelControl
    Friend WithEvents grbFunctionsLeg As System.Windows.Forms.GroupBox
    Friend WithEvents grbTablesLeg As System.Windows.Forms.GroupBox
    Friend WithEvents grbProceduresLeg As System.Windows.Forms.GroupBox
    Friend WithEvents lsvProcedures As Vellelio.UI.FdListView
    Friend WithEvents clhFName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhPName As System.Windows.Forms.ColumnHeader
    Friend WithEvents grbViewsLeg As System.Windows.Forms.GroupBox
    Friend WithEvents lsvViews As Vellelio.UI.FdListView
    Friend WithEvents clhVName As System.Windows.Forms.ColumnHeader
    Friend WithEvents grbRelationsLeg As System.Windows.Forms.GroupBox
    Friend WithEvents lsvRelations As Vellelio.UI.FdListView
    Friend WithEvents cmpTModified As LabelControl
    Friend WithEvents cmpPModified As LabelControl
    Friend WithEvents cmpVModified As LabelControl
    Friend WithEvents cmpRModified As LabelControl
    Friend WithEvents clhRName As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmpPRemoved As LabelControl
    Friend WithEvents cmpPAdded As LabelControl
    Friend WithEvents cmpVRemoved As LabelControl
    Friend WithEvents cmpVAdded As LabelControl
    Friend WithEvents cmpRRemoved As LabelControl
    Friend WithEvents cmpRAdded As LabelControl
    Friend WithEvents lgdInfo As Vellelio.UI.FdLogDialog
    Friend WithEvents btnRefresh As Vellelio.UI.FdButton
    Friend WithEvents btnViewReport As Vellelio.UI.FdButton
    Friend WithEvents pnlSource As System.Windows.Forms.Panel
    Friend WithEvents pnlDestination As System.Windows.Forms.Panel
    Friend WithEvents lsvTablesSource As Vellelio.UI.FdListView
    Friend WithEvents lblServerSource As System.Windows.Forms.Label
    Friend WithEvents lblDatabaseSource As System.Windows.Forms.Label
    Friend WithEvents pnlButtonsSource As System.Windows.Forms.Panel
    Friend WithEvents lblDatabaseDestination As System.Windows.Forms.Label
    Friend WithEvents lblServerDestination As System.Windows.Forms.Label
    Friend WithEvents pnlButtonsDestination As System.Windows.Forms.Panel
    Friend WithEvents splTables As System.Windows.Forms.Splitter
    Friend WithEvents btnCopy As Vellelio.UI.FdButton
    Friend WithEvents lsvTablesDestination As Vellelio.UI.FdListView
    Friend WithEvents btnAlignDestination As Vellelio.UI.FdButton
    Friend WithEvents btnDetail As Vellelio.UI.FdButton
    Friend WithEvents chkAutoRefresh As System.Windows.Forms.CheckBox
    Friend WithEvents clhDestinationTName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhDestinationRecords As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhSourceTName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhSourceIsAligned As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhDestinationIsAligned As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhPIsAligned As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhFIsAligned As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhRIsAligned As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhVIsAligned As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmpTOnlyInOneDB As LabelControl
    Friend WithEvents btnGenerateScripts As Vellelio.UI.FdButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.chkAutoRefresh = New System.Windows.Forms.CheckBox
        Me.btnGenerateScripts = New Vellelio.UI.FdButton
        Me.btnViewReport = New Vellelio.UI.FdButton
        Me.btnAction = New Vellelio.UI.FdButton
        Me.btnRefresh = New Vellelio.UI.FdButton
        Me.tbcAlign = New System.Windows.Forms.TabControl
        Me.tbpFunctions = New System.Windows.Forms.TabPage
        Me.lsvFunctions = New Vellelio.UI.FdListView
        Me.clhFName = New System.Windows.Forms.ColumnHeader
        Me.clhFIsAligned = New System.Windows.Forms.ColumnHeader
        Me.grbFunctionsLeg = New System.Windows.Forms.GroupBox
        Me.cmpFRemoved = New LabelControl
        Me.cmpFAdded = New LabelControl
        Me.cmpFModified = New LabelControl
        Me.tbpRelations = New System.Windows.Forms.TabPage
        Me.lsvRelations = New Vellelio.UI.FdListView
        Me.clhRName = New System.Windows.Forms.ColumnHeader
        Me.clhRIsAligned = New System.Windows.Forms.ColumnHeader
        Me.grbRelationsLeg = New System.Windows.Forms.GroupBox
        Me.cmpRRemoved = New LabelControl
        Me.cmpRAdded = New LabelControl
        Me.cmpRModified = New LabelControl
        Me.tbpProcedures = New System.Windows.Forms.TabPage
        Me.lsvProcedures = New Vellelio.UI.FdListView
        Me.clhPName = New System.Windows.Forms.ColumnHeader
        Me.clhPIsAligned = New System.Windows.Forms.ColumnHeader
        Me.grbProceduresLeg = New System.Windows.Forms.GroupBox
        Me.cmpPRemoved = New LabelControl
        Me.cmpPAdded = New LabelControl
        Me.cmpPModified = New LabelControl
        Me.tbpTables = New System.Windows.Forms.TabPage
        Me.splTables = New System.Windows.Forms.Splitter
        Me.pnlDestination = New System.Windows.Forms.Panel
        Me.lsvTablesDestination = New Vellelio.UI.FdListView
        Me.clhDestinationTName = New System.Windows.Forms.ColumnHeader
        Me.clhDestinationRecords = New System.Windows.Forms.ColumnHeader
        Me.clhDestinationIsAligned = New System.Windows.Forms.ColumnHeader
        Me.pnlButtonsDestination = New System.Windows.Forms.Panel
        Me.btnDetail = New Vellelio.UI.FdButton
        Me.btnAlignDestination = New Vellelio.UI.FdButton
        Me.lblServerDestination = New System.Windows.Forms.Label
        Me.lblDatabaseDestination = New System.Windows.Forms.Label
        Me.pnlSource = New System.Windows.Forms.Panel
        Me.lsvTablesSource = New Vellelio.UI.FdListView
        Me.clhSourceTName = New System.Windows.Forms.ColumnHeader
        Me.clhSourceIsAligned = New System.Windows.Forms.ColumnHeader
        Me.lblServerSource = New System.Windows.Forms.Label
        Me.lblDatabaseSource = New System.Windows.Forms.Label
        Me.pnlButtonsSource = New System.Windows.Forms.Panel
        Me.btnCopy = New Vellelio.UI.FdButton
        Me.grbTablesLeg = New System.Windows.Forms.GroupBox
        Me.cmpTModified = New LabelControl
        Me.cmpTOnlyInOneDB = New LabelControl
        Me.tbpViews = New System.Windows.Forms.TabPage
        Me.lsvViews = New Vellelio.UI.FdListView
        Me.clhVName = New System.Windows.Forms.ColumnHeader
        Me.clhVIsAligned = New System.Windows.Forms.ColumnHeader
        Me.grbViewsLeg = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmpVRemoved = New LabelControl
        Me.cmpVAdded = New LabelControl
        Me.cmpVModified = New LabelControl
        Me.lgdInfo = New Vellelio.UI.FdLogDialog(Me.components)
        Me.pnlButtons.SuspendLayout()
        Me.tbcAlign.SuspendLayout()
        Me.tbpFunctions.SuspendLayout()
        Me.grbFunctionsLeg.SuspendLayout()
        Me.tbpRelations.SuspendLayout()
        Me.grbRelationsLeg.SuspendLayout()
        Me.tbpProcedures.SuspendLayout()
        Me.grbProceduresLeg.SuspendLayout()
        Me.tbpTables.SuspendLayout()
        Me.pnlDestination.SuspendLayout()
        Me.pnlButtonsDestination.SuspendLayout()
        Me.pnlSource.SuspendLayout()
        Me.pnlButtonsSource.SuspendLayout()
        Me.grbTablesLeg.SuspendLayout()
        Me.tbpViews.SuspendLayout()
        Me.grbViewsLeg.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.SystemColors.Control
        Me.pnlButtons.Controls.Add(Me.chkAutoRefresh)
        Me.pnlButtons.Controls.Add(Me.btnGenerateScripts)
        Me.pnlButtons.Controls.Add(Me.btnViewReport)
        Me.pnlButtons.Controls.Add(Me.btnAction)
        Me.pnlButtons.Controls.Add(Me.btnRefresh)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 529)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(992, 22)
        Me.pnlButtons.TabIndex = 1
        '
        'chkAutoRefresh
        '
        Me.chkAutoRefresh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAutoRefresh.Location = New System.Drawing.Point(0, 0)
        Me.chkAutoRefresh.Name = "chkAutoRefresh"
        Me.chkAutoRefresh.Size = New System.Drawing.Size(543, 22)
        Me.chkAutoRefresh.TabIndex = 5
        Me.chkAutoRefresh.Text = "Automatic refresh on any modify"
        '
        'btnGenerateScripts
        '
        Me.btnGenerateScripts.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGenerateScripts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerateScripts.Location = New System.Drawing.Point(543, 0)
        Me.btnGenerateScripts.Name = "btnGenerateScripts"
        Me.btnGenerateScripts.Size = New System.Drawing.Size(122, 22)
        Me.btnGenerateScripts.TabIndex = 6
        Me.btnGenerateScripts.Text = "Generate Scripts"
        '
        'btnViewReport
        '
        Me.btnViewReport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewReport.Location = New System.Drawing.Point(665, 0)
        Me.btnViewReport.Name = "btnViewReport"
        Me.btnViewReport.Size = New System.Drawing.Size(122, 22)
        Me.btnViewReport.TabIndex = 3
        Me.btnViewReport.Text = "View Report modify"
        '
        'btnAction
        '
        Me.btnAction.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAction.Location = New System.Drawing.Point(787, 0)
        Me.btnAction.Name = "btnAction"
        Me.btnAction.Size = New System.Drawing.Size(130, 22)
        Me.btnAction.TabIndex = 2
        Me.btnAction.Text = "Align selected objects"
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Location = New System.Drawing.Point(917, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 22)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Refresh"
        '
        'tbcAlign
        '
        Me.tbcAlign.Controls.Add(Me.tbpFunctions)
        Me.tbcAlign.Controls.Add(Me.tbpRelations)
        Me.tbcAlign.Controls.Add(Me.tbpProcedures)
        Me.tbcAlign.Controls.Add(Me.tbpTables)
        Me.tbcAlign.Controls.Add(Me.tbpViews)
        Me.tbcAlign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcAlign.Location = New System.Drawing.Point(0, 0)
        Me.tbcAlign.Name = "tbcAlign"
        Me.tbcAlign.SelectedIndex = 0
        Me.tbcAlign.Size = New System.Drawing.Size(992, 529)
        Me.tbcAlign.TabIndex = 2
        '
        'tbpFunctions
        '
        Me.tbpFunctions.Controls.Add(Me.lsvFunctions)
        Me.tbpFunctions.Controls.Add(Me.grbFunctionsLeg)
        Me.tbpFunctions.Location = New System.Drawing.Point(4, 22)
        Me.tbpFunctions.Name = "tbpFunctions"
        Me.tbpFunctions.Size = New System.Drawing.Size(984, 503)
        Me.tbpFunctions.TabIndex = 0
        Me.tbpFunctions.Text = "Functions"
        '
        'lsvFunctions
        '
        Me.lsvFunctions.AllowColumnReorder = True
        Me.lsvFunctions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhFName, Me.clhFIsAligned})
        Me.lsvFunctions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvFunctions.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvFunctions.FullRowSelect = True
        Me.lsvFunctions.GridLines = True
        Me.lsvFunctions.HideSelection = False
        Me.lsvFunctions.Location = New System.Drawing.Point(0, 80)
        Me.lsvFunctions.Name = "lsvFunctions"
        Me.lsvFunctions.Size = New System.Drawing.Size(984, 423)
        Me.lsvFunctions.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvFunctions.TabIndex = 2
        Me.lsvFunctions.View = System.Windows.Forms.View.Details
        '
        'clhFName
        '
        Me.clhFName.Text = "Function"
        Me.clhFName.Width = 871
        '
        'clhFIsAligned
        '
        Me.clhFIsAligned.Text = "Refreshed"
        Me.clhFIsAligned.Width = 82
        '
        'grbFunctionsLeg
        '
        Me.grbFunctionsLeg.Controls.Add(Me.cmpFRemoved)
        Me.grbFunctionsLeg.Controls.Add(Me.cmpFAdded)
        Me.grbFunctionsLeg.Controls.Add(Me.cmpFModified)
        Me.grbFunctionsLeg.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbFunctionsLeg.Location = New System.Drawing.Point(0, 0)
        Me.grbFunctionsLeg.Name = "grbFunctionsLeg"
        Me.grbFunctionsLeg.Size = New System.Drawing.Size(984, 80)
        Me.grbFunctionsLeg.TabIndex = 1
        Me.grbFunctionsLeg.TabStop = False
        '
        'cmpFRemoved
        '
        Me.cmpFRemoved.Color = System.Drawing.Color.Green
        Me.cmpFRemoved.Description = "Function only in"
        Me.cmpFRemoved.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpFRemoved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpFRemoved.Location = New System.Drawing.Point(3, 56)
        Me.cmpFRemoved.Name = "cmpFRemoved"
        Me.cmpFRemoved.Size = New System.Drawing.Size(978, 20)
        Me.cmpFRemoved.TabIndex = 2
        Me.cmpFRemoved.TabStop = False
        '
        'cmpFAdded
        '
        Me.cmpFAdded.Color = System.Drawing.Color.Red
        Me.cmpFAdded.Description = "Function only in"
        Me.cmpFAdded.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpFAdded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpFAdded.Location = New System.Drawing.Point(3, 36)
        Me.cmpFAdded.Name = "cmpFAdded"
        Me.cmpFAdded.Size = New System.Drawing.Size(978, 20)
        Me.cmpFAdded.TabIndex = 1
        Me.cmpFAdded.TabStop = False
        '
        'cmpFModified
        '
        Me.cmpFModified.Color = System.Drawing.Color.Blue
        Me.cmpFModified.Description = "Function changed"
        Me.cmpFModified.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpFModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpFModified.Location = New System.Drawing.Point(3, 16)
        Me.cmpFModified.Name = "cmpFModified"
        Me.cmpFModified.Size = New System.Drawing.Size(978, 20)
        Me.cmpFModified.TabIndex = 0
        Me.cmpFModified.TabStop = False
        '
        'tbpRelations
        '
        Me.tbpRelations.Controls.Add(Me.lsvRelations)
        Me.tbpRelations.Controls.Add(Me.grbRelationsLeg)
        Me.tbpRelations.Location = New System.Drawing.Point(4, 22)
        Me.tbpRelations.Name = "tbpRelations"
        Me.tbpRelations.Size = New System.Drawing.Size(984, 503)
        Me.tbpRelations.TabIndex = 4
        Me.tbpRelations.Text = "Relations"
        '
        'lsvRelations
        '
        Me.lsvRelations.AllowColumnReorder = True
        Me.lsvRelations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhRName, Me.clhRIsAligned})
        Me.lsvRelations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvRelations.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvRelations.FullRowSelect = True
        Me.lsvRelations.GridLines = True
        Me.lsvRelations.HideSelection = False
        Me.lsvRelations.Location = New System.Drawing.Point(0, 80)
        Me.lsvRelations.Name = "lsvRelations"
        Me.lsvRelations.Size = New System.Drawing.Size(984, 423)
        Me.lsvRelations.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvRelations.TabIndex = 2
        Me.lsvRelations.View = System.Windows.Forms.View.Details
        '
        'clhRName
        '
        Me.clhRName.Text = "Relation"
        Me.clhRName.Width = 873
        '
        'clhRIsAligned
        '
        Me.clhRIsAligned.Text = "Refreshed"
        Me.clhRIsAligned.Width = 77
        '
        'grbRelationsLeg
        '
        Me.grbRelationsLeg.Controls.Add(Me.cmpRRemoved)
        Me.grbRelationsLeg.Controls.Add(Me.cmpRAdded)
        Me.grbRelationsLeg.Controls.Add(Me.cmpRModified)
        Me.grbRelationsLeg.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbRelationsLeg.Location = New System.Drawing.Point(0, 0)
        Me.grbRelationsLeg.Name = "grbRelationsLeg"
        Me.grbRelationsLeg.Size = New System.Drawing.Size(984, 80)
        Me.grbRelationsLeg.TabIndex = 1
        Me.grbRelationsLeg.TabStop = False
        '
        'cmpRRemoved
        '
        Me.cmpRRemoved.Color = System.Drawing.Color.Green
        Me.cmpRRemoved.Description = "Relation  only in"
        Me.cmpRRemoved.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpRRemoved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpRRemoved.Location = New System.Drawing.Point(3, 56)
        Me.cmpRRemoved.Name = "cmpRRemoved"
        Me.cmpRRemoved.Size = New System.Drawing.Size(978, 20)
        Me.cmpRRemoved.TabIndex = 2
        Me.cmpRRemoved.TabStop = False
        '
        'cmpRAdded
        '
        Me.cmpRAdded.Color = System.Drawing.Color.Red
        Me.cmpRAdded.Description = "Relation  only in"
        Me.cmpRAdded.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpRAdded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpRAdded.Location = New System.Drawing.Point(3, 36)
        Me.cmpRAdded.Name = "cmpRAdded"
        Me.cmpRAdded.Size = New System.Drawing.Size(978, 20)
        Me.cmpRAdded.TabIndex = 1
        Me.cmpRAdded.TabStop = False
        '
        'cmpRModified
        '
        Me.cmpRModified.Color = System.Drawing.Color.Blue
        Me.cmpRModified.Description = "Relation changed"
        Me.cmpRModified.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpRModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpRModified.Location = New System.Drawing.Point(3, 16)
        Me.cmpRModified.Name = "cmpRModified"
        Me.cmpRModified.Size = New System.Drawing.Size(978, 20)
        Me.cmpRModified.TabIndex = 0
        Me.cmpRModified.TabStop = False
        '
        'tbpProcedures
        '
        Me.tbpProcedures.Controls.Add(Me.lsvProcedures)
        Me.tbpProcedures.Controls.Add(Me.grbProceduresLeg)
        Me.tbpProcedures.Location = New System.Drawing.Point(4, 22)
        Me.tbpProcedures.Name = "tbpProcedures"
        Me.tbpProcedures.Size = New System.Drawing.Size(984, 503)
        Me.tbpProcedures.TabIndex = 2
        Me.tbpProcedures.Text = "Stored Procedures"
        '
        'lsvProcedures
        '
        Me.lsvProcedures.AllowColumnReorder = True
        Me.lsvProcedures.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhPName, Me.clhPIsAligned})
        Me.lsvProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvProcedures.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvProcedures.FullRowSelect = True
        Me.lsvProcedures.GridLines = True
        Me.lsvProcedures.HideSelection = False
        Me.lsvProcedures.Location = New System.Drawing.Point(0, 80)
        Me.lsvProcedures.Name = "lsvProcedures"
        Me.lsvProcedures.Size = New System.Drawing.Size(984, 423)
        Me.lsvProcedures.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvProcedures.TabIndex = 2
        Me.lsvProcedures.View = System.Windows.Forms.View.Details
        '
        'clhPName
        '
        Me.clhPName.Text = "Stored Procedure"
        Me.clhPName.Width = 877
        '
        'clhPIsAligned
        '
        Me.clhPIsAligned.Text = "Refreshed"
        Me.clhPIsAligned.Width = 78
        '
        'grbProceduresLeg
        '
        Me.grbProceduresLeg.Controls.Add(Me.cmpPRemoved)
        Me.grbProceduresLeg.Controls.Add(Me.cmpPAdded)
        Me.grbProceduresLeg.Controls.Add(Me.cmpPModified)
        Me.grbProceduresLeg.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbProceduresLeg.Location = New System.Drawing.Point(0, 0)
        Me.grbProceduresLeg.Name = "grbProceduresLeg"
        Me.grbProceduresLeg.Size = New System.Drawing.Size(984, 80)
        Me.grbProceduresLeg.TabIndex = 1
        Me.grbProceduresLeg.TabStop = False
        '
        'cmpPRemoved
        '
        Me.cmpPRemoved.Color = System.Drawing.Color.Green
        Me.cmpPRemoved.Description = "ST. Procedure only in"
        Me.cmpPRemoved.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpPRemoved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpPRemoved.Location = New System.Drawing.Point(3, 56)
        Me.cmpPRemoved.Name = "cmpPRemoved"
        Me.cmpPRemoved.Size = New System.Drawing.Size(978, 20)
        Me.cmpPRemoved.TabIndex = 2
        Me.cmpPRemoved.TabStop = False
        '
        'cmpPAdded
        '
        Me.cmpPAdded.Color = System.Drawing.Color.Red
        Me.cmpPAdded.Description = "ST. Procedure only in"
        Me.cmpPAdded.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpPAdded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpPAdded.Location = New System.Drawing.Point(3, 36)
        Me.cmpPAdded.Name = "cmpPAdded"
        Me.cmpPAdded.Size = New System.Drawing.Size(978, 20)
        Me.cmpPAdded.TabIndex = 1
        Me.cmpPAdded.TabStop = False
        '
        'cmpPModified
        '
        Me.cmpPModified.Color = System.Drawing.Color.Blue
        Me.cmpPModified.Description = "ST. Procedure  changed"
        Me.cmpPModified.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpPModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpPModified.Location = New System.Drawing.Point(3, 16)
        Me.cmpPModified.Name = "cmpPModified"
        Me.cmpPModified.Size = New System.Drawing.Size(978, 20)
        Me.cmpPModified.TabIndex = 0
        Me.cmpPModified.TabStop = False
        '
        'tbpTables
        '
        Me.tbpTables.Controls.Add(Me.splTables)
        Me.tbpTables.Controls.Add(Me.pnlDestination)
        Me.tbpTables.Controls.Add(Me.pnlSource)
        Me.tbpTables.Controls.Add(Me.grbTablesLeg)
        Me.tbpTables.Location = New System.Drawing.Point(4, 22)
        Me.tbpTables.Name = "tbpTables"
        Me.tbpTables.Size = New System.Drawing.Size(984, 503)
        Me.tbpTables.TabIndex = 1
        Me.tbpTables.Text = "Tables"
        '
        'splTables
        '
        Me.splTables.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.splTables.Location = New System.Drawing.Point(490, 40)
        Me.splTables.Name = "splTables"
        Me.splTables.Size = New System.Drawing.Size(3, 463)
        Me.splTables.TabIndex = 5
        Me.splTables.TabStop = False
        '
        'pnlDestination
        '
        Me.pnlDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDestination.Controls.Add(Me.lsvTablesDestination)
        Me.pnlDestination.Controls.Add(Me.pnlButtonsDestination)
        Me.pnlDestination.Controls.Add(Me.lblServerDestination)
        Me.pnlDestination.Controls.Add(Me.lblDatabaseDestination)
        Me.pnlDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDestination.Location = New System.Drawing.Point(490, 40)
        Me.pnlDestination.Name = "pnlDestination"
        Me.pnlDestination.Size = New System.Drawing.Size(494, 463)
        Me.pnlDestination.TabIndex = 4
        '
        'lsvTablesDestination
        '
        Me.lsvTablesDestination.AllowColumnReorder = True
        Me.lsvTablesDestination.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhDestinationTName, Me.clhDestinationRecords, Me.clhDestinationIsAligned})
        Me.lsvTablesDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTablesDestination.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvTablesDestination.FullRowSelect = True
        Me.lsvTablesDestination.GridLines = True
        Me.lsvTablesDestination.HideSelection = False
        Me.lsvTablesDestination.Location = New System.Drawing.Point(0, 46)
        Me.lsvTablesDestination.Name = "lsvTablesDestination"
        Me.lsvTablesDestination.Size = New System.Drawing.Size(492, 391)
        Me.lsvTablesDestination.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvTablesDestination.TabIndex = 8
        Me.lsvTablesDestination.View = System.Windows.Forms.View.Details
        '
        'clhDestinationTName
        '
        Me.clhDestinationTName.Text = "Table"
        Me.clhDestinationTName.Width = 324
        '
        'clhDestinationRecords
        '
        Me.clhDestinationRecords.Text = "Records"
        Me.clhDestinationRecords.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.clhDestinationRecords.Width = 64
        '
        'clhDestinationIsAligned
        '
        Me.clhDestinationIsAligned.Text = "Refreshed"
        Me.clhDestinationIsAligned.Width = 77
        '
        'pnlButtonsDestination
        '
        Me.pnlButtonsDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtonsDestination.Controls.Add(Me.btnDetail)
        Me.pnlButtonsDestination.Controls.Add(Me.btnAlignDestination)
        Me.pnlButtonsDestination.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtonsDestination.Location = New System.Drawing.Point(0, 437)
        Me.pnlButtonsDestination.Name = "pnlButtonsDestination"
        Me.pnlButtonsDestination.Size = New System.Drawing.Size(492, 24)
        Me.pnlButtonsDestination.TabIndex = 7
        '
        'btnDetail
        '
        Me.btnDetail.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDetail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDetail.Location = New System.Drawing.Point(163, 0)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(75, 22)
        Me.btnDetail.TabIndex = 5
        Me.btnDetail.Text = "Detail"
        '
        'btnAlignDestination
        '
        Me.btnAlignDestination.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAlignDestination.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlignDestination.Location = New System.Drawing.Point(238, 0)
        Me.btnAlignDestination.Name = "btnAlignDestination"
        Me.btnAlignDestination.Size = New System.Drawing.Size(252, 22)
        Me.btnAlignDestination.TabIndex = 4
        Me.btnAlignDestination.Text = "Align selected tables (without rows) with source"
        '
        'lblServerDestination
        '
        Me.lblServerDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblServerDestination.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblServerDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerDestination.Location = New System.Drawing.Point(0, 23)
        Me.lblServerDestination.Name = "lblServerDestination"
        Me.lblServerDestination.Size = New System.Drawing.Size(492, 23)
        Me.lblServerDestination.TabIndex = 6
        Me.lblServerDestination.Text = "Server Destination:"
        Me.lblServerDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatabaseDestination
        '
        Me.lblDatabaseDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDatabaseDestination.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDatabaseDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseDestination.Location = New System.Drawing.Point(0, 0)
        Me.lblDatabaseDestination.Name = "lblDatabaseDestination"
        Me.lblDatabaseDestination.Size = New System.Drawing.Size(492, 23)
        Me.lblDatabaseDestination.TabIndex = 5
        Me.lblDatabaseDestination.Text = "Database Destination:"
        Me.lblDatabaseDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSource
        '
        Me.pnlSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSource.Controls.Add(Me.lsvTablesSource)
        Me.pnlSource.Controls.Add(Me.lblServerSource)
        Me.pnlSource.Controls.Add(Me.lblDatabaseSource)
        Me.pnlSource.Controls.Add(Me.pnlButtonsSource)
        Me.pnlSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSource.Location = New System.Drawing.Point(0, 40)
        Me.pnlSource.Name = "pnlSource"
        Me.pnlSource.Size = New System.Drawing.Size(490, 463)
        Me.pnlSource.TabIndex = 3
        '
        'lsvTablesSource
        '
        Me.lsvTablesSource.AllowColumnReorder = True
        Me.lsvTablesSource.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhSourceTName, Me.clhSourceIsAligned})
        Me.lsvTablesSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTablesSource.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvTablesSource.FullRowSelect = True
        Me.lsvTablesSource.GridLines = True
        Me.lsvTablesSource.HideSelection = False
        Me.lsvTablesSource.Location = New System.Drawing.Point(0, 46)
        Me.lsvTablesSource.Name = "lsvTablesSource"
        Me.lsvTablesSource.Size = New System.Drawing.Size(488, 391)
        Me.lsvTablesSource.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvTablesSource.TabIndex = 2
        Me.lsvTablesSource.View = System.Windows.Forms.View.Details
        '
        'clhSourceTName
        '
        Me.clhSourceTName.Text = "Table"
        Me.clhSourceTName.Width = 386
        '
        'clhSourceIsAligned
        '
        Me.clhSourceIsAligned.Text = "Refreshed"
        Me.clhSourceIsAligned.Width = 76
        '
        'lblServerSource
        '
        Me.lblServerSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblServerSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblServerSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerSource.Location = New System.Drawing.Point(0, 23)
        Me.lblServerSource.Name = "lblServerSource"
        Me.lblServerSource.Size = New System.Drawing.Size(488, 23)
        Me.lblServerSource.TabIndex = 4
        Me.lblServerSource.Text = "Server Source: "
        Me.lblServerSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatabaseSource
        '
        Me.lblDatabaseSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDatabaseSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDatabaseSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseSource.Location = New System.Drawing.Point(0, 0)
        Me.lblDatabaseSource.Name = "lblDatabaseSource"
        Me.lblDatabaseSource.Size = New System.Drawing.Size(488, 23)
        Me.lblDatabaseSource.TabIndex = 4
        Me.lblDatabaseSource.Text = "Database Source: "
        Me.lblDatabaseSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlButtonsSource
        '
        Me.pnlButtonsSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtonsSource.Controls.Add(Me.btnCopy)
        Me.pnlButtonsSource.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtonsSource.Location = New System.Drawing.Point(0, 437)
        Me.pnlButtonsSource.Name = "pnlButtonsSource"
        Me.pnlButtonsSource.Size = New System.Drawing.Size(488, 24)
        Me.pnlButtonsSource.TabIndex = 5
        '
        'btnCopy
        '
        Me.btnCopy.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Location = New System.Drawing.Point(286, 0)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(200, 22)
        Me.btnCopy.TabIndex = 3
        Me.btnCopy.Text = "Copy selected tables  on Destination"
        '
        'grbTablesLeg
        '
        Me.grbTablesLeg.Controls.Add(Me.cmpTModified)
        Me.grbTablesLeg.Controls.Add(Me.cmpTOnlyInOneDB)
        Me.grbTablesLeg.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbTablesLeg.Location = New System.Drawing.Point(0, 0)
        Me.grbTablesLeg.Name = "grbTablesLeg"
        Me.grbTablesLeg.Size = New System.Drawing.Size(984, 40)
        Me.grbTablesLeg.TabIndex = 1
        Me.grbTablesLeg.TabStop = False
        '
        'cmpTModified
        '
        Me.cmpTModified.Color = System.Drawing.Color.Blue
        Me.cmpTModified.Description = "Table modified"
        Me.cmpTModified.Location = New System.Drawing.Point(8, 16)
        Me.cmpTModified.Name = "cmpTModified"
        Me.cmpTModified.Size = New System.Drawing.Size(160, 20)
        Me.cmpTModified.TabIndex = 0
        Me.cmpTModified.TabStop = False
        '
        'cmpTOnlyInOneDB
        '
        Me.cmpTOnlyInOneDB.Color = System.Drawing.SystemColors.ControlText
        Me.cmpTOnlyInOneDB.Description = "Table only in one Database"
        Me.cmpTOnlyInOneDB.Location = New System.Drawing.Point(240, 16)
        Me.cmpTOnlyInOneDB.Name = "cmpTOnlyInOneDB"
        Me.cmpTOnlyInOneDB.Size = New System.Drawing.Size(192, 20)
        Me.cmpTOnlyInOneDB.TabIndex = 0
        Me.cmpTOnlyInOneDB.TabStop = False
        '
        'tbpViews
        '
        Me.tbpViews.Controls.Add(Me.lsvViews)
        Me.tbpViews.Controls.Add(Me.grbViewsLeg)
        Me.tbpViews.Location = New System.Drawing.Point(4, 22)
        Me.tbpViews.Name = "tbpViews"
        Me.tbpViews.Size = New System.Drawing.Size(984, 503)
        Me.tbpViews.TabIndex = 3
        Me.tbpViews.Text = "Views"
        '
        'lsvViews
        '
        Me.lsvViews.AllowColumnReorder = True
        Me.lsvViews.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhVName, Me.clhVIsAligned})
        Me.lsvViews.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvViews.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvViews.FullRowSelect = True
        Me.lsvViews.GridLines = True
        Me.lsvViews.HideSelection = False
        Me.lsvViews.Location = New System.Drawing.Point(0, 80)
        Me.lsvViews.Name = "lsvViews"
        Me.lsvViews.Size = New System.Drawing.Size(984, 423)
        Me.lsvViews.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvViews.TabIndex = 2
        Me.lsvViews.View = System.Windows.Forms.View.Details
        '
        'clhVName
        '
        Me.clhVName.Text = "View"
        Me.clhVName.Width = 878
        '
        'clhVIsAligned
        '
        Me.clhVIsAligned.Text = "Refreshed"
        Me.clhVIsAligned.Width = 77
        '
        'grbViewsLeg
        '
        Me.grbViewsLeg.Controls.Add(Me.Label1)
        Me.grbViewsLeg.Controls.Add(Me.cmpVRemoved)
        Me.grbViewsLeg.Controls.Add(Me.cmpVAdded)
        Me.grbViewsLeg.Controls.Add(Me.cmpVModified)
        Me.grbViewsLeg.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbViewsLeg.Location = New System.Drawing.Point(0, 0)
        Me.grbViewsLeg.Name = "grbViewsLeg"
        Me.grbViewsLeg.Size = New System.Drawing.Size(984, 80)
        Me.grbViewsLeg.TabIndex = 1
        Me.grbViewsLeg.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(584, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 56)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Se, nonostante la rigenerazione, le viste continuano ad essere diverse eseguire la rigenerazione delle viste sul database sorgente"
        '
        'cmpVRemoved
        '
        Me.cmpVRemoved.Color = System.Drawing.Color.Green
        Me.cmpVRemoved.Description = "View only in"
        Me.cmpVRemoved.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpVRemoved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpVRemoved.Location = New System.Drawing.Point(3, 56)
        Me.cmpVRemoved.Name = "cmpVRemoved"
        Me.cmpVRemoved.Size = New System.Drawing.Size(978, 20)
        Me.cmpVRemoved.TabIndex = 2
        Me.cmpVRemoved.TabStop = False
        '
        'cmpVAdded
        '
        Me.cmpVAdded.Color = System.Drawing.Color.Red
        Me.cmpVAdded.Description = "View only in"
        Me.cmpVAdded.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpVAdded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpVAdded.Location = New System.Drawing.Point(3, 36)
        Me.cmpVAdded.Name = "cmpVAdded"
        Me.cmpVAdded.Size = New System.Drawing.Size(978, 20)
        Me.cmpVAdded.TabIndex = 1
        Me.cmpVAdded.TabStop = False
        '
        'cmpVModified
        '
        Me.cmpVModified.Color = System.Drawing.Color.Blue
        Me.cmpVModified.Description = "View changed"
        Me.cmpVModified.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmpVModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmpVModified.Location = New System.Drawing.Point(3, 16)
        Me.cmpVModified.Name = "cmpVModified"
        Me.cmpVModified.Size = New System.Drawing.Size(978, 20)
        Me.cmpVModified.TabIndex = 0
        Me.cmpVModified.TabStop = False
        '
        'ChangesForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(992, 551)
        Me.Controls.Add(Me.tbcAlign)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "ChangesForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Allineamento Oggetti  Database"
        Me.pnlButtons.ResumeLayout(False)
        Me.tbcAlign.ResumeLayout(False)
        Me.tbpFunctions.ResumeLayout(False)
        Me.grbFunctionsLeg.ResumeLayout(False)
        Me.tbpRelations.ResumeLayout(False)
        Me.grbRelationsLeg.ResumeLayout(False)
        Me.tbpProcedures.ResumeLayout(False)
        Me.grbProceduresLeg.ResumeLayout(False)
        Me.tbpTables.ResumeLayout(False)
        Me.pnlDestination.ResumeLayout(False)
        Me.pnlButtonsDestination.ResumeLayout(False)
        Me.pnlSource.ResumeLayout(False)
        Me.pnlButtonsSource.ResumeLayout(False)
        Me.grbTablesLeg.ResumeLayout(False)
        Me.tbpViews.ResumeLayout(False)
        Me.grbViewsLeg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
