Partial Class VellelioComandiSQLEditorForm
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lblCategoria As Vellelio.UI.FdLabelExt
    Friend WithEvents txtCategoria As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtNome As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblNome As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDeposito As Vellelio.UI.FdLabelExt
    Friend WithEvents lblPostazione As Vellelio.UI.FdLabelExt
    Friend WithEvents txtPostazione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtDeposito As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents lblDescrizione As Vellelio.UI.FdLabelExt
    Friend WithEvents txtComando As Vellelio.UI.FdTextBoxExt
    Friend WithEvents lblComando As Vellelio.UI.FdLabelExt
    Friend WithEvents txtDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnSuggesciSELECTstandard As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSuggerisciConteggioRighe As Vellelio.UI.FdButtonExt
    Friend WithEvents btnSuggesciSELECTAnnidata As Vellelio.UI.FdButtonExt
    Friend WithEvents lblSuggerisci As Vellelio.UI.FdLabelExt
    Friend WithEvents lsvTableName As Vellelio.UI.FdListViewExt
    Friend WithEvents clhTableName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnVisualizzaComando As Vellelio.UI.FdButtonExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCategoria = New Vellelio.UI.FdLabelExt
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.btnSuggesciSELECTstandard = New Vellelio.UI.FdButtonExt
        Me.btnSuggerisciConteggioRighe = New Vellelio.UI.FdButtonExt
        Me.btnSuggesciSELECTAnnidata = New Vellelio.UI.FdButtonExt
        Me.lsvTableName = New Vellelio.UI.FdListViewExt
        Me.clhTableName = New System.Windows.Forms.ColumnHeader
        Me.lblSuggerisci = New Vellelio.UI.FdLabelExt
        Me.txtDescrizione = New Vellelio.UI.FdTextBoxExt
        Me.txtDeposito = New Vellelio.UI.FdIntegerBoxExt
        Me.lblPostazione = New Vellelio.UI.FdLabelExt
        Me.txtPostazione = New Vellelio.UI.FdTextBoxExt
        Me.lblDeposito = New Vellelio.UI.FdLabelExt
        Me.lblDescrizione = New Vellelio.UI.FdLabelExt
        Me.txtComando = New Vellelio.UI.FdTextBoxExt
        Me.lblComando = New Vellelio.UI.FdLabelExt
        Me.txtNome = New Vellelio.UI.FdTextBoxExt
        Me.lblNome = New Vellelio.UI.FdLabelExt
        Me.txtCategoria = New Vellelio.UI.FdTextBoxExt
        Me.btnVisualizzaComando = New Vellelio.UI.FdButtonExt
        Me.pnlNavigation.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(938, 3)
        Me.btnCancel.Name = "btnCancel"
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(784, 8)
        Me.chkCaricamentoRicorsivo.Name = "chkCaricamentoRicorsivo"
        '
        'chkAggiorna
        '
        Me.chkAggiorna.Name = "chkAggiorna"
        '
        'pnlNavigation
        '
        Me.pnlNavigation.Name = "pnlNavigation"
        '
        'txtRecord
        '
        Me.txtRecord.Name = "txtRecord"
        '
        'lblRecord
        '
        Me.lblRecord.Name = "lblRecord"
        '
        'lblOf
        '
        Me.lblOf.Name = "lblOf"
        '
        'tlbStart
        '
        Me.tlbStart.Name = "tlbStart"
        Me.tlbStart.Size = New System.Drawing.Size(52, 26)
        '
        'tlbFinish
        '
        Me.tlbFinish.Name = "tlbFinish"
        Me.tlbFinish.Size = New System.Drawing.Size(52, 26)
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnVisualizzaComando)
        Me.pnlButtons.Location = New System.Drawing.Point(0, 689)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        Me.pnlButtons.Controls.SetChildIndex(Me.btnVisualizzaComando, 0)
        Me.pnlButtons.Controls.SetChildIndex(Me.pnlNavigation, 0)
        Me.pnlButtons.Controls.SetChildIndex(Me.btnOK, 0)
        Me.pnlButtons.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.pnlButtons.Controls.SetChildIndex(Me.chkCaricamentoRicorsivo, 0)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(858, 3)
        Me.btnOK.Name = "btnOK"
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 717)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.TabIndex = 1
        '
        'pcbLogo
        '
        Me.pcbLogo.Name = "pcbLogo"
        '
        'lblCategoria
        '
        Me.lblCategoria.FdTranslate = True
        Me.lblCategoria.Location = New System.Drawing.Point(8, 10)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(72, 16)
        Me.lblCategoria.TabIndex = 0
        Me.lblCategoria.Text = "Categoria"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnSuggesciSELECTstandard)
        Me.pnlMain.Controls.Add(Me.btnSuggerisciConteggioRighe)
        Me.pnlMain.Controls.Add(Me.btnSuggesciSELECTAnnidata)
        Me.pnlMain.Controls.Add(Me.lsvTableName)
        Me.pnlMain.Controls.Add(Me.lblSuggerisci)
        Me.pnlMain.Controls.Add(Me.txtDescrizione)
        Me.pnlMain.Controls.Add(Me.txtDeposito)
        Me.pnlMain.Controls.Add(Me.lblPostazione)
        Me.pnlMain.Controls.Add(Me.txtPostazione)
        Me.pnlMain.Controls.Add(Me.lblDeposito)
        Me.pnlMain.Controls.Add(Me.lblDescrizione)
        Me.pnlMain.Controls.Add(Me.txtComando)
        Me.pnlMain.Controls.Add(Me.lblComando)
        Me.pnlMain.Controls.Add(Me.txtNome)
        Me.pnlMain.Controls.Add(Me.lblNome)
        Me.pnlMain.Controls.Add(Me.txtCategoria)
        Me.pnlMain.Controls.Add(Me.lblCategoria)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 689)
        Me.pnlMain.TabIndex = 0
        '
        'btnSuggesciSELECTstandard
        '
        Me.btnSuggesciSELECTstandard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuggesciSELECTstandard.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSuggesciSELECTstandard.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSuggesciSELECTstandard.FdTranslate = True
        Me.btnSuggesciSELECTstandard.Location = New System.Drawing.Point(704, 128)
        Me.btnSuggesciSELECTstandard.Name = "btnSuggesciSELECTstandard"
        Me.btnSuggesciSELECTstandard.Size = New System.Drawing.Size(308, 23)
        Me.btnSuggesciSELECTstandard.TabIndex = 12
        Me.btnSuggesciSELECTstandard.Text = "Suggerisci SELECT standard"
        '
        'btnSuggerisciConteggioRighe
        '
        Me.btnSuggerisciConteggioRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuggerisciConteggioRighe.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSuggerisciConteggioRighe.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSuggerisciConteggioRighe.FdTranslate = True
        Me.btnSuggerisciConteggioRighe.Location = New System.Drawing.Point(704, 184)
        Me.btnSuggerisciConteggioRighe.Name = "btnSuggerisciConteggioRighe"
        Me.btnSuggerisciConteggioRighe.Size = New System.Drawing.Size(308, 23)
        Me.btnSuggerisciConteggioRighe.TabIndex = 13
        Me.btnSuggerisciConteggioRighe.Text = "Suggerisci conteggio righe"
        '
        'btnSuggesciSELECTAnnidata
        '
        Me.btnSuggesciSELECTAnnidata.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuggesciSELECTAnnidata.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSuggesciSELECTAnnidata.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSuggesciSELECTAnnidata.FdTranslate = True
        Me.btnSuggesciSELECTAnnidata.Location = New System.Drawing.Point(704, 156)
        Me.btnSuggesciSELECTAnnidata.Name = "btnSuggesciSELECTAnnidata"
        Me.btnSuggesciSELECTAnnidata.Size = New System.Drawing.Size(308, 23)
        Me.btnSuggesciSELECTAnnidata.TabIndex = 13
        Me.btnSuggesciSELECTAnnidata.Text = "Suggerisci SELECT annidata"
        '
        'lsvTableName
        '
        Me.lsvTableName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvTableName.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhTableName})
        Me.lsvTableName.FdTranslate = True
        Me.lsvTableName.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvTableName.Location = New System.Drawing.Point(704, 236)
        Me.lsvTableName.MultiSelect = False
        Me.lsvTableName.Name = "lsvTableName"
        Me.lsvTableName.Size = New System.Drawing.Size(304, 444)
        Me.lsvTableName.TabIndex = 15
        Me.lsvTableName.View = System.Windows.Forms.View.Details
        '
        'clhTableName
        '
        Me.clhTableName.Text = "TableName"
        '
        'lblSuggerisci
        '
        Me.lblSuggerisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSuggerisci.FdTranslate = True
        Me.lblSuggerisci.Location = New System.Drawing.Point(704, 216)
        Me.lblSuggerisci.Name = "lblSuggerisci"
        Me.lblSuggerisci.Size = New System.Drawing.Size(304, 16)
        Me.lblSuggerisci.TabIndex = 14
        Me.lblSuggerisci.Text = "Doppio click per copiare il nome della tabella selezionata"
        Me.lblSuggerisci.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizione.FdModified = False
        Me.txtDescrizione.Location = New System.Drawing.Point(84, 104)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(616, 20)
        Me.txtDescrizione.TabIndex = 9
        Me.txtDescrizione.Text = ""
        '
        'txtDeposito
        '
        Me.txtDeposito.FdDescrizione = ""
        Me.txtDeposito.FdMaxLengthManualSet = False
        Me.txtDeposito.FdModified = False
        Me.txtDeposito.Location = New System.Drawing.Point(84, 56)
        Me.txtDeposito.Name = "txtDeposito"
        Me.txtDeposito.Size = New System.Drawing.Size(128, 20)
        Me.txtDeposito.TabIndex = 5
        Me.txtDeposito.Text = ""
        Me.txtDeposito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPostazione
        '
        Me.lblPostazione.FdTranslate = True
        Me.lblPostazione.Location = New System.Drawing.Point(8, 82)
        Me.lblPostazione.Name = "lblPostazione"
        Me.lblPostazione.Size = New System.Drawing.Size(72, 16)
        Me.lblPostazione.TabIndex = 6
        Me.lblPostazione.Text = "Postazione"
        Me.lblPostazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPostazione
        '
        Me.txtPostazione.FdModified = False
        Me.txtPostazione.Location = New System.Drawing.Point(84, 80)
        Me.txtPostazione.Name = "txtPostazione"
        Me.txtPostazione.Size = New System.Drawing.Size(128, 20)
        Me.txtPostazione.TabIndex = 7
        Me.txtPostazione.Text = ""
        '
        'lblDeposito
        '
        Me.lblDeposito.FdTranslate = True
        Me.lblDeposito.Location = New System.Drawing.Point(8, 58)
        Me.lblDeposito.Name = "lblDeposito"
        Me.lblDeposito.Size = New System.Drawing.Size(72, 16)
        Me.lblDeposito.TabIndex = 4
        Me.lblDeposito.Text = "Deposito"
        Me.lblDeposito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescrizione
        '
        Me.lblDescrizione.FdTranslate = True
        Me.lblDescrizione.Location = New System.Drawing.Point(8, 107)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(72, 15)
        Me.lblDescrizione.TabIndex = 8
        Me.lblDescrizione.Text = "Descrizione"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComando
        '
        Me.txtComando.AcceptsTab = True
        Me.txtComando.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComando.FdModified = False
        Me.txtComando.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComando.Location = New System.Drawing.Point(84, 128)
        Me.txtComando.Multiline = True
        Me.txtComando.Name = "txtComando"
        Me.txtComando.Size = New System.Drawing.Size(616, 552)
        Me.txtComando.TabIndex = 11
        Me.txtComando.Text = ""
        '
        'lblComando
        '
        Me.lblComando.FdTranslate = True
        Me.lblComando.Location = New System.Drawing.Point(8, 132)
        Me.lblComando.Name = "lblComando"
        Me.lblComando.Size = New System.Drawing.Size(72, 16)
        Me.lblComando.TabIndex = 10
        Me.lblComando.Text = "Comando"
        Me.lblComando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.FdModified = False
        Me.txtNome.Location = New System.Drawing.Point(84, 32)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(492, 20)
        Me.txtNome.TabIndex = 3
        Me.txtNome.Text = ""
        '
        'lblNome
        '
        Me.lblNome.FdTranslate = True
        Me.lblNome.Location = New System.Drawing.Point(8, 34)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(72, 16)
        Me.lblNome.TabIndex = 2
        Me.lblNome.Text = "Nome"
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCategoria
        '
        Me.txtCategoria.FdModified = False
        Me.txtCategoria.Location = New System.Drawing.Point(84, 8)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Size = New System.Drawing.Size(492, 20)
        Me.txtCategoria.TabIndex = 1
        Me.txtCategoria.Text = ""
        '
        'btnVisualizzaComando
        '
        Me.btnVisualizzaComando.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizzaComando.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnVisualizzaComando.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnVisualizzaComando.FdTranslate = True
        Me.btnVisualizzaComando.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVisualizzaComando.Location = New System.Drawing.Point(656, 3)
        Me.btnVisualizzaComando.Name = "btnVisualizzaComando"
        Me.btnVisualizzaComando.Size = New System.Drawing.Size(124, 23)
        Me.btnVisualizzaComando.TabIndex = 4
        Me.btnVisualizzaComando.Text = "Visualizza comando"
        '
        'VellelioComandiSQLEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "VellelioComandiSQLEditorForm"
        Me.Text = "Vellelio Comandi SQL"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlButtons, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.pnlNavigation.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
