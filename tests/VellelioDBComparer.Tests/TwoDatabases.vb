Imports System.Data.SqlClient

''' <summary>
''' Two databases of their own on the SQL Server stand-in that .ci/test starts (VELLELIO_SQL_DATASOURCE,
''' VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD). The source has the table Ordini, the column Clienti.Email
''' and the index IX_Clienti_Nome that the destination lacks; both have the dataset tables.
''' </summary>
Public Class TwoDatabases
    Implements IDisposable

    ''' <summary>
    ''' Read from the environment when the instance is built; Server must be set, or the constructor
    ''' throws.
    ''' </summary>
    Public ReadOnly Server As String = Environment.GetEnvironmentVariable("VELLELIO_SQL_DATASOURCE")
    Public ReadOnly User As String = Environment.GetEnvironmentVariable("VELLELIO_SQL_USER")
    Public ReadOnly Password As String = Environment.GetEnvironmentVariable("VELLELIO_SQL_PASSWORD")
    Public ReadOnly Source As String
    Public ReadOnly Destination As String

    ''' <summary>
    ''' Both databases get these dataset tables unchanged, so they never show up as differences.
    ''' </summary>
    Private Const Common As String =
        "CREATE TABLE [dbo].[VellelioDataset] ([ID] [int] IDENTITY (1, 1) NOT NULL, [DataSet] [nvarchar](50) NOT NULL, [ProgettoNome] [nvarchar](50) NULL," &
        " [ProgettoPath] [nvarchar](200) NULL, [UtenteCreazione] [nvarchar](50) NULL, [DataCreazione] [datetime] NULL, CONSTRAINT [PK_VellelioDataset] PRIMARY KEY ([ID]))" & vbCrLf &
        "CREATE TABLE [dbo].[VellelioDatasetDettaglio] ([ID] [int] IDENTITY (1, 1) NOT NULL, [DataSet] [nvarchar](50) NOT NULL, [OggettoNome] [nvarchar](128) NOT NULL," &
        " [OggettoTipo] [nvarchar](50) NOT NULL, [UtenteCreazione] [nvarchar](50) NULL, [DataCreazione] [datetime] NULL, CONSTRAINT [PK_VellelioDatasetDettaglio] PRIMARY KEY ([ID]))" & vbCrLf

    ''' <summary>
    ''' Public so that tests can refer to the Ordini definition.
    ''' </summary>
    Public Const Ordini As String =
        "CREATE TABLE [dbo].[Ordini] ([Ordine] [int] NOT NULL, [Cliente] [int] NOT NULL, [Totale] [decimal](12, 2) NULL CONSTRAINT [DF_Ordini_Totale] DEFAULT (0)," &
        " CONSTRAINT [PK_Ordini] PRIMARY KEY CLUSTERED ([Ordine]))"

    Public Sub New()
        If String.IsNullOrEmpty(Server) Then Throw New InvalidOperationException("VELLELIO_SQL_DATASOURCE is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        ' Eight hex characters of a new GUID give each instance its own database names, so runs
        ' never share a database.
        Dim suffix = Guid.NewGuid().ToString("N").Substring(0, 8)
        Source = "DBComparerSource" & suffix
        Destination = "DBComparerDestination" & suffix
        ' Created from master, since the new databases do not exist yet.
        Execute("master", "CREATE DATABASE [" & Source & "]")
        Execute("master", "CREATE DATABASE [" & Destination & "]")
        ' The source has Email, IX_Clienti_Nome and Ordini; the destination below has none of
        ' them.
        Execute(Source, Common &
            "CREATE TABLE [dbo].[Clienti] ([Cliente] [int] NOT NULL, [Nome] [nvarchar](50) NULL, [Email] [nvarchar](100) NULL," &
            " CONSTRAINT [PK_Clienti] PRIMARY KEY CLUSTERED ([Cliente]))" & vbCrLf &
            "CREATE NONCLUSTERED INDEX [IX_Clienti_Nome] ON [dbo].[Clienti] ([Nome])" & vbCrLf &
            Ordini)
        Execute(Destination, Common &
            "CREATE TABLE [dbo].[Clienti] ([Cliente] [int] NOT NULL, [Nome] [nvarchar](50) NULL," &
            " CONSTRAINT [PK_Clienti] PRIMARY KEY CLUSTERED ([Cliente]))")
    End Sub

    Public Function ConnectionString(ByVal database As String) As String
        ' Always a SQL Server login, with the user and password from the environment.
        Return "Data Source=" & Server & ";Initial Catalog=" & database & ";User ID=" & User & ";Password=" & Password
    End Function

    Public Sub Execute(ByVal database As String, ByVal sql As String, ParamArray values() As Object)
        Using cn As New SqlConnection(ConnectionString(database)), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, as ExecuteScalar does.
    ''' </summary>
    Public Function Scalar(ByVal database As String, ByVal sql As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection(ConnectionString(database)), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function Args(ByVal database As String) As ConnectionArgs
        Return New ConnectionArgs With {.ServerName = Server, .DatabaseName = database, .IsConnectionTrust = False, .User = User, .Password = Password}
    End Function

    ''' <summary>A verified, connected DataAccessInfo, as DatabaseComparerControl makes it.</summary>
    Public Function Info(ByVal database As String) As DataAccessInfo
        ' Verified through the same Connection.ConnectionVerify the control uses; a failure throws
        ' with its message.
        Dim access As New DataAccessInfo(New SQLDMO.SQLServer2Class())
        Dim message As String = ""
        If Not Connection.ConnectionVerify(access, Args(database), message, False) Then Throw New InvalidOperationException(message)
        Return access
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections would stay open on both databases, and SQL Server does not drop a
        ' database that is in use, so the pools are cleared first.
        SqlConnection.ClearAllPools()
        Execute("master", "DROP DATABASE [" & Source & "]")
        Execute("master", "DROP DATABASE [" & Destination & "]")
    End Sub
End Class
