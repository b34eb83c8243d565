Partial Public Class FdLanguageForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region " Codice generato da Progettazione Windows Form "

    'Form esegue l'overload del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents lblSu As System.Windows.Forms.Label
    Friend WithEvents lblGiu As System.Windows.Forms.Label
    Friend WithEvents lblSx As System.Windows.Forms.Label
    Friend WithEvents lblDx As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblUsedLanguage As System.Windows.Forms.Label
    Friend WithEvents chkModificaPersistente As System.Windows.Forms.CheckBox
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdLanguageForm))
        Me.lblSu = New System.Windows.Forms.Label
        Me.lblGiu = New System.Windows.Forms.Label
        Me.lblSx = New System.Windows.Forms.Label
        Me.lblDx = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.cmbLanguage = New System.Windows.Forms.ComboBox
        Me.lblUsedLanguage = New System.Windows.Forms.Label
        Me.chkModificaPersistente = New System.Windows.Forms.CheckBox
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
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(4, 84)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(338, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 10
        '
        'lblSu
        '
        Me.lblSu.BackColor = System.Drawing.Color.Red
        Me.lblSu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSu.Location = New System.Drawing.Point(0, 0)
        Me.lblSu.Name = "lblSu"
        Me.lblSu.Size = New System.Drawing.Size(346, 4)
        Me.lblSu.TabIndex = 13
        '
        'lblGiu
        '
        Me.lblGiu.BackColor = System.Drawing.Color.Red
        Me.lblGiu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblGiu.Location = New System.Drawing.Point(0, 106)
        Me.lblGiu.Name = "lblGiu"
        Me.lblGiu.Size = New System.Drawing.Size(346, 4)
        Me.lblGiu.TabIndex = 14
        '
        'lblSx
        '
        Me.lblSx.BackColor = System.Drawing.Color.Red
        Me.lblSx.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSx.Location = New System.Drawing.Point(0, 4)
        Me.lblSx.Name = "lblSx"
        Me.lblSx.Size = New System.Drawing.Size(4, 102)
        Me.lblSx.TabIndex = 15
        '
        'lblDx
        '
        Me.lblDx.BackColor = System.Drawing.Color.Red
        Me.lblDx.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDx.Location = New System.Drawing.Point(342, 4)
        Me.lblDx.Name = "lblDx"
        Me.lblDx.Size = New System.Drawing.Size(4, 102)
        Me.lblDx.TabIndex = 16
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(284, 68)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(52, 32)
        Me.btnCancel.TabIndex = 18
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(228, 68)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(52, 32)
        Me.btnOK.TabIndex = 17
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanguage.Location = New System.Drawing.Point(12, 28)
        Me.cmbLanguage.MaxDropDownItems = 20
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(324, 31)
        Me.cmbLanguage.TabIndex = 19
        '
        'lblUsedLanguage
        '
        Me.lblUsedLanguage.Location = New System.Drawing.Point(12, 12)
        Me.lblUsedLanguage.Name = "lblUsedLanguage"
        Me.lblUsedLanguage.Size = New System.Drawing.Size(324, 16)
        Me.lblUsedLanguage.TabIndex = 20
        Me.lblUsedLanguage.Text = "Lingua in uso"
        '
        'chkModificaPersistente
        '
        Me.chkModificaPersistente.Checked = True
        Me.chkModificaPersistente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkModificaPersistente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModificaPersistente.Location = New System.Drawing.Point(16, 72)
        Me.chkModificaPersistente.Name = "chkModificaPersistente"
        Me.chkModificaPersistente.Size = New System.Drawing.Size(208, 24)
        Me.chkModificaPersistente.TabIndex = 21
        Me.chkModificaPersistente.Text = "Modifica persistente"
        '
        'FdLanguageForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(346, 110)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkModificaPersistente)
        Me.Controls.Add(Me.lblUsedLanguage)
        Me.Controls.Add(Me.cmbLanguage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDx)
        Me.Controls.Add(Me.lblSx)
        Me.Controls.Add(Me.lblGiu)
        Me.Controls.Add(Me.lblSu)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FdLanguageForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selezione della lingua da utilizzare"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.lblSu, 0)
        Me.Controls.SetChildIndex(Me.lblGiu, 0)
        Me.Controls.SetChildIndex(Me.lblSx, 0)
        Me.Controls.SetChildIndex(Me.lblDx, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.cmbLanguage, 0)
        Me.Controls.SetChildIndex(Me.lblUsedLanguage, 0)
        Me.Controls.SetChildIndex(Me.chkModificaPersistente, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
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
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
