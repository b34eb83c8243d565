Partial Public Class ListiniForm
	Inherits Vellelio.UI.FdExtensionBaseForm

#Region " Form's Controls "
	Friend WithEvents cntListini As Vellelio.UI.FdSearchControl
#End Region

#Region " Form's Disposing "
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
#End Region

#Region " Windows Form Designer generated code "

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cntListini = New Vellelio.UI.FdSearchControl
		CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'stpMainMessage
		'
		Me.stpMainMessage.Width = 594
		'
		'stbMain
		'
		Me.stbMain.Location = New System.Drawing.Point(0, 517)
		Me.stbMain.Name = "stbMain"
		Me.stbMain.Size = New System.Drawing.Size(860, 22)
		'
		'cntListini
		'
		Me.cntListini.Dock = System.Windows.Forms.DockStyle.Fill
		Me.cntListini.FdAllowColumnsHeaderClickable = True
		Me.cntListini.FdAllowColumnsSelection = True
		Me.cntListini.FdAllowDelete = False
		Me.cntListini.FdAllowDuplicate = False
		Me.cntListini.FdAllowExport = True
		Me.cntListini.FdAllowFieldsSelection = False
		Me.cntListini.FdAllowFindOnStart = False
		Me.cntListini.FdAllowFontSelection = True
		Me.cntListini.FdAllowModify = False
		Me.cntListini.FdAllowMultiSelect = False
		Me.cntListini.FdAllowNew = False
		Me.cntListini.FdAllowQueryMaxSelection = False
		Me.cntListini.FdAllowSaveOnExit = True
		Me.cntListini.FdAllowSearch = False
		Me.cntListini.FdAllowSelectAll = True
		Me.cntListini.FdAllowSettingsChange = True
		Me.cntListini.FdAllowShowFields = True
		Me.cntListini.FdAllowSortSelection = True
		Me.cntListini.FdBooleanFalseValue = "Falso"
		Me.cntListini.FdBooleanTrueValue = "Vero"
		Me.cntListini.FdCampiDiCalcolo = ""
		Me.cntListini.FdCancelButtonText = "Chiudi"
		Me.cntListini.FdColor1Background = System.Drawing.Color.White
		Me.cntListini.FdColor1Foreground = System.Drawing.Color.Black
		Me.cntListini.FdColor2Background = System.Drawing.Color.LightGray
		Me.cntListini.FdColor2Foreground = System.Drawing.Color.Black
		Me.cntListini.FdColorBackground = System.Drawing.Color.White
		Me.cntListini.FdDatabase = Nothing
		Me.cntListini.FdDataset = Nothing
		Me.cntListini.FdDataset_Visualization = Nothing
		Me.cntListini.FdDoubleClickShortCutModify = True
		Me.cntListini.FdEditorFormAggiornaCheckBoxChecked = False
		Me.cntListini.FdEditorFormAggiornaCheckBoxEnabled = True
		Me.cntListini.FdEditorFormAggiornaCheckBoxVisible = True
		Me.cntListini.FdEditorFormConfirmCommit = True
		Me.cntListini.FdForcePerformSearchOnLoad = True
		Me.cntListini.FdHasErrors = False
		Me.cntListini.FdLastRowIntoView = False
		Me.cntListini.FdRecordEditorFormFullTypeName = Nothing
		Me.cntListini.FdRecordEditorFormOpenMode = CType(0, Vellelio.UI.FdEditorBaseForm.OpenMode)
		Me.cntListini.FdRemoveFocusOnListviewAfterSearch = True
		Me.cntListini.FdSelectLastRecordModified = False
		Me.cntListini.FdShowCancelButton = True
		Me.cntListini.FdShowClearFieldsButton = False
		Me.cntListini.FdShowConfirmButton = False
		Me.cntListini.FdShowExportButton = True
		Me.cntListini.FdShowInfoPanel = False
		Me.cntListini.FdSingleRecordAutoModified = True
		Me.cntListini.FdSQLFilter = ""
		Me.cntListini.FdSQLSort = ""
		Me.cntListini.FdTableName = Nothing
		Me.cntListini.FdTableName_Visualization = Nothing
		Me.cntListini.FdTestoInAltoADestraColore = System.Drawing.Color.Black
		Me.cntListini.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
		Me.cntListini.FdTestoInAltoADestraTesto = ""
		Me.cntListini.FdUseItemStyleForSubItems = True
		Me.cntListini.Location = New System.Drawing.Point(0, 0)
		Me.cntListini.Name = "cntListini"
		Me.cntListini.Size = New System.Drawing.Size(1016, 741)
		Me.cntListini.TabIndex = 2
		Me.cntListini.Visible = False
		'
		'ListiniForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(1016, 741)
		Me.Controls.Add(Me.cntListini)
		Me.FdShowStatusBar = False
		Me.Name = "ListiniForm"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Elenco Listini per Articolo"
		Me.Controls.SetChildIndex(Me.cntListini, 0)
		Me.Controls.SetChildIndex(Me.stbMain, 0)
		CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainLanguage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainWorkdate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainServer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stpMainEnvironment, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
