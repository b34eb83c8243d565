Namespace Console
''' <summary>
''' Gestione database Enterprise of the enterprise configuration (FdEnterpriseSchema.Databases), opened by FdAdminConsole.
''' </summary>
Friend Class FdDatabasesListForm
    Inherits Vellelio.UI.FdListEnvForm
    Implements IFdEnterpriseConfigurationListForm

    ''' <summary>
    ''' Local working copy: the constructor binds the list to its Databases table, FdDataLoad fills
    ''' it and FdCommit saves it.
    ''' </summary>
    Friend WithEvents dstMain As New Env.Common.FdEnterpriseSchema
    Friend WithEvents clhName As New ColumnHeader
    Friend WithEvents clhDescription As New ColumnHeader
    Friend WithEvents clhConnectionString As New ColumnHeader
    Friend WithEvents clhConnectionType As New ColumnHeader

    ''' <summary>
    ''' Configuration file read by FdDataLoad; it needs to be set before the data is loaded.
    ''' </summary>
    Private _FdEnterprisePath As String

    Public Sub New()
        MyBase.New()
        clhName.Text = "Nome"
        clhName.Width = 160
        clhDescription.Text = "Descrizione"
        clhDescription.Width = 260
        clhConnectionString.Text = "Stringa di connessione"
        clhConnectionString.Width = 360
        clhConnectionType.Text = "Tipo connessione"
        clhConnectionType.Width = 120
        ' Sub-items are written by each header's Index in FdListViewMain_FdItemFilled, so this
        ' order only decides where the columns appear.
        lsvMain.Columns.AddRange(New ColumnHeader() {clhName, clhDescription, clhConnectionString, clhConnectionType})
        Me.DataSource = dstMain
        Me.DataMember = "Databases"
        ' Rows open in FdEnterpriseRowForm, which builds one editor for each column of Databases.
        Me.FdRowModalFormType = GetType(FdEnterpriseRowForm)
        Me.FdShowStatusBar = False
        Me.ShowInTaskbar = False
        Me.Text = "Gestione database Enterprise"
    End Sub

    Public Property FdEnterprisePath() As String Implements IFdEnterpriseConfigurationListForm.FdEnterprisePath
        Get
            Return _FdEnterprisePath
        End Get
        Set(ByVal Value As String)
            _FdEnterprisePath = Value
        End Set
    End Property

    Protected Overrides Sub FdDataLoad(ByVal sender As Object)
        ' Reads the file into FdEnterpriseConfiguration.DataSet, then Merge copies it into
        ' dstMain, so edits stay in dstMain until FdCommit.
        Env.FdEnterpriseConfiguration.Read(_FdEnterprisePath)
        dstMain.Merge(Env.FdEnterpriseConfiguration.DataSet)
    End Sub

    Protected Overrides Function FdCommit() As Boolean
        ' The whole dataset goes to FdAdminConsole.FdCommit, and its result is returned unchanged.
        Return FdAdminConsole.FdCommit(dstMain)
    End Function

    Protected Overrides Sub FdListViewMain_FdItemFilled(ByVal sender As Object, ByVal e As UI.FdListViewItemFilledEventArgs)
        ' e.FdRow is the bound Databases row; Name, ConnectionString and ConnectionType are read
        ' without null checks.
        Dim dr As Env.Common.FdEnterpriseSchema.DatabasesRow = e.FdRow
        UI.FdListView.FdClearItem(e.FdItem)
        With e.FdItem
            .SubItems(clhName.Index).Text = dr.Name
            ' A null Description is not read, because a typed row throws on a null column; the
            ' sub-item keeps what FdClearItem left.
            If (Not dr.IsDescriptionNull) Then .SubItems(clhDescription.Index).Text = dr.Description
            .SubItems(clhConnectionString.Index).Text = dr.ConnectionString
            .SubItems(clhConnectionType.Index).Text = dr.ConnectionType
        End With
    End Sub

End Class
End Namespace
