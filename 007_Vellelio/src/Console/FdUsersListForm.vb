Namespace Console
''' <summary>
''' Shows the users of an enterprise configuration in a list view and lets the password of one
''' selected user be changed. FdDataLoad reads the configuration from FdEnterprisePath and merges it
''' into dstMain. FdListViewMain_FdItemFilled then turns each Users row into a list item. A password
''' change edits the row, commits dstMain through FdAdminConsole and redraws that item. The menu
''' item and the toolbar button run the same handler, which is enabled only when exactly one item is
''' selected.
''' </summary>
Friend Class FdUsersListForm
    Inherits Vellelio.UI.FdListEnvForm
    Implements IFdEnterpriseConfigurationListForm

#Region " Properties "

    ''' <summary>
    ''' Backing field, read by FdDataLoad on each load, so it has to be set before the list loads.
    ''' </summary>
    Private _FdEnterprisePath As String

    Public Property FdEnterprisePath() As String Implements IFdEnterpriseConfigurationListForm.FdEnterprisePath
        Get
            Return _FdEnterprisePath
        End Get
        Set(ByVal Value As String)
            _FdEnterprisePath = Value
        End Set
    End Property

#End Region ' Properties 

#Region " Form "

    Private Sub FdUsersListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The toolbar button takes the menu item's text as its tooltip, so the two always match.
        tbbChangeUserPassword.ToolTipText = mnimniListViewChangePassword.Text
    End Sub

#End Region ' Form

#Region " FdList "

    Protected Overrides Sub FdDataLoad(ByVal sender As Object)
        '--- lettura della configurazione enterprise
        Env.FdEnterpriseConfiguration.Read(_FdEnterprisePath)
        '--- sposto il dataset letto dentro il dataset mostrato dalla form
        dstMain.Merge(Env.FdEnterpriseConfiguration.DataSet)
    End Sub

    Protected Overrides Function FdCommit() As Boolean
        Return FdAdminConsole.FdCommit(dstMain)
    End Function

    Protected Overrides Sub FdListViewMain_FdItemFilled(ByVal sender As Object, ByVal e As UI.FdListViewItemFilledEventArgs)
        Dim dr As Env.Common.FdEnterpriseSchema.UsersRow = e.FdRow
        ' Cleared first so that a refilled item keeps no text from a previous row.
        UI.FdListView.FdClearItem(e.FdItem)
        With e.FdItem
            '--- valori
            .SubItems(clhName.Index).Text = dr.Name
            If (Not dr.IsDescriptionNull) Then .SubItems(clhDescription.Index).Text = dr.Description
            If (Not dr.IsWorkstationNameNull) Then .SubItems(clhWorkstationName.Index).Text = dr.WorkstationName
            If (Not dr.IsDatabaseDefaultNameNull) Then .SubItems(clhDatabaseDefaultName.Index).Text = dr.DatabaseDefaultName
            If (Not dr.IsConsoleNull) Then .SubItems(clhConsole.Index).Text = dr.Console
            ' The column shows only whether a password is set, never the password itself.
            If (Not dr.IsUserPasswordNull) Then
                .SubItems(clhPassword.Index).Text = "Sì"
            Else
                .SubItems(clhPassword.Index).Text = "No"
            End If
            '--- icona
            If dr.IsWorkstationNameNull Then
                .ImageIndex = 0
            Else
                .ImageIndex = 1
            End If
        End With
    End Sub

    Protected Overrides Sub FdListViewMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.FdListViewMain_SelectedIndexChanged(sender, e)
        ' A password change applies to a single user, so it is enabled only for exactly one
        ' selected item.
        mnimniListViewChangePassword.Enabled = (lsvMain.SelectedItems.Count = 1)
        tbbChangeUserPassword.Enabled = mnimniListViewChangePassword.Enabled
    End Sub

    Private Sub mnimniListViewChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnimniListViewChangePassword.Click
        If (UI.Util.FdChangePassword.ShowDialog = UI.Util.FdChangePassword.Results.OK) Then
            Dim dr As Env.Common.FdEnterpriseSchema.UsersRow
            ' Takes the Users row at the same index as the selected list item.
            dr = dstMain.Users.Rows(lsvMain.SelectedIndices(0))
            ' An empty new password sets the password to null, and the list then shows "No" for
            ' that user.
            If (UI.Util.FdChangePassword.FdNewPassword = String.Empty) Then
                dr.SetUserPasswordNull()
            Else
                dr.UserPassword = UI.Util.FdChangePassword.FdNewPassword
            End If
            '--- fine
            FdCommit()
            ' Redraws the item after the commit so its password column shows the new Sì/No value.
            FdRefreshListViewMainItem(lsvMain.SelectedItems(0))
        End If
    End Sub

    Protected Overrides Sub FdToolBarMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        MyBase.FdToolBarMain_ButtonClick(sender, e)
        ' Forwards to the menu item, so the toolbar button runs the same handler as the menu.
        If (e.Button Is tbbChangeUserPassword) Then mnimniListViewChangePassword.PerformClick()
    End Sub


#End Region ' FdList 

End Class
End Namespace
