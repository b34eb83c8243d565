Namespace UI.Design
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DesignerEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlGraphicUnit = New GUPanel
        Me.pnlWorkSpace = New ContainerBase
        Me.cntVRuler = New VRulerControl
        Me.cntHRuler = New HRulerControl
        Me.cntVScrollBar = New VScrollBarPanel
        Me.cntHScrollBar = New HScrollBarPanel
        Me.pnlGraphicUnit.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlGraphicUnit
        '
        Me.pnlGraphicUnit.AutoScroll = False
        Me.pnlGraphicUnit.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlGraphicUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGraphicUnit.Controls.Add(Me.pnlWorkSpace)
        Me.pnlGraphicUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGraphicUnit.Location = New System.Drawing.Point(0, 0)
        Me.pnlGraphicUnit.Name = "pnlGraphicUnit"
        Me.pnlGraphicUnit.TabIndex = 0
        Me.pnlGraphicUnit.Controls.Add(Me.cntHScrollBar)
        Me.pnlGraphicUnit.Controls.Add(Me.cntVScrollBar)
        Me.pnlGraphicUnit.Controls.Add(Me.cntHRuler)
        Me.pnlGraphicUnit.Controls.Add(Me.cntVRuler)
        Me.pnlGraphicUnit.Size = New System.Drawing.Size(544, 352)
        Me.pnlGraphicUnit.Controls.SetChildIndex(Me.cntVRuler, 0)
        Me.pnlGraphicUnit.Controls.SetChildIndex(Me.cntHRuler, 0)
        Me.pnlGraphicUnit.Controls.SetChildIndex(Me.cntVScrollBar, 0)
        Me.pnlGraphicUnit.Controls.SetChildIndex(Me.cntHScrollBar, 0)
        Me.pnlGraphicUnit.Controls.SetChildIndex(Me.pnlWorkSpace, 0)
        '
        'pnlWorkSpace
        '
        Me.pnlWorkSpace.AllowDrop = True
        Me.pnlWorkSpace.BackColor = System.Drawing.SystemColors.Window
        Me.pnlWorkSpace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWorkSpace.Location = New System.Drawing.Point(25, 25)
        Me.pnlWorkSpace.Name = "pnlWorkSpace"
        Me.pnlWorkSpace.Size = New System.Drawing.Size(360, 232)
        Me.pnlWorkSpace.TabIndex = 0
        Me.pnlWorkSpace.Visible = False
        '
        'cntVRuler
        '
        Me.cntVRuler.Dock = System.Windows.Forms.DockStyle.Left
        Me.cntVRuler.DockPadding.All = 1
        Me.cntVRuler.Location = New System.Drawing.Point(0, 0)
        Me.cntVRuler.Name = "cntVRuler"
        Me.cntVRuler.Size = New System.Drawing.Size(16, 350)
        Me.cntVRuler.TabIndex = 1
        Me.cntVRuler.TabStop = False
        '
        'cntHRuler
        '
        Me.cntHRuler.Dock = System.Windows.Forms.DockStyle.Top
        Me.cntHRuler.DockPadding.Bottom = 1
        Me.cntHRuler.DockPadding.Right = 1
        Me.cntHRuler.DockPadding.Top = 1
        Me.cntHRuler.Location = New System.Drawing.Point(16, 0)
        Me.cntHRuler.Name = "cntHRuler"
        Me.cntHRuler.Size = New System.Drawing.Size(526, 16)
        Me.cntHRuler.TabIndex = 2
        Me.cntHRuler.TabStop = False
        '
        'cntVScrollBar
        '
        Me.cntVScrollBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.cntVScrollBar.DockPadding.All = 1
        Me.cntVScrollBar.Location = New System.Drawing.Point(524, 16)
        Me.cntVScrollBar.Name = "cntVScrollBar"
        Me.cntVScrollBar.Size = New System.Drawing.Size(18, 334)
        Me.cntVScrollBar.TabIndex = 3
        Me.cntVScrollBar.TabStop = False
        '
        'cntHScrollBar
        '
        Me.cntHScrollBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cntHScrollBar.DockPadding.All = 1
        Me.cntHScrollBar.Location = New System.Drawing.Point(16, 332)
        Me.cntHScrollBar.Name = "cntHScrollBar"
        Me.cntHScrollBar.Size = New System.Drawing.Size(508, 18)
        Me.cntHScrollBar.TabIndex = 4
        Me.cntHScrollBar.TabStop = False
        '
        'DesignerEditor
        '
        Me.Controls.Add(Me.pnlGraphicUnit)
        Me.Name = "DesignerEditor"
        Me.Size = New System.Drawing.Size(544, 352)
        Me.pnlGraphicUnit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWorkSpace As Vellelio.Commerce.Videate.UI.ContainerBase
    Friend WithEvents pnlGraphicUnit As Vellelio.Commerce.Videate.UI.Design.GUPanel
    Friend WithEvents cntVRuler As Vellelio.Commerce.Videate.UI.Design.VRulerControl
    Friend WithEvents cntHRuler As Vellelio.Commerce.Videate.UI.Design.HRulerControl
    Friend WithEvents cntVScrollBar As Vellelio.Commerce.Videate.UI.Design.VScrollBarPanel
    Friend WithEvents cntHScrollBar As Vellelio.Commerce.Videate.UI.Design.HScrollBarPanel

End Class
End Namespace
