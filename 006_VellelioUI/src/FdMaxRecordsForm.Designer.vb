Partial Class FdMaxRecordsForm
    Inherits FdExtensionBaseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkWarnIfMoreThanSetValue As FdCheckBoxExt
    Friend WithEvents txtMaxRecordsSystem As FdIntegerBoxExt
    Friend WithEvents lblMaxRecords As FdLabelExt
    Friend WithEvents lblRecordsNumberTitle As FdLabelExt
    Friend WithEvents lblWarningTitle As FdLabelExt
    Friend WithEvents lblMaxRecordsSystem As FdLabelExt
    Friend WithEvents txtMaxShowRecords As FdIntegerBoxExt
    Friend WithEvents lblRigaRossaMiddle As FdLabelExt
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlMaxRecordsSystem As System.Windows.Forms.Panel
    Friend WithEvents pnlMaxRecordsw As System.Windows.Forms.Panel
    Friend WithEvents rdbAllRecords As FdRadioButtonExt
    Friend WithEvents rdbSetMaxRecords As FdRadioButtonExt
    Friend WithEvents grbSetMaxRecords As FdGroupBoxExt
    Friend WithEvents FdLabelExt1 As FdLabelExt
    Friend WithEvents lblMaxRecordsSystemMinValue As FdLabelExt

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdMaxRecordsForm))
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblRecordsNumberTitle = New FdLabelExt
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtMaxShowRecords = New FdIntegerBoxExt
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMaxRecordsSystem = New FdIntegerBoxExt
        Me.chkWarnIfMoreThanSetValue = New FdCheckBoxExt
        Me.lblMaxRecords = New FdLabelExt
        Me.lblWarningTitle = New FdLabelExt
        Me.lblMaxRecordsSystem = New FdLabelExt
        Me.lblMaxRecordsSystemMinValue = New FdLabelExt
        Me.lblRigaRossaMiddle = New FdLabelExt
        Me.rdbSetMaxRecords = New FdRadioButtonExt
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.pnlMaxRecordsSystem = New System.Windows.Forms.Panel
        Me.FdLabelExt1 = New FdLabelExt
        Me.pnlMaxRecordsw = New System.Windows.Forms.Panel
        Me.grbSetMaxRecords = New FdGroupBoxExt
        Me.rdbAllRecords = New FdRadioButtonExt
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.pnlMaxRecordsSystem.SuspendLayout()
        Me.pnlMaxRecordsw.SuspendLayout()
        Me.grbSetMaxRecords.SuspendLayout()
        Me.SuspendLayout()
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 26
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(4, 148)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(354, 22)
        '
        'pcbLogo
        '
        Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbLogo.Location = New System.Drawing.Point(3, 753)
        Me.pcbLogo.Name = "pcbLogo"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(528, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(52, 32)
        Me.btnOK.TabIndex = 0
        '
        'lblRecordsNumberTitle
        '
        Me.lblRecordsNumberTitle.FdTranslate = True
        Me.lblRecordsNumberTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordsNumberTitle.Location = New System.Drawing.Point(16, 8)
        Me.lblRecordsNumberTitle.Name = "lblRecordsNumberTitle"
        Me.lblRecordsNumberTitle.Size = New System.Drawing.Size(532, 24)
        Me.lblRecordsNumberTitle.TabIndex = 0
        Me.lblRecordsNumberTitle.Text = "Numero di righe da visualizzare per questa ricerca"
        Me.lblRecordsNumberTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(584, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(52, 32)
        Me.btnCancel.TabIndex = 1
        '
        'txtMaxShowRecords
        '
        Me.txtMaxShowRecords.FdDescrizione = ""
        Me.txtMaxShowRecords.FdMaxLengthManualSet = False
        Me.txtMaxShowRecords.FdModified = False
        Me.txtMaxShowRecords.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxShowRecords.Location = New System.Drawing.Point(116, 24)
        Me.txtMaxShowRecords.Name = "txtMaxShowRecords"
        Me.txtMaxShowRecords.Size = New System.Drawing.Size(84, 26)
        Me.txtMaxShowRecords.TabIndex = 1
        Me.txtMaxShowRecords.Text = ""
        Me.txtMaxShowRecords.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Red
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(0, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(4, 239)
        Me.Label4.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Red
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(646, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(4, 239)
        Me.Label3.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Location = New System.Drawing.Point(0, 243)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(650, 4)
        Me.Label2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(650, 4)
        Me.Label1.TabIndex = 0
        '
        'txtMaxRecordsSystem
        '
        Me.txtMaxRecordsSystem.FdDescrizione = ""
        Me.txtMaxRecordsSystem.FdMaxLengthManualSet = False
        Me.txtMaxRecordsSystem.FdModified = False
        Me.txtMaxRecordsSystem.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxRecordsSystem.Location = New System.Drawing.Point(128, 40)
        Me.txtMaxRecordsSystem.Name = "txtMaxRecordsSystem"
        Me.txtMaxRecordsSystem.Size = New System.Drawing.Size(84, 26)
        Me.txtMaxRecordsSystem.TabIndex = 2
        Me.txtMaxRecordsSystem.Text = ""
        Me.txtMaxRecordsSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkWarnIfMoreThanSetValue
        '
        Me.chkWarnIfMoreThanSetValue.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWarnIfMoreThanSetValue.Checked = True
        Me.chkWarnIfMoreThanSetValue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarnIfMoreThanSetValue.FdTranslate = True
        Me.chkWarnIfMoreThanSetValue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWarnIfMoreThanSetValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWarnIfMoreThanSetValue.Location = New System.Drawing.Point(212, 24)
        Me.chkWarnIfMoreThanSetValue.Name = "chkWarnIfMoreThanSetValue"
        Me.chkWarnIfMoreThanSetValue.Size = New System.Drawing.Size(400, 26)
        Me.chkWarnIfMoreThanSetValue.TabIndex = 2
        Me.chkWarnIfMoreThanSetValue.Text = "Avverti se le righe selezionate superano quelle richieste"
        '
        'lblMaxRecords
        '
        Me.lblMaxRecords.FdTranslate = True
        Me.lblMaxRecords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxRecords.Location = New System.Drawing.Point(12, 24)
        Me.lblMaxRecords.Name = "lblMaxRecords"
        Me.lblMaxRecords.Size = New System.Drawing.Size(104, 26)
        Me.lblMaxRecords.TabIndex = 0
        Me.lblMaxRecords.Text = "Numero righe"
        Me.lblMaxRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWarningTitle
        '
        Me.lblWarningTitle.FdTranslate = True
        Me.lblWarningTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarningTitle.Location = New System.Drawing.Point(16, 8)
        Me.lblWarningTitle.Name = "lblWarningTitle"
        Me.lblWarningTitle.Size = New System.Drawing.Size(568, 24)
        Me.lblWarningTitle.TabIndex = 0
        Me.lblWarningTitle.Text = "Avvertimento per eventuali errori di memoria (valido per tutte le ricerche)"
        Me.lblWarningTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMaxRecordsSystem
        '
        Me.lblMaxRecordsSystem.FdTranslate = True
        Me.lblMaxRecordsSystem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxRecordsSystem.Location = New System.Drawing.Point(24, 40)
        Me.lblMaxRecordsSystem.Name = "lblMaxRecordsSystem"
        Me.lblMaxRecordsSystem.Size = New System.Drawing.Size(104, 26)
        Me.lblMaxRecordsSystem.TabIndex = 1
        Me.lblMaxRecordsSystem.Text = "Numero righe"
        Me.lblMaxRecordsSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMaxRecordsSystemMinValue
        '
        Me.lblMaxRecordsSystemMinValue.FdTranslate = True
        Me.lblMaxRecordsSystemMinValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxRecordsSystemMinValue.Location = New System.Drawing.Point(224, 40)
        Me.lblMaxRecordsSystemMinValue.Name = "lblMaxRecordsSystemMinValue"
        Me.lblMaxRecordsSystemMinValue.Size = New System.Drawing.Size(296, 26)
        Me.lblMaxRecordsSystemMinValue.TabIndex = 3
        Me.lblMaxRecordsSystemMinValue.Text = "(minimo 20.000 - massimo 200.000)"
        Me.lblMaxRecordsSystemMinValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRigaRossaMiddle
        '
        Me.lblRigaRossaMiddle.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossaMiddle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRigaRossaMiddle.FdTranslate = True
        Me.lblRigaRossaMiddle.Location = New System.Drawing.Point(4, 125)
        Me.lblRigaRossaMiddle.Name = "lblRigaRossaMiddle"
        Me.lblRigaRossaMiddle.Size = New System.Drawing.Size(642, 2)
        Me.lblRigaRossaMiddle.TabIndex = 3
        Me.lblRigaRossaMiddle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdbSetMaxRecords
        '
        Me.rdbSetMaxRecords.FdTranslate = True
        Me.rdbSetMaxRecords.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbSetMaxRecords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbSetMaxRecords.Location = New System.Drawing.Point(20, 64)
        Me.rdbSetMaxRecords.Name = "rdbSetMaxRecords"
        Me.rdbSetMaxRecords.Size = New System.Drawing.Size(244, 20)
        Me.rdbSetMaxRecords.TabIndex = 2
        Me.rdbSetMaxRecords.Text = "Imposta numero massimo di righe"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Controls.Add(Me.btnOK)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(4, 203)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(642, 40)
        Me.pnlBottom.TabIndex = 21
        '
        'pnlMaxRecordsSystem
        '
        Me.pnlMaxRecordsSystem.Controls.Add(Me.FdLabelExt1)
        Me.pnlMaxRecordsSystem.Controls.Add(Me.lblMaxRecordsSystemMinValue)
        Me.pnlMaxRecordsSystem.Controls.Add(Me.lblWarningTitle)
        Me.pnlMaxRecordsSystem.Controls.Add(Me.txtMaxRecordsSystem)
        Me.pnlMaxRecordsSystem.Controls.Add(Me.lblMaxRecordsSystem)
        Me.pnlMaxRecordsSystem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMaxRecordsSystem.Location = New System.Drawing.Point(4, 127)
        Me.pnlMaxRecordsSystem.Name = "pnlMaxRecordsSystem"
        Me.pnlMaxRecordsSystem.Size = New System.Drawing.Size(642, 76)
        Me.pnlMaxRecordsSystem.TabIndex = 4
        '
        'FdLabelExt1
        '
        Me.FdLabelExt1.BackColor = System.Drawing.Color.Red
        Me.FdLabelExt1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FdLabelExt1.FdTranslate = True
        Me.FdLabelExt1.Location = New System.Drawing.Point(0, 74)
        Me.FdLabelExt1.Name = "FdLabelExt1"
        Me.FdLabelExt1.Size = New System.Drawing.Size(642, 2)
        Me.FdLabelExt1.TabIndex = 4
        Me.FdLabelExt1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMaxRecordsw
        '
        Me.pnlMaxRecordsw.Controls.Add(Me.rdbSetMaxRecords)
        Me.pnlMaxRecordsw.Controls.Add(Me.grbSetMaxRecords)
        Me.pnlMaxRecordsw.Controls.Add(Me.lblRecordsNumberTitle)
        Me.pnlMaxRecordsw.Controls.Add(Me.rdbAllRecords)
        Me.pnlMaxRecordsw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMaxRecordsw.Location = New System.Drawing.Point(0, 0)
        Me.pnlMaxRecordsw.Name = "pnlMaxRecordsw"
        Me.pnlMaxRecordsw.Size = New System.Drawing.Size(650, 247)
        Me.pnlMaxRecordsw.TabIndex = 2
        '
        'grbSetMaxRecords
        '
        Me.grbSetMaxRecords.Controls.Add(Me.chkWarnIfMoreThanSetValue)
        Me.grbSetMaxRecords.Controls.Add(Me.lblMaxRecords)
        Me.grbSetMaxRecords.Controls.Add(Me.txtMaxShowRecords)
        Me.grbSetMaxRecords.FdTranslate = True
        Me.grbSetMaxRecords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbSetMaxRecords.Location = New System.Drawing.Point(16, 64)
        Me.grbSetMaxRecords.Name = "grbSetMaxRecords"
        Me.grbSetMaxRecords.Size = New System.Drawing.Size(624, 56)
        Me.grbSetMaxRecords.TabIndex = 2
        Me.grbSetMaxRecords.TabStop = False
        Me.grbSetMaxRecords.Text = "Impostazione numero "
        '
        'rdbAllRecords
        '
        Me.rdbAllRecords.FdTranslate = True
        Me.rdbAllRecords.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbAllRecords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbAllRecords.Location = New System.Drawing.Point(20, 36)
        Me.rdbAllRecords.Name = "rdbAllRecords"
        Me.rdbAllRecords.Size = New System.Drawing.Size(120, 20)
        Me.rdbAllRecords.TabIndex = 1
        Me.rdbAllRecords.Text = "Tutte le righe"
        '
        'FdMaxRecordsForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(650, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRigaRossaMiddle)
        Me.Controls.Add(Me.pnlMaxRecordsSystem)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlMaxRecordsw)
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdMaxRecordsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impostazione numero di righe da visualizzare"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.pnlMaxRecordsw, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.pnlMaxRecordsSystem, 0)
        Me.Controls.SetChildIndex(Me.lblRigaRossaMiddle, 0)
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlMaxRecordsSystem.ResumeLayout(False)
        Me.pnlMaxRecordsw.ResumeLayout(False)
        Me.grbSetMaxRecords.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
