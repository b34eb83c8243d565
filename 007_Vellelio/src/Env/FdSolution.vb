Imports System.IO

Namespace Env
''' <summary>
''' Classe per la gestione della Solution
''' </summary>
''' <remarks></remarks>
Public Class FdSolution

#Region "Properties"

    ' Path della Solution
    Public Shared ReadOnly Property Path() As String
        Get
            ' The Solution path falls back in this order: SolutionPath column, then
            ' FdFramework.Path, which itself falls back to FdEnv.MachineInstallationDefaultPath.
            ' AndAlso keeps DataRow unread when no settings row exists.
            If FdEnterpriseSettings.IsConfigured AndAlso Not FdEnterpriseSettings.DataRow.IsSolutionPathNull Then
                Return FdEnterpriseSettings.DataRow.SolutionPath
            Else
                Return FdFramework.Path
            End If
        End Get
    End Property

    Public Shared Function GetDirectoryPath(ByVal directory As FdEnv.Directories) As String
        Return Path & System.IO.Path.DirectorySeparatorChar & directory.ToString
    End Function

    ' Percorso del database di configurazione
    Public Shared ReadOnly Property ConfigurationDatabaseFilePath() As String
        Get
            ' The configuration database is always the file Enterprise.mdb inside the Solution's
            ' Configuration folder.
            Return GetDirectoryPath(FdEnv.Directories.Configuration) & System.IO.Path.DirectorySeparatorChar & "Enterprise.mdb"
        End Get
    End Property

    ' Path dei dizionari
    Public Shared Function GetResourcesDirectoryPath(ByVal directory As FdEnv.ResourcesDirectories) As String
        ' Returns the resources folder, then the ResourcesDirectories member name as a subfolder.
        Return GetDirectoryPath(FdEnv.Directories.Resources) & System.IO.Path.DirectorySeparatorChar & directory.ToString
    End Function

#End Region

End Class
End Namespace
