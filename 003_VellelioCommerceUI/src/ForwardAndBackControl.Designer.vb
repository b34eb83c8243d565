Partial Class ForwardAndBackControl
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

  Friend WithEvents imlToolbar As System.Windows.Forms.ImageList
  Protected WithEvents txtRecord As Vellelio.UI.FdIntegerBoxExt
  Protected WithEvents tlbFinish As System.Windows.Forms.ToolBar
  Friend WithEvents tbbForward As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbbFinish As System.Windows.Forms.ToolBarButton
  Protected WithEvents lblRecord As Vellelio.UI.FdLabelExt
  Protected WithEvents lblOf As Vellelio.UI.FdLabelExt
  Protected WithEvents tlbStart As System.Windows.Forms.ToolBar
  Friend WithEvents tbbStart As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbbBack As System.Windows.Forms.ToolBarButton
  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ForwardAndBackControl))
    Me.imlToolbar = New System.Windows.Forms.ImageList(Me.components)
    Me.txtRecord = New Vellelio.UI.FdIntegerBoxExt
    Me.tlbFinish = New System.Windows.Forms.ToolBar
    Me.tbbForward = New System.Windows.Forms.ToolBarButton
    Me.tbbFinish = New System.Windows.Forms.ToolBarButton
    Me.lblRecord = New Vellelio.UI.FdLabelExt
    Me.lblOf = New Vellelio.UI.FdLabelExt
    Me.tlbStart = New System.Windows.Forms.ToolBar
    Me.tbbStart = New System.Windows.Forms.ToolBarButton
    Me.tbbBack = New System.Windows.Forms.ToolBarButton
    Me.SuspendLayout()
    '
    'imlToolbar
    '
    Me.imlToolbar.ImageSize = New System.Drawing.Size(16, 16)
    Me.imlToolbar.ImageStream = CType(resources.GetObject("imlToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlToolbar.TransparentColor = System.Drawing.Color.Transparent
    '
    'txtRecord
    '
    Me.txtRecord.BackColor = System.Drawing.Color.White
    Me.txtRecord.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtRecord.FdMaxLengthManualSet = False
    Me.txtRecord.FdValue = New Decimal(New Integer() {9999, 0, 0, 0})
    Me.txtRecord.Location = New System.Drawing.Point(92, 4)
    Me.txtRecord.Name = "txtRecord"
    Me.txtRecord.Size = New System.Drawing.Size(28, 13)
    Me.txtRecord.TabIndex = 18
    Me.txtRecord.Text = "9999"
    Me.txtRecord.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'tlbFinish
    '
    Me.tlbFinish.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
    Me.tlbFinish.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbForward, Me.tbbFinish})
    Me.tlbFinish.ButtonSize = New System.Drawing.Size(23, 22)
    Me.tlbFinish.Divider = False
    Me.tlbFinish.Dock = System.Windows.Forms.DockStyle.None
    Me.tlbFinish.DropDownArrows = True
    Me.tlbFinish.ImageList = Me.imlToolbar
    Me.tlbFinish.Location = New System.Drawing.Point(168, 0)
    Me.tlbFinish.Name = "tlbFinish"
    Me.tlbFinish.ShowToolTips = True
    Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
    Me.tlbFinish.TabIndex = 17
    '
    'tbbForward
    '
    Me.tbbForward.ImageIndex = 2
    Me.tbbForward.ToolTipText = "Record successivo"
    '
    'tbbFinish
    '
    Me.tbbFinish.ImageIndex = 3
    Me.tbbFinish.ToolTipText = "Ultimo record"
    '
    'lblRecord
    '
    Me.lblRecord.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.lblRecord.Location = New System.Drawing.Point(52, 4)
    Me.lblRecord.Name = "lblRecord"
    Me.lblRecord.Size = New System.Drawing.Size(36, 16)
    Me.lblRecord.TabIndex = 15
    Me.lblRecord.Text = "Record"
    Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblOf
    '
    Me.lblOf.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.lblOf.Location = New System.Drawing.Point(124, 4)
    Me.lblOf.Name = "lblOf"
    Me.lblOf.Size = New System.Drawing.Size(44, 16)
    Me.lblOf.TabIndex = 16
    Me.lblOf.Text = "di 9999"
    Me.lblOf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'tlbStart
    '
    Me.tlbStart.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
    Me.tlbStart.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbStart, Me.tbbBack})
    Me.tlbStart.Divider = False
    Me.tlbStart.Dock = System.Windows.Forms.DockStyle.None
    Me.tlbStart.DropDownArrows = True
    Me.tlbStart.ImageList = Me.imlToolbar
    Me.tlbStart.Location = New System.Drawing.Point(0, 0)
    Me.tlbStart.Name = "tlbStart"
    Me.tlbStart.ShowToolTips = True
    Me.tlbStart.Size = New System.Drawing.Size(52, 26)
    Me.tlbStart.TabIndex = 14
    '
    'tbbStart
    '
    Me.tbbStart.ImageIndex = 0
    Me.tbbStart.ToolTipText = "Primo record"
    '
    'tbbBack
    '
    Me.tbbBack.ImageIndex = 1
    Me.tbbBack.ToolTipText = "Record precedente"
    '
    'ForwardAndBackControl
    '
    Me.Controls.Add(Me.txtRecord)
    Me.Controls.Add(Me.tlbFinish)
    Me.Controls.Add(Me.lblRecord)
    Me.Controls.Add(Me.lblOf)
    Me.Controls.Add(Me.tlbStart)
    Me.Name = "ForwardAndBackControl"
    Me.Size = New System.Drawing.Size(220, 28)
    Me.ResumeLayout(False)

  End Sub

End Class
