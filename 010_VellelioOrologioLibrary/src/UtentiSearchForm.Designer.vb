<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UtentiSearchForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cntSearchUtenti = New Vellelio.UI.FdSearchControl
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
        Me.pcbLogo.Location = New System.Drawing.Point(3, 319)
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 351)
        Me.stbMain.Size = New System.Drawing.Size(992, 22)
        '
        'stpMainMessage
        '
        Me.stpMainMessage.Width = 664
        '
        'cntSearchUtenti
        '
        Me.cntSearchUtenti.BackColor = System.Drawing.SystemColors.Control
        Me.cntSearchUtenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cntSearchUtenti.FdAbsentOnDBColumns = New String(-1) {}
        Me.cntSearchUtenti.FdAllowColumnsHeaderClickable = True
        Me.cntSearchUtenti.FdAllowColumnsSelection = True
        Me.cntSearchUtenti.FdAllowCustomAction = False
        Me.cntSearchUtenti.FdAllowDelete = True
        Me.cntSearchUtenti.FdAllowDrop = False
        Me.cntSearchUtenti.FdAllowDuplicate = False
        Me.cntSearchUtenti.FdAllowExport = False
        Me.cntSearchUtenti.FdAllowFieldsSelection = False
        Me.cntSearchUtenti.FdAllowFindOnStart = True
        Me.cntSearchUtenti.FdAllowFontSelection = True
        Me.cntSearchUtenti.FdAllowHistoryVisualization = False
        Me.cntSearchUtenti.FdAllowModify = False
        Me.cntSearchUtenti.FdAllowMultiSelect = True
        Me.cntSearchUtenti.FdAllowMultiSelectAndPerformSearch = True
        Me.cntSearchUtenti.FdAllowNew = True
        Me.cntSearchUtenti.FdAllowQueryMaxSelection = True
        Me.cntSearchUtenti.FdAllowRefreshAutomatic = False
        Me.cntSearchUtenti.FdAllowSaveOnExit = True
        Me.cntSearchUtenti.FdAllowSearch = True
        Me.cntSearchUtenti.FdAllowSelectAll = True
        Me.cntSearchUtenti.FdAllowSettingsChange = True
        Me.cntSearchUtenti.FdAllowShowFields = True
        Me.cntSearchUtenti.FdAllowShowSQLCommand = True
        Me.cntSearchUtenti.FdAllowSortSelection = True
        Me.cntSearchUtenti.FdAllowSumColumns = True
        Me.cntSearchUtenti.FdAllowVisualize = False
        Me.cntSearchUtenti.FdAllowVisualizeDataFromDatabase = True
        Me.cntSearchUtenti.FdAllowVisualizeWithoutToolButton = False
        Me.cntSearchUtenti.FdAmbiguousDBColumns = Nothing
        Me.cntSearchUtenti.FdBooleanFalseValue = "Falso"
        Me.cntSearchUtenti.FdBooleanTrueValue = "Vero"
        Me.cntSearchUtenti.FdCampiDiCalcolo = ""
        Me.cntSearchUtenti.FdCancelButtonText = "Chiudi"
        Me.cntSearchUtenti.FdColor1Background = System.Drawing.Color.White
        Me.cntSearchUtenti.FdColor1Foreground = System.Drawing.Color.Black
        Me.cntSearchUtenti.FdColor2Background = System.Drawing.Color.LightGray
        Me.cntSearchUtenti.FdColor2Foreground = System.Drawing.Color.Black
        Me.cntSearchUtenti.FdColorBackground = System.Drawing.Color.White
        Me.cntSearchUtenti.FdColorBackgroundControl = System.Drawing.SystemColors.Control
        Me.cntSearchUtenti.FdColumnsToShowAtFirstVisualization = New String(-1) {}
        Me.cntSearchUtenti.FdConfiguration = Nothing
        Me.cntSearchUtenti.FdCustomActionText = "Azione Personalizzata"
        Me.cntSearchUtenti.FdCustomActionToolTipText = ""
        Me.cntSearchUtenti.FdDatabase = Nothing
        Me.cntSearchUtenti.FdDataset = Nothing
        Me.cntSearchUtenti.FdDataset_Visualization = Nothing
        Me.cntSearchUtenti.FdDoubleClickShortCutModify = True
        Me.cntSearchUtenti.FdEditorFormAggiornaCheckBoxChecked = False
        Me.cntSearchUtenti.FdEditorFormAggiornaCheckBoxEnabled = True
        Me.cntSearchUtenti.FdEditorFormAggiornaCheckBoxVisible = True
        Me.cntSearchUtenti.FdEditorFormConfirmCommit = True
        Me.cntSearchUtenti.FdFieldsOnFilterCreationIgnore = False
        Me.cntSearchUtenti.FdHasErrors = False
        Me.cntSearchUtenti.FdHistoryChangedNameColumns = Nothing
        Me.cntSearchUtenti.FdHistoryManagedTablesNames = New String(-1) {}
        Me.cntSearchUtenti.FdLastRowIntoView = False
        Me.cntSearchUtenti.FdMaxSelectionEnforce = 999999999
        Me.cntSearchUtenti.FdNonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse = False
        Me.cntSearchUtenti.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = True
        Me.cntSearchUtenti.FdRecordEditorFormFullTypeName = Nothing
        Me.cntSearchUtenti.FdRecordEditorFormOpenMode = Vellelio.UI.FdEditorBaseForm.OpenMode.Modal
        Me.cntSearchUtenti.FdRemoveFocusOnListviewAfterSearch = True
        Me.cntSearchUtenti.FdReportForm = Nothing
        Me.cntSearchUtenti.FdSearchResults = Nothing
        Me.cntSearchUtenti.FdSelectedRows_Slow_DontUseRecursively = New System.Data.DataRow(-1) {}
        Me.cntSearchUtenti.FdSelectLastRecordModified = False
        Me.cntSearchUtenti.FdShowCancelButton = True
        Me.cntSearchUtenti.FdShowClearFieldsButton = False
        Me.cntSearchUtenti.FdShowConfirmButton = False
        Me.cntSearchUtenti.FdShowExportButton = False
        Me.cntSearchUtenti.FdShowInfoPanel = False
        Me.cntSearchUtenti.FdShowNumberOfRows = False
        Me.cntSearchUtenti.FdShowToolBar = True
        Me.cntSearchUtenti.FdShowTouchKeyboardOnSearchFields = False
        Me.cntSearchUtenti.FdShowWaitOnSearch = False
        Me.cntSearchUtenti.FdSingleRecordAutoModified = False
        Me.cntSearchUtenti.FdSQLFilter = ""
        Me.cntSearchUtenti.FdSQLSort = ""
        Me.cntSearchUtenti.FdSQLSortBefore = ""
        Me.cntSearchUtenti.FdSQLSortBeforeOverridable = True
        Me.cntSearchUtenti.FdSQLSortOverridable = True
        Me.cntSearchUtenti.FdTableName = Nothing
        Me.cntSearchUtenti.FdTableName_Visualization = Nothing
        Me.cntSearchUtenti.FdTableName_Visualization_ColumnsUnchecked = ""
        Me.cntSearchUtenti.FdTestoInAltoADestraColore = System.Drawing.Color.Black
        Me.cntSearchUtenti.FdTestoInAltoADestraColoreBack = System.Drawing.Color.Transparent
        Me.cntSearchUtenti.FdTestoInAltoADestraFont = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cntSearchUtenti.FdTestoInAltoADestraTesto = ""
        Me.cntSearchUtenti.FdUseItemStyleForSubItems = False
        Me.cntSearchUtenti.Location = New System.Drawing.Point(0, 0)
        Me.cntSearchUtenti.Name = "cntSearchUtenti"
        Me.cntSearchUtenti.Size = New System.Drawing.Size(992, 351)
        Me.cntSearchUtenti.TabIndex = 2
        Me.cntSearchUtenti.Visible = False
        '
        'UtentiSearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 373)
        Me.Controls.Add(Me.cntSearchUtenti)
        Me.FdSetFirstStatusAction = Vellelio.UI.FdFormBase.FdSetFirstStatusActions.OnLoad
        Me.FdShowLogo = False
        Me.Name = "UtentiSearchForm"
        Me.Text = "Presenze individui"
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.pcbLogo, 0)
        Me.Controls.SetChildIndex(Me.cntSearchUtenti, 0)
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
    Friend WithEvents cntSearchUtenti As Vellelio.UI.FdSearchControl
End Class
