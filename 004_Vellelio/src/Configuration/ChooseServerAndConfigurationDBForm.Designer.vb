Namespace Configuration
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChooseServerAndConfigurationDBForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Overloads Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents ConfigurationDB As System.Windows.Forms.ColumnHeader
    Friend WithEvents Server As System.Windows.Forms.ColumnHeader
    Friend WithEvents lsvScelta As System.Windows.Forms.ListView
    Friend WithEvents txtSuffisso As System.Windows.Forms.TextBox
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents FileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEditaXml As System.Windows.Forms.Button
    Friend WithEvents User As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChooseServerAndConfigurationDBForm))
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.btnEditaXml = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSalva = New System.Windows.Forms.Button
        Me.txtSuffisso = New System.Windows.Forms.TextBox
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.lsvScelta = New System.Windows.Forms.ListView
        Me.FileName = New System.Windows.Forms.ColumnHeader
        Me.Server = New System.Windows.Forms.ColumnHeader
        Me.ConfigurationDB = New System.Windows.Forms.ColumnHeader
        Me.User = New System.Windows.Forms.ColumnHeader
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnEditaXml)
        Me.pnlButtons.Controls.Add(Me.btnDelete)
        Me.pnlButtons.Controls.Add(Me.btnSalva)
        Me.pnlButtons.Controls.Add(Me.txtSuffisso)
        Me.pnlButtons.Controls.Add(Me.btnAnnulla)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 673)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 36)
        Me.pnlButtons.TabIndex = 1
        '
        'btnEditaXml
        '
        Me.btnEditaXml.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditaXml.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnEditaXml.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEditaXml.Location = New System.Drawing.Point(776, 8)
        Me.btnEditaXml.Name = "btnEditaXml"
        Me.btnEditaXml.Size = New System.Drawing.Size(112, 23)
        Me.btnEditaXml.TabIndex = 4
        Me.btnEditaXml.Text = "Edita configurazione"
        Me.btnEditaXml.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Location = New System.Drawing.Point(8, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(228, 23)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "Cancella i file di configurazione selezionati"
        '
        'btnSalva
        '
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalva.Location = New System.Drawing.Point(244, 8)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(228, 23)
        Me.btnSalva.TabIndex = 1
        Me.btnSalva.Text = "Salva la configurazione attuale con il suffisso"
        '
        'txtSuffisso
        '
        Me.txtSuffisso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSuffisso.AutoSize = False
        Me.txtSuffisso.Location = New System.Drawing.Point(480, 8)
        Me.txtSuffisso.Name = "txtSuffisso"
        Me.txtSuffisso.Size = New System.Drawing.Size(288, 23)
        Me.txtSuffisso.TabIndex = 2
        Me.txtSuffisso.Text = ""
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(896, 8)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(112, 23)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        '
        'lsvScelta
        '
        Me.lsvScelta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileName, Me.Server, Me.ConfigurationDB, Me.User})
        Me.lsvScelta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvScelta.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvScelta.FullRowSelect = True
        Me.lsvScelta.GridLines = True
        Me.lsvScelta.Location = New System.Drawing.Point(0, 0)
        Me.lsvScelta.Name = "lsvScelta"
        Me.lsvScelta.Size = New System.Drawing.Size(1016, 673)
        Me.lsvScelta.TabIndex = 0
        Me.lsvScelta.View = System.Windows.Forms.View.Details
        '
        'FileName
        '
        Me.FileName.Text = "Nome file"
        Me.FileName.Width = 360
        '
        'Server
        '
        Me.Server.Text = "Server"
        Me.Server.Width = 188
        '
        'ConfigurationDB
        '
        Me.ConfigurationDB.Text = "Database di configurazione"
        Me.ConfigurationDB.Width = 308
        '
        'User
        '
        Me.User.Text = "Utente"
        Me.User.Width = 135
        '
        'ChooseServerAndConfigurationDBForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 709)
        Me.ControlBox = False
        Me.Controls.Add(Me.lsvScelta)
        Me.Controls.Add(Me.pnlButtons)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ChooseServerAndConfigurationDBForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scegliere il file di configurazione (doppio click sulla riga desiderata) "
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
