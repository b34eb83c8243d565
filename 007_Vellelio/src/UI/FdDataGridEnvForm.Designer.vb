Namespace UI

    Partial Class FdDataGridEnvForm

#Region " Overrides Subs and Functions "

        '/-------------------------------------------------------------------/
        ' Disposes of the resources (other than memory) used by the 
        ' <see cref="T:System.Windows.Forms.Form" />.
        '/-------------------------------------------------------------------/
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#End Region

#Region " Public Component Declarations "

        Private components As System.ComponentModel.IContainer

        Friend WithEvents imlMain As System.Windows.Forms.ImageList
        Friend WithEvents tlbMain As System.Windows.Forms.ToolBar
        Friend WithEvents tbbRefresh As System.Windows.Forms.ToolBarButton
        Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton

#End Region

#Region " Protected Component Declarations "

        Protected WithEvents cmpSqlQueryMain As FdSqlQuery
        Protected WithEvents dgrMain As FdDataGrid

#End Region

#Region " Component Designer Code "

        '/-------------------------------------------------------------------/
        ' Metodo richiesto per il supporto della finestra di progettazione.
        ' Non modificare il contenuto del metodo con l'editor del codice.
        '/-------------------------------------------------------------------/
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdDataGridEnvForm))
            Me.dgrMain = New Vellelio.UI.FdDataGrid()
            Me.imlMain = New System.Windows.Forms.ImageList(Me.components)
            Me.tlbMain = New System.Windows.Forms.ToolBar()
            Me.tbbSave = New System.Windows.Forms.ToolBarButton()
            Me.tbbRefresh = New System.Windows.Forms.ToolBarButton()
            Me.cmpSqlQueryMain = New Vellelio.UI.FdSqlQuery(Me.components)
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
            Me.dgrMain.AllowNavigation = False
            Me.dgrMain.DataMember = "TestValore"
            Me.dgrMain.HeaderForeColor = System.Drawing.SystemColors.ControlText
            Me.dgrMain.Location = New System.Drawing.Point(8, 36)
            Me.dgrMain.Name = "dgrMain"
            Me.dgrMain.Size = New System.Drawing.Size(1008, 572)
            Me.dgrMain.TabIndex = 4
            '
            'imlMain
            '
            Me.imlMain.ImageSize = New System.Drawing.Size(16, 16)
            Me.imlMain.ImageStream = CType(resources.GetObject("imlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.imlMain.TransparentColor = System.Drawing.Color.Transparent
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
            'cmpSqlQueryMain
            '
            Me.cmpSqlQueryMain.FdFilter = Nothing
            '
            'FdDataGridEnvForm
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(1016, 734)
            Me.Controls.Add(Me.tlbMain)
            Me.Controls.Add(Me.dgrMain)
            Me.Name = "FdDataGridEnvForm"
            Me.Controls.SetChildIndex(Me.stbMain, 0)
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

    End Class

End Namespace
