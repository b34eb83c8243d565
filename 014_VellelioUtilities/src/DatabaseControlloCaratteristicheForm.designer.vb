Partial Class DatabaseControlloCaratteristicheForm
  Inherits Vellelio.UI.FdExtensionBaseForm

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents btnSetCollation As System.Windows.Forms.Button
  Friend WithEvents btnRigeneraViste As System.Windows.Forms.Button
  Friend WithEvents txtUtilizziDatabase As Vellelio.UI.FdTextBoxExt
  Friend WithEvents lblUtilizziDatabase As Vellelio.UI.FdLabelExt
  Friend WithEvents btnCheckCoerenza As System.Windows.Forms.Button
  Friend WithEvents btnCreaRowGuid As Vellelio.UI.FdButtonExt
  Friend WithEvents btnCancellaAutoNodo As Vellelio.UI.FdButtonExt
  Friend WithEvents btnCheckRowguid As Vellelio.UI.FdButtonExt
  Friend WithEvents btnCreaUtentiEDate As Vellelio.UI.FdButtonExt
  Friend WithEvents btnCreaAutoNodo As Vellelio.UI.FdButtonExt
  Friend WithEvents cntDatabaseConnectionControl As Vellelio.DBComparer.DatabaseConnectionControl
  Friend WithEvents btnChiudi As System.Windows.Forms.Button
  Friend WithEvents grbControlliBase As Vellelio.UI.FdGroupBoxExt
  Friend WithEvents grbControlliOpzionali As Vellelio.UI.FdGroupBoxExt

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.btnSetCollation = New System.Windows.Forms.Button
    Me.btnRigeneraViste = New System.Windows.Forms.Button
    Me.txtUtilizziDatabase = New Vellelio.UI.FdTextBoxExt
    Me.lblUtilizziDatabase = New Vellelio.UI.FdLabelExt
    Me.btnCheckCoerenza = New System.Windows.Forms.Button
    Me.btnCreaRowGuid = New Vellelio.UI.FdButtonExt
    Me.btnCancellaAutoNodo = New Vellelio.UI.FdButtonExt
    Me.btnCheckRowguid = New Vellelio.UI.FdButtonExt
    Me.btnCreaUtentiEDate = New Vellelio.UI.FdButtonExt
    Me.btnCreaAutoNodo = New Vellelio.UI.FdButtonExt
    Me.cntDatabaseConnectionControl = New Vellelio.DBComparer.DatabaseConnectionControl
    Me.btnChiudi = New System.Windows.Forms.Button
    Me.grbControlliBase = New Vellelio.UI.FdGroupBoxExt
    Me.grbControlliOpzionali = New Vellelio.UI.FdGroupBoxExt
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.grbControlliBase.SuspendLayout()
    Me.grbControlliOpzionali.SuspendLayout()
    Me.SuspendLayout()
    '
    'stpMainMessage
    '
    Me.stpMainMessage.Width = 592
    '
    'stbMain
    '
    Me.stbMain.Location = New System.Drawing.Point(0, 252)
    Me.stbMain.Name = "stbMain"
    Me.stbMain.Size = New System.Drawing.Size(920, 22)
    '
    'pcbLogo
    '
    Me.pcbLogo.BackColor = System.Drawing.SystemColors.InactiveBorder
    Me.pcbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pcbLogo.Location = New System.Drawing.Point(3, 220)
    Me.pcbLogo.Name = "pcbLogo"
    '
    'btnSetCollation
    '
    Me.btnSetCollation.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnSetCollation.Location = New System.Drawing.Point(10, 24)
    Me.btnSetCollation.Name = "btnSetCollation"
    Me.btnSetCollation.Size = New System.Drawing.Size(260, 23)
    Me.btnSetCollation.TabIndex = 68
    Me.btnSetCollation.Text = "Set della Collation a Latin1_General_CI_AS"
    '
    'btnRigeneraViste
    '
    Me.btnRigeneraViste.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnRigeneraViste.Location = New System.Drawing.Point(10, 92)
    Me.btnRigeneraViste.Name = "btnRigeneraViste"
    Me.btnRigeneraViste.Size = New System.Drawing.Size(260, 23)
    Me.btnRigeneraViste.TabIndex = 67
    Me.btnRigeneraViste.Text = "Rigenerazione Viste"
    '
    'txtUtilizziDatabase
    '
    Me.txtUtilizziDatabase.FdModified = False
    Me.txtUtilizziDatabase.Location = New System.Drawing.Point(106, 136)
    Me.txtUtilizziDatabase.Name = "txtUtilizziDatabase"
    Me.txtUtilizziDatabase.Size = New System.Drawing.Size(164, 20)
    Me.txtUtilizziDatabase.TabIndex = 66
    Me.txtUtilizziDatabase.Text = "SelveLia"
    '
    'lblUtilizziDatabase
    '
    Me.lblUtilizziDatabase.FdTranslate = True
    Me.lblUtilizziDatabase.Location = New System.Drawing.Point(12, 136)
    Me.lblUtilizziDatabase.Name = "lblUtilizziDatabase"
    Me.lblUtilizziDatabase.Size = New System.Drawing.Size(92, 20)
    Me.lblUtilizziDatabase.TabIndex = 65
    Me.lblUtilizziDatabase.Text = "Utilizzi database:"
    Me.lblUtilizziDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnCheckCoerenza
    '
    Me.btnCheckCoerenza.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCheckCoerenza.Location = New System.Drawing.Point(10, 160)
    Me.btnCheckCoerenza.Name = "btnCheckCoerenza"
    Me.btnCheckCoerenza.Size = New System.Drawing.Size(260, 23)
    Me.btnCheckCoerenza.TabIndex = 63
    Me.btnCheckCoerenza.Text = "Check coerenza DB <---> DS"
    '
    'btnCreaRowGuid
    '
    Me.btnCreaRowGuid.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnCreaRowGuid.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCreaRowGuid.FdTranslate = True
    Me.btnCreaRowGuid.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCreaRowGuid.Location = New System.Drawing.Point(10, 52)
    Me.btnCreaRowGuid.Name = "btnCreaRowGuid"
    Me.btnCreaRowGuid.Size = New System.Drawing.Size(260, 23)
    Me.btnCreaRowGuid.TabIndex = 1
    Me.btnCreaRowGuid.Text = "2 - Crea rowguid mancanti"
    '
    'btnCancellaAutoNodo
    '
    Me.btnCancellaAutoNodo.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnCancellaAutoNodo.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCancellaAutoNodo.FdTranslate = True
    Me.btnCancellaAutoNodo.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCancellaAutoNodo.Location = New System.Drawing.Point(10, 132)
    Me.btnCancellaAutoNodo.Name = "btnCancellaAutoNodo"
    Me.btnCancellaAutoNodo.Size = New System.Drawing.Size(260, 23)
    Me.btnCancellaAutoNodo.TabIndex = 3
    Me.btnCancellaAutoNodo.Text = "4 - Cancella __Autonodo"
    '
    'btnCheckRowguid
    '
    Me.btnCheckRowguid.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnCheckRowguid.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCheckRowguid.FdTranslate = True
    Me.btnCheckRowguid.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCheckRowguid.Location = New System.Drawing.Point(10, 24)
    Me.btnCheckRowguid.Name = "btnCheckRowguid"
    Me.btnCheckRowguid.Size = New System.Drawing.Size(260, 23)
    Me.btnCheckRowguid.TabIndex = 0
    Me.btnCheckRowguid.Text = "1 - Check caratteristiche rowguid e nodo geografico"
    '
    'btnCreaUtentiEDate
    '
    Me.btnCreaUtentiEDate.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnCreaUtentiEDate.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCreaUtentiEDate.FdTranslate = True
    Me.btnCreaUtentiEDate.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCreaUtentiEDate.Location = New System.Drawing.Point(10, 92)
    Me.btnCreaUtentiEDate.Name = "btnCreaUtentiEDate"
    Me.btnCreaUtentiEDate.Size = New System.Drawing.Size(260, 23)
    Me.btnCreaUtentiEDate.TabIndex = 3
    Me.btnCreaUtentiEDate.Text = "3 - Crea Utenti e Date mancanti"
    '
    'btnCreaAutoNodo
    '
    Me.btnCreaAutoNodo.FdButtonType = Vellelio.UI.Enums.ButtonType.Normale
    Me.btnCreaAutoNodo.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
    Me.btnCreaAutoNodo.FdTranslate = True
    Me.btnCreaAutoNodo.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCreaAutoNodo.Location = New System.Drawing.Point(10, 160)
    Me.btnCreaAutoNodo.Name = "btnCreaAutoNodo"
    Me.btnCreaAutoNodo.Size = New System.Drawing.Size(260, 23)
    Me.btnCreaAutoNodo.TabIndex = 2
    Me.btnCreaAutoNodo.Text = "5 - Crea  __AutoNodo mancanti"
    '
    'cntDatabaseConnectionControl
    '
    Me.cntDatabaseConnectionControl.AdInitializeOnLoad = True
    Me.cntDatabaseConnectionControl.AdSilentMode = False
    Me.cntDatabaseConnectionControl.DockPadding.All = 1
    Me.cntDatabaseConnectionControl.Location = New System.Drawing.Point(12, 12)
    Me.cntDatabaseConnectionControl.Name = "cntDatabaseConnectionControl"
    Me.cntDatabaseConnectionControl.Size = New System.Drawing.Size(312, 196)
    Me.cntDatabaseConnectionControl.TabIndex = 6
    '
    'btnChiudi
    '
    Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnChiudi.Location = New System.Drawing.Point(836, 220)
    Me.btnChiudi.Name = "btnChiudi"
    Me.btnChiudi.Size = New System.Drawing.Size(72, 23)
    Me.btnChiudi.TabIndex = 7
    Me.btnChiudi.Text = "Chiudi"
    '
    'grbControlliBase
    '
    Me.grbControlliBase.Controls.Add(Me.btnCreaRowGuid)
    Me.grbControlliBase.Controls.Add(Me.btnCancellaAutoNodo)
    Me.grbControlliBase.Controls.Add(Me.btnCheckRowguid)
    Me.grbControlliBase.Controls.Add(Me.btnCreaUtentiEDate)
    Me.grbControlliBase.Controls.Add(Me.btnCreaAutoNodo)
    Me.grbControlliBase.FdTranslate = True
    Me.grbControlliBase.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.grbControlliBase.Location = New System.Drawing.Point(336, 16)
    Me.grbControlliBase.Name = "grbControlliBase"
    Me.grbControlliBase.Size = New System.Drawing.Size(280, 196)
    Me.grbControlliBase.TabIndex = 69
    Me.grbControlliBase.TabStop = False
    Me.grbControlliBase.Text = "Controlli base"
    '
    'grbControlliOpzionali
    '
    Me.grbControlliOpzionali.Controls.Add(Me.lblUtilizziDatabase)
    Me.grbControlliOpzionali.Controls.Add(Me.btnCheckCoerenza)
    Me.grbControlliOpzionali.Controls.Add(Me.btnSetCollation)
    Me.grbControlliOpzionali.Controls.Add(Me.btnRigeneraViste)
    Me.grbControlliOpzionali.Controls.Add(Me.txtUtilizziDatabase)
    Me.grbControlliOpzionali.FdTranslate = True
    Me.grbControlliOpzionali.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.grbControlliOpzionali.Location = New System.Drawing.Point(628, 16)
    Me.grbControlliOpzionali.Name = "grbControlliOpzionali"
    Me.grbControlliOpzionali.Size = New System.Drawing.Size(280, 196)
    Me.grbControlliOpzionali.TabIndex = 70
    Me.grbControlliOpzionali.TabStop = False
    Me.grbControlliOpzionali.Text = "Controlli opzionali"
    '
    'DatabaseControlloCaratteristicheForm
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(920, 274)
    Me.Controls.Add(Me.grbControlliOpzionali)
    Me.Controls.Add(Me.grbControlliBase)
    Me.Controls.Add(Me.btnChiudi)
    Me.Controls.Add(Me.cntDatabaseConnectionControl)
    Me.FdShowLogo = False
    Me.Name = "DatabaseControlloCaratteristicheForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Controllo caratteristiche database"
    Me.WindowState = System.Windows.Forms.FormWindowState.Normal
    Me.Controls.SetChildIndex(Me.stbMain, 0)
    Me.Controls.SetChildIndex(Me.pcbLogo, 0)
    Me.Controls.SetChildIndex(Me.cntDatabaseConnectionControl, 0)
    Me.Controls.SetChildIndex(Me.btnChiudi, 0)
    Me.Controls.SetChildIndex(Me.grbControlliBase, 0)
    Me.Controls.SetChildIndex(Me.grbControlliOpzionali, 0)
    CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
    Me.grbControlliBase.ResumeLayout(False)
    Me.grbControlliOpzionali.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
