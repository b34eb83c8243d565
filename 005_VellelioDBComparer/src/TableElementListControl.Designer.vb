<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableElementListControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnAction As Vellelio.UI.FdButton
    Friend WithEvents lsvElements As Vellelio.UI.FdListView
    Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnAction = New Vellelio.UI.FdButton()
        Me.lsvElements = New Vellelio.UI.FdListView()
        Me.clhName = New System.Windows.Forms.ColumnHeader()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(344, 23)
        Me.lblHeader.TabIndex = 6
        Me.lblHeader.Text = "Sorgente"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlButtons
        '
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Controls.Add(Me.btnAction)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 408)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(344, 24)
        Me.pnlButtons.TabIndex = 7
        '
        'btnAction
        '
        Me.btnAction.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAction.Location = New System.Drawing.Point(216, 0)
        Me.btnAction.Name = "btnAction"
        Me.btnAction.Size = New System.Drawing.Size(126, 22)
        Me.btnAction.TabIndex = 5
        Me.btnAction.Text = "Copia selezionati"
        '
        'lsvElements
        '
        Me.lsvElements.AllowColumnReorder = True
        Me.lsvElements.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName})
        Me.lsvElements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvElements.FdItemToolTips = True
        Me.lsvElements.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvElements.FullRowSelect = True
        Me.lsvElements.GridLines = True
        Me.lsvElements.HideSelection = False
        Me.lsvElements.Location = New System.Drawing.Point(0, 23)
        Me.lsvElements.Name = "lsvElements"
        Me.lsvElements.Size = New System.Drawing.Size(344, 385)
        Me.lsvElements.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvElements.TabIndex = 8
        Me.lsvElements.View = System.Windows.Forms.View.Details
        '
        'clhName
        '
        Me.clhName.Text = "Item"
        Me.clhName.Width = 316
        '
        'AdTableElementListControl
        '
        Me.Controls.Add(Me.lsvElements)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblHeader)
        Me.Name = "AdTableElementListControl"
        Me.Size = New System.Drawing.Size(344, 432)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
