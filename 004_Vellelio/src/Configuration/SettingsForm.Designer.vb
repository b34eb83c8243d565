Namespace Configuration
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _ 
Partial Class SettingsForm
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
    Friend WithEvents pgMain As System.Windows.Forms.PropertyGrid
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnCambioServerDB As System.Windows.Forms.Button

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Friend WithEvents cntDatabaseConnectionControl As Vellelio.DBComparer.DatabaseConnectionControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SettingsForm))
        Me.pgMain = New System.Windows.Forms.PropertyGrid()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.txtSuffisso = New System.Windows.Forms.TextBox()
        Me.btnCambioServerDB = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.cntDatabaseConnectionControl = New Vellelio.DBComparer.DatabaseConnectionControl()
        Me.grbSelezioneUtenti = New System.Windows.Forms.GroupBox()
        Me.btnImposta = New System.Windows.Forms.Button()
        Me.cmbUtentiVellelio = New System.Windows.Forms.ComboBox()
        Me.pnlButtons.SuspendLayout()
        Me.grbSelezioneUtenti.SuspendLayout()
        Me.SuspendLayout()
        '
        'pgMain
        '
        Me.pgMain.CommandsVisibleIfAvailable = True
        Me.pgMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.pgMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pgMain.LargeButtons = False
        Me.pgMain.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.pgMain.Location = New System.Drawing.Point(0, 0)
        Me.pgMain.Name = "pgMain"
        Me.pgMain.Size = New System.Drawing.Size(532, 375)
        Me.pgMain.TabIndex = 0
        Me.pgMain.Text = "PropertyGrid"
        Me.pgMain.ToolbarVisible = False
        Me.pgMain.ViewBackColor = System.Drawing.SystemColors.Window
        Me.pgMain.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnSalva)
        Me.pnlButtons.Controls.Add(Me.txtSuffisso)
        Me.pnlButtons.Controls.Add(Me.btnCambioServerDB)
        Me.pnlButtons.Controls.Add(Me.btnAnnulla)
        Me.pnlButtons.Controls.Add(Me.btnOk)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 375)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(852, 36)
        Me.pnlButtons.TabIndex = 3
        '
        'btnSalva
        '
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalva.Location = New System.Drawing.Point(136, 8)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(124, 23)
        Me.btnSalva.TabIndex = 1
        Me.btnSalva.Text = "Salva con suffisso"
        '
        'txtSuffisso
        '
        Me.txtSuffisso.AutoSize = False
        Me.txtSuffisso.Location = New System.Drawing.Point(264, 8)
        Me.txtSuffisso.Name = "txtSuffisso"
        Me.txtSuffisso.Size = New System.Drawing.Size(268, 23)
        Me.txtSuffisso.TabIndex = 2
        Me.txtSuffisso.Text = ""
        '
        'btnCambioServerDB
        '
        Me.btnCambioServerDB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCambioServerDB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambioServerDB.Location = New System.Drawing.Point(4, 8)
        Me.btnCambioServerDB.Name = "btnCambioServerDB"
        Me.btnCambioServerDB.Size = New System.Drawing.Size(124, 23)
        Me.btnCambioServerDB.TabIndex = 0
        Me.btnCambioServerDB.Text = "Cambia configurazione"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(696, 8)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(148, 23)
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(540, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(148, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        '
        'cntDatabaseConnectionControl
        '
        Me.cntDatabaseConnectionControl.AdInitializeOnLoad = True
        Me.cntDatabaseConnectionControl.AdSilentMode = False
        Me.cntDatabaseConnectionControl.DockPadding.All = 1
        Me.cntDatabaseConnectionControl.Location = New System.Drawing.Point(536, 0)
        Me.cntDatabaseConnectionControl.Name = "cntDatabaseConnectionControl"
        Me.cntDatabaseConnectionControl.Size = New System.Drawing.Size(312, 196)
        Me.cntDatabaseConnectionControl.TabIndex = 1
        '
        'grbSelezioneUtenti
        '
        Me.grbSelezioneUtenti.Controls.Add(Me.btnImposta)
        Me.grbSelezioneUtenti.Controls.Add(Me.cmbUtentiVellelio)
        Me.grbSelezioneUtenti.Location = New System.Drawing.Point(536, 212)
        Me.grbSelezioneUtenti.Name = "grbSelezioneUtenti"
        Me.grbSelezioneUtenti.Size = New System.Drawing.Size(312, 52)
        Me.grbSelezioneUtenti.TabIndex = 2
        Me.grbSelezioneUtenti.TabStop = False
        Me.grbSelezioneUtenti.Text = "Selezione utenti Vellelio (AliasUser)"
        '
        'btnImposta
        '
        Me.btnImposta.Location = New System.Drawing.Point(160, 20)
        Me.btnImposta.Name = "btnImposta"
        Me.btnImposta.Size = New System.Drawing.Size(144, 23)
        Me.btnImposta.TabIndex = 1
        Me.btnImposta.Text = "Imposta"
        '
        'cmbUtentiVellelio
        '
        Me.cmbUtentiVellelio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUtentiVellelio.Location = New System.Drawing.Point(8, 21)
        Me.cmbUtentiVellelio.Name = "cmbUtentiVellelio"
        Me.cmbUtentiVellelio.Size = New System.Drawing.Size(144, 21)
        Me.cmbUtentiVellelio.TabIndex = 0
        '
        'SettingsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(852, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.grbSelezioneUtenti)
        Me.Controls.Add(Me.cntDatabaseConnectionControl)
        Me.Controls.Add(Me.pgMain)
        Me.Controls.Add(Me.pnlButtons)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurazione"
        Me.TopMost = True
        Me.pnlButtons.ResumeLayout(False)
        Me.grbSelezioneUtenti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbSelezioneUtenti As System.Windows.Forms.GroupBox
    Friend WithEvents btnImposta As System.Windows.Forms.Button
    Friend WithEvents cmbUtentiVellelio As System.Windows.Forms.ComboBox
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents txtSuffisso As System.Windows.Forms.TextBox
End Class
End Namespace
