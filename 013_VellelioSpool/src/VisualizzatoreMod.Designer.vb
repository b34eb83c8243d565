<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Visualizzatore
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents cntCrystalReportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form. 
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cntCrystalReportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.btnInterrompi = New Vellelio.UI.FdButtonExt
        Me.btnContinua = New Vellelio.UI.FdButtonExt
        Me.btnSalvaZoom = New Vellelio.UI.FdButtonExt
        Me.btnVisualizza = New Vellelio.UI.FdButtonExt
        Me.lblRiempitiva = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cntCrystalReportViewer
        '
        Me.cntCrystalReportViewer.ActiveViewIndex = -1
        Me.cntCrystalReportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntCrystalReportViewer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cntCrystalReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntCrystalReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.cntCrystalReportViewer.Name = "cntCrystalReportViewer"
        Me.cntCrystalReportViewer.ShowGroupTreeButton = False
        Me.cntCrystalReportViewer.Size = New System.Drawing.Size(992, 723)
        Me.cntCrystalReportViewer.TabIndex = 0
        Me.cntCrystalReportViewer.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'btnInterrompi
        '
        Me.btnInterrompi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInterrompi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInterrompi.FdTranslate = True
        Me.btnInterrompi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInterrompi.Location = New System.Drawing.Point(912, 4)
        Me.btnInterrompi.Name = "btnInterrompi"
        Me.btnInterrompi.Size = New System.Drawing.Size(76, 24)
        Me.btnInterrompi.TabIndex = 1
        Me.btnInterrompi.Text = "Interrompi"
        '
        'btnContinua
        '
        Me.btnContinua.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContinua.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnContinua.FdTranslate = True
        Me.btnContinua.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnContinua.Location = New System.Drawing.Point(828, 4)
        Me.btnContinua.Name = "btnContinua"
        Me.btnContinua.Size = New System.Drawing.Size(76, 24)
        Me.btnContinua.TabIndex = 2
        Me.btnContinua.Text = "Continua"
        '
        'btnSalvaZoom
        '
        Me.btnSalvaZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaZoom.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSalvaZoom.FdTranslate = True
        Me.btnSalvaZoom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalvaZoom.Location = New System.Drawing.Point(628, 4)
        Me.btnSalvaZoom.Name = "btnSalvaZoom"
        Me.btnSalvaZoom.Size = New System.Drawing.Size(76, 24)
        Me.btnSalvaZoom.TabIndex = 3
        Me.btnSalvaZoom.Text = "Salva Zoom"
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizza.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizza.FdTranslate = True
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualizza.Location = New System.Drawing.Point(712, 4)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(108, 24)
        Me.btnVisualizza.TabIndex = 4
        Me.btnVisualizza.Text = "Visualizza in .Pdf"
        '
        'lblRiempitiva
        '
        Me.lblRiempitiva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRiempitiva.Location = New System.Drawing.Point(628, 4)
        Me.lblRiempitiva.Name = "lblRiempitiva"
        Me.lblRiempitiva.Size = New System.Drawing.Size(360, 24)
        Me.lblRiempitiva.TabIndex = 5
        '
        'Visualizzatore
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(992, 723)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnInterrompi)
        Me.Controls.Add(Me.btnContinua)
        Me.Controls.Add(Me.btnVisualizza)
        Me.Controls.Add(Me.btnSalvaZoom)
        Me.Controls.Add(Me.lblRiempitiva)
        Me.Controls.Add(Me.cntCrystalReportViewer)
        Me.Name = "Visualizzatore"
        Me.Text = "Visualizzatore stampe"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnInterrompi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnContinua As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSalvaZoom As Vellelio.UI.FdButtonExt
    Friend WithEvents btnVisualizza As Vellelio.UI.FdButtonExt
    Friend WithEvents lblRiempitiva As System.Windows.Forms.Label
End Class
