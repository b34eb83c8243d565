<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdCalendarEditorForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents cntCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdCalendarEditorForm))
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.cntCalendar = New System.Windows.Forms.MonthCalendar
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.SuspendLayout()
        '
        'cntCalendar
        '
        Me.cntCalendar.CalendarDimensions = New System.Drawing.Size(4, 3)
        Me.cntCalendar.Location = New System.Drawing.Point(0, 0)
        Me.cntCalendar.MaxSelectionCount = 1
        Me.cntCalendar.Name = "cntCalendar"
        Me.cntCalendar.TabIndex = 0
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Location = New System.Drawing.Point(862, 562)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Indietro"
        '
        'FdCalendarEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(940, 589)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.cntCalendar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FdCalendarEditorForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calendario"
        Me.ResumeLayout(False)

    End Sub

End Class
