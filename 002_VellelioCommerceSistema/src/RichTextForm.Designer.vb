Partial Class RichTextForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlWordpad As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnConferma As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlWordpad = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 512)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 544)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(792, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 464
        '
        'pnlWordpad
        '
        Me.pnlWordpad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlWordpad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWordpad.Location = New System.Drawing.Point(4, 4)
        Me.pnlWordpad.Name = "pnlWordpad"
        Me.pnlWordpad.Size = New System.Drawing.Size(784, 508)
        Me.pnlWordpad.TabIndex = 3
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(688, 516)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 23)
        Me.btnAnnulla.TabIndex = 37
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.Location = New System.Drawing.Point(580, 516)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(100, 23)
        Me.btnConferma.TabIndex = 38
        Me.btnConferma.Text = "Conferma"
        '
        'RichTextForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.pnlWordpad)
        Me.FdShowLogo = False
        Me.Name = "RichTextForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editazione RichText"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pnlWordpad, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.btnAnnulla, 0)
        Me.Controls.SetChildIndex(Me.btnConferma, 0)
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
