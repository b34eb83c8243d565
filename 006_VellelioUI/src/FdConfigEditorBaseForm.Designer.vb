<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdConfigEditorBaseForm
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

    Friend WithEvents imlToolbar As System.Windows.Forms.ImageList
    Public WithEvents btnOK As Vellelio.UI.FdButtonExt
    Public WithEvents btnCancel As Vellelio.UI.FdButtonExt
    Public WithEvents pnlButtons As System.Windows.Forms.Panel
    Public WithEvents tbbMoveUp As System.Windows.Forms.ToolBarButton
    Public WithEvents tbbMoveDown As System.Windows.Forms.ToolBarButton
    Public WithEvents tlbMain As System.Windows.Forms.ToolBar
    Public WithEvents dgrMain As Vellelio.UI.FdDataGrid
    Public WithEvents dvwMain As System.Data.DataView
    Public WithEvents pnlSettings As System.Windows.Forms.Panel
    Friend WithEvents lblBlackLineTop As System.Windows.Forms.Label
    Friend WithEvents lblBlackLineBottom As System.Windows.Forms.Label
    Public WithEvents lblOrderMessage As Vellelio.UI.FdLabelExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mai con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdConfigEditorBaseForm))
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.lblBlackLineBottom = New System.Windows.Forms.Label
        Me.btnCancel = New Vellelio.UI.FdButtonExt
        Me.btnOK = New Vellelio.UI.FdButtonExt
        Me.imlToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.tlbMain = New System.Windows.Forms.ToolBar
        Me.tbbMoveUp = New System.Windows.Forms.ToolBarButton
        Me.tbbMoveDown = New System.Windows.Forms.ToolBarButton
        Me.dgrMain = New Vellelio.UI.FdDataGrid
        Me.dvwMain = New System.Data.DataView
        Me.pnlSettings = New System.Windows.Forms.Panel
        Me.lblBlackLineTop = New System.Windows.Forms.Label
        Me.lblOrderMessage = New Vellelio.UI.FdLabelExt
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvwMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 294
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 664)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(622, 22)
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 873)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.lblBlackLineBottom)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 632)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(622, 32)
        Me.pnlButtons.TabIndex = 9
        '
        'lblBlackLineBottom
        '
        Me.lblBlackLineBottom.BackColor = System.Drawing.Color.Black
        Me.lblBlackLineBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBlackLineBottom.Location = New System.Drawing.Point(0, 0)
        Me.lblBlackLineBottom.Name = "lblBlackLineBottom"
        Me.lblBlackLineBottom.Size = New System.Drawing.Size(622, 1)
        Me.lblBlackLineBottom.TabIndex = 6
        Me.lblBlackLineBottom.Text = "Label1"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancel.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCancel.FdTranslate = True
        Me.btnCancel.Location = New System.Drawing.Point(544, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOK.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnOK.FdTranslate = True
        Me.btnOK.Location = New System.Drawing.Point(460, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'imlToolbar
        '
        Me.imlToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlToolbar.ImageSize = New System.Drawing.Size(22, 22)
        Me.imlToolbar.ImageStream = CType(resources.GetObject("imlToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlToolbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlbMain
        '
        Me.tlbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbMoveUp, Me.tbbMoveDown})
        Me.tlbMain.Divider = False
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.imlToolbar
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(622, 32)
        Me.tlbMain.TabIndex = 11
        '
        'tbbMoveUp
        '
        Me.tbbMoveUp.ImageIndex = 0
        '
        'tbbMoveDown
        '
        Me.tbbMoveDown.ImageIndex = 1
        '
        'dgrMain
        '
        Me.dgrMain.AllowSorting = False
        Me.dgrMain.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgrMain.CaptionVisible = False
        Me.dgrMain.DataMember = ""
        Me.dgrMain.DataSource = Me.dvwMain
        Me.dgrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrMain.FdCellToolTips = True
        Me.dgrMain.FdDeleteEnabled = False
        Me.dgrMain.FdHorizontalOffset = 0
        Me.dgrMain.FdMultiSelect = False
        Me.dgrMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgrMain.Location = New System.Drawing.Point(0, 32)
        Me.dgrMain.Name = "dgrMain"
        Me.dgrMain.RowHeadersVisible = False
        Me.dgrMain.RowHeaderWidth = 16
        Me.dgrMain.Size = New System.Drawing.Size(622, 564)
        Me.dgrMain.TabIndex = 12
        '
        'dvwMain
        '
        Me.dvwMain.AllowDelete = False
        Me.dvwMain.AllowNew = False
        '
        'pnlSettings
        '
        Me.pnlSettings.Controls.Add(Me.lblBlackLineTop)
        Me.pnlSettings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSettings.Location = New System.Drawing.Point(0, 596)
        Me.pnlSettings.Name = "pnlSettings"
        Me.pnlSettings.Size = New System.Drawing.Size(622, 36)
        Me.pnlSettings.TabIndex = 13
        '
        'lblBlackLineTop
        '
        Me.lblBlackLineTop.BackColor = System.Drawing.Color.Black
        Me.lblBlackLineTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBlackLineTop.Location = New System.Drawing.Point(0, 0)
        Me.lblBlackLineTop.Name = "lblBlackLineTop"
        Me.lblBlackLineTop.Size = New System.Drawing.Size(622, 1)
        Me.lblBlackLineTop.TabIndex = 6
        Me.lblBlackLineTop.Text = "Label1"
        '
        'lblOrderMessage
        '
        Me.lblOrderMessage.FdTranslate = True
        Me.lblOrderMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblOrderMessage.Location = New System.Drawing.Point(64, 8)
        Me.lblOrderMessage.Name = "lblOrderMessage"
        Me.lblOrderMessage.Size = New System.Drawing.Size(312, 12)
        Me.lblOrderMessage.TabIndex = 14
        Me.lblOrderMessage.Text = "Clicca sulle frecce o trascina la colonna per cambiare l'ordine"
        Me.lblOrderMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FdConfigEditorBaseForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(622, 686)
        Me.Controls.Add(Me.dgrMain)
        Me.Controls.Add(Me.lblOrderMessage)
        Me.Controls.Add(Me.pnlSettings)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.tlbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FdConfigEditorBaseForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Colonne da mostrare"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.tlbMain, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.pnlButtons, 0)
        Me.Controls.SetChildIndex(Me.pnlSettings, 0)
        Me.Controls.SetChildIndex(Me.lblOrderMessage, 0)
        Me.Controls.SetChildIndex(Me.dgrMain, 0)
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvwMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSettings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
