Namespace UI.Design
Partial Class FdDesignerComponentsForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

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

    Friend WithEvents lsvComponent As System.Windows.Forms.ListView
    Friend WithEvents clhClass As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhPrefix As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents btnPrefixList As System.Windows.Forms.Button
    Friend WithEvents clhText As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lsvComponent = New System.Windows.Forms.ListView
        Me.clhName = New System.Windows.Forms.ColumnHeader
        Me.clhPrefix = New System.Windows.Forms.ColumnHeader
        Me.clhClass = New System.Windows.Forms.ColumnHeader
        Me.clhText = New System.Windows.Forms.ColumnHeader
        Me.clhIndex = New System.Windows.Forms.ColumnHeader
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblHelp = New System.Windows.Forms.Label
        Me.btnPrefixList = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lsvComponent
        '
        Me.lsvComponent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName, Me.clhPrefix, Me.clhClass, Me.clhText, Me.clhIndex})
        Me.lsvComponent.GridLines = True
        Me.lsvComponent.HideSelection = False
        Me.lsvComponent.Location = New System.Drawing.Point(8, 8)
        Me.lsvComponent.MultiSelect = False
        Me.lsvComponent.Name = "lsvComponent"
        Me.lsvComponent.Size = New System.Drawing.Size(618, 376)
        Me.lsvComponent.TabIndex = 2
        Me.lsvComponent.View = System.Windows.Forms.View.Details
        '
        'clhName
        '
        Me.clhName.Text = "Name"
        Me.clhName.Width = 200
        '
        'clhPrefix
        '
        Me.clhPrefix.Text = "Prefix"
        Me.clhPrefix.Width = 40
        '
        'clhClass
        '
        Me.clhClass.Text = "Class"
        Me.clhClass.Width = 240
        '
        'clhText
        '
        Me.clhText.Text = "Text"
        Me.clhText.Width = 77
        '
        'clhIndex
        '
        Me.clhIndex.Text = "Index"
        Me.clhIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.clhIndex.Width = 38
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(552, 416)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(8, 416)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(200, 23)
        Me.lblHelp.TabIndex = 4
        Me.lblHelp.Text = "Double click on Name to modify it."
        '
        'btnPrefixList
        '
        Me.btnPrefixList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrefixList.Location = New System.Drawing.Point(472, 416)
        Me.btnPrefixList.Name = "btnPrefixList"
        Me.btnPrefixList.TabIndex = 3
        Me.btnPrefixList.Text = "Prefix List"
        '
        'FdDesignerComponentsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(634, 448)
        Me.Controls.Add(Me.btnPrefixList)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lsvComponent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdEditorComponentForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Components of the form "
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
