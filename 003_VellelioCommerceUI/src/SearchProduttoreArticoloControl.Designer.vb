Partial Public Class SearchProduttoreArticoloControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SearchProduttoreArticoloControl))
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.txtProducer = New Vellelio.UI.FdTextBoxExt()
        Me.pnlBarCode = New System.Windows.Forms.Panel()
        Me.txtBarCode = New Vellelio.UI.FdTextBoxExt()
        Me.pnlBarCodeButton = New System.Windows.Forms.Panel()
        Me.btnSearchBarCode = New Vellelio.UI.FdButtonExt()
        Me.lblBarCode = New Vellelio.UI.FdLabelExt()
        Me.pnlVendorButtons = New System.Windows.Forms.Panel()
        Me.btnListino = New Vellelio.UI.FdButtonExt()
        Me.btnInfo = New Vellelio.UI.FdButtonExt()
        Me.btnSearchProducer = New Vellelio.UI.FdButtonExt()
        Me.lblProducer = New Vellelio.UI.FdLabelExt()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.txtArticle = New Vellelio.UI.FdTextBoxExt()
        Me.pnlRighelloTGC = New System.Windows.Forms.Panel()
        Me.cmbRighelloTGC = New System.Windows.Forms.ComboBox()
        Me.lblRighelloTGC = New Vellelio.UI.FdLabelExt()
        Me.pnlArticleButtons = New System.Windows.Forms.Panel()
        Me.btnSearchArticle = New Vellelio.UI.FdButtonExt()
        Me.btnSearchArticleByGroups = New Vellelio.UI.FdButtonExt()
        Me.btnSearchArticleByCards = New Vellelio.UI.FdButtonExt()
        Me.lblArticle = New Vellelio.UI.FdLabelExt()
        Me.tmrInitializeFocus = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTop.SuspendLayout()
        Me.pnlBarCode.SuspendLayout()
        Me.pnlBarCodeButton.SuspendLayout()
        Me.pnlVendorButtons.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlRighelloTGC.SuspendLayout()
        Me.pnlArticleButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTop.Controls.Add(Me.txtProducer)
        Me.pnlTop.Controls.Add(Me.pnlBarCode)
        Me.pnlTop.Controls.Add(Me.pnlVendorButtons)
        Me.pnlTop.Controls.Add(Me.lblProducer)
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(644, 23)
        Me.pnlTop.TabIndex = 0
        '
        'txtProducer
        '
        Me.txtProducer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProducer.FdCaratteriAccettatiElenco = ""
        Me.txtProducer.FdDescrizione = ""
        Me.txtProducer.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtProducer.FdDisableClasseTooltip = True
        Me.txtProducer.FdMaxLengthManualSet = False
        Me.txtProducer.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtProducer.Location = New System.Drawing.Point(149, 0)
        Me.txtProducer.MaxLength = 30
        Me.txtProducer.Name = "txtProducer"
        Me.txtProducer.Size = New System.Drawing.Size(279, 20)
        Me.txtProducer.TabIndex = 2
        Me.txtProducer.Text = ""
        '
        'pnlBarCode
        '
        Me.pnlBarCode.Controls.Add(Me.txtBarCode)
        Me.pnlBarCode.Controls.Add(Me.pnlBarCodeButton)
        Me.pnlBarCode.Controls.Add(Me.lblBarCode)
        Me.pnlBarCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBarCode.Location = New System.Drawing.Point(428, 0)
        Me.pnlBarCode.Name = "pnlBarCode"
        Me.pnlBarCode.Size = New System.Drawing.Size(216, 23)
        Me.pnlBarCode.TabIndex = 3
        '
        'txtBarCode
        '
        Me.txtBarCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarCode.FdCaratteriAccettatiElenco = ""
        Me.txtBarCode.FdDescrizione = ""
        Me.txtBarCode.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtBarCode.FdDisableClasseTooltip = True
        Me.txtBarCode.FdMaxLengthManualSet = False
        Me.txtBarCode.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtBarCode.FdValidationUnmodified = True
        Me.txtBarCode.Location = New System.Drawing.Point(103, 0)
        Me.txtBarCode.MaxLength = 30
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(113, 20)
        Me.txtBarCode.TabIndex = 2
        Me.txtBarCode.Text = ""
        '
        'pnlBarCodeButton
        '
        Me.pnlBarCodeButton.CausesValidation = False
        Me.pnlBarCodeButton.Controls.Add(Me.btnSearchBarCode)
        Me.pnlBarCodeButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBarCodeButton.Location = New System.Drawing.Point(80, 0)
        Me.pnlBarCodeButton.Name = "pnlBarCodeButton"
        Me.pnlBarCodeButton.Size = New System.Drawing.Size(23, 23)
        Me.pnlBarCodeButton.TabIndex = 1
        '
        'btnSearchBarCode
        '
        Me.btnSearchBarCode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchBarCode.CausesValidation = False
        Me.btnSearchBarCode.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSearchBarCode.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchBarCode.FdTooltipText = ""
        Me.btnSearchBarCode.FdTranslate = True
        Me.btnSearchBarCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchBarCode.Image = CType(resources.GetObject("btnSearchBarCode.Image"), System.Drawing.Image)
        Me.btnSearchBarCode.Location = New System.Drawing.Point(0, 0)
        Me.btnSearchBarCode.Name = "btnSearchBarCode"
        Me.btnSearchBarCode.Size = New System.Drawing.Size(23, 23)
        Me.btnSearchBarCode.TabIndex = 0
        Me.btnSearchBarCode.TabStop = False
        '
        'lblBarCode
        '
        Me.lblBarCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBarCode.FdTooltipText = ""
        Me.lblBarCode.FdTranslate = True
        Me.lblBarCode.Location = New System.Drawing.Point(0, 0)
        Me.lblBarCode.Name = "lblBarCode"
        Me.lblBarCode.Size = New System.Drawing.Size(80, 23)
        Me.lblBarCode.TabIndex = 0
        Me.lblBarCode.Text = "Codice a barre"
        Me.lblBarCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlVendorButtons
        '
        Me.pnlVendorButtons.CausesValidation = False
        Me.pnlVendorButtons.Controls.Add(Me.btnListino)
        Me.pnlVendorButtons.Controls.Add(Me.btnInfo)
        Me.pnlVendorButtons.Controls.Add(Me.btnSearchProducer)
        Me.pnlVendorButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlVendorButtons.Location = New System.Drawing.Point(80, 0)
        Me.pnlVendorButtons.Name = "pnlVendorButtons"
        Me.pnlVendorButtons.Size = New System.Drawing.Size(69, 23)
        Me.pnlVendorButtons.TabIndex = 1
        '
        'btnListino
        '
        Me.btnListino.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnListino.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnListino.FdTooltipText = ""
        Me.btnListino.FdTranslate = True
        Me.btnListino.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnListino.Image = CType(resources.GetObject("btnListino.Image"), System.Drawing.Image)
        Me.btnListino.Location = New System.Drawing.Point(23, 0)
        Me.btnListino.Name = "btnListino"
        Me.btnListino.Size = New System.Drawing.Size(23, 23)
        Me.btnListino.TabIndex = 1
        Me.btnListino.TabStop = False
        '
        'btnInfo
        '
        Me.btnInfo.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnInfo.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnInfo.FdTooltipText = ""
        Me.btnInfo.FdTranslate = True
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Image = CType(resources.GetObject("btnInfo.Image"), System.Drawing.Image)
        Me.btnInfo.Location = New System.Drawing.Point(46, 0)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(23, 23)
        Me.btnInfo.TabIndex = 2
        Me.btnInfo.TabStop = False
        '
        'btnSearchProducer
        '
        Me.btnSearchProducer.AllowDrop = True
        Me.btnSearchProducer.CausesValidation = False
        Me.btnSearchProducer.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSearchProducer.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchProducer.FdTooltipText = ""
        Me.btnSearchProducer.FdTranslate = True
        Me.btnSearchProducer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchProducer.Image = CType(resources.GetObject("btnSearchProducer.Image"), System.Drawing.Image)
        Me.btnSearchProducer.Location = New System.Drawing.Point(0, 0)
        Me.btnSearchProducer.Name = "btnSearchProducer"
        Me.btnSearchProducer.Size = New System.Drawing.Size(23, 23)
        Me.btnSearchProducer.TabIndex = 0
        Me.btnSearchProducer.TabStop = False
        '
        'lblProducer
        '
        Me.lblProducer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblProducer.FdTooltipText = ""
        Me.lblProducer.FdTranslate = True
        Me.lblProducer.Location = New System.Drawing.Point(0, 0)
        Me.lblProducer.Name = "lblProducer"
        Me.lblProducer.Size = New System.Drawing.Size(80, 23)
        Me.lblProducer.TabIndex = 0
        Me.lblProducer.Text = ProduttoreColumnName
        Me.lblProducer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBottom
        '
        Me.pnlBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBottom.Controls.Add(Me.txtArticle)
        Me.pnlBottom.Controls.Add(Me.pnlRighelloTGC)
        Me.pnlBottom.Controls.Add(Me.pnlArticleButtons)
        Me.pnlBottom.Controls.Add(Me.lblArticle)
        Me.pnlBottom.Location = New System.Drawing.Point(0, 23)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(644, 23)
        Me.pnlBottom.TabIndex = 1
        '
        'txtArticle
        '
        Me.txtArticle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArticle.FdCaratteriAccettatiElenco = ""
        Me.txtArticle.FdDescrizione = ""
        Me.txtArticle.FdDescrizioniRichtextRicercaAbilitata = False
        Me.txtArticle.FdDisableClasseTooltip = True
        Me.txtArticle.FdDropDownPanelHeight = 360
        Me.txtArticle.FdMaxLengthManualSet = False
        Me.txtArticle.FdNomeTabellaDescrizioniUtilizzoDatabase = ""
        Me.txtArticle.Location = New System.Drawing.Point(149, 0)
        Me.txtArticle.MaxLength = 30
        Me.txtArticle.Name = "txtArticle"
        Me.txtArticle.Size = New System.Drawing.Size(279, 20)
        Me.txtArticle.TabIndex = 1
        Me.txtArticle.Text = ""
        '
        'pnlRighelloTGC
        '
        Me.pnlRighelloTGC.Controls.Add(Me.cmbRighelloTGC)
        Me.pnlRighelloTGC.Controls.Add(Me.lblRighelloTGC)
        Me.pnlRighelloTGC.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRighelloTGC.Location = New System.Drawing.Point(428, 0)
        Me.pnlRighelloTGC.Name = "pnlRighelloTGC"
        Me.pnlRighelloTGC.Size = New System.Drawing.Size(216, 23)
        Me.pnlRighelloTGC.TabIndex = 3
        '
        'cmbRighelloTGC
        '
        Me.cmbRighelloTGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRighelloTGC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRighelloTGC.Location = New System.Drawing.Point(80, 0)
        Me.cmbRighelloTGC.Name = "cmbRighelloTGC"
        Me.cmbRighelloTGC.Size = New System.Drawing.Size(136, 21)
        Me.cmbRighelloTGC.TabIndex = 1
        '
        'lblRighelloTGC
        '
        Me.lblRighelloTGC.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRighelloTGC.FdTooltipText = ""
        Me.lblRighelloTGC.FdTranslate = True
        Me.lblRighelloTGC.Location = New System.Drawing.Point(0, 0)
        Me.lblRighelloTGC.Name = "lblRighelloTGC"
        Me.lblRighelloTGC.Size = New System.Drawing.Size(80, 23)
        Me.lblRighelloTGC.TabIndex = 0
        Me.lblRighelloTGC.Text = "Righello TGC"
        Me.lblRighelloTGC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlArticleButtons
        '
        Me.pnlArticleButtons.CausesValidation = False
        Me.pnlArticleButtons.Controls.Add(Me.btnSearchArticle)
        Me.pnlArticleButtons.Controls.Add(Me.btnSearchArticleByGroups)
        Me.pnlArticleButtons.Controls.Add(Me.btnSearchArticleByCards)
        Me.pnlArticleButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlArticleButtons.Location = New System.Drawing.Point(80, 0)
        Me.pnlArticleButtons.Name = "pnlArticleButtons"
        Me.pnlArticleButtons.Size = New System.Drawing.Size(69, 23)
        Me.pnlArticleButtons.TabIndex = 2
        '
        'btnSearchArticle
        '
        Me.btnSearchArticle.CausesValidation = False
        Me.btnSearchArticle.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSearchArticle.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchArticle.FdTooltipText = ""
        Me.btnSearchArticle.FdTranslate = True
        Me.btnSearchArticle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchArticle.Image = CType(resources.GetObject("btnSearchArticle.Image"), System.Drawing.Image)
        Me.btnSearchArticle.Location = New System.Drawing.Point(0, 0)
        Me.btnSearchArticle.Name = "btnSearchArticle"
        Me.btnSearchArticle.Size = New System.Drawing.Size(23, 23)
        Me.btnSearchArticle.TabIndex = 0
        Me.btnSearchArticle.TabStop = False
        '
        'btnSearchArticleByGroups
        '
        Me.btnSearchArticleByGroups.CausesValidation = False
        Me.btnSearchArticleByGroups.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSearchArticleByGroups.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchArticleByGroups.FdTooltipText = ""
        Me.btnSearchArticleByGroups.FdTranslate = True
        Me.btnSearchArticleByGroups.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchArticleByGroups.Image = CType(resources.GetObject("btnSearchArticleByGroups.Image"), System.Drawing.Image)
        Me.btnSearchArticleByGroups.Location = New System.Drawing.Point(23, 0)
        Me.btnSearchArticleByGroups.Name = "btnSearchArticleByGroups"
        Me.btnSearchArticleByGroups.Size = New System.Drawing.Size(23, 23)
        Me.btnSearchArticleByGroups.TabIndex = 1
        Me.btnSearchArticleByGroups.TabStop = False
        '
        'btnSearchArticleByCards
        '
        Me.btnSearchArticleByCards.CausesValidation = False
        Me.btnSearchArticleByCards.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnSearchArticleByCards.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchArticleByCards.FdTooltipText = ""
        Me.btnSearchArticleByCards.FdTranslate = True
        Me.btnSearchArticleByCards.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchArticleByCards.Image = CType(resources.GetObject("btnSearchArticleByCards.Image"), System.Drawing.Image)
        Me.btnSearchArticleByCards.Location = New System.Drawing.Point(46, 0)
        Me.btnSearchArticleByCards.Name = "btnSearchArticleByCards"
        Me.btnSearchArticleByCards.Size = New System.Drawing.Size(23, 23)
        Me.btnSearchArticleByCards.TabIndex = 2
        Me.btnSearchArticleByCards.TabStop = False
        '
        'lblArticle
        '
        Me.lblArticle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblArticle.FdTooltipText = ""
        Me.lblArticle.FdTranslate = True
        Me.lblArticle.Location = New System.Drawing.Point(0, 0)
        Me.lblArticle.Name = "lblArticle"
        Me.lblArticle.Size = New System.Drawing.Size(80, 23)
        Me.lblArticle.TabIndex = 0
        Me.lblArticle.Text = "Codice &Articolo"
        Me.lblArticle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrInitializeFocus
        '
        Me.tmrInitializeFocus.Interval = 1
        '
        'SearchProduttoreArticoloControl
        '
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlBottom)
        Me.Name = "SearchProduttoreArticoloControl"
        Me.Size = New System.Drawing.Size(644, 46)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlBarCode.ResumeLayout(False)
        Me.pnlBarCodeButton.ResumeLayout(False)
        Me.pnlVendorButtons.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlRighelloTGC.ResumeLayout(False)
        Me.pnlArticleButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#Region "EVENTI"

    Public Event AdBeforeValidatingProducer As AdBeforeValidatingProducerEventHandler
    Public Event AdBeforeValidatingArticle As AdBeforeValidatingArticleEventHandler
    Public Event AdBeforeValidatingBarCode As AdBeforeValidatingBarCodeEventHandler
    Public Event AdBeforeValidatingRighelloTGC As AdBeforeValidatingRighelloTGCEventHandler

    Public Event AdValidatingProducer As AdValidatingProducerEventHandler
    Public Event AdValidatingArticle As AdValidatingArticleEventHandler
    Public Event AdValidatingArticleCommitting As AdValidatingArticleCommittingEventHandler
    Public Event AdValidatingBarCode As AdValidatingBarCodeEventHandler

#End Region

End Class
