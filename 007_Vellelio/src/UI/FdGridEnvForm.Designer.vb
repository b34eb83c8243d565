Imports System.ComponentModel

Imports Vellelio.UI.Common

Namespace UI
Partial Class FdGridEnvForm

#Region "Dichiarazioni (Codice generato da Progettazione Windows Form)"
    ''' <summary>
    ''' Pulire le risorse in uso.
    ''' </summary>

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Richiesto da Progettazione Windows Form.
    ' Può essere modificato utilizzando lo strumento di progettazione Windows Form.  
    ' Non eseguire modifiche mediante l'editor del codice.
    Private components As IContainer

#End Region

#Region "Codice generato da Progettazione Windows Form"
    ''' <summary> 
    ''' Metodo di gestione eventi richiesto per supportare Progettazione Windows Form.
    ''' Non modificarlo nell'editor di codice.
    ''' </summary>

    <DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdGridEnvForm))
        Me.cmpGroupData = New Vellelio.UI.FdGroupProvider(Me.components)
        Me.dgrMain = New Vellelio.UI.FdDataGrid()
        Me.grbKey = New System.Windows.Forms.GroupBox()
        Me.cmpSqlFilterMain = New Vellelio.UI.FdSqlFilter(Me.components)
        Me.cmpSqlQueryMain = New Vellelio.UI.FdSqlQuery(Me.components)
        Me.tlbMain = New System.Windows.Forms.ToolBar()
        Me.tbbSave = New System.Windows.Forms.ToolBarButton()
        Me.tbbRefresh = New System.Windows.Forms.ToolBarButton()
        Me.imlMain = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainWorkStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stbMain
        '
        Me.stbMain.Name = "stbMain"
        '
        'dgrMain
        '
        Me.dgrMain.AlternatingBackColor = System.Drawing.SystemColors.Info
        Me.dgrMain.DataMember = ""
        Me.cmpGroupData.SetFdGroup(Me.dgrMain, True)
        Me.dgrMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgrMain.Location = New System.Drawing.Point(8, 108)
        Me.dgrMain.Name = "dgrMain"
        Me.dgrMain.Size = New System.Drawing.Size(1008, 520)
        Me.dgrMain.TabIndex = 5
        '
        'grbKey
        '
        Me.grbKey.Location = New System.Drawing.Point(8, 37)
        Me.grbKey.Name = "grbKey"
        Me.grbKey.Size = New System.Drawing.Size(1008, 60)
        Me.grbKey.TabIndex = 4
        Me.grbKey.TabStop = False
        '
        'cmpSqlQueryMain
        '
        Me.cmpSqlQueryMain.FdFilter = Me.cmpSqlFilterMain
        '
        'tlbMain
        '
        Me.tlbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSave, Me.tbbRefresh})
        Me.tlbMain.DropDownArrows = True
        Me.tlbMain.ImageList = Me.imlMain
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.ShowToolTips = True
        Me.tlbMain.Size = New System.Drawing.Size(1016, 29)
        Me.tlbMain.TabIndex = 3
        '
        'tbbSave
        '
        Me.tbbSave.ImageIndex = 0
        Me.tbbSave.ToolTipText = "Salva"
        '
        'tbbRefresh
        '
        Me.tbbRefresh.ImageIndex = 1
        Me.tbbRefresh.ToolTipText = "Aggiorna"
        '
        'imlMain
        '
        Me.imlMain.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlMain.ImageStream = CType(resources.GetObject("imlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMain.TransparentColor = System.Drawing.Color.Transparent
        '
        'FdGridEnvForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.dgrMain)
        Me.Controls.Add(Me.grbKey)
        Me.Name = "FdGridEnvForm"
        Me.Controls.SetChildIndex(Me.stbMain, 0)
        Me.Controls.SetChildIndex(Me.grbKey, 0)
        Me.Controls.SetChildIndex(Me.dgrMain, 0)
        Me.Controls.SetChildIndex(Me.tlbMain, 0)
        CType(Me.stpMainProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainEnterprise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainWorkStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainNumLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainCapsLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpMainUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region "Dichiarazioni"

#Region "Dichiarazioni (Designer)"

    Public WithEvents cmpGroupData As Vellelio.UI.FdGroupProvider
    Protected WithEvents dgrMain As Vellelio.UI.FdDataGrid
    Protected WithEvents grbKey As System.Windows.Forms.GroupBox
    Protected WithEvents cmpSqlFilterMain As Vellelio.UI.FdSqlFilter
    Protected WithEvents cmpSqlQueryMain As Vellelio.UI.FdSqlQuery
    Friend WithEvents tlbMain As System.Windows.Forms.ToolBar
    Friend WithEvents imlMain As System.Windows.Forms.ImageList
    Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbRefresh As System.Windows.Forms.ToolBarButton

#End Region

#End Region

End Class
End Namespace
