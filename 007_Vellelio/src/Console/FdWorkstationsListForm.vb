Namespace Console
''' <summary>
''' Gestione workstation Enterprise of the enterprise configuration (FdEnterpriseSchema.WorkStations), opened by FdAdminConsole.
''' </summary>
Friend Class FdWorkstationsListForm
    Inherits Vellelio.UI.FdListEnvForm
    Implements IFdEnterpriseConfigurationListForm

    ''' <summary>
    ''' Local working copy: the constructor binds the list to its WorkStations table, FdDataLoad
    ''' fills it and FdCommit saves it.
    ''' </summary>
    Friend WithEvents dstMain As New Env.Common.FdEnterpriseSchema
    Friend WithEvents clhName As New ColumnHeader
    Friend WithEvents clhDescription As New ColumnHeader
    Friend WithEvents clhMachineName As New ColumnHeader
    Friend WithEvents clhWindowsAuthentication As New ColumnHeader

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
        clhMachineName.Text = "Computer"
        clhMachineName.Width = 160
        clhWindowsAuthentication.Text = "Autenticazione Windows"
        clhWindowsAuthentication.Width = 140
        ' Sub-items are written by each header's Index in FdListViewMain_FdItemFilled, so this
        ' order only decides where the columns appear.
        lsvMain.Columns.AddRange(New ColumnHeader() {clhName, clhDescription, clhMachineName, clhWindowsAuthentication})
        Me.DataSource = dstMain
        Me.DataMember = "WorkStations"
        ' Rows open in FdEnterpriseRowForm: Boolean columns such as WindowsAuthentication get a
        ' check box, and the others get a text box.
        Me.FdRowModalFormType = GetType(FdEnterpriseRowForm)
        Me.FdShowStatusBar = False
        Me.ShowInTaskbar = False
        Me.Text = "Gestione workstation Enterprise"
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
        ' e.FdRow is the bound WorkStations row; Name and WindowsAuthentication are read without
        ' null checks.
        Dim dr As Env.Common.FdEnterpriseSchema.WorkStationsRow = e.FdRow
        UI.FdListView.FdClearItem(e.FdItem)
        With e.FdItem
            .SubItems(clhName.Index).Text = dr.Name
            ' Description and MachineName are optional: a typed row throws when a null column is
            ' read, so each is read only when set and is otherwise left as FdClearItem made it.
            If (Not dr.IsDescriptionNull) Then .SubItems(clhDescription.Index).Text = dr.Description
            If (Not dr.IsMachineNameNull) Then .SubItems(clhMachineName.Index).Text = dr.MachineName
            ' The Boolean is shown as Sì or No.
            .SubItems(clhWindowsAuthentication.Index).Text = If(dr.WindowsAuthentication, "Sì", "No")
        End With
    End Sub

End Class
End Namespace
