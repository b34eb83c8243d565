Imports System.Data
Imports Vellelio.Env.Common
Imports System.IO

Namespace Env
''' <summary>
''' Holds per-user machine settings in a shared dataset. It is stored next to the machine
''' configuration file under FdEnv.MachineUserPath, under FdFileData.SettingsFileName.
''' </summary>
Public Class FdMachineUserSettings
    Inherits FdFileData

#Region "Variables"

    ''' <summary>
    ''' Single shared instance: every Read, Load and Write in the process goes through it.
    ''' </summary>
    Private Shared _dataSet As New FdMachineSettingsSchema

#End Region

#Region "Properties"

    Public Shared ReadOnly Property DirectoryPath() As String
        Get
            Return FdEnv.MachineUserPath
        End Get
    End Property

    Public Shared ReadOnly Property FilePath() As String
        Get
            Return DirectoryPath & System.IO.Path.DirectorySeparatorChar & FdFileData.SettingsFileName
        End Get
    End Property

    Public Shared ReadOnly Property DataTable() As FdMachineSettingsSchema.SettingsDataTable
        Get
            Return _dataSet.Settings
        End Get
    End Property

    Public Shared ReadOnly Property DataRow() As FdMachineSettingsSchema.SettingsRow
        Get
            ' Assumes at least one row. Check IsConfigured first, since Rows(0) throws on an empty
            ' table.
            Return DirectCast(_dataSet.Settings.Rows(0), FdMachineSettingsSchema.SettingsRow)
        End Get
    End Property

    Public Shared ReadOnly Property IsConfigured() As Boolean
        Get
            Return _dataSet.Settings.Rows.Count > 0
        End Get
    End Property

#End Region

#Region "Methods"

    Public Shared Function Read() As Boolean
        ' Refills the shared dataset from FilePath and passes ReadData's Boolean result back to
        ' the caller.
        Return ReadData(FilePath, _dataSet)
    End Function

    Public Shared Sub Write()
        WriteData(FilePath, _dataSet)
    End Sub

    Public Shared Sub Load(ByVal row As FdMachineSettingsSchema.SettingsRow)
        LoadData(_dataSet.Settings, row)
    End Sub

    Public Shared Sub Load(ByVal enterprisePath As String)
        ' NewSettingsRow builds a detached row with the table's schema. Only EnterprisePath is set
        ' here before the row is handed to Load(row), which passes it to LoadData.
        Dim row As FdMachineSettingsSchema.SettingsRow = DataTable.NewSettingsRow
        row.EnterprisePath = enterprisePath
        Load(row)
    End Sub

#End Region

End Class
End Namespace
