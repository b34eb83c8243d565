Namespace UI.Design

    Partial Public Class FdDesignerPrefixListForm
        Inherits System.Windows.Forms.Form

        'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Il riferimento è richiesto da Progettazione Windows Form.
        Private components As System.ComponentModel.IContainer

        'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
        'Può essere modificata in Progettazione Windows Form.  
        'Non modificarla mediante l'editor del codice.
        Friend WithEvents TabPrefix As System.Windows.Forms.TabControl
        Friend WithEvents clhControlName As System.Windows.Forms.ColumnHeader
        Friend WithEvents clhControlPrefix As System.Windows.Forms.ColumnHeader
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents clhComponentName As System.Windows.Forms.ColumnHeader
        Friend WithEvents clhComponentPrefix As System.Windows.Forms.ColumnHeader
        Friend WithEvents lsvControls As System.Windows.Forms.ListView
        Friend WithEvents lsvComponents As System.Windows.Forms.ListView
        Friend WithEvents tbpControls As System.Windows.Forms.TabPage
        Friend WithEvents tbpComponents As System.Windows.Forms.TabPage
        Friend WithEvents tbpDataObjects As System.Windows.Forms.TabPage
        Friend WithEvents lsvDataObjects As System.Windows.Forms.ListView
        Friend WithEvents clhDataObjectName As System.Windows.Forms.ColumnHeader
        Friend WithEvents clhDataObjectPrefix As System.Windows.Forms.ColumnHeader

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.TabPrefix = New System.Windows.Forms.TabControl
            Me.tbpControls = New System.Windows.Forms.TabPage
            Me.lsvControls = New System.Windows.Forms.ListView
            Me.clhControlName = New System.Windows.Forms.ColumnHeader
            Me.clhControlPrefix = New System.Windows.Forms.ColumnHeader
            Me.btnOK = New System.Windows.Forms.Button
            Me.tbpComponents = New System.Windows.Forms.TabPage
            Me.lsvComponents = New System.Windows.Forms.ListView
            Me.clhComponentName = New System.Windows.Forms.ColumnHeader
            Me.clhComponentPrefix = New System.Windows.Forms.ColumnHeader
            Me.tbpDataObjects = New System.Windows.Forms.TabPage
            Me.lsvDataObjects = New System.Windows.Forms.ListView
            Me.clhDataObjectName = New System.Windows.Forms.ColumnHeader
            Me.clhDataObjectPrefix = New System.Windows.Forms.ColumnHeader
            Me.TabPrefix.SuspendLayout()
            Me.tbpControls.SuspendLayout()
            Me.tbpComponents.SuspendLayout()
            Me.tbpDataObjects.SuspendLayout()
            Me.SuspendLayout()
            '
            'TabPrefix
            '
            Me.TabPrefix.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbpControls, Me.tbpComponents, Me.tbpDataObjects})
            Me.TabPrefix.Location = New System.Drawing.Point(8, 8)
            Me.TabPrefix.Name = "TabPrefix"
            Me.TabPrefix.SelectedIndex = 0
            Me.TabPrefix.Size = New System.Drawing.Size(325, 312)
            Me.TabPrefix.TabIndex = 0
            '
            'tbpControls
            '
            Me.tbpControls.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsvControls})
            Me.tbpControls.Location = New System.Drawing.Point(4, 22)
            Me.tbpControls.Name = "tbpControls"
            Me.tbpControls.Size = New System.Drawing.Size(317, 286)
            Me.tbpControls.TabIndex = 0
            Me.tbpControls.Text = "Controls"
            '
            'lsvControls
            '
            Me.lsvControls.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhControlName, Me.clhControlPrefix})
            Me.lsvControls.GridLines = True
            Me.lsvControls.HideSelection = False
            Me.lsvControls.Location = New System.Drawing.Point(8, 8)
            Me.lsvControls.Name = "lsvControls"
            Me.lsvControls.Size = New System.Drawing.Size(300, 268)
            Me.lsvControls.TabIndex = 0
            Me.lsvControls.View = System.Windows.Forms.View.Details
            '
            'clhControlName
            '
            Me.clhControlName.Text = "Name"
            Me.clhControlName.Width = 225
            '
            'clhControlPrefix
            '
            Me.clhControlPrefix.Text = "Prefix"
            Me.clhControlPrefix.Width = 50
            '
            'btnOK
            '
            Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.btnOK.Location = New System.Drawing.Point(260, 336)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.TabIndex = 1
            Me.btnOK.Text = "OK"
            '
            'tbpComponents
            '
            Me.tbpComponents.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsvComponents})
            Me.tbpComponents.Location = New System.Drawing.Point(4, 22)
            Me.tbpComponents.Name = "tbpComponents"
            Me.tbpComponents.Size = New System.Drawing.Size(317, 286)
            Me.tbpComponents.TabIndex = 1
            Me.tbpComponents.Text = "Components"
            '
            'lsvComponents
            '
            Me.lsvComponents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhComponentName, Me.clhComponentPrefix})
            Me.lsvComponents.GridLines = True
            Me.lsvComponents.HideSelection = False
            Me.lsvComponents.Location = New System.Drawing.Point(8, 9)
            Me.lsvComponents.Name = "lsvComponents"
            Me.lsvComponents.Size = New System.Drawing.Size(300, 268)
            Me.lsvComponents.TabIndex = 1
            Me.lsvComponents.View = System.Windows.Forms.View.Details
            '
            'clhComponentName
            '
            Me.clhComponentName.Text = "Name"
            Me.clhComponentName.Width = 225
            '
            'clhComponentPrefix
            '
            Me.clhComponentPrefix.Text = "Prefix"
            Me.clhComponentPrefix.Width = 50
            '
            'tbpDataObjects
            '
            Me.tbpDataObjects.Controls.AddRange(New System.Windows.Forms.Control() {Me.lsvDataObjects})
            Me.tbpDataObjects.Location = New System.Drawing.Point(4, 22)
            Me.tbpDataObjects.Name = "tbpDataObjects"
            Me.tbpDataObjects.Size = New System.Drawing.Size(317, 286)
            Me.tbpDataObjects.TabIndex = 2
            Me.tbpDataObjects.Text = "Data Objects"
            '
            'lsvDataObjects
            '
            Me.lsvDataObjects.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhDataObjectName, Me.clhDataObjectPrefix})
            Me.lsvDataObjects.GridLines = True
            Me.lsvDataObjects.HideSelection = False
            Me.lsvDataObjects.Location = New System.Drawing.Point(8, 9)
            Me.lsvDataObjects.Name = "lsvDataObjects"
            Me.lsvDataObjects.Size = New System.Drawing.Size(300, 268)
            Me.lsvDataObjects.TabIndex = 2
            Me.lsvDataObjects.View = System.Windows.Forms.View.Details
            '
            'clhDataObjectName
            '
            Me.clhDataObjectName.Text = "Name"
            Me.clhDataObjectName.Width = 225
            '
            'clhDataObjectPrefix
            '
            Me.clhDataObjectPrefix.Text = "Prefix"
            Me.clhDataObjectPrefix.Width = 50
            '
            'FdDesignerPrefixListForm
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(342, 366)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnOK, Me.TabPrefix})
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FdDesignerPrefixListForm"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Prefix List"
            Me.TabPrefix.ResumeLayout(False)
            Me.tbpControls.ResumeLayout(False)
            Me.tbpComponents.ResumeLayout(False)
            Me.tbpDataObjects.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
