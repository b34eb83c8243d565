Option Strict On
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LettoriEditorForm
    Inherits Vellelio.UI.FdEditorBaseForm

    Friend WithEvents lblCodiceLettore As Vellelio.UI.FdLabelExt
    Friend WithEvents lblNegozio As Vellelio.UI.FdLabelExt
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtCodiceLettore As Vellelio.UI.FdTextBoxExt
    Friend WithEvents txtNegozio As Vellelio.UI.FdIntegerBoxExt
    Friend WithEvents btnAcquisisci As System.Windows.Forms.Button
    Friend WithEvents txtNegozioDescrizione As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnSearchNegozio As Vellelio.UI.FdButtonExt
    Friend WithEvents lblTop As Vellelio.UI.FdLabelExt
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LettoriEditorForm))
        Me.lblCodiceLettore = New Vellelio.UI.FdLabelExt()
        Me.lblNegozio = New Vellelio.UI.FdLabelExt()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtNegozioDescrizione = New Vellelio.UI.FdTextBoxExt()
        Me.btnSearchNegozio = New Vellelio.UI.FdButtonExt()
        Me.btnAcquisisci = New System.Windows.Forms.Button()
        Me.lblTop = New Vellelio.UI.FdLabelExt()
        Me.txtNegozio = New Vellelio.UI.FdIntegerBoxExt()
        Me.txtCodiceLettore = New Vellelio.UI.FdTextBoxExt()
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
        Me.pnlButtons.Location = New System.Drawing.Point(0, 64)
        Me.pnlButtons.Size = New System.Drawing.Size(1016, 28)
        Me.pnlButtons.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnOK.Location = New System.Drawing.Point(5698, 3)
        '
        'btnCancel
        '
        Me.btnCancel.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCancel.Location = New System.Drawing.Point(5778, 3)
        '
        'chkCaricamentoRicorsivo
        '
        Me.chkCaricamentoRicorsivo.Location = New System.Drawing.Point(5624, 8)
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
        Me.pcbLogo.Location = New System.Drawing.Point(3, 602)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 92)
        Me.stbMain.Size = New System.Drawing.Size(1016, 22)
        Me.stbMain.TabIndex = 1
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 688
        '
        'lblCodiceLettore
        '
        Me.lblCodiceLettore.FdTranslate = True
        Me.lblCodiceLettore.Location = New System.Drawing.Point(10, 9)
        Me.lblCodiceLettore.Name = "lblCodiceLettore"
        Me.lblCodiceLettore.Size = New System.Drawing.Size(84, 16)
        Me.lblCodiceLettore.TabIndex = 0
        Me.lblCodiceLettore.Text = "Codice Lettore"
        Me.lblCodiceLettore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNegozio
        '
        Me.lblNegozio.FdTranslate = True
        Me.lblNegozio.Location = New System.Drawing.Point(10, 33)
        Me.lblNegozio.Name = "lblNegozio"
        Me.lblNegozio.Size = New System.Drawing.Size(84, 16)
        Me.lblNegozio.TabIndex = 2
        Me.lblNegozio.Text = "Negozio"
        Me.lblNegozio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtNegozioDescrizione)
        Me.pnlMain.Controls.Add(Me.btnSearchNegozio)
        Me.pnlMain.Controls.Add(Me.btnAcquisisci)
        Me.pnlMain.Controls.Add(Me.lblTop)
        Me.pnlMain.Controls.Add(Me.txtNegozio)
        Me.pnlMain.Controls.Add(Me.txtCodiceLettore)
        Me.pnlMain.Controls.Add(Me.lblCodiceLettore)
        Me.pnlMain.Controls.Add(Me.lblNegozio)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 64)
        Me.pnlMain.TabIndex = 0
        '
        'txtNegozioDescrizione
        '
        Me.txtNegozioDescrizione.FdModified = False
        Me.txtNegozioDescrizione.Location = New System.Drawing.Point(187, 32)
        Me.txtNegozioDescrizione.Name = "txtNegozioDescrizione"
        Me.txtNegozioDescrizione.Size = New System.Drawing.Size(319, 20)
        Me.txtNegozioDescrizione.TabIndex = 22
        '
        'btnSearchNegozio
        '
        Me.btnSearchNegozio.FdButtonType = Vellelio.UI.Enums.ButtonType.Indagine
        Me.btnSearchNegozio.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnSearchNegozio.FdTranslate = True
        Me.btnSearchNegozio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearchNegozio.Image = CType(resources.GetObject("btnSearchNegozio.Image"), System.Drawing.Image)
        Me.btnSearchNegozio.Location = New System.Drawing.Point(94, 30)
        Me.btnSearchNegozio.Name = "btnSearchNegozio"
        Me.btnSearchNegozio.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchNegozio.TabIndex = 21
        Me.btnSearchNegozio.TabStop = False
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.Location = New System.Drawing.Point(248, 6)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(136, 23)
        Me.btnAcquisisci.TabIndex = 4
        Me.btnAcquisisci.Text = "Acquisisci dal lettore"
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
        Me.txtNegozio.Location = New System.Drawing.Point(120, 32)
        Me.txtNegozio.Name = "txtNegozio"
        Me.txtNegozio.Size = New System.Drawing.Size(65, 20)
        Me.txtNegozio.TabIndex = 3
        Me.txtNegozio.Text = ""
        Me.txtNegozio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCodiceLettore
        '
        Me.txtCodiceLettore.FdModified = False
        Me.txtCodiceLettore.Location = New System.Drawing.Point(94, 8)
        Me.txtCodiceLettore.Name = "txtCodiceLettore"
        Me.txtCodiceLettore.Size = New System.Drawing.Size(148, 20)
        Me.txtCodiceLettore.TabIndex = 1
        '
        'LettoriEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 114)
        Me.Controls.Add(Me.pnlMain)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "LettoriEditorForm"
        Me.Text = "Lettori"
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
