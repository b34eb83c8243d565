Namespace UI.Design
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdInheritViewForm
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lsvAssemblyName As System.Windows.Forms.ListView
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents trvInherit As System.Windows.Forms.TreeView
    Friend WithEvents splVertical As System.Windows.Forms.Splitter
    Friend WithEvents btnOK As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdInheritViewForm))
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.trvInherit = New System.Windows.Forms.TreeView()
        Me.imlTreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.splVertical = New System.Windows.Forms.Splitter()
        Me.lsvAssemblyName = New System.Windows.Forms.ListView()
        Me.imlListView = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOK = New System.Windows.Forms.Button()
        Me.rdbAll = New System.Windows.Forms.RadioButton()
        Me.rdbOnlyControls = New System.Windows.Forms.RadioButton()
        Me.rdbOnlyComponents = New System.Windows.Forms.RadioButton()
        Me.rdbNoControlsComponents = New System.Windows.Forms.RadioButton()
        Me.chkOnlyPublic = New System.Windows.Forms.CheckBox()
        Me.grbSelectionCriteriaClasses = New System.Windows.Forms.GroupBox()
        Me.pnlMain.SuspendLayout()
        Me.grbSelectionCriteriaClasses.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.trvInherit)
        Me.pnlMain.Controls.Add(Me.splVertical)
        Me.pnlMain.Controls.Add(Me.lsvAssemblyName)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(634, 408)
        Me.pnlMain.TabIndex = 0
        '
        'trvInherit
        '
        Me.trvInherit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInherit.ImageList = Me.imlTreeView
        Me.trvInherit.Location = New System.Drawing.Point(203, 0)
        Me.trvInherit.Name = "trvInherit"
        Me.trvInherit.Size = New System.Drawing.Size(431, 408)
        Me.trvInherit.TabIndex = 2
        '
        'imlTreeView
        '
        Me.imlTreeView.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlTreeView.TransparentColor = System.Drawing.Color.Transparent
        '
        'splVertical
        '
        Me.splVertical.Location = New System.Drawing.Point(200, 0)
        Me.splVertical.Name = "splVertical"
        Me.splVertical.Size = New System.Drawing.Size(3, 408)
        Me.splVertical.TabIndex = 1
        Me.splVertical.TabStop = False
        '
        'lsvAssemblyName
        '
        Me.lsvAssemblyName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lsvAssemblyName.HideSelection = False
        Me.lsvAssemblyName.Location = New System.Drawing.Point(0, 0)
        Me.lsvAssemblyName.MultiSelect = False
        Me.lsvAssemblyName.Name = "lsvAssemblyName"
        Me.lsvAssemblyName.Size = New System.Drawing.Size(200, 408)
        Me.lsvAssemblyName.SmallImageList = Me.imlListView
        Me.lsvAssemblyName.TabIndex = 0
        Me.lsvAssemblyName.View = System.Windows.Forms.View.List
        '
        'imlListView
        '
        Me.imlListView.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlListView.ImageStream = CType(resources.GetObject("imlListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlListView.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(554, 478)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'rdbAll
        '
        Me.rdbAll.Location = New System.Drawing.Point(176, 20)
        Me.rdbAll.Name = "rdbAll"
        Me.rdbAll.Size = New System.Drawing.Size(48, 24)
        Me.rdbAll.TabIndex = 1
        Me.rdbAll.Text = "Tutte"
        '
        'rdbOnlyControls
        '
        Me.rdbOnlyControls.Checked = True
        Me.rdbOnlyControls.Location = New System.Drawing.Point(228, 20)
        Me.rdbOnlyControls.Name = "rdbOnlyControls"
        Me.rdbOnlyControls.Size = New System.Drawing.Size(96, 24)
        Me.rdbOnlyControls.TabIndex = 2
        Me.rdbOnlyControls.TabStop = True
        Me.rdbOnlyControls.Text = "Solo i controlli"
        '
        'rdbOnlyComponents
        '
        Me.rdbOnlyComponents.Location = New System.Drawing.Point(328, 20)
        Me.rdbOnlyComponents.Name = "rdbOnlyComponents"
        Me.rdbOnlyComponents.Size = New System.Drawing.Size(112, 24)
        Me.rdbOnlyComponents.TabIndex = 3
        Me.rdbOnlyComponents.Text = "Solo i componenti"
        '
        'rdbNoControlsComponents
        '
        Me.rdbNoControlsComponents.Location = New System.Drawing.Point(444, 20)
        Me.rdbNoControlsComponents.Name = "rdbNoControlsComponents"
        Me.rdbNoControlsComponents.Size = New System.Drawing.Size(172, 24)
        Me.rdbNoControlsComponents.TabIndex = 4
        Me.rdbNoControlsComponents.Text = "Escludi controlli e componenti"
        '
        'chkOnlyPublic
        '
        Me.chkOnlyPublic.Checked = True
        Me.chkOnlyPublic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOnlyPublic.Location = New System.Drawing.Point(8, 20)
        Me.chkOnlyPublic.Name = "chkOnlyPublic"
        Me.chkOnlyPublic.Size = New System.Drawing.Size(100, 24)
        Me.chkOnlyPublic.TabIndex = 0
        Me.chkOnlyPublic.Text = "Solo pubbliche"
        '
        'grbSelectionCriteriaClasses
        '
        Me.grbSelectionCriteriaClasses.Controls.Add(Me.chkOnlyPublic)
        Me.grbSelectionCriteriaClasses.Controls.Add(Me.rdbOnlyComponents)
        Me.grbSelectionCriteriaClasses.Controls.Add(Me.rdbNoControlsComponents)
        Me.grbSelectionCriteriaClasses.Controls.Add(Me.rdbAll)
        Me.grbSelectionCriteriaClasses.Controls.Add(Me.rdbOnlyControls)
        Me.grbSelectionCriteriaClasses.Location = New System.Drawing.Point(8, 416)
        Me.grbSelectionCriteriaClasses.Name = "grbSelectionCriteriaClasses"
        Me.grbSelectionCriteriaClasses.Size = New System.Drawing.Size(620, 52)
        Me.grbSelectionCriteriaClasses.TabIndex = 1
        Me.grbSelectionCriteriaClasses.TabStop = False
        Me.grbSelectionCriteriaClasses.Text = "Criteri di selezione classi"
        '
        'FdInheritViewForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(634, 508)
        Me.Controls.Add(Me.grbSelectionCriteriaClasses)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdInheritViewForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inherit View"
        Me.pnlMain.ResumeLayout(False)
        Me.grbSelectionCriteriaClasses.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imlTreeView As System.Windows.Forms.ImageList
    Friend WithEvents rdbOnlyControls As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOnlyComponents As System.Windows.Forms.RadioButton
    Friend WithEvents chkOnlyPublic As System.Windows.Forms.CheckBox
    Friend WithEvents grbSelectionCriteriaClasses As System.Windows.Forms.GroupBox
    Friend WithEvents imlListView As System.Windows.Forms.ImageList
    Friend WithEvents rdbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNoControlsComponents As System.Windows.Forms.RadioButton

End Class
End Namespace
