<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectSeriePerPostazioneForm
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

    Friend WithEvents cntSearch As Vellelio.UI.FdSearchControl
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnOk As Vellelio.UI.FdButtonExt
    Friend WithEvents btnChiudi As Vellelio.UI.FdButtonExt
  
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelectSeriePerPostazioneForm))
        Me.cntSearch = New Vellelio.UI.FdSearchControl
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnOk = New Vellelio.UI.FdButtonExt
        Me.btnChiudi = New Vellelio.UI.FdButtonExt
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 402
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 501)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(668, 22)
        '
        'cntSearch
        '
        Me.cntSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearch.FdAllowColumnsHeaderClickable = True
        Me.cntSearch.FdAllowColumnsSelection = True
        Me.cntSearch.FdAllowDelete = False
        Me.cntSearch.FdAllowDuplicate = False
        Me.cntSearch.FdAllowExport = False
        Me.cntSearch.FdAllowFieldsSelection = False
        Me.cntSearch.FdAllowFindOnStart = True
        Me.cntSearch.FdAllowFontSelection = False
        Me.cntSearch.FdAllowModify = False
        Me.cntSearch.FdAllowMultiSelect = False
        Me.cntSearch.FdAllowNew = False
        Me.cntSearch.FdAllowQueryMaxSelection = True
        Me.cntSearch.FdAllowSaveOnExit = True
        Me.cntSearch.FdAllowSearch = False
        Me.cntSearch.FdAllowSelectAll = False
        Me.cntSearch.FdAllowSettingsChange = True
        Me.cntSearch.FdAllowShowFields = False
        Me.cntSearch.FdAllowSortSelection = False
        Me.cntSearch.FdBooleanFalseValue = "Falso"
        Me.cntSearch.FdBooleanTrueValue = "Vero"
        Me.cntSearch.FdCampiDiCalcolo = ""
        Me.cntSearch.FdCancelButtonText = "Chiudi"
        Me.cntSearch.FdColor1Background = System.Drawing.Color.White
        Me.cntSearch.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearch.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearch.FdColorBackground = System.Drawing.Color.White
        Me.cntSearch.FdDatabase = Nothing
        Me.cntSearch.FdDataset = Nothing
        Me.cntSearch.FdDataset_Visualization = Nothing
        Me.cntSearch.FdDoubleClickShortCutModify = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearch.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearch.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearch.FdEditorFormConfirmCommit = True
        Me.cntSearch.FdForcePerformSearchOnLoad = True
        Me.cntSearch.FdHasErrors = False
        Me.cntSearch.FdLastRowIntoView = False
        Me.cntSearch.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearch.FdRecordEditorFormOpenMode = CType(0, Vellelio.UI.FdEditorBaseForm.OpenMode)
        Me.cntSearch.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearch.FdSelectLastRecordModified = False
        Me.cntSearch.FdShowCancelButton = False
        Me.cntSearch.FdShowClearFieldsButton = False
        Me.cntSearch.FdShowConfirmButton = False
        Me.cntSearch.FdShowExportButton = False
        Me.cntSearch.FdShowInfoPanel = False
        Me.cntSearch.FdSingleRecordAutoModified = False
        Me.cntSearch.FdSQLFilter = ""
        Me.cntSearch.FdSQLSort = ""
        Me.cntSearch.FdTableName = Nothing
        Me.cntSearch.FdTableName_Visualization = Nothing
        Me.cntSearch.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearch.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearch.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearch.FdTestoInAltoADestraTesto = ""
        Me.cntSearch.FdUseItemStyleForSubItems = True
        Me.cntSearch.Location = New System.Drawing.Point(0, 0)
        Me.cntSearch.Name = "cntSearch"
        Me.cntSearch.Size = New System.Drawing.Size(668, 495)
        Me.cntSearch.TabIndex = 0
        Me.cntSearch.Visible = False
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Controls.Add(Me.btnChiudi)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 495)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(668, 28)
        Me.pnlBottom.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(508, 4)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        '
        'btnChiudi
        '
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChiudi.Location = New System.Drawing.Point(588, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.TabIndex = 0
        Me.btnChiudi.Text = "Chiudi"
        '
        'SelectSeriePerPostazioneForm
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(668, 523)
        Me.Controls.Add(Me.cntSearch)
        Me.Controls.Add(Me.pnlBottom)
        Me.FdCloseEnabled = False
        Me.FdShowLogo = False
        Me.FdShowStatusBar = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "SelectSeriePerPostazioneForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selezione serie da utilizzare"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pnlBottom, 0)
        Me.Controls.SetChildIndex(Me.cntSearch, 0)
        CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
