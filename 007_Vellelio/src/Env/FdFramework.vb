Imports System.IO

Namespace Env
''' <summary>
''' Classe per la gestione della Solution
''' </summary>
''' <remarks></remarks>
Public Class FdFramework

#Region "Properties"

    ' Nome della cartella del prodotto Vellelio
#If PROCESSO_NETCF <> True Then
    Public Const TemplateDBSolutionName As String = "Template.DB"

    ''' <summary>
    ''' File name of the assembly that contains this code, for example "Name.dll". Builds with
    ''' PROCESSO_NETCF set leave out this block.
    ''' </summary>
    Public Shared ReadOnly Property VellelioDllFileName() As String
        Get
            Return System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        End Get
    End Property

    Public Shared ReadOnly Property VellelioDllDirectoryName() As String
        Get
            ' Drops only the extension, so "Name.dll" becomes "Name".
            Return System.IO.Path.GetFileNameWithoutExtension(VellelioDllFileName)
        End Get
    End Property
#End If

    ' Path della Solution
    Public Shared ReadOnly Property Path() As String
        Get
            ' AndAlso stops DataRow from being touched when enterprise settings hold no row. A
            ' null FrameworkPath column falls back to the machine default path.
            If FdEnterpriseSettings.IsConfigured AndAlso Not FdEnterpriseSettings.DataRow.IsFrameworkPathNull Then
                Return FdEnterpriseSettings.DataRow.FrameworkPath
            Else
                Return FdEnv.MachineInstallationDefaultPath
            End If
        End Get
    End Property

    Public Shared Function GetDirectoryPath(ByVal directory As FdEnv.Directories) As String
        ' The enum member's name becomes the folder name, so Directories.Resources gives Path plus
        ' separator plus "Resources".
        Return Path & System.IO.Path.DirectorySeparatorChar & directory.ToString
    End Function
    ' Percorso del database di configurazione
    Public Shared ReadOnly Property ConfigurationDatabaseFilePath() As String
        Get
            Return FdSolution.GetDirectoryPath(FdEnv.Directories.Configuration) & System.IO.Path.DirectorySeparatorChar & "Enterprise.mdb"
        End Get
    End Property

    ' Path dei dizionari
    Public Shared Function GetResourcesDirectoryPath(ByVal directory As FdEnv.ResourcesDirectories) As String
        ' Nests one level further than GetDirectoryPath: the Resources folder, then the
        ' ResourcesDirectories member name as a subfolder.
        Return GetDirectoryPath(FdEnv.Directories.Resources) & System.IO.Path.DirectorySeparatorChar & directory.ToString
    End Function

#End Region

End Class
End Namespace
