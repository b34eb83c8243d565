#Region " Option "

Option Strict On
Option Explicit On 
Option Infer Off

#End Region

Namespace Configuration
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectExecutionEnvironmentForm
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

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lsvEnvironments As System.Windows.Forms.ListView
    Friend WithEvents clhEnvironment As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhEnvironmentDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblIdentity As System.Windows.Forms.Label
    Friend WithEvents cmbIdentity As System.Windows.Forms.ComboBox
    Friend WithEvents tbcMain As System.Windows.Forms.TabControl
    Friend WithEvents tbpIdentity As System.Windows.Forms.TabPage
    Friend WithEvents pnlIdentity As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents imlImages As System.Windows.Forms.ImageList
    Friend WithEvents btnCambioServerDB As System.Windows.Forms.Button
    Friend WithEvents stbMain As System.Windows.Forms.StatusBar
    Friend WithEvents btnEditaXml As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblUtente As System.Windows.Forms.Label
    Friend WithEvents lblServer As System.Windows.Forms.Label
    Friend WithEvents lblDatabaseSelveLia As System.Windows.Forms.Label
    Friend WithEvents txtUtente As System.Windows.Forms.Label
    Friend WithEvents txtServer As System.Windows.Forms.Label
    Friend WithEvents txtDatabaseSelveLia As System.Windows.Forms.Label
   
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelectExecutionEnvironmentForm))
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.txtDatabaseSelveLia = New System.Windows.Forms.Label
        Me.txtServer = New System.Windows.Forms.Label
        Me.txtUtente = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnCambioServerDB = New System.Windows.Forms.Button
        Me.btnEditaXml = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblDatabaseSelveLia = New System.Windows.Forms.Label
        Me.lblUtente = New System.Windows.Forms.Label
        Me.lblServer = New System.Windows.Forms.Label
        Me.pnlIdentity = New System.Windows.Forms.Panel
        Me.tbcMain = New System.Windows.Forms.TabControl
        Me.tbpIdentity = New System.Windows.Forms.TabPage
        Me.lblIdentity = New System.Windows.Forms.Label
        Me.cmbIdentity = New System.Windows.Forms.ComboBox
        Me.imlImages = New System.Windows.Forms.ImageList(Me.components)
        Me.lsvEnvironments = New System.Windows.Forms.ListView
        Me.clhEnvironment = New System.Windows.Forms.ColumnHeader
        Me.clhEnvironmentDescription = New System.Windows.Forms.ColumnHeader
        Me.stbMain = New System.Windows.Forms.StatusBar
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.pnlBottom.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.pnlIdentity.SuspendLayout()
        Me.tbcMain.SuspendLayout()
        Me.tbpIdentity.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.pnlButtons)
        Me.pnlBottom.Controls.Add(Me.pnlIdentity)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 511)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(720, 180)
        Me.pnlBottom.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.txtDatabaseSelveLia)
        Me.pnlButtons.Controls.Add(Me.txtServer)
        Me.pnlButtons.Controls.Add(Me.txtUtente)
        Me.pnlButtons.Controls.Add(Me.btnAnnulla)
        Me.pnlButtons.Controls.Add(Me.btnCambioServerDB)
        Me.pnlButtons.Controls.Add(Me.btnEditaXml)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Controls.Add(Me.lblDatabaseSelveLia)
        Me.pnlButtons.Controls.Add(Me.lblUtente)
        Me.pnlButtons.Controls.Add(Me.lblServer)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButtons.Location = New System.Drawing.Point(0, 68)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(720, 112)
        Me.pnlButtons.TabIndex = 1
        '
        'txtDatabaseSelveLia
        '
        Me.txtDatabaseSelveLia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatabaseSelveLia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDatabaseSelveLia.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatabaseSelveLia.Location = New System.Drawing.Point(136, 52)
        Me.txtDatabaseSelveLia.Name = "txtDatabaseSelveLia"
        Me.txtDatabaseSelveLia.Size = New System.Drawing.Size(576, 20)
        Me.txtDatabaseSelveLia.TabIndex = 5
        '
        'txtServer
        '
        Me.txtServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtServer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServer.Location = New System.Drawing.Point(136, 28)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(576, 20)
        Me.txtServer.TabIndex = 3
        '
        'txtUtente
        '
        Me.txtUtente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUtente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtente.Location = New System.Drawing.Point(136, 4)
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(576, 20)
        Me.txtUtente.TabIndex = 1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(548, 84)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(164, 23)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Esci"
        '
        'btnCambioServerDB
        '
        Me.btnCambioServerDB.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnCambioServerDB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambioServerDB.Location = New System.Drawing.Point(188, 84)
        Me.btnCambioServerDB.Name = "btnCambioServerDB"
        Me.btnCambioServerDB.Size = New System.Drawing.Size(164, 23)
        Me.btnCambioServerDB.TabIndex = 3
        Me.btnCambioServerDB.Text = "Cambia configurazione"
        '
        'btnEditaXml
        '
        Me.btnEditaXml.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnEditaXml.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEditaXml.Location = New System.Drawing.Point(8, 84)
        Me.btnEditaXml.Name = "btnEditaXml"
        Me.btnEditaXml.Size = New System.Drawing.Size(164, 23)
        Me.btnEditaXml.TabIndex = 2
        Me.btnEditaXml.Text = "Edita configurazione"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(368, 84)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(164, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'lblDatabaseSelveLia
        '
        Me.lblDatabaseSelveLia.Location = New System.Drawing.Point(4, 56)
        Me.lblDatabaseSelveLia.Name = "lblDatabaseSelveLia"
        Me.lblDatabaseSelveLia.Size = New System.Drawing.Size(128, 16)
        Me.lblDatabaseSelveLia.TabIndex = 4
        Me.lblDatabaseSelveLia.Text = "Database 'SelveLia':"
        '
        'lblUtente
        '
        Me.lblUtente.Location = New System.Drawing.Point(4, 8)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Size = New System.Drawing.Size(128, 16)
        Me.lblUtente.TabIndex = 0
        Me.lblUtente.Text = "Utente:"
        '
        'lblServer
        '
        Me.lblServer.Location = New System.Drawing.Point(4, 32)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(128, 16)
        Me.lblServer.TabIndex = 2
        Me.lblServer.Text = "Connesso sul server:"
        '
        'pnlIdentity
        '
        Me.pnlIdentity.Controls.Add(Me.tbcMain)
        Me.pnlIdentity.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIdentity.DockPadding.All = 4
        Me.pnlIdentity.Location = New System.Drawing.Point(0, 0)
        Me.pnlIdentity.Name = "pnlIdentity"
        Me.pnlIdentity.Size = New System.Drawing.Size(720, 68)
        Me.pnlIdentity.TabIndex = 0
        '
        'tbcMain
        '
        Me.tbcMain.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tbcMain.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tbcMain.Controls.Add(Me.tbpIdentity)
        Me.tbcMain.ImageList = Me.imlImages
        Me.tbcMain.Location = New System.Drawing.Point(4, 8)
        Me.tbcMain.Multiline = True
        Me.tbcMain.Name = "tbcMain"
        Me.tbcMain.SelectedIndex = 0
        Me.tbcMain.Size = New System.Drawing.Size(712, 56)
        Me.tbcMain.TabIndex = 0
        '
        'tbpIdentity
        '
        Me.tbpIdentity.Controls.Add(Me.lblIdentity)
        Me.tbpIdentity.Controls.Add(Me.cmbIdentity)
        Me.tbpIdentity.ImageIndex = 0
        Me.tbpIdentity.Location = New System.Drawing.Point(54, 4)
        Me.tbpIdentity.Name = "tbpIdentity"
        Me.tbpIdentity.Size = New System.Drawing.Size(654, 48)
        Me.tbpIdentity.TabIndex = 0
        Me.tbpIdentity.ToolTipText = "Cambio identità"
        '
        'lblIdentity
        '
        Me.lblIdentity.Location = New System.Drawing.Point(4, 14)
        Me.lblIdentity.Name = "lblIdentity"
        Me.lblIdentity.Size = New System.Drawing.Size(184, 16)
        Me.lblIdentity.TabIndex = 0
        Me.lblIdentity.Text = "Selezionare l'identità da assumere"
        '
        'cmbIdentity
        '
        Me.cmbIdentity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbIdentity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIdentity.Location = New System.Drawing.Point(192, 12)
        Me.cmbIdentity.MaxDropDownItems = 40
        Me.cmbIdentity.Name = "cmbIdentity"
        Me.cmbIdentity.Size = New System.Drawing.Size(458, 21)
        Me.cmbIdentity.TabIndex = 1
        '
        'imlImages
        '
        Me.imlImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.imlImages.ImageStream = CType(resources.GetObject("imlImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'lsvEnvironments
        '
        Me.lsvEnvironments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhEnvironment, Me.clhEnvironmentDescription})
        Me.lsvEnvironments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvEnvironments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvEnvironments.FullRowSelect = True
        Me.lsvEnvironments.GridLines = True
        Me.lsvEnvironments.HideSelection = False
        Me.lsvEnvironments.Location = New System.Drawing.Point(0, 0)
        Me.lsvEnvironments.MultiSelect = False
        Me.lsvEnvironments.Name = "lsvEnvironments"
        Me.lsvEnvironments.Size = New System.Drawing.Size(720, 511)
        Me.lsvEnvironments.TabIndex = 0
        Me.lsvEnvironments.View = System.Windows.Forms.View.Details
        '
        'clhEnvironment
        '
        Me.clhEnvironment.Text = "Ambiente di esecuzione"
        Me.clhEnvironment.Width = 320
        '
        'clhEnvironmentDescription
        '
        Me.clhEnvironmentDescription.Text = "Descrizione"
        Me.clhEnvironmentDescription.Width = 373
        '
        'stbMain
        '
        Me.stbMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbMain.Location = New System.Drawing.Point(0, 691)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(720, 22)
        Me.stbMain.TabIndex = 0
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lsvEnvironments)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(720, 511)
        Me.pnlTop.TabIndex = 3
        '
        'SelectExecutionEnvironmentForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(720, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.stbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(524, 276)
        Me.Name = "SelectExecutionEnvironmentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selezionare l'ambiente di esecuzione che si intende utilizzare"
        Me.TopMost = True
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlIdentity.ResumeLayout(False)
        Me.tbcMain.ResumeLayout(False)
        Me.tbpIdentity.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
