Partial Public Class FdVisualizzaTabelleInDatagridForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Friend WithEvents dgrMain As System.Windows.Forms.DataGrid
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAvanti As Vellelio.UI.FdButtonExt
    Friend WithEvents btnAltraTabella As Vellelio.UI.FdButtonExt
    Friend WithEvents cmbNomiTabelle As System.Windows.Forms.ComboBox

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.dgrMain = New System.Windows.Forms.DataGrid
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        Me.btnAvanti = New Vellelio.UI.FdButtonExt
        Me.btnAltraTabella = New Vellelio.UI.FdButtonExt
        Me.cmbNomiTabelle = New System.Windows.Forms.ComboBox
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.stbMain.Location = New System.Drawing.Point(0, 717)
        Me.stbMain.Name = "stbMain"
        '
        'dgrMain
        '
        Me.dgrMain.CaptionVisible = False
        Me.dgrMain.DataMember = ""
        Me.dgrMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgrMain.Location = New System.Drawing.Point(4, 4)
        Me.dgrMain.Name = "dgrMain"
        Me.dgrMain.PreferredColumnWidth = 80
        Me.dgrMain.RowHeaderWidth = 20
        Me.dgrMain.Size = New System.Drawing.Size(1016, 664)
        Me.dgrMain.TabIndex = 2
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.FdButtonType = CType(0, Vellelio.UI.Enums.ButtonType)
        Me.btnChiudi.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnChiudi.FdTranslate = True
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(936, 692)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.FdButtonType = CType(0, Vellelio.UI.Enums.ButtonType)
        Me.btnAvanti.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAvanti.FdTranslate = True
        Me.btnAvanti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAvanti.Location = New System.Drawing.Point(856, 692)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.TabIndex = 4
        Me.btnAvanti.Text = "Avanti"
        '
        'btnAltraTabella
        '
        Me.btnAltraTabella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAltraTabella.FdButtonType = CType(0, Vellelio.UI.Enums.ButtonType)
        Me.btnAltraTabella.FdIterationAcceleration = New Decimal(New Integer() {0, 0, 0, 0})
        Me.btnAltraTabella.FdTranslate = True
        Me.btnAltraTabella.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAltraTabella.Location = New System.Drawing.Point(4, 692)
        Me.btnAltraTabella.Name = "btnAltraTabella"
        Me.btnAltraTabella.Size = New System.Drawing.Size(160, 23)
        Me.btnAltraTabella.TabIndex = 5
        Me.btnAltraTabella.Text = "Visualizza tabella selezionata"
        '
        'cmbNomiTabelle
        '
        Me.cmbNomiTabelle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbNomiTabelle.Location = New System.Drawing.Point(168, 692)
        Me.cmbNomiTabelle.MaxDropDownItems = 50
        Me.cmbNomiTabelle.Name = "cmbNomiTabelle"
        Me.cmbNomiTabelle.Size = New System.Drawing.Size(504, 21)
        Me.cmbNomiTabelle.TabIndex = 7
        '
        'FdVisualizzaTabelleInDatagridForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 739)
        Me.Controls.Add(Me.cmbNomiTabelle)
        Me.Controls.Add(Me.btnAltraTabella)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.dgrMain)
        Me.FdShowLogo = False
        Me.Name = "FdVisualizzaTabelleInDatagridForm"
        Me.Text = "Visualizza il contenuto delle tabelle presenti in un dataset"
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.dgrMain, 0)
        Me.Controls.SetChildIndex(Me.btnChiudi, 0)
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.btnAvanti, 0)
        Me.Controls.SetChildIndex(Me.btnAltraTabella, 0)
        Me.Controls.SetChildIndex(Me.cmbNomiTabelle, 0)
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainSaveData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
