<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SharepointViewDocumentsForm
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

    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlCenter As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAllega As Vellelio.UI.FdButtonExt
    Friend WithEvents btnNuovoDocumentoPadre As Vellelio.UI.FdButtonExt
    Friend WithEvents lblCartellaDocumenti As Vellelio.UI.FdLabelExt
    Friend WithEvents cntTestataDettaglio As Vellelio.UI.SearchHeaderDetailControl
    Friend WithEvents lblDirectory As Vellelio.UI.FdLabelExt
    Friend WithEvents btnEliminaAllegato As Vellelio.UI.FdButtonExt
    Friend WithEvents btnEliminaDocumentoPadre As Vellelio.UI.FdButtonExt

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAllega = New Vellelio.UI.FdButtonExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblCartellaDocumenti = New Vellelio.UI.FdLabelExt
        Me.lblDirectory = New Vellelio.UI.FdLabelExt
        Me.pnlCenter = New System.Windows.Forms.Panel
        Me.cntTestataDettaglio = New Vellelio.UI.SearchHeaderDetailControl
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnNuovoDocumentoPadre = New Vellelio.UI.FdButtonExt
        Me.btnEliminaDocumentoPadre = New Vellelio.UI.FdButtonExt
        Me.btnEliminaAllegato = New Vellelio.UI.FdButtonExt
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlCenter.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        Me.stbMain.TabIndex = 2
        '
        'btnAllega
        '
        Me.btnAllega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAllega.FdTranslate = True
        Me.btnAllega.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAllega.Location = New System.Drawing.Point(568, 20)
        Me.btnAllega.Name = "btnAllega"
        Me.btnAllega.Size = New System.Drawing.Size(132, 23)
        Me.btnAllega.TabIndex = 2
        Me.btnAllega.Text = "Allega"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(876, 20)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(132, 23)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblCartellaDocumenti)
        Me.pnlTop.Controls.Add(Me.lblDirectory)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1016, 36)
        Me.pnlTop.TabIndex = 0
        '
        'lblCartellaDocumenti
        '
        Me.lblCartellaDocumenti.FdTranslate = True
        Me.lblCartellaDocumenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartellaDocumenti.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblCartellaDocumenti.Location = New System.Drawing.Point(72, 8)
        Me.lblCartellaDocumenti.Name = "lblCartellaDocumenti"
        Me.lblCartellaDocumenti.Size = New System.Drawing.Size(484, 20)
        Me.lblCartellaDocumenti.TabIndex = 1
        Me.lblCartellaDocumenti.Text = "Cartella Documenti"
        Me.lblCartellaDocumenti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDirectory
        '
        Me.lblDirectory.FdTranslate = True
        Me.lblDirectory.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectory.Location = New System.Drawing.Point(8, 16)
        Me.lblDirectory.Name = "lblDirectory"
        Me.lblDirectory.Size = New System.Drawing.Size(60, 12)
        Me.lblDirectory.TabIndex = 0
        Me.lblDirectory.Text = "Cartella:"
        Me.lblDirectory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCenter
        '
        Me.pnlCenter.Controls.Add(Me.cntTestataDettaglio)
        Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCenter.Location = New System.Drawing.Point(0, 36)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(1016, 625)
        Me.pnlCenter.TabIndex = 5
        '
        'cntTestataDettaglio
        '
        Me.cntTestataDettaglio.AdContext = Nothing
        Me.cntTestataDettaglio.AdContextAdditional = Nothing
        Me.cntTestataDettaglio.AdDatabase = Nothing
        Me.cntTestataDettaglio.AdDataset = Nothing
        Me.cntTestataDettaglio.AdDetailAllowMultiSelect = False
        Me.cntTestataDettaglio.AdDetailDescription = ""
        Me.cntTestataDettaglio.AdDetailDescriptionBackColor = System.Drawing.SystemColors.Control
        Me.cntTestataDettaglio.AdDetailDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntTestataDettaglio.AdDetailDescriptionForeColor = System.Drawing.Color.DodgerBlue
        Me.cntTestataDettaglio.AdDetailSelectionValuesOnStart = Nothing
        Me.cntTestataDettaglio.AdDetailShowToolBar = True
        Me.cntTestataDettaglio.AdDetailTableName = Nothing
        Me.cntTestataDettaglio.AdHeaderDescription = ""
        Me.cntTestataDettaglio.AdHeaderDescriptionBackColor = System.Drawing.SystemColors.Control
        Me.cntTestataDettaglio.AdHeaderDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntTestataDettaglio.AdHeaderDescriptionForeColor = System.Drawing.Color.DodgerBlue
        Me.cntTestataDettaglio.AdHeaderFilterOnStart = Nothing
        Me.cntTestataDettaglio.AdHeaderTableName = Nothing
        Me.cntTestataDettaglio.AdPercentHeaderHeight = 70
        Me.cntTestataDettaglio.AdSQLFilter = Nothing
        Me.cntTestataDettaglio.AutoScroll = True
        Me.cntTestataDettaglio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntTestataDettaglio.Location = New System.Drawing.Point(0, 0)
        Me.cntTestataDettaglio.Name = "cntTestataDettaglio"
        Me.cntTestataDettaglio.Size = New System.Drawing.Size(1016, 625)
        Me.cntTestataDettaglio.TabIndex = 0
        Me.cntTestataDettaglio.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnNuovoDocumentoPadre)
        Me.pnlBottom.Controls.Add(Me.btnAllega)
        Me.pnlBottom.Controls.Add(Me.btnChiudi)
        Me.pnlBottom.Controls.Add(Me.btnEliminaDocumentoPadre)
        Me.pnlBottom.Controls.Add(Me.btnEliminaAllegato)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 661)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1016, 56)
        Me.pnlBottom.TabIndex = 1
        Me.pnlBottom.Visible = False
        '
        'btnNuovoDocumentoPadre
        '
        Me.btnNuovoDocumentoPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovoDocumentoPadre.FdTranslate = True
        Me.btnNuovoDocumentoPadre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNuovoDocumentoPadre.Location = New System.Drawing.Point(260, 20)
        Me.btnNuovoDocumentoPadre.Name = "btnNuovoDocumentoPadre"
        Me.btnNuovoDocumentoPadre.Size = New System.Drawing.Size(132, 23)
        Me.btnNuovoDocumentoPadre.TabIndex = 0
        Me.btnNuovoDocumentoPadre.Text = "Nuovo documento padre"
        '
        'btnEliminaDocumentoPadre
        '
        Me.btnEliminaDocumentoPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaDocumentoPadre.FdTranslate = True
        Me.btnEliminaDocumentoPadre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEliminaDocumentoPadre.Location = New System.Drawing.Point(400, 20)
        Me.btnEliminaDocumentoPadre.Name = "btnEliminaDocumentoPadre"
        Me.btnEliminaDocumentoPadre.Size = New System.Drawing.Size(132, 23)
        Me.btnEliminaDocumentoPadre.TabIndex = 1
        Me.btnEliminaDocumentoPadre.Text = "Elimina documento padre"
        '
        'btnEliminaAllegato
        '
        Me.btnEliminaAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaAllegato.FdTranslate = True
        Me.btnEliminaAllegato.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEliminaAllegato.Location = New System.Drawing.Point(708, 20)
        Me.btnEliminaAllegato.Name = "btnEliminaAllegato"
        Me.btnEliminaAllegato.Size = New System.Drawing.Size(132, 23)
        Me.btnEliminaAllegato.TabIndex = 3
        Me.btnEliminaAllegato.Text = "Elimina Allegato"
        '
        'SharepointViewDocumentsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.pnlCenter)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlTop)
        Me.FdShowLogo = False
        Me.Name = "SharepointViewDocumentsForm"
        Me.Text = "Indagine documenti archiviati su SharePoint"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlTop, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlCenter, 0)
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlCenter.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
