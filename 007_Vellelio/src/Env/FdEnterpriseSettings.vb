Imports System.IO
Imports Vellelio.Env.Common

Namespace Env
    ''' <summary>
    ''' Gestione delle impostazioni generiche della enterprise
    ''' </summary>
    Public Class FdEnterpriseSettings : Inherits FdFileData

        Private Shared _EnterprisePath As String
        Private Shared _DataSet As New FdEnterpriseSettingsSchema

        ''' <summary>
        ''' Percorso di sistema della Enterprise
        ''' </summary>
        Public Shared ReadOnly Property EnterprisePath() As String
            Get
                Return _EnterprisePath
            End Get
        End Property

        ''' <summary>
        ''' Nome del file
        ''' </summary>
        Public Shared ReadOnly Property FilePath() As String
            Get
                Return GetFilePath(_EnterprisePath)
            End Get
        End Property

        ''' <summary>
        ''' Nome del file
        ''' </summary>
        ''' <param name="enterpriesePath"> Percorso di sistema della Enterprise</param>
        Public Shared Function GetFilePath(ByVal enterpriesePath As String) As String
            Return FdEnterprise.GetDirectoryPath(enterpriesePath, FdEnv.Directories.Configuration) & Path.DirectorySeparatorChar & SettingsFileName
        End Function

        ''' <summary>
        ''' Tabella delle impostazioni
        ''' </summary>
        Public Shared ReadOnly Property DataTable() As FdEnterpriseSettingsSchema.SettingsDataTable
            Get
                Return _DataSet.Settings
            End Get
        End Property

        ''' <summary>
        ''' Riga della tabelle delle impostazioni contenente le impostazioni correnti
        ''' </summary>
        Public Shared ReadOnly Property DataRow() As FdEnterpriseSettingsSchema.SettingsRow
            Get
                ' The settings are always in the first row. With no rows this throws
                ' IndexOutOfRangeException, so check IsConfigured first.
                Return _DataSet.Settings.Rows(0)
            End Get
        End Property

        ''' <summary>
        ''' Carica le impostazioni contenute nella riga specificata
        ''' </summary>
        ''' <param name="dataRow">riga contenente le impostazioni da usare</param>
        ''' <remarks>
        ''' Questa funzione viene utilizzata principalmente in fase di setup di una
        ''' nuova Enterprise dove le impostazioni vengono caricate senza scrivere
        ''' file.
        ''' </remarks>
        Public Shared Sub Load(ByVal dataRow As FdEnterpriseSettingsSchema.SettingsRow)
            ' Fills the table from the given row without reading or writing the file, so the
            ' settings can be used before any file exists.
            LoadData(_DataSet.Settings, dataRow)
        End Sub

        ''' <summary>
        ''' Legge la configurazione sulla Enterprise corrente.
        ''' </summary>
        Public Shared Function Read() As Boolean
            Return Read(FdEnterprise.Path)
        End Function

        ''' <summary>
        ''' Legge la configurazione sulla Enterprise specificata
        ''' </summary>
        ''' <param name="enterprisePath">percorso di sistema della Enterprise</param>
        Public Shared Function Read(ByVal enterprisePath As String) As Boolean
            ' The path is stored before reading, so FilePath and Write refer to this enterprise
            ' even when ReadData returns False.
            _EnterprisePath = enterprisePath
            Return ReadData(FilePath, _DataSet)
        End Function

        ''' <summary>
        ''' Scrive le modifiche effettuate sulla configurazione della Enterprise corrente.
        ''' </summary>
        Public Shared Sub Write()
            ' Writes to the path of the last Read or Load. Before either call, _EnterprisePath is
            ' Nothing.
            WriteData(FilePath, _DataSet)
        End Sub

        ''' <summary>
        ''' Determina se le impostazioni sono state configurate
        ''' </summary>
        Public Shared ReadOnly Property IsConfigured() As Boolean
            Get
                ' The settings count as configured as soon as one row exists, whether from Read or
                ' Load.
                Return _DataSet.Settings.Rows.Count > 0
            End Get
        End Property

    End Class
End Namespace
