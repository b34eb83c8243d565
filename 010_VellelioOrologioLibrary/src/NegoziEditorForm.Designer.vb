Partial Class NegoziEditorForm
Inherits Vellelio.UI.FdEditorBaseForm

#Region " Windows Form Designer generated code "

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents lblNegozio As Vellelio.UI.FdLabelExt
    Friend WithEvents lblGruppoDiNegozi As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtGruppoDiNegozi As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtNegozio As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents txtDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblDescrizione As Vellelio.UI.FdLabelExt
    Friend WithEvents btnSearchGruppoDiNegozi As Vellelio.UI.FdButtonExt
    Friend WithEvents txtGruppoDiNegoziDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblTop As Vellelio.UI.FdLabelExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NegoziEditorForm))
        Me.lblNegozio = New Vellelio.UI.FdLabelExt
        Me.lblGruppoDiNegozi = New Vellelio.UI.FdLabelExt
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.txtGruppoDiNegoziDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.btnSearchGruppoDiNegozi = New Vellelio.UI.FdButtonExt
        Me.txtDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.lblDescrizione = New Vellelio.UI.FdLabelExt
        Me.lblTop = New Vellelio.UI.FdLabelExt
        Me.txtNegozio = New Vellelio.UI.FdIntegerBoxExt
        Me.txtGruppoDiNegozi = New Vellelio.UI.FdTextBoxExt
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
        Me.pnlButtons.Location = New System.Drawing.Point(0, 85)
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOK.Location = New System.Drawing.Point(7258, 3)
        '
        'btnCancel
        '
        Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancel.Location = New System.Drawing.Point(7338, 3)
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(7184, 8)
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
        Me.pcbLogo.Location = New System.Drawing.Point(3, 623)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 113)
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.TabIndex = 1
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'lblNegozio
        '
        Me.lblNegozio.FdTranslate = True
        Me.lblNegozio.Location = New System.Drawing.Point(10, 9)
        Me.lblNegozio.Name = "lblNegozio"
        Me.lblNegozio.Size = New System.Drawing.Size(100, 16)
        Me.lblNegozio.TabIndex = 0
        Me.lblNegozio.Text = "Negozio"
        Me.lblNegozio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGruppoDiNegozi
        '
        Me.lblGruppoDiNegozi.FdTranslate = True
        Me.lblGruppoDiNegozi.Location = New System.Drawing.Point(10, 33)
        Me.lblGruppoDiNegozi.Name = "lblGruppoDiNegozi"
        Me.lblGruppoDiNegozi.Size = New System.Drawing.Size(100, 16)
        Me.lblGruppoDiNegozi.TabIndex = 2
        Me.lblGruppoDiNegozi.Text = "Gruppo di negozi"
        Me.lblGruppoDiNegozi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtGruppoDiNegoziDescrizione)
        Me.pnlMain.Controls.Add(Me.btnSearchGruppoDiNegozi)
        Me.pnlMain.Controls.Add(Me.txtDescrizione)
        Me.pnlMain.Controls.Add(Me.lblDescrizione)
        Me.pnlMain.Controls.Add(Me.lblTop)
        Me.pnlMain.Controls.Add(Me.txtNegozio)
        Me.pnlMain.Controls.Add(Me.txtGruppoDiNegozi)
        Me.pnlMain.Controls.Add(Me.lblNegozio)
        Me.pnlMain.Controls.Add(Me.lblGruppoDiNegozi)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 85)
        Me.pnlMain.TabIndex = 0
        '
        'txtGruppoDiNegoziDescrizione
        '
        Me.txtGruppoDiNegoziDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.txtGruppoDiNegoziDescrizione.FdModified = False
        Me.txtGruppoDiNegoziDescrizione.Location = New System.Drawing.Point(342, 32)
        Me.txtGruppoDiNegoziDescrizione.Name = "txtGruppoDiNegoziDescrizione"
        Me.txtGruppoDiNegoziDescrizione.ReadOnly = True
        Me.txtGruppoDiNegoziDescrizione.Size = New System.Drawing.Size(370, 20)
        Me.txtGruppoDiNegoziDescrizione.TabIndex = 5
        Me.txtGruppoDiNegoziDescrizione.TabStop = False
        '
        'btnSearchGruppoDiNegozi
        '
        Me.btnSearchGruppoDiNegozi.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchGruppoDiNegozi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchGruppoDiNegozi.FdTranslate = True
        Me.btnSearchGruppoDiNegozi.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchGruppoDiNegozi.Image = CType(resources.GetObject("btnSearchGruppoDiNegozi.Image"), System.Drawing.Image)
        Me.btnSearchGruppoDiNegozi.Location = New System.Drawing.Point(112, 30)
        Me.btnSearchGruppoDiNegozi.Name = "btnSearchGruppoDiNegozi"
        Me.btnSearchGruppoDiNegozi.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchGruppoDiNegozi.TabIndex = 3
        Me.btnSearchGruppoDiNegozi.TabStop = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.FdModified = False
        Me.txtDescrizione.Location = New System.Drawing.Point(112, 56)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(600, 20)
        Me.txtDescrizione.TabIndex = 7
        '
        'lblDescrizione
        '
        Me.lblDescrizione.FdTranslate = True
        Me.lblDescrizione.Location = New System.Drawing.Point(10, 58)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(100, 16)
        Me.lblDescrizione.TabIndex = 6
        Me.lblDescrizione.Text = "Descrizione"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'txtNegozio
        '
        Me.txtNegozio.FdDescrizione = ""
        Me.txtNegozio.FdMaxLengthManualSet = False
        Me.txtNegozio.FdModified = False
        Me.txtNegozio.Location = New System.Drawing.Point(112, 8)
        Me.txtNegozio.Name = "txtNegozio"
        Me.txtNegozio.Size = New System.Drawing.Size(65, 20)
        Me.txtNegozio.TabIndex = 1
        Me.txtNegozio.Text = ""
        Me.txtNegozio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGruppoDiNegozi
        '
        Me.txtGruppoDiNegozi.FdModified = False
        Me.txtGruppoDiNegozi.Location = New System.Drawing.Point(139, 32)
        Me.txtGruppoDiNegozi.Name = "txtGruppoDiNegozi"
        Me.txtGruppoDiNegozi.Size = New System.Drawing.Size(200, 20)
        Me.txtGruppoDiNegozi.TabIndex = 4
        '
        'NegoziEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 135)
        Me.Controls.Add(Me.pnlMain)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "NegoziEditorForm"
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

#End Region

End Class
