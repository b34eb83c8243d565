Namespace UI.Design
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdEditorComponentForm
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
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPrefix As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents pcbComponent As System.Windows.Forms.PictureBox
    Friend WithEvents txtClass As System.Windows.Forms.TextBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.lblPrefix = New System.Windows.Forms.Label()
        Me.txtPrefix = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.pcbComponent = New System.Windows.Forms.PictureBox()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.txtClass = New System.Windows.Forms.TextBox()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(208, 212)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(128, 212)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        '
        'lblPrefix
        '
        Me.lblPrefix.Location = New System.Drawing.Point(8, 56)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(200, 23)
        Me.lblPrefix.TabIndex = 8
        Me.lblPrefix.Text = "Prefix:"
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(8, 80)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.ReadOnly = True
        Me.txtPrefix.Size = New System.Drawing.Size(274, 20)
        Me.txtPrefix.TabIndex = 9
        Me.txtPrefix.Text = ""
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(8, 128)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(274, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 104)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(200, 23)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name:"
        '
        'pcbComponent
        '
        Me.pcbComponent.Location = New System.Drawing.Point(264, 8)
        Me.pcbComponent.Name = "pcbComponent"
        Me.pcbComponent.Size = New System.Drawing.Size(16, 16)
        Me.pcbComponent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pcbComponent.TabIndex = 8
        Me.pcbComponent.TabStop = False
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(8, 8)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(200, 23)
        Me.lblClass.TabIndex = 6
        Me.lblClass.Text = "Class:"
        '
        'txtClass
        '
        Me.txtClass.Location = New System.Drawing.Point(8, 32)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.ReadOnly = True
        Me.txtClass.Size = New System.Drawing.Size(274, 20)
        Me.txtClass.TabIndex = 7
        Me.txtClass.Text = ""
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(8, 176)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(274, 20)
        Me.txtText.TabIndex = 3
        Me.txtText.Text = ""
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(8, 152)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(200, 23)
        Me.lblText.TabIndex = 2
        Me.lblText.Text = "Text:"
        '
        'FdEditorComponentForm
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(290, 251)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.txtClass)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.pcbComponent)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblPrefix)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdEditorComponentForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Component "
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
