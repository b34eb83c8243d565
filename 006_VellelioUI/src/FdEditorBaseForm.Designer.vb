Partial Class FdEditorBaseForm

    Private components As System.ComponentModel.IContainer

    Protected WithEvents pnlButtons As System.Windows.Forms.Panel
    Protected WithEvents pnlNavigation As System.Windows.Forms.Panel
    Protected WithEvents tlbStart As System.Windows.Forms.ToolBar
    Protected WithEvents tbbStart As System.Windows.Forms.ToolBarButton
    Protected WithEvents tbbBack As System.Windows.Forms.ToolBarButton
    Protected WithEvents lblRecord As Vellelio.UI.FdLabelExt
    Protected WithEvents txtRecord As Vellelio.UI.FdIntegerBoxExt
    Protected WithEvents lblOf As Vellelio.UI.FdLabelExt
    Protected WithEvents tlbFinish As System.Windows.Forms.ToolBar
    Protected WithEvents tbbForward As System.Windows.Forms.ToolBarButton
    Protected WithEvents tbbFinish As System.Windows.Forms.ToolBarButton
    Protected WithEvents chkAggiorna As Vellelio.UI.FdCheckBoxExt
    Protected WithEvents chkCaricamentoRicorsivo As Vellelio.UI.FdCheckBoxExt
    Protected WithEvents btnOK As Vellelio.UI.FdButtonExt
    Protected WithEvents btnCancel As Vellelio.UI.FdButtonExt

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.pnlNavigation = New System.Windows.Forms.Panel
        Me.tlbStart = New System.Windows.Forms.ToolBar
        Me.tbbStart = New System.Windows.Forms.ToolBarButton
        Me.tbbBack = New System.Windows.Forms.ToolBarButton
        Me.lblRecord = New Vellelio.UI.FdLabelExt
        Me.txtRecord = New Vellelio.UI.FdIntegerBoxExt
        Me.lblOf = New Vellelio.UI.FdLabelExt
        Me.tlbFinish = New System.Windows.Forms.ToolBar
        Me.tbbForward = New System.Windows.Forms.ToolBarButton
        Me.tbbFinish = New System.Windows.Forms.ToolBarButton
        Me.chkAggiorna = New Vellelio.UI.FdCheckBoxExt
        Me.chkCaricamentoRicorsivo = New Vellelio.UI.FdCheckBoxExt
        Me.btnOK = New Vellelio.UI.FdButtonExt
        Me.btnCancel = New Vellelio.UI.FdButtonExt
        Me.pnlButtons.SuspendLayout()
        Me.pnlNavigation.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.pnlNavigation)
        Me.pnlButtons.Controls.Add(Me.chkAggiorna)
        Me.pnlButtons.Controls.Add(Me.chkCaricamentoRicorsivo)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 684)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        '
        'pnlNavigation
        '
        Me.pnlNavigation.Controls.Add(Me.tlbStart)
        Me.pnlNavigation.Controls.Add(Me.lblRecord)
        Me.pnlNavigation.Controls.Add(Me.txtRecord)
        Me.pnlNavigation.Controls.Add(Me.lblOf)
        Me.pnlNavigation.Controls.Add(Me.tlbFinish)
        Me.pnlNavigation.Location = New System.Drawing.Point(0, 0)
        Me.pnlNavigation.Name = "pnlNavigation"
        Me.pnlNavigation.Size = New System.Drawing.Size(220, 28)
        Me.pnlNavigation.TabIndex = 0
        '
        'tlbStart
        '
        Me.tlbStart.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbStart.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbStart, Me.tbbBack})
        Me.tlbStart.ButtonSize = New System.Drawing.Size(23, 22)
        Me.tlbStart.Divider = False
        Me.tlbStart.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbStart.Location = New System.Drawing.Point(0, 0)
        Me.tlbStart.Name = "tlbStart"
        Me.tlbStart.ShowToolTips = True
        Me.tlbStart.Size = New System.Drawing.Size(52, 26)
        Me.tlbStart.TabIndex = 0
        Me.tbbStart.Text = "|<"
        Me.tbbStart.ToolTipText = "Primo record"
        Me.tbbBack.Text = "<"
        Me.tbbBack.ToolTipText = "Record precedente"
        '
        'lblRecord
        '
        Me.lblRecord.Location = New System.Drawing.Point(52, 6)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(44, 16)
        Me.lblRecord.TabIndex = 1
        Me.lblRecord.Text = "Record"
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecord
        '
        Me.txtRecord.Location = New System.Drawing.Point(98, 4)
        Me.txtRecord.Name = "txtRecord"
        Me.txtRecord.Size = New System.Drawing.Size(36, 20)
        Me.txtRecord.TabIndex = 2
        Me.txtRecord.TabStop = False
        '
        'lblOf
        '
        Me.lblOf.Location = New System.Drawing.Point(136, 6)
        Me.lblOf.Name = "lblOf"
        Me.lblOf.Size = New System.Drawing.Size(48, 16)
        Me.lblOf.TabIndex = 3
        Me.lblOf.Text = "di"
        Me.lblOf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tlbFinish
        '
        Me.tlbFinish.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbFinish.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbForward, Me.tbbFinish})
        Me.tlbFinish.ButtonSize = New System.Drawing.Size(23, 22)
        Me.tlbFinish.Divider = False
        Me.tlbFinish.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbFinish.Location = New System.Drawing.Point(184, 0)
        Me.tlbFinish.Name = "tlbFinish"
        Me.tlbFinish.ShowToolTips = True
        Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
        Me.tlbFinish.TabIndex = 4
        Me.tbbForward.Text = ">"
        Me.tbbForward.ToolTipText = "Record successivo"
        Me.tbbFinish.Text = ">|"
        Me.tbbFinish.ToolTipText = "Ultimo record"
        '
        'chkAggiorna
        '
        Me.chkAggiorna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAggiorna.Location = New System.Drawing.Point(630, 5)
        Me.chkAggiorna.Name = "chkAggiorna"
        Me.chkAggiorna.Size = New System.Drawing.Size(90, 18)
        Me.chkAggiorna.TabIndex = 1
        Me.chkAggiorna.Text = "Aggiorna"
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(770, 5)
        Me.chkCaricamentoRicorsivo.Name = "chkCaricamentoRicorsivo"
        Me.chkCaricamentoRicorsivo.Size = New System.Drawing.Size(70, 18)
        Me.chkCaricamentoRicorsivo.TabIndex = 2
        Me.chkCaricamentoRicorsivo.Text = "Ricorsivo"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(852, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(932, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Annulla"
        '
        'FdEditorBaseForm
        '
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "FdEditorBaseForm"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlButtons, 0)
        Me.pnlNavigation.ResumeLayout(False)
        Me.pnlNavigation.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
