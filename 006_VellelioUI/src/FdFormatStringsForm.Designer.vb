<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdFormatStringsForm
    Inherits FdExtensionBaseForm

    'FORM esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents tbpDateTime As System.Windows.Forms.TabPage
    Friend WithEvents clhPattern As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhSample As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbcStringFormats As System.Windows.Forms.TabControl
    Friend WithEvents tbpNumericStandard As System.Windows.Forms.TabPage
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata usando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbcStringFormats = New System.Windows.Forms.TabControl
        Me.tbpDateTime = New System.Windows.Forms.TabPage
        Me.lsvDateTime = New System.Windows.Forms.ListView
        Me.tbpNumericStandard = New System.Windows.Forms.TabPage
        Me.lsvNumericStandard = New System.Windows.Forms.ListView
        Me.clhValue = New System.Windows.Forms.ColumnHeader
        Me.clhPattern = New System.Windows.Forms.ColumnHeader
        Me.clhSample = New System.Windows.Forms.ColumnHeader
        Me.tbpNumericCustom = New System.Windows.Forms.TabPage
        Me.lsvNumericCustom = New System.Windows.Forms.ListView
        Me.btnChiudi = New FdButtonExt
        Me.btnCopia = New FdButtonExt
        Me.lblNote = New FdLabelExt
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcStringFormats.SuspendLayout()
        Me.tbpDateTime.SuspendLayout()
        Me.tbpNumericStandard.SuspendLayout()
        Me.tbpNumericCustom.SuspendLayout()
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
        Me.stbMain.Location = New System.Drawing.Point(0, 476)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(634, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 306
        '
        'tbcStringFormats
        '
        Me.tbcStringFormats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.tbcStringFormats.Controls.Add(Me.tbpDateTime)
        Me.tbcStringFormats.Controls.Add(Me.tbpNumericStandard)
        Me.tbcStringFormats.Controls.Add(Me.tbpNumericCustom)
        Me.tbcStringFormats.Location = New System.Drawing.Point(6, 6)
        Me.tbcStringFormats.Name = "tbcStringFormats"
        Me.tbcStringFormats.SelectedIndex = 0
        Me.tbcStringFormats.Size = New System.Drawing.Size(620, 452)
        Me.tbcStringFormats.TabIndex = 0
        '
        'tbpDateTime
        '
        Me.tbpDateTime.Controls.Add(Me.lsvDateTime)
        Me.tbpDateTime.Location = New System.Drawing.Point(4, 22)
        Me.tbpDateTime.Name = "tbpDateTime"
        Me.tbpDateTime.Size = New System.Drawing.Size(612, 426)
        Me.tbpDateTime.TabIndex = 1
        Me.tbpDateTime.Text = "Data / ora"
        '
        'lsvDateTime
        '
        Me.lsvDateTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lsvDateTime.FullRowSelect = True
        Me.lsvDateTime.GridLines = True
        Me.lsvDateTime.Location = New System.Drawing.Point(3, 6)
        Me.lsvDateTime.MultiSelect = False
        Me.lsvDateTime.Name = "lsvDateTime"
        Me.lsvDateTime.Size = New System.Drawing.Size(600, 416)
        Me.lsvDateTime.TabIndex = 1
        Me.lsvDateTime.View = System.Windows.Forms.View.Details
        '
        'tbpNumericStandard
        '
        Me.tbpNumericStandard.Controls.Add(Me.lsvNumericStandard)
        Me.tbpNumericStandard.Location = New System.Drawing.Point(4, 22)
        Me.tbpNumericStandard.Name = "tbpNumericStandard"
        Me.tbpNumericStandard.Size = New System.Drawing.Size(612, 426)
        Me.tbpNumericStandard.TabIndex = 0
        Me.tbpNumericStandard.Text = "Numerico standard"
        '
        'lsvNumericStandard
        '
        Me.lsvNumericStandard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhValue, Me.clhPattern, Me.clhSample})
        Me.lsvNumericStandard.FullRowSelect = True
        Me.lsvNumericStandard.GridLines = True
        Me.lsvNumericStandard.Location = New System.Drawing.Point(3, 6)
        Me.lsvNumericStandard.MultiSelect = False
        Me.lsvNumericStandard.Name = "lsvNumericStandard"
        Me.lsvNumericStandard.Size = New System.Drawing.Size(600, 416)
        Me.lsvNumericStandard.TabIndex = 0
        Me.lsvNumericStandard.View = System.Windows.Forms.View.Details
        '
        'clhValue
        '
        Me.clhValue.Text = "Valore da formattare"
        Me.clhValue.Width = 120
        '
        'clhPattern
        '
        Me.clhPattern.Text = "Formato"
        Me.clhPattern.Width = 200
        '
        'clhSample
        '
        Me.clhSample.Text = "Valore formattato"
        Me.clhSample.Width = 255
        '
        'tbpNumericCustom
        '
        Me.tbpNumericCustom.Controls.Add(Me.lsvNumericCustom)
        Me.tbpNumericCustom.Location = New System.Drawing.Point(4, 22)
        Me.tbpNumericCustom.Name = "tbpNumericCustom"
        Me.tbpNumericCustom.Size = New System.Drawing.Size(612, 426)
        Me.tbpNumericCustom.TabIndex = 2
        Me.tbpNumericCustom.Text = "Numerico personalizzato"
        '
        'lsvNumericCustom
        '
        Me.lsvNumericCustom.FullRowSelect = True
        Me.lsvNumericCustom.GridLines = True
        Me.lsvNumericCustom.Location = New System.Drawing.Point(3, 6)
        Me.lsvNumericCustom.MultiSelect = False
        Me.lsvNumericCustom.Name = "lsvNumericCustom"
        Me.lsvNumericCustom.Size = New System.Drawing.Size(600, 416)
        Me.lsvNumericCustom.TabIndex = 2
        Me.lsvNumericCustom.View = System.Windows.Forms.View.Details
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdButtonType = Enums.ButtonType.Normale
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.Location = New System.Drawing.Point(552, 468)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Annulla"
        '
        'btnCopia
        '
        Me.btnCopia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCopia.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCopia.FdButtonType = Enums.ButtonType.Normale
        Me.btnCopia.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCopia.FdTranslate = True
        Me.btnCopia.Location = New System.Drawing.Point(412, 468)
        Me.btnCopia.Name = "btnCopia"
        Me.btnCopia.Size = New System.Drawing.Size(128, 23)
        Me.btnCopia.TabIndex = 2
        Me.btnCopia.Text = "Copia negli appunti"
        Me.btnCopia.Visible = False
        '
        'lblNote
        '
        Me.lblNote.FdTranslate = True
        Me.lblNote.Location = New System.Drawing.Point(12, 468)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(528, 23)
        Me.lblNote.TabIndex = 3
        Me.lblNote.Text = "Doppio click per inserire il formato nella colonna selezionata e copiarlo negli a" & _
            "ppunti"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FdFormatStringsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(634, 498)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnCopia)
        Me.Controls.Add(Me.tbcStringFormats)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdFormatStringsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo di formattazione campi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.tbcStringFormats, 0)
        Me.Controls.SetChildIndex(Me.btnCopia, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.lblNote, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcStringFormats.ResumeLayout(False)
        Me.tbpDateTime.ResumeLayout(False)
        Me.tbpNumericStandard.ResumeLayout(False)
        Me.tbpNumericCustom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lsvNumericStandard As System.Windows.Forms.ListView
    Friend WithEvents lsvDateTime As System.Windows.Forms.ListView
    Friend WithEvents tbpNumericCustom As System.Windows.Forms.TabPage
    Friend WithEvents lsvNumericCustom As System.Windows.Forms.ListView
    Friend WithEvents btnChiudi As FdButtonExt
    Friend WithEvents btnCopia As FdButtonExt
    Friend WithEvents lblNote As FdLabelExt
End Class
