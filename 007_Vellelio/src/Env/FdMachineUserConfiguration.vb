Imports Vellelio.Env.Common
Imports System.Data
Imports System.IO

Namespace Env
''' <summary>
''' Keeps the per-user machine configuration in one shared dataset. Read and Write move it to and
''' from a file under FdEnv.MachineUserPath, and Load hands a row to FdFileData.LoadData.
''' </summary>
Public Class FdMachineUserConfiguration
    Inherits FdFileData

#Region "Variables"

    ''' <summary>
    ''' Shared by every member, so a Read, Load or Write from anywhere in the process works on this
    ''' single instance.
    ''' </summary>
    Private Shared _dataSet As New FdMachineConfigurationSchema

#End Region

#Region "Properties"

    Public Shared ReadOnly Property DirectoryPath() As String
        Get
            Return FdEnv.MachineUserPath
        End Get
    End Property

    Public Shared ReadOnly Property FilePath() As String
        Get
            ' Sits in the same directory as FdMachineUserSettings but uses
            ' FdFileData.ConfigurationFileName, so the two stay in separate files.
            Return DirectoryPath & System.IO.Path.DirectorySeparatorChar & FdFileData.ConfigurationFileName
        End Get
    End Property

    Public Shared ReadOnly Property DataTable() As FdMachineConfigurationSchema.ConfigurationDataTable
        Get
            Return _dataSet.Configuration
        End Get
    End Property

    Public Shared ReadOnly Property DataRow() As FdMachineConfigurationSchema.ConfigurationRow
        Get
            ' Indexes row 0 directly, so callers must check IsConfigured first; on an empty table
            ' the indexer throws.
            Return DirectCast(_dataSet.Configuration.Rows(0), FdMachineConfigurationSchema.ConfigurationRow)
        End Get
    End Property

    Public Shared ReadOnly Property IsConfigured() As Boolean
        Get
            Return _dataSet.Configuration.Rows.Count > 0
        End Get
    End Property

#End Region

#Region "Methods"

    Public Shared Function Read() As Boolean
        ' Returns whatever ReadData reports, and fills the shared dataset that DataRow and
        ' IsConfigured then read.
        Return ReadData(FilePath, _dataSet)
    End Function

    Public Shared Sub Write()
        WriteData(FilePath, _dataSet)
    End Sub

    Public Shared Sub Load(ByVal dataRow As FdMachineConfigurationSchema.ConfigurationRow)
        LoadData(_dataSet.Configuration, dataRow)
    End Sub

#End Region

End Class
End Namespace
