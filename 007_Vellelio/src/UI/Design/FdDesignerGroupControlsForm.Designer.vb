Namespace UI.Design

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FdDesignerGroupControlsForm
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

        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents clhClass As System.Windows.Forms.ColumnHeader
        Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
        Friend WithEvents lsvControl As System.Windows.Forms.ListView

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lsvControl = New System.Windows.Forms.ListView
            Me.clhName = New System.Windows.Forms.ColumnHeader
            Me.clhClass = New System.Windows.Forms.ColumnHeader
            Me.btnCancel = New System.Windows.Forms.Button
            Me.SuspendLayout()
            '
            'lsvControl
            '
            Me.lsvControl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName, Me.clhClass})
            Me.lsvControl.GridLines = True
            Me.lsvControl.HideSelection = False
            Me.lsvControl.Location = New System.Drawing.Point(16, 16)
            Me.lsvControl.MultiSelect = False
            Me.lsvControl.Name = "lsvControl"
            Me.lsvControl.Size = New System.Drawing.Size(600, 373)
            Me.lsvControl.TabIndex = 1
            Me.lsvControl.View = System.Windows.Forms.View.Details
            '
            'clhName
            '
            Me.clhName.Text = "Name"
            Me.clhName.Width = 230
            '
            'clhClass
            '
            Me.clhClass.Text = "Class"
            Me.clhClass.Width = 340
            '
            'btnCancel
            '
            Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(542, 408)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.TabIndex = 3
            Me.btnCancel.Text = "Close"
            '
            'FdDesignerGroupControlsForm
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.CancelButton = Me.btnCancel
            Me.ClientSize = New System.Drawing.Size(632, 446)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnCancel, Me.lsvControl})
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FdDesignerGroupControlsForm"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "ControlsGroup Editor"
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
