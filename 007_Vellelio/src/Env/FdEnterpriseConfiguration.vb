Imports Vellelio.Data
Imports Vellelio.Data.OleDb
Imports Vellelio.Env.Common
Imports System.IO

Namespace Env
    ''' <summary>
    ''' Accesso alle tabelle/informazioni di Configurazione del database Enterprise.
    ''' </summary>
    ''' <remarks>
    ''' Database Enterprise: Enterprise.mdb<br/> mantiene informazioni su Utenti, Workstations,Database connection settings.
    ''' </remarks>
    Public Class FdEnterpriseConfiguration

        ''' <summary>
        ''' The file lives in the Configuration directory of the enterprise path.
        ''' </summary>
        Public Const ConfigurationDatabaseFileName As String = "Enterprise.mdb"

        ''' <summary>
        ''' Percorso del sistema del database di configurazione Enterprise
        ''' </summary>
        Public Shared ReadOnly Property ConfigurationDatabaseFilePath() As String
            Get
                Return GetConfigurationDatabaseFilePath(FdEnterprise.Path)
            End Get
        End Property

        ''' <summary>
        ''' Percorso del sistema del database di configurazione Enterprise specificato
        ''' </summary>
        ''' <param name="enterprisePath">percorso di sistema del database Enterprise che contiene il database di configurazione</param>
        ''' <remarks>Il metodo non effettua il controllo dell'esistenza del database di configurazione.</remarks>
        Public Shared Function GetConfigurationDatabaseFilePath(ByVal enterprisePath As String) As String
            ' For example, "C:\X" gives "C:\X\Configuration\Enterprise.mdb".
            Return FdEnterprise.GetDirectoryPath(enterprisePath, FdEnv.Directories.Configuration) & Path.DirectorySeparatorChar & ConfigurationDatabaseFileName
        End Function

        ''' <summary>
        ''' Connection String del database di configurazione Enterprise
        ''' </summary>
        Public Shared ReadOnly Property ConfigurationDatabaseConnectionString() As String
            Get
                Return FdAccessConnection.GetConnectionString(ConfigurationDatabaseFilePath)
            End Get
        End Property

        ''' <summary>
        ''' Connection String del database di configurazione Enterprise specificato
        ''' </summary>
        ''' <param name="enterprisePath">percorso di sistema del database Enterprise che contiene il database di configurazione</param>
        Public Shared Function GetConfigurationDatabaseConnectionString(ByVal enterprisePath As String) As String
            Return FdAccessConnection.GetConnectionString(GetConfigurationDatabaseFilePath(enterprisePath))
        End Function

        Private Shared _Database As FdDatabase
        ''' <summary>
        ''' Il database di configurazione
        ''' </summary>
        Public Shared ReadOnly Property Database() As FdDatabase
            Get
                Return _Database
            End Get
        End Property

        ''' <summary>
        ''' A single schema instance is shared by the whole process. Read refills this same instance
        ''' instead of replacing it, so references held elsewhere stay valid.
        ''' </summary>
        Private Shared _DataSet As New FdEnterpriseSchema
        ''' <summary>
        ''' Il DataSet di Configurazione
        ''' </summary>
        Public Shared ReadOnly Property DataSet() As FdEnterpriseSchema
            Get
                Return _DataSet
            End Get
        End Property

        Private Shared _EnterprisePath As String
        ''' <summary>
        ''' Percorso di sistema del database di configurazione
        ''' </summary>
        Public Shared ReadOnly Property EnterprisePath() As String
            Get
                Return _EnterprisePath
            End Get
        End Property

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

            ' The connection object is recreated only when the enterprise path changes. Repeated
            ' reads of the same path reuse it and only refill the tables.
            If _EnterprisePath <> enterprisePath Then
                Dim databasePath As String = GetConfigurationDatabaseFilePath(enterprisePath)
                ' When the file is missing, Read returns False and leaves the tables as they were.
                If Not File.Exists(databasePath) Then
                    Return False
                Else
                    ' The previous database object is disposed before a new one replaces it.
                    If _Database IsNot Nothing Then
                        _Database.Dispose()
                        _Database = Nothing
                    End If
                    Dim connectionString As String = GetConfigurationDatabaseConnectionString(enterprisePath)
                    _Database = New FdDatabase(connectionString, FdDatabase.ConnectionTypes.OleDb)
                    _EnterprisePath = enterprisePath
                End If
            End If

            ' Users are cleared first because they are child rows of WorkStations. Clearing the
            ' parent first could break the relation.
            _DataSet.Users.Clear()
            _DataSet.WorkStations.Clear()
            _DataSet.Databases.Clear()

            _Database.ConnectionOpen()
            Try
                ' Parent tables are filled before Users, so each user's workstation link finds its
                ' row. The connection is opened once for all three fills.
                _Database.Fill(_DataSet.WorkStations, String.Empty, _DataSet.WorkStations.NameColumn.ColumnName)
                _Database.Fill(_DataSet.Databases, String.Empty, _DataSet.Databases.NameColumn.ColumnName)
                _Database.Fill(_DataSet.Users, String.Empty, _DataSet.Users.NameColumn.ColumnName)
            Finally
                _Database.ConnectionClose()
            End Try

            Return True

        End Function

        ''' <summary>
        ''' Scrive le modifiche effettuate sulla configurazione della Enterprise corrente.
        ''' </summary>
        Public Shared Sub Write()
            _Database.Commit(_DataSet)
        End Sub

        ''' <summary>
        ''' Cerca l'utente con il nome workstation specificato nel Database di configurazione
        ''' </summary>
        ''' <param name="workstationName">nome della workstation</param>
        Public Shared Function FindUserByWorkstationName(ByVal workstationName As String) As FdEnterpriseSchema.UsersRow
            Return Find(_DataSet.Users, _DataSet.Users.WorkstationNameColumn.ColumnName, workstationName)
        End Function

        Private Shared Function Find(ByVal datatable As DataTable, ByVal columnName As String, ByVal value As String) As DataRow
            Dim dataview As New DataView(datatable)
            Find = Nothing
            ' Apostrophes are doubled so the value stays inside the RowFilter literal. For
            ' example, l'ufficio becomes 'l''ufficio'.
            dataview.RowFilter = columnName & "=" & "'" & Replace(value, "'", "''") & "'"
            ' Exactly one match is required. Zero or several matches return Nothing.
            If dataview.Count = 1 Then Find = dataview(0).Row
            dataview = Nothing
        End Function

        ''' <summary>
        ''' Determina se per l'utente specificato è stato configurato o effettuato il login in qualsiasi workstation della Enterprise.
        ''' </summary>
        ''' <param name="user">riga della tabella Users contenente l'utente</param>
        Public Shared Function IsUserLogin(ByVal user As FdEnterpriseSchema.UsersRow) As Boolean
            Return Not user.IsWorkstationNameNull
        End Function

        ''' <summary>
        ''' Determina se per l'utente specificato è stato configurato o effettuato il login in una workstation.
        ''' </summary>
        ''' <param name="user">riga della tabella Users contenente l'utente</param>
        ''' <param name="workstationName">nome della workstation</param>
        Public Shared Function IsUserLogin(ByVal user As FdEnterpriseSchema.UsersRow, ByVal workstationName As String) As Boolean
            ' The comparison ignores case with invariant culture, so "PC01" and "pc01" are the
            ' same workstation.
            Return IsUserLogin(user) AndAlso String.Compare(user.WorkstationName, workstationName, True, Globalization.CultureInfo.InvariantCulture) = 0
        End Function

        ''' <summary>
        ''' Determina se è stato effettuato il login da un qualsiasi utente nella workstation specificata.
        ''' </summary>
        ''' <param name="workStation">riga della tabella WorkStations contenente la workstation</param>
        Public Shared Function IsWorkStationConnected(ByVal workStation As FdEnterpriseSchema.WorkStationsRow) As Boolean
            Return FindUserByWorkstationName(workStation.Name) IsNot Nothing
        End Function

        ''' <summary>
        ''' Determina se è stato effettuato il login dall'utente specificato nella worksation specificata.
        ''' </summary>
        ''' <param name="workStation">riga della tabella WorkStations contenente la workstation</param>
        ''' <param name="userName">nome dell'utente</param>
        Public Shared Function IsWorkStationConnected(ByVal workStation As FdEnterpriseSchema.WorkStationsRow, ByVal userName As String) As Boolean
            Dim flag As Boolean = IsWorkStationConnected(workStation)
            If Not flag Then Return False
            ' The connected user is taken from the first child row of the table's first child
            ' relation. This relies on that relation being the one to Users.
            Dim user As FdEnterpriseSchema.UsersRow = workStation.GetChildRows(workStation.Table.ChildRelations(0))(0)
            Return String.Compare(user.Name, userName, True, Globalization.CultureInfo.InvariantCulture) = 0
        End Function

        Public Shared Function GetConnectionType(ByVal database As FdEnterpriseSchema.DatabasesRow) As FdDatabase.ConnectionTypes
            ' The stored text must equal an enum member name, because Parse is case-sensitive
            ' here. Any other text throws ArgumentException.
            Return [Enum].Parse(GetType(FdDatabase.ConnectionTypes), database.ConnectionType)
        End Function


        ''' <summary>
        ''' Determina se la configurazione della Enterprise è stata configurata correttamente
        ''' </summary>
        ''' <remarks>
        ''' Specializzazione del metodo FdEnv.EnterpriseIsConfigured()
        ''' </remarks>
        Public Shared ReadOnly Property IsConfigured() As Boolean
            Get
                ' Only checks that the file exists, not its contents.
                Return File.Exists(ConfigurationDatabaseFilePath)
            End Get
        End Property

        ''' <summary>
        ''' Determina se il database di configurazione è esistente.
        ''' </summary>
        Public Shared Function ExistConfigurationDatabase(ByVal enterprisePath As String) As Boolean
            Return File.Exists(GetConfigurationDatabaseFilePath(enterprisePath))
        End Function

    End Class
End Namespace
