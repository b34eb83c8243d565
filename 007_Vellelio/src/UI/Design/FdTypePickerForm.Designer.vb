Namespace UI.Design
Partial Class FdTypePickerForm
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione di Windows Form
    'Può essere modificata in Progettazione di Windows Form.  
    'Non modificarla nell'editor del codice.
  Friend WithEvents txtAssemblyFile As System.Windows.Forms.TextBox
  Friend WithEvents clhName As System.Windows.Forms.ColumnHeader
  Friend WithEvents ofdAssemlyFile As System.Windows.Forms.OpenFileDialog
  Friend WithEvents btnBrowse As System.Windows.Forms.Button
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents lsvTypes As System.Windows.Forms.ListView
  Friend WithEvents clhNamespace As System.Windows.Forms.ColumnHeader
  Friend WithEvents lblSelectType As System.Windows.Forms.Label
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.txtAssemblyFile = New System.Windows.Forms.TextBox
    Me.lsvTypes = New System.Windows.Forms.ListView
    Me.clhName = New System.Windows.Forms.ColumnHeader
    Me.clhNamespace = New System.Windows.Forms.ColumnHeader
    Me.ofdAssemlyFile = New System.Windows.Forms.OpenFileDialog
    Me.btnBrowse = New System.Windows.Forms.Button
    Me.btnOK = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.lblSelectType = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'txtAssemblyFile
    '
    Me.txtAssemblyFile.Location = New System.Drawing.Point(8, 264)
    Me.txtAssemblyFile.Name = "txtAssemblyFile"
    Me.txtAssemblyFile.ReadOnly = True
    Me.txtAssemblyFile.Size = New System.Drawing.Size(336, 20)
    Me.txtAssemblyFile.TabIndex = 5
    Me.txtAssemblyFile.Text = ""
    '
    'lsvTypes
    '
    Me.lsvTypes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName, Me.clhNamespace})
    Me.lsvTypes.FullRowSelect = True
    Me.lsvTypes.GridLines = True
    Me.lsvTypes.Location = New System.Drawing.Point(8, 48)
    Me.lsvTypes.MultiSelect = False
    Me.lsvTypes.Name = "lsvTypes"
    Me.lsvTypes.Size = New System.Drawing.Size(336, 192)
    Me.lsvTypes.TabIndex = 1
    Me.lsvTypes.View = System.Windows.Forms.View.Details
    '
    'clhName
    '
    Me.clhName.Text = "Name"
    Me.clhName.Width = 150
    '
    'clhNamespace
    '
    Me.clhNamespace.Text = "Namespace"
    Me.clhNamespace.Width = 165
    '
    'ofdAssemlyFile
    '
    Me.ofdAssemlyFile.Filter = "Execute file (*.exe)|*.exe|Dll files (*.dll)|*.dll"
    Me.ofdAssemlyFile.RestoreDirectory = True
    Me.ofdAssemlyFile.Title = "Select the file wich contain the type"
    '
    'btnBrowse
    '
    Me.btnBrowse.Location = New System.Drawing.Point(360, 263)
    Me.btnBrowse.Name = "btnBrowse"
    Me.btnBrowse.TabIndex = 4
    Me.btnBrowse.Text = "&Browse..."
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(360, 48)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "OK"
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(360, 80)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.TabIndex = 3
    Me.btnCancel.Text = "Cancel"
    '
    'lblSelectType
    '
    Me.lblSelectType.Location = New System.Drawing.Point(8, 16)
    Me.lblSelectType.Name = "lblSelectType"
    Me.lblSelectType.Size = New System.Drawing.Size(336, 23)
    Me.lblSelectType.TabIndex = 0
    Me.lblSelectType.Text = "Select the type:"
    '
    'FdTypePickerForm
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(448, 302)
    Me.ControlBox = False
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSelectType, Me.btnCancel, Me.btnOK, Me.btnBrowse, Me.lsvTypes, Me.txtAssemblyFile})
    Me.Name = "FdTypePickerForm"
    Me.ShowInTaskbar = False
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Type Picker"
    Me.ResumeLayout(False)

  End Sub

#End Region

#Region " Dispose "

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

#End Region

End Class

End Namespace
