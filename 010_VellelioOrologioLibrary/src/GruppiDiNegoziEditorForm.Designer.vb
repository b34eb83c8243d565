Imports Vellelio.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GruppiDiNegoziEditorForm
    Inherits Vellelio.UI.FdEditorBaseForm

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
    Friend WithEvents lblGruppoDiNegozi As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDescrizione As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtGruppoDiNegozi As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblTop As Vellelio.UI.FdLabelExt

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblGruppoDiNegozi = New Vellelio.UI.FdLabelExt()
        Me.lblDescrizione = New Vellelio.UI.FdLabelExt()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtGruppoDiNegozi = New Vellelio.UI.FdTextBoxExt()
        Me.lblTop = New Vellelio.UI.FdLabelExt()
        Me.txtDescrizione = New Vellelio.UI.FdTextBoxExt()
        Me.pnlButtons.SuspendLayout()
        Me.pnlNavigation.SuspendLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.Location = New System.Drawing.Point(0, 62)
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOK.Location = New System.Drawing.Point(6738, 3)
        '
        'btnCancel
        '
        Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancel.Location = New System.Drawing.Point(6818, 3)
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(6664, 8)
        '
        'tlbStart
        '
        Me.tlbStart.Size = New System.Drawing.Size(52, 26)
        '
        'tlbFinish
        '
        Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
        '
        'pcbLogo
        '
        Me.pcbLogo.Location = New System.Drawing.Point(3, 600)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 90)
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.TabIndex = 1
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'lblGruppoDiNegozi
        '
        Me.lblGruppoDiNegozi.FdTranslate = True
        Me.lblGruppoDiNegozi.Location = New System.Drawing.Point(10, 9)
        Me.lblGruppoDiNegozi.Name = "lblGruppoDiNegozi"
        Me.lblGruppoDiNegozi.Size = New System.Drawing.Size(100, 16)
        Me.lblGruppoDiNegozi.TabIndex = 0
        Me.lblGruppoDiNegozi.Text = "Gruppo di Negozi"
        Me.lblGruppoDiNegozi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescrizione
        '
        Me.lblDescrizione.FdTranslate = True
        Me.lblDescrizione.Location = New System.Drawing.Point(10, 33)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(100, 16)
        Me.lblDescrizione.TabIndex = 2
        Me.lblDescrizione.Text = "Descrizione"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtGruppoDiNegozi)
        Me.pnlMain.Controls.Add(Me.lblTop)
        Me.pnlMain.Controls.Add(Me.txtDescrizione)
        Me.pnlMain.Controls.Add(Me.lblGruppoDiNegozi)
        Me.pnlMain.Controls.Add(Me.lblDescrizione)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 62)
        Me.pnlMain.TabIndex = 0
        '
        'txtGruppoDiNegozi
        '
        Me.txtGruppoDiNegozi.FdModified = False
        Me.txtGruppoDiNegozi.Location = New System.Drawing.Point(112, 8)
        Me.txtGruppoDiNegozi.Name = "txtGruppoDiNegozi"
        Me.txtGruppoDiNegozi.Size = New System.Drawing.Size(200, 20)
        Me.txtGruppoDiNegozi.TabIndex = 1
        '
        'lblTop
        '
        Me.lblTop.BackColor = System.Drawing.Color.Red
        Me.lblTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTop.FdTranslate = True
        Me.lblTop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTop.Location = New System.Drawing.Point(0, 0)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(1016, 2)
        Me.lblTop.TabIndex = 10
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescrizione
        '
        Me.txtDescrizione.FdModified = False
        Me.txtDescrizione.Location = New System.Drawing.Point(112, 32)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(400, 20)
        Me.txtDescrizione.TabIndex = 3
        '
        'GruppiDiNegoziEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 112)
        Me.Controls.Add(Me.pnlMain)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "GruppiDiNegoziEditorForm"
        Me.Text = "Negozi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlButtons, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlNavigation.ResumeLayout(False)
        Me.pnlNavigation.PerformLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
