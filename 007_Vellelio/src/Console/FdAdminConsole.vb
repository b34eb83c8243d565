' Opens modal list dialogs for an enterprise configuration's users, workstations and databases,
' and saves edited configuration data. Each public pair of overloads leads into ShowListDialog,
' and the one without a path uses FdEnterprise.Path. ShowListDialog checks that the configuration
' database exists, then creates, shows and disposes the form. FdCommit merges a caller's dataset
' into the shared FdEnterpriseConfiguration.DataSet, writes it, and only then accepts the caller's
' changes.
Option Strict On
Option Explicit On 

Imports Vellelio.UI
Imports Vellelio.Env
Imports Vellelio.Env.Common
Imports System.Windows.Forms

Namespace Console
    Public MustInherit Class FdAdminConsole

#Region " Private "

        Private Shared Sub ShowListDialog(ByVal listFormType As Type, ByVal owner As System.Windows.Forms.IWin32Window, ByVal enterprisePath As String)

            ' The check runs before any form is created, so a missing database throws and no
            ' dialog opens.
            If Not FdEnterpriseConfiguration.ExistConfigurationDatabase(enterprisePath) Then
                Throw New ApplicationException("Errore database Enterprise Configuration non trovato.")
            End If

            Dim winForm As FdListEnvForm
            ' The type must have a parameterless constructor, derive from FdListEnvForm and
            ' implement IFdEnterpriseConfigurationListForm, or the casts throw.
            winForm = CType(Activator.CreateInstance(listFormType), FdListEnvForm)
            CType(winForm, IFdEnterpriseConfigurationListForm).FdEnterprisePath = enterprisePath

            If Not owner Is Nothing AndAlso TypeOf owner Is FdEnvForm Then
                ' If the owner is Nothing or any other window, the form keeps its own status-bar
                ' setting.
                winForm.FdShowStatusBar = CType(owner, FdEnvForm).FdShowStatusBar
            End If

            winForm.ShowDialog(owner)     'Mostriamo l'elenco
            ' ShowDialog blocks until the form closes, and a form shown modally is not disposed on
            ' close, so it is released here.
            winForm.Dispose()             'Rilasciamo le risorse
            winForm = Nothing
        End Sub

#End Region

#Region " Public "

        Public Shared Sub ShowEnterpriseUsersDialog(ByVal owner As System.Windows.Forms.IWin32Window)
            ShowEnterpriseUsersDialog(owner, FdEnterprise.Path)
        End Sub

        Public Shared Sub ShowEnterpriseUsersDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal enterprisePath As String)
            ShowListDialog(GetType(FdUsersListForm), owner, enterprisePath)
        End Sub

        Public Shared Sub ShowEnterpriseWorkstationsDialog(ByVal owner As System.Windows.Forms.IWin32Window)
            ShowEnterpriseWorkstationsDialog(owner, FdEnterprise.Path)
        End Sub

        Public Shared Sub ShowEnterpriseWorkstationsDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal enterprisePath As String)
            ShowListDialog(GetType(FdWorkstationsListForm), owner, enterprisePath)
        End Sub

        Public Shared Sub ShowEnterpriseDatabasesDialog(ByVal owner As System.Windows.Forms.IWin32Window)
            ShowEnterpriseDatabasesDialog(owner, FdEnterprise.Path)
        End Sub

        Public Shared Sub ShowEnterpriseDatabasesDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal enterprisePath As String)
            ShowListDialog(GetType(FdDatabasesListForm), owner, enterprisePath)
        End Sub

        'Salva
        Friend Shared Function FdCommit(ByVal dataSetSource As FdEnterpriseSchema) As Boolean
            Try
                FdEnterpriseConfiguration.DataSet.Merge(dataSetSource)
                FdEnterpriseConfiguration.Write()
                ' This runs after Write, so if the write fails the source keeps its pending
                ' changes for another attempt.
                dataSetSource.AcceptChanges()
            Catch ex As Exception
                ' Errors are shown to the user and reported as False, not rethrown.
                FdMsgBox.Message(ex.Message)
                Return False
            End Try
            Return True
        End Function

#End Region

    End Class
End Namespace
