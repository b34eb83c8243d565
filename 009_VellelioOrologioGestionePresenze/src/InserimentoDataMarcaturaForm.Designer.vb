<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InserimentoDataMarcaturaForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InserimentoDataMarcaturaForm))
        Me.dtpData = New Vellelio.UI.FdDateBoxExt()
        Me.lblData = New Vellelio.UI.FdLabelExt()
        Me.btnConferma = New Vellelio.UI.FdButtonExt()
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt()
        Me.SuspendLayout()
        '
        'dtpData
        '
        Me.dtpData.FdDescrizione = ""
        Me.dtpData.FdMaxLengthManualSet = False
        Me.dtpData.FdModified = False
        Me.dtpData.FdValue = New Date(CType(0, Long))
        Me.dtpData.Location = New System.Drawing.Point(140, 20)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(92, 20)
        Me.dtpData.TabIndex = 1
        Me.dtpData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData
        '
        Me.lblData.FdTranslate = True
        Me.lblData.Location = New System.Drawing.Point(12, 20)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(96, 16)
        Me.lblData.TabIndex = 0
        Me.lblData.Text = "Data di estrazione"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnConferma
        '
        Me.btnConferma.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnConferma.FdTranslate = True
        Me.btnConferma.Location = New System.Drawing.Point(12, 50)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(92, 23)
        Me.btnConferma.TabIndex = 2
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.UseVisualStyleBackColor = True
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.Location = New System.Drawing.Point(140, 50)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(92, 23)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'InserimentoDataMarcaturaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(250, 81)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.lblData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InserimentoDataMarcaturaForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserire la data di estrazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpData As Vellelio.UI.FdDateBoxExt
    Friend WithEvents lblData As Vellelio.UI.FdLabelExt
    Friend WithEvents btnConferma As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
End Class
