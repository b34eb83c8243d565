Namespace UI.Design
Partial Class FdFormatStringsForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tbpDateTime As System.Windows.Forms.TabPage
    Friend WithEvents clhPattern As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhSample As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbcStringFormats As System.Windows.Forms.TabControl
    Friend WithEvents tbpNumericStandard As System.Windows.Forms.TabPage
    Friend WithEvents lsvNumericStandard As System.Windows.Forms.ListView
    Friend WithEvents lsvDateTime As System.Windows.Forms.ListView
    Friend WithEvents tbpNumericCustom As System.Windows.Forms.TabPage
    Friend WithEvents lsvNumericCustom As System.Windows.Forms.ListView

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tbcStringFormats = New System.Windows.Forms.TabControl
        Me.tbpNumericStandard = New System.Windows.Forms.TabPage
        Me.lsvNumericStandard = New System.Windows.Forms.ListView
        Me.clhPattern = New System.Windows.Forms.ColumnHeader
        Me.clhSample = New System.Windows.Forms.ColumnHeader
        Me.tbpDateTime = New System.Windows.Forms.TabPage
        Me.lsvDateTime = New System.Windows.Forms.ListView
        Me.btnClose = New System.Windows.Forms.Button
        Me.clhValue = New System.Windows.Forms.ColumnHeader
        Me.tbpNumericCustom = New System.Windows.Forms.TabPage
        Me.lsvNumericCustom = New System.Windows.Forms.ListView
        Me.tbcStringFormats.SuspendLayout()
        Me.tbpNumericStandard.SuspendLayout()
        Me.tbpDateTime.SuspendLayout()
        Me.tbpNumericCustom.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcStringFormats
        '
        Me.tbcStringFormats.Controls.Add(Me.tbpNumericStandard)
        Me.tbcStringFormats.Controls.Add(Me.tbpNumericCustom)
        Me.tbcStringFormats.Controls.Add(Me.tbpDateTime)
        Me.tbcStringFormats.Location = New System.Drawing.Point(8, 8)
        Me.tbcStringFormats.Name = "tbcStringFormats"
        Me.tbcStringFormats.SelectedIndex = 0
        Me.tbcStringFormats.Size = New System.Drawing.Size(615, 424)
        Me.tbcStringFormats.TabIndex = 0
        '
        'tbpNumericStandard
        '
        Me.tbpNumericStandard.Controls.Add(Me.lsvNumericStandard)
        Me.tbpNumericStandard.Location = New System.Drawing.Point(4, 22)
        Me.tbpNumericStandard.Name = "tbpNumericStandard"
        Me.tbpNumericStandard.Size = New System.Drawing.Size(607, 398)
        Me.tbpNumericStandard.TabIndex = 0
        Me.tbpNumericStandard.Text = "Standard Numeric"
        '
        'lsvNumericStandard
        '
        Me.lsvNumericStandard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhValue, Me.clhPattern, Me.clhSample})
        Me.lsvNumericStandard.GridLines = True
        Me.lsvNumericStandard.Location = New System.Drawing.Point(3, 6)
        Me.lsvNumericStandard.Name = "lsvNumericStandard"
        Me.lsvNumericStandard.Size = New System.Drawing.Size(600, 387)
        Me.lsvNumericStandard.TabIndex = 0
        Me.lsvNumericStandard.View = System.Windows.Forms.View.Details
        '
        'clhPattern
        '
        Me.clhPattern.Text = "Pattern"
        Me.clhPattern.Width = 200
        '
        'clhSample
        '
        Me.clhSample.Text = "Sample"
        Me.clhSample.Width = 255
        '
        'tbpDateTime
        '
        Me.tbpDateTime.Controls.Add(Me.lsvDateTime)
        Me.tbpDateTime.Location = New System.Drawing.Point(4, 22)
        Me.tbpDateTime.Name = "tbpDateTime"
        Me.tbpDateTime.Size = New System.Drawing.Size(607, 398)
        Me.tbpDateTime.TabIndex = 1
        Me.tbpDateTime.Text = "DateTime"
        '
        'lsvDateTime
        '
        Me.lsvDateTime.GridLines = True
        Me.lsvDateTime.Location = New System.Drawing.Point(3, 6)
        Me.lsvDateTime.Name = "lsvDateTime"
        Me.lsvDateTime.Size = New System.Drawing.Size(600, 387)
        Me.lsvDateTime.TabIndex = 1
        Me.lsvDateTime.View = System.Windows.Forms.View.Details
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(548, 442)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'clhValue
        '
        Me.clhValue.Text = "Value"
        Me.clhValue.Width = 120
        '
        'tbpNumericCustom
        '
        Me.tbpNumericCustom.Controls.Add(Me.lsvNumericCustom)
        Me.tbpNumericCustom.Location = New System.Drawing.Point(4, 22)
        Me.tbpNumericCustom.Name = "tbpNumericCustom"
        Me.tbpNumericCustom.Size = New System.Drawing.Size(607, 398)
        Me.tbpNumericCustom.TabIndex = 2
        Me.tbpNumericCustom.Text = "Numeric Custom"
        '
        'lsvNumericCustom
        '
        Me.lsvNumericCustom.GridLines = True
        Me.lsvNumericCustom.Location = New System.Drawing.Point(3, 6)
        Me.lsvNumericCustom.Name = "lsvNumericCustom"
        Me.lsvNumericCustom.Size = New System.Drawing.Size(600, 387)
        Me.lsvNumericCustom.TabIndex = 2
        Me.lsvNumericCustom.View = System.Windows.Forms.View.Details
        '
        'FdFormatStringsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(632, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.tbcStringFormats)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdFormatStringsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Format Strings"
        Me.tbcStringFormats.ResumeLayout(False)
        Me.tbpNumericStandard.ResumeLayout(False)
        Me.tbpDateTime.ResumeLayout(False)
        Me.tbpNumericCustom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
