<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DescrizioneAllegatoForm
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

    Friend WithEvents lblDocumento As Vellelio.UI.FdLabelExt
    Friend WithEvents lblDescrizioneNuovoAllegato As Vellelio.UI.FdLabelExt
    Friend WithEvents txtDescrizioneNuovoAllegato As Vellelio.UI.FdTextBoxExt
    Friend WithEvents btnAnnulla As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAllega As Vellelio.UI.FdButtonExt
    Friend WithEvents btnCambiaFileDaAllegare As Vellelio.UI.FdButtonExt
    Friend WithEvents chkCancellaFileOriginale As Vellelio.UI.FdCheckBoxExt
    Friend WithEvents lblDocumentoNome As Vellelio.UI.FdLabelExt
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Si può modificare usando Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDocumento = New Vellelio.UI.FdLabelExt()
        Me.lblDocumentoNome = New Vellelio.UI.FdLabelExt()
        Me.btnAnnulla = New Vellelio.UI.FdButtonExt()
        Me.btnAllega = New Vellelio.UI.FdButtonExt()
        Me.lblDescrizioneNuovoAllegato = New Vellelio.UI.FdLabelExt()
        Me.txtDescrizioneNuovoAllegato = New Vellelio.UI.FdTextBoxExt()
        Me.btnCambiaFileDaAllegare = New Vellelio.UI.FdButtonExt()
        Me.chkCancellaFileOriginale = New Vellelio.UI.FdCheckBoxExt()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 124
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 248)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(452, 22)
        '
        'pcbLogo
        '
        Me.pcbLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(8, 52)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'lblDocumento
        '
        Me.lblDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDocumento.FdTranslate = True
        Me.lblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.Location = New System.Drawing.Point(8, 8)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(726, 20)
        Me.lblDocumento.TabIndex = 0
        Me.lblDocumento.Text = "File da allegare"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDocumentoNome
        '
        Me.lblDocumentoNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDocumentoNome.BackColor = System.Drawing.SystemColors.Control
        Me.lblDocumentoNome.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDocumentoNome.FdTranslate = True
        Me.lblDocumentoNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumentoNome.Location = New System.Drawing.Point(8, 32)
        Me.lblDocumentoNome.Name = "lblDocumentoNome"
        Me.lblDocumentoNome.Size = New System.Drawing.Size(582, 24)
        Me.lblDocumentoNome.TabIndex = 1
        Me.lblDocumentoNome.Text = "FileName.ext"
        Me.lblDocumentoNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAnnulla.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAnnulla.FdTranslate = True
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(598, 92)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(136, 24)
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnAllega
        '
        Me.btnAllega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAllega.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnAllega.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAllega.FdTranslate = True
        Me.btnAllega.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAllega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllega.Location = New System.Drawing.Point(454, 92)
        Me.btnAllega.Name = "btnAllega"
        Me.btnAllega.Size = New System.Drawing.Size(136, 24)
        Me.btnAllega.TabIndex = 4
        Me.btnAllega.Text = "Allega"
        '
        'lblDescrizioneNuovoAllegato
        '
        Me.lblDescrizioneNuovoAllegato.FdTranslate = True
        Me.lblDescrizioneNuovoAllegato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizioneNuovoAllegato.Location = New System.Drawing.Point(8, 64)
        Me.lblDescrizioneNuovoAllegato.Name = "lblDescrizioneNuovoAllegato"
        Me.lblDescrizioneNuovoAllegato.Size = New System.Drawing.Size(108, 20)
        Me.lblDescrizioneNuovoAllegato.TabIndex = 0
        Me.lblDescrizioneNuovoAllegato.Text = "Descrizione allegato"
        Me.lblDescrizioneNuovoAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescrizioneNuovoAllegato
        '
        Me.txtDescrizioneNuovoAllegato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizioneNuovoAllegato.FdModified = False
        Me.txtDescrizioneNuovoAllegato.Location = New System.Drawing.Point(116, 64)
        Me.txtDescrizioneNuovoAllegato.Name = "txtDescrizioneNuovoAllegato"
        Me.txtDescrizioneNuovoAllegato.Size = New System.Drawing.Size(618, 20)
        Me.txtDescrizioneNuovoAllegato.TabIndex = 5
        Me.txtDescrizioneNuovoAllegato.Text = ""
        '
        'btnCambiaFileDaAllegare
        '
        Me.btnCambiaFileDaAllegare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCambiaFileDaAllegare.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
        Me.btnCambiaFileDaAllegare.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnCambiaFileDaAllegare.FdTranslate = True
        Me.btnCambiaFileDaAllegare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCambiaFileDaAllegare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiaFileDaAllegare.Location = New System.Drawing.Point(598, 32)
        Me.btnCambiaFileDaAllegare.Name = "btnCambiaFileDaAllegare"
        Me.btnCambiaFileDaAllegare.Size = New System.Drawing.Size(136, 24)
        Me.btnCambiaFileDaAllegare.TabIndex = 4
        Me.btnCambiaFileDaAllegare.Text = "Cambia file da allegare"
        '
        'chkCancellaFileOriginale
        '
        Me.chkCancellaFileOriginale.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCancellaFileOriginale.FdTranslate = True
        Me.chkCancellaFileOriginale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCancellaFileOriginale.Location = New System.Drawing.Point(8, 92)
        Me.chkCancellaFileOriginale.Name = "chkCancellaFileOriginale"
        Me.chkCancellaFileOriginale.Size = New System.Drawing.Size(120, 24)
        Me.chkCancellaFileOriginale.TabIndex = 6
        Me.chkCancellaFileOriginale.Text = "Cancella file originale"
        '
        'DescrizioneAllegatoForm
        '
        Me.AcceptButton = Me.btnAllega
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(742, 125)
        Me.Controls.Add(Me.chkCancellaFileOriginale)
        Me.Controls.Add(Me.txtDescrizioneNuovoAllegato)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.lblDocumentoNome)
        Me.Controls.Add(Me.lblDocumento)
        Me.Controls.Add(Me.btnAllega)
        Me.Controls.Add(Me.lblDescrizioneNuovoAllegato)
        Me.Controls.Add(Me.btnCambiaFileDaAllegare)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DescrizioneAllegatoForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserire la descrizione dell'allegato"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.btnCambiaFileDaAllegare, 0)
        Me.Controls.SetChildIndex(Me.lblDescrizioneNuovoAllegato, 0)
        Me.Controls.SetChildIndex(Me.btnAllega, 0)
        Me.Controls.SetChildIndex(Me.lblDocumento, 0)
        Me.Controls.SetChildIndex(Me.lblDocumentoNome, 0)
        Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
        Me.Controls.SetChildIndex(Me.txtDescrizioneNuovoAllegato, 0)
        Me.Controls.SetChildIndex(Me.chkCancellaFileOriginale, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
