<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdVisualizzaDataset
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

    Friend WithEvents dgrMain As System.Windows.Forms.DataGrid
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAvanti As Vellelio.UI.FdButtonExt
    Friend WithEvents txtTabella As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents cmbNomeTabelle As System.Windows.Forms.ComboBox
    Friend WithEvents btnEsportaTabella As Vellelio.UI.FdButtonExt
    Friend WithEvents btnEsportaDataset As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAdattaLarghezzaColonne As Vellelio.UI.FdButtonExt
    Friend WithEvents txtQuantiRecord As Vellelio.UI.FdIntegerBoxExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgrMain = New System.Windows.Forms.DataGrid
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.btnAvanti = New Vellelio.UI.FdButtonExt
        Me.txtTabella = New Vellelio.UI.FdIntegerBoxExt
        Me.cmbNomeTabelle = New System.Windows.Forms.ComboBox
        Me.btnEsportaTabella = New Vellelio.UI.FdButtonExt
        Me.btnEsportaDataset = New Vellelio.UI.FdButtonExt
        Me.btnAdattaLarghezzaColonne = New Vellelio.UI.FdButtonExt
        Me.txtQuantiRecord = New Vellelio.UI.FdIntegerBoxExt
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(8, 675)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'dgrMain
        '
        Me.dgrMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrMain.CaptionVisible = False
        Me.dgrMain.DataMember = ""
        Me.dgrMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgrMain.Location = New System.Drawing.Point(4, 4)
        Me.dgrMain.Name = "dgrMain"
        Me.dgrMain.Size = New System.Drawing.Size(1012, 680)
        Me.dgrMain.TabIndex = 1
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(956, 687)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(52, 23)
        Me.btnChiudi.TabIndex = 5
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAvanti.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAvanti.FdTranslate = True
        Me.btnAvanti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAvanti.Location = New System.Drawing.Point(900, 687)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(52, 23)
        Me.btnAvanti.TabIndex = 4
        Me.btnAvanti.Text = "Avanti"
        '
        'txtTabella
        '
        Me.txtTabella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTabella.FdDescrizione = ""
        Me.txtTabella.FdMaxLengthManualSet = False
        Me.txtTabella.FdModified = False
        Me.txtTabella.Location = New System.Drawing.Point(860, 687)
        Me.txtTabella.Name = "txtTabella"
        Me.txtTabella.Size = New System.Drawing.Size(36, 20)
        Me.txtTabella.TabIndex = 3
        Me.txtTabella.Text = ""
        Me.txtTabella.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbNomeTabelle
        '
        Me.cmbNomeTabelle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbNomeTabelle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNomeTabelle.Location = New System.Drawing.Point(640, 687)
        Me.cmbNomeTabelle.MaxDropDownItems = 40
        Me.cmbNomeTabelle.Name = "cmbNomeTabelle"
        Me.cmbNomeTabelle.Size = New System.Drawing.Size(216, 21)
        Me.cmbNomeTabelle.TabIndex = 2
        '
        'btnEsportaTabella
        '
        Me.btnEsportaTabella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsportaTabella.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnEsportaTabella.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnEsportaTabella.FdTranslate = True
        Me.btnEsportaTabella.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEsportaTabella.Location = New System.Drawing.Point(428, 687)
        Me.btnEsportaTabella.Name = "btnEsportaTabella"
        Me.btnEsportaTabella.Size = New System.Drawing.Size(200, 23)
        Me.btnEsportaTabella.TabIndex = 6
        Me.btnEsportaTabella.Text = "Esporta tabella selezionata su file Excel"
        '
        'btnEsportaDataset
        '
        Me.btnEsportaDataset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsportaDataset.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnEsportaDataset.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnEsportaDataset.FdTranslate = True
        Me.btnEsportaDataset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEsportaDataset.Location = New System.Drawing.Point(200, 687)
        Me.btnEsportaDataset.Name = "btnEsportaDataset"
        Me.btnEsportaDataset.Size = New System.Drawing.Size(224, 23)
        Me.btnEsportaDataset.TabIndex = 7
        Me.btnEsportaDataset.Text = "Esporta dataset su file Excel in formato .Xml"
        '
        'btnAdattaLarghezzaColonne
        '
        Me.btnAdattaLarghezzaColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdattaLarghezzaColonne.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAdattaLarghezzaColonne.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAdattaLarghezzaColonne.FdTranslate = True
        Me.btnAdattaLarghezzaColonne.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdattaLarghezzaColonne.Location = New System.Drawing.Point(60, 687)
        Me.btnAdattaLarghezzaColonne.Name = "btnAdattaLarghezzaColonne"
        Me.btnAdattaLarghezzaColonne.Size = New System.Drawing.Size(136, 23)
        Me.btnAdattaLarghezzaColonne.TabIndex = 8
        Me.btnAdattaLarghezzaColonne.Text = "Adatta larghezza colonne"
        '
        'txtQuantiRecord
        '
        Me.txtQuantiRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtQuantiRecord.BackColor = System.Drawing.SystemColors.Control
        Me.txtQuantiRecord.FdDescrizione = ""
        Me.txtQuantiRecord.FdMaxLengthManualSet = False
        Me.txtQuantiRecord.FdModified = False
        Me.txtQuantiRecord.Location = New System.Drawing.Point(4, 687)
        Me.txtQuantiRecord.Name = "txtQuantiRecord"
        Me.txtQuantiRecord.ReadOnly = True
        Me.txtQuantiRecord.Size = New System.Drawing.Size(44, 20)
        Me.txtQuantiRecord.TabIndex = 9
        Me.txtQuantiRecord.TabStop = False
        Me.txtQuantiRecord.Text = ""
        Me.txtQuantiRecord.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FdVisualizzaDataset
        '
        Me.AcceptButton = Me.btnAvanti
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.txtQuantiRecord)
        Me.Controls.Add(Me.btnAdattaLarghezzaColonne)
        Me.Controls.Add(Me.btnEsportaDataset)
        Me.Controls.Add(Me.btnEsportaTabella)
        Me.Controls.Add(Me.cmbNomeTabelle)
        Me.Controls.Add(Me.txtTabella)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.dgrMain)
        Me.FdShowLogo = False
        Me.Name = "FdVisualizzaDataset"
        Me.Text = "Test"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.dgrMain, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.btnAvanti, 0)
        Me.Controls.SetChildIndex(Me.txtTabella, 0)
        Me.Controls.SetChildIndex(Me.cmbNomeTabelle, 0)
        Me.Controls.SetChildIndex(Me.btnEsportaTabella, 0)
        Me.Controls.SetChildIndex(Me.btnEsportaDataset, 0)
        Me.Controls.SetChildIndex(Me.btnAdattaLarghezzaColonne, 0)
        Me.Controls.SetChildIndex(Me.txtQuantiRecord, 0)
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
