<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdDateModifyForm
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
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnOk As Vellelio.UI.FdButtonExt
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents dtpData As Vellelio.UI.FdDateBoxExt
    Public WithEvents lblData As Vellelio.UI.FdLabelExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdDateModifyForm))
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.btnOk = New Vellelio.UI.FdButtonExt
        Me.dtpData = New Vellelio.UI.FdDateBoxExt
        Me.lblData = New Vellelio.UI.FdLabelExt
        Me.SuspendLayout()
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(116, 84)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.FdButtonType = Enums.ButtonType.Normale
        Me.btnOk.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOk.FdTranslate = True
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(36, 84)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "Ok"
        '
        'dtpData
        '
        Me.dtpData.FdDescrizione = ""
        Me.dtpData.FdMaxLengthManualSet = False
        Me.dtpData.FdModified = False
        Me.dtpData.FdValue = New Date(CType(0, Long))
        Me.dtpData.Location = New System.Drawing.Point(36, 40)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(154, 20)
        Me.dtpData.TabIndex = 1
        Me.dtpData.Text = ""
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.FdTranslate = True
        Me.lblData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblData.Location = New System.Drawing.Point(36, 20)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(31, 16)
        Me.lblData.TabIndex = 0
        Me.lblData.Text = "Data "
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FdDateModifyForm
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(226, 111)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdDateModifyForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserimento data"
        Me.ResumeLayout(False)

    End Sub
End Class
