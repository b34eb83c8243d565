Partial Class InviaPopupForm
    Inherits Vellelio.UI.FdExtensionBaseForm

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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl As Vellelio.UI.FdLabelExt
    Friend WithEvents lblTitolo As Vellelio.UI.FdLabelExt
    Friend WithEvents txtTitolo As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblOggetto As Vellelio.UI.FdLabelExt
    Friend WithEvents txtOggetto As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblTesto As Vellelio.UI.FdLabelExt
    Friend WithEvents txtTesto As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnInvia As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents lblColore As Vellelio.UI.FdLabelExt
    Friend WithEvents cmbColore As Vellelio.UI.FdComboBoxExt
    Friend WithEvents clbDestinatario As System.Windows.Forms.CheckedListBox
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl = New Vellelio.UI.FdLabelExt
        Me.lblTitolo = New Vellelio.UI.FdLabelExt
        Me.txtTitolo = New Vellelio.UI.FdTextBoxExt
        Me.lblOggetto = New Vellelio.UI.FdLabelExt
        Me.txtOggetto = New Vellelio.UI.FdTextBoxExt
        Me.lblTesto = New Vellelio.UI.FdLabelExt
        Me.txtTesto = New Vellelio.UI.FdTextBoxExt
        Me.lblColore = New Vellelio.UI.FdLabelExt
        Me.cmbColore = New Vellelio.UI.FdComboBoxExt
        Me.btnInvia = New Vellelio.UI.FdButtonExt
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt
        Me.clbDestinatario = New System.Windows.Forms.CheckedListBox
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 568)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 595)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(672, 22)
        Me.stbMain.TabIndex = 12
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 344
        '
        'lbl
        '
        Me.lbl.FdTranslate = True
        Me.lbl.Location = New System.Drawing.Point(8, 8)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(72, 20)
        Me.lbl.TabIndex = 0
        Me.lbl.Text = "Destinatario"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitolo
        '
        Me.lblTitolo.FdTranslate = True
        Me.lblTitolo.Location = New System.Drawing.Point(8, 160)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(72, 20)
        Me.lblTitolo.TabIndex = 4
        Me.lblTitolo.Text = "Titolo"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitolo
        '
        Me.txtTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitolo.FdModified = False
        Me.txtTitolo.Location = New System.Drawing.Point(84, 160)
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.Size = New System.Drawing.Size(580, 20)
        Me.txtTitolo.TabIndex = 5
        Me.txtTitolo.Text = "Comunicazione interna"
        '
        'lblOggetto
        '
        Me.lblOggetto.FdTranslate = True
        Me.lblOggetto.Location = New System.Drawing.Point(8, 184)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(72, 20)
        Me.lblOggetto.TabIndex = 6
        Me.lblOggetto.Text = "Oggetto"
        Me.lblOggetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOggetto
        '
        Me.txtOggetto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOggetto.FdModified = False
        Me.txtOggetto.Location = New System.Drawing.Point(84, 184)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(580, 20)
        Me.txtOggetto.TabIndex = 7
        Me.txtOggetto.Text = ""
        '
        'lblTesto
        '
        Me.lblTesto.FdTranslate = True
        Me.lblTesto.Location = New System.Drawing.Point(8, 208)
        Me.lblTesto.Name = "lblTesto"
        Me.lblTesto.Size = New System.Drawing.Size(72, 20)
        Me.lblTesto.TabIndex = 8
        Me.lblTesto.Text = "Testo"
        Me.lblTesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTesto
        '
        Me.txtTesto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTesto.FdModified = False
        Me.txtTesto.Location = New System.Drawing.Point(84, 208)
        Me.txtTesto.Multiline = True
        Me.txtTesto.Name = "txtTesto"
        Me.txtTesto.Size = New System.Drawing.Size(580, 352)
        Me.txtTesto.TabIndex = 9
        Me.txtTesto.Text = ""
        '
        'lblColore
        '
        Me.lblColore.FdTranslate = True
        Me.lblColore.Location = New System.Drawing.Point(8, 136)
        Me.lblColore.Name = "lblColore"
        Me.lblColore.Size = New System.Drawing.Size(72, 20)
        Me.lblColore.TabIndex = 2
        Me.lblColore.Text = "Colore"
        Me.lblColore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbColore
        '
        Me.cmbColore.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.cmbColore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColore.Location = New System.Drawing.Point(84, 136)
        Me.cmbColore.Name = "cmbColore"
        Me.cmbColore.Size = New System.Drawing.Size(128, 21)
        Me.cmbColore.TabIndex = 3
        '
        'btnInvia
        '
        Me.btnInvia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInvia.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnInvia.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInvia.FdTranslate = True
        Me.btnInvia.Location = New System.Drawing.Point(424, 568)
        Me.btnInvia.Name = "btnInvia"
        Me.btnInvia.Size = New System.Drawing.Size(116, 23)
        Me.btnInvia.TabIndex = 10
        Me.btnInvia.Text = "Invia"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.Location = New System.Drawing.Point(548, 568)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(116, 23)
        Me.btnAnnulla.TabIndex = 11
        Me.btnAnnulla.Text = "Chiudi"
        '
        'clbDestinatario
        '
        Me.clbDestinatario.CheckOnClick = True
        Me.clbDestinatario.Location = New System.Drawing.Point(84, 8)
        Me.clbDestinatario.MultiColumn = True
        Me.clbDestinatario.Name = "clbDestinatario"
        Me.clbDestinatario.Size = New System.Drawing.Size(580, 124)
        Me.clbDestinatario.TabIndex = 1
        '
        'InviaPopupForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(672, 617)
        Me.Controls.Add(Me.clbDestinatario)
        Me.Controls.Add(Me.btnInvia)
        Me.Controls.Add(Me.cmbColore)
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.txtTitolo)
        Me.Controls.Add(Me.lblOggetto)
        Me.Controls.Add(Me.txtOggetto)
        Me.Controls.Add(Me.lblTesto)
        Me.Controls.Add(Me.txtTesto)
        Me.Controls.Add(Me.lblColore)
        Me.Controls.Add(Me.btnAnnulla)
        Me.FdShowLogo = False
        Me.Name = "InviaPopupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invio Popup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
        Me.Controls.SetChildIndex(Me.lblColore, 0)
        Me.Controls.SetChildIndex(Me.txtTesto, 0)
        Me.Controls.SetChildIndex(Me.lblTesto, 0)
        Me.Controls.SetChildIndex(Me.txtOggetto, 0)
        Me.Controls.SetChildIndex(Me.lblOggetto, 0)
        Me.Controls.SetChildIndex(Me.txtTitolo, 0)
        Me.Controls.SetChildIndex(Me.lblTitolo, 0)
        Me.Controls.SetChildIndex(Me.lbl, 0)
        Me.Controls.SetChildIndex(Me.cmbColore, 0)
        Me.Controls.SetChildIndex(Me.btnInvia, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.clbDestinatario, 0)
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
