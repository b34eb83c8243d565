<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.btniButton = New Vellelio.UI.FdButtonExt()
        Me.btnLettori = New Vellelio.UI.FdButtonExt()
        Me.btnNegozi = New Vellelio.UI.FdButtonExt()
        Me.btnIndividui = New Vellelio.UI.FdButtonExt()
        Me.btnChiudi = New Vellelio.UI.FdButtonExt()
        Me.btnTimbrature = New Vellelio.UI.FdButtonExt()
        Me.btnUtenti = New Vellelio.UI.FdButtonExt()
        Me.btnGruppiDiNegozi = New Vellelio.UI.FdButtonExt()
        Me.btnCambiaPassword = New Vellelio.UI.FdButtonExt()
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
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 690)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 722)
        Me.stbMain.Size = New System.Drawing.Size(1059, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 731
        '
        'btniButton
        '
        Me.btniButton.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btniButton.FdTranslate = True
        Me.btniButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btniButton.Location = New System.Drawing.Point(20, 180)
        Me.btniButton.Name = "btniButton"
        Me.btniButton.Size = New System.Drawing.Size(205, 28)
        Me.btniButton.TabIndex = 5
        Me.btniButton.Text = "iButton"
        Me.btniButton.UseVisualStyleBackColor = True
        '
        'btnLettori
        '
        Me.btnLettori.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnLettori.FdTranslate = True
        Me.btnLettori.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLettori.Location = New System.Drawing.Point(20, 140)
        Me.btnLettori.Name = "btnLettori"
        Me.btnLettori.Size = New System.Drawing.Size(205, 28)
        Me.btnLettori.TabIndex = 4
        Me.btnLettori.Text = "Lettori"
        Me.btnLettori.UseVisualStyleBackColor = True
        '
        'btnNegozi
        '
        Me.btnNegozi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnNegozi.FdTranslate = True
        Me.btnNegozi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNegozi.Location = New System.Drawing.Point(20, 60)
        Me.btnNegozi.Name = "btnNegozi"
        Me.btnNegozi.Size = New System.Drawing.Size(205, 28)
        Me.btnNegozi.TabIndex = 2
        Me.btnNegozi.Text = "Negozi"
        Me.btnNegozi.UseVisualStyleBackColor = True
        '
        'btnIndividui
        '
        Me.btnIndividui.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnIndividui.FdTranslate = True
        Me.btnIndividui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIndividui.Location = New System.Drawing.Point(20, 100)
        Me.btnIndividui.Name = "btnIndividui"
        Me.btnIndividui.Size = New System.Drawing.Size(205, 28)
        Me.btnIndividui.TabIndex = 3
        Me.btnIndividui.Text = "Individui"
        Me.btnIndividui.UseVisualStyleBackColor = True
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(20, 677)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(205, 28)
        Me.btnChiudi.TabIndex = 8
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'btnTimbrature
        '
        Me.btnTimbrature.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnTimbrature.FdTranslate = True
        Me.btnTimbrature.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimbrature.Location = New System.Drawing.Point(20, 220)
        Me.btnTimbrature.Name = "btnTimbrature"
        Me.btnTimbrature.Size = New System.Drawing.Size(205, 28)
        Me.btnTimbrature.TabIndex = 6
        Me.btnTimbrature.Text = "Timbrature"
        Me.btnTimbrature.UseVisualStyleBackColor = True
        '
        'btnUtenti
        '
        Me.btnUtenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUtenti.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnUtenti.FdTranslate = True
        Me.btnUtenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUtenti.Location = New System.Drawing.Point(20, 600)
        Me.btnUtenti.Name = "btnUtenti"
        Me.btnUtenti.Size = New System.Drawing.Size(205, 28)
        Me.btnUtenti.TabIndex = 7
        Me.btnUtenti.Text = "Utenti"
        Me.btnUtenti.UseVisualStyleBackColor = True
        '
        'btnGruppiDiNegozi
        '
        Me.btnGruppiDiNegozi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnGruppiDiNegozi.FdTranslate = True
        Me.btnGruppiDiNegozi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGruppiDiNegozi.Location = New System.Drawing.Point(20, 20)
        Me.btnGruppiDiNegozi.Name = "btnGruppiDiNegozi"
        Me.btnGruppiDiNegozi.Size = New System.Drawing.Size(205, 28)
        Me.btnGruppiDiNegozi.TabIndex = 1
        Me.btnGruppiDiNegozi.Text = "Gruppi di Negozi"
        Me.btnGruppiDiNegozi.UseVisualStyleBackColor = True
        '
        'btnCambiaPassword
        '
        Me.btnCambiaPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCambiaPassword.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaPassword.FdTranslate = True
        Me.btnCambiaPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiaPassword.Location = New System.Drawing.Point(20, 634)
        Me.btnCambiaPassword.Name = "btnCambiaPassword"
        Me.btnCambiaPassword.Size = New System.Drawing.Size(205, 28)
        Me.btnCambiaPassword.TabIndex = 9
        Me.btnCambiaPassword.Text = "Cambia password"
        Me.btnCambiaPassword.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(1059, 744)
        Me.Controls.Add(Me.btnCambiaPassword)
        Me.Controls.Add(Me.btnGruppiDiNegozi)
        Me.Controls.Add(Me.btnUtenti)
        Me.Controls.Add(Me.btnTimbrature)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnNegozi)
        Me.Controls.Add(Me.btnLettori)
        Me.Controls.Add(Me.btnIndividui)
        Me.Controls.Add(Me.btniButton)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FdShowLogo = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.Text = "Gestione archivi"
        Me.Controls.SetChildIndex(Me.btniButton, 0)
        Me.Controls.SetChildIndex(Me.btnIndividui, 0)
        Me.Controls.SetChildIndex(Me.btnLettori, 0)
        Me.Controls.SetChildIndex(Me.btnNegozi, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        Me.Controls.SetChildIndex(Me.btnTimbrature, 0)
        Me.Controls.SetChildIndex(Me.btnUtenti, 0)
        Me.Controls.SetChildIndex(Me.btnGruppiDiNegozi, 0)
        Me.Controls.SetChildIndex(Me.btnCambiaPassword, 0)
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btniButton As Vellelio.UI.FdButtonExt
    Friend WithEvents btnLettori As Vellelio.UI.FdButtonExt
    Friend WithEvents btnNegozi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnIndividui As Vellelio.UI.FdButtonExt
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnTimbrature As Vellelio.UI.FdButtonExt
    Friend WithEvents btnUtenti As Vellelio.UI.FdButtonExt
    Friend WithEvents btnGruppiDiNegozi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnCambiaPassword As Vellelio.UI.FdButtonExt
End Class
