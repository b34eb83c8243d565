Imports Vellelio.Data
Imports Xunit

''' <summary>
''' A database of its own on the SQL Server stand-in that .ci/test starts (VELLELIO_SQL_DATASOURCE,
''' VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD), made and filled in SQL Server's dialect through FdDatabase.
''' </summary>
Public Class SqlServerDatabase
    Implements IDisposable

    ''' <summary>
    ''' The name is a fixed prefix plus the first 8 of the 32 hex digits of a new GUID, so each
    ''' fixture instance works in a database of its own, and the name holds only letters and digits
    ''' inside the brackets of the CREATE and DROP statements.
    ''' </summary>
    Public ReadOnly Name As String = "VellelioDataTests" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Public ReadOnly ConnectionString As String
    Private ReadOnly _master As String

    ''' <summary>
    ''' The database is created through the master catalog first, because the test catalog can only
    ''' be the Initial Catalog of a connection once it exists; the tables and rows then go in as one
    ''' batch whose statements are split by vbCrLf.
    ''' </summary>
    Public Sub New()
        Dim server = Environment.GetEnvironmentVariable("VELLELIO_SQL_DATASOURCE")
        If String.IsNullOrEmpty(server) Then Throw New InvalidOperationException("VELLELIO_SQL_DATASOURCE is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        ' An unset user or password variable yields Nothing, which concatenates as an empty value.
        Dim login = ";User ID=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_USER") & ";Password=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_PASSWORD")
        ' The master connection string is kept for Dispose, which can't drop the database over a
        ' connection to that same database.
        _master = "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=master;Data Source=" & server & login
        ConnectionString = "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=" & Name & ";Data Source=" & server & login
        Using master As New FdDatabase(_master)
            master.ExecuteNonQuery("CREATE DATABASE [" & Name & "]")
        End Using
        Using db As New FdDatabase(ConnectionString)
            ' The key columns Individuo and Tick are what Read looks rows up by: individual 7 has
            ' ticks 1, 2 and 3, and the tests below rely on tick 2 being read back and on key (7,
            ' 1) already existing.
            db.ExecuteNonQuery(
                "CREATE TABLE [dbo].[Negozi] ([Negozio] [int] NOT NULL, [Descrizione] [nvarchar](50) NULL," &
                " CONSTRAINT [PK_Negozi] PRIMARY KEY CLUSTERED ([Negozio] ASC) WITH (PAD_INDEX = OFF) ON [PRIMARY]) ON [PRIMARY]" & vbCrLf &
                "CREATE TABLE [dbo].[IndividuiTimbrature] ([Individuo] [int] NOT NULL, [Tick] [decimal](20, 0) NOT NULL," &
                " [DataOra] [datetime] NOT NULL, [EntrataUscita] [nvarchar](1) NULL, [Negozio] [int] NULL," &
                " CONSTRAINT [PK_IndividuiTimbrature] PRIMARY KEY CLUSTERED ([Individuo] ASC, [Tick] ASC))" & vbCrLf &
                "INSERT INTO Negozi (Negozio, Descrizione) VALUES (1, N'Centro')" & vbCrLf &
                "INSERT INTO IndividuiTimbrature (Individuo, Tick, DataOra, EntrataUscita, Negozio) VALUES (7, 1, '24/12/2024 08:00:00', 'E', 1)" & vbCrLf &
                "INSERT INTO IndividuiTimbrature (Individuo, Tick, DataOra, EntrataUscita, Negozio) VALUES (7, 2, '25/12/2024 08:00:00', 'E', 1)" & vbCrLf &
                "INSERT INTO IndividuiTimbrature (Individuo, Tick, DataOra, EntrataUscita, Negozio) VALUES (7, 3, '25/12/2024 17:30:00', 'U', 1)")
        End Using
    End Sub

    ''' <summary>
    ''' Each query opens its own FdDatabase on the test catalog, and the caller disposes the query
    ''' with Using.
    ''' </summary>
    Public Function Query(ByVal sql As String) As FdQuery
        Dim q As New FdQuery(New FdDatabase(ConnectionString))
        q.CommandText = sql
        Return q
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled SqlClient connections still open on the test catalog would keep it in use, and
        ' SQL Server refuses to drop a database in use.
        System.Data.SqlClient.SqlConnection.ClearAllPools()
        Using master As New FdDatabase(_master)
            master.ExecuteNonQuery("DROP DATABASE [" & Name & "]")
        End Using
    End Sub
End Class

''' <summary>
''' The data layer (007 FdDatabase, FdQuery) through SqlClient on the SQL Server stand-in, with the
''' OLE DB connection strings and the SQL the programs send.
''' </summary>
Public Class SqlServerDataTests
    Implements IClassFixture(Of SqlServerDatabase)

    ''' <summary>
    ''' xUnit builds one SqlServerDatabase for the whole class and hands it to every test, so rows
    ''' one test commits stay visible to the others; the tests use keys the seed data lacks
    ''' (individual 8, shops 2 and 3).
    ''' </summary>
    Private ReadOnly _server As SqlServerDatabase

    Public Sub New(ByVal server As SqlServerDatabase)
        _server = server
    End Sub

    ''' <summary>
    ''' Reads the first column of the first row; a COUNT(*) query always returns one row, so
    ''' MoveNext has a row to move to.
    ''' </summary>
    Private Function Count(ByVal sql As String) As Integer
        Using q = _server.Query(sql)
            q.Execute()
            q.MoveNext()
            Return CInt(q.Row(0))
        End Using
    End Function

    <Fact>
    Public Sub FillReadsTheWholeTableWithItsKey()
        Using db As New FdDatabase(_server.ConnectionString)
            Dim negozi = db.Fill("Negozi")

            Assert.Equal(1, negozi.Rows.Count)
            Assert.Equal(1, negozi.Rows(0)("Negozio"))
            Assert.Equal("Centro", negozi.Rows(0)("Descrizione"))
            Assert.Equal("Negozio", negozi.PrimaryKey.Single().ColumnName)
        End Using
    End Sub

    <Fact>
    Public Sub ReadFindsARowByItsPrimaryKey()
        Using db As New FdDatabase(_server.ConnectionString)
            ' FillSchema gives an empty table with its columns and key, and Read looks the row up
            ' by the key values in key order (Individuo, Tick); key (7, 99) matches nothing and
            ' gives Nothing.
            Dim timbrature = db.FillSchema("IndividuiTimbrature")

            Dim row = db.Read(timbrature, New Object() {7, 2})

            Assert.Equal(New Date(2024, 12, 25, 8, 0, 0), row("DataOra"))
            Assert.Null(db.Read(timbrature, New Object() {7, 99}))
        End Using
    End Sub

    <Fact>
    Public Sub CommitInsertsUpdatesAndDeletesThroughTheCommandBuilder()
        Using db As New FdDatabase(_server.ConnectionString)
            Dim timbrature = db.FillSchema("IndividuiTimbrature")
            Dim row = timbrature.NewRow()
            ' Individual 8 has no seeded rows, and Date.Now.Ticks as Tick makes the key differ
            ' from run to run.
            row("Individuo") = 8 : row("Tick") = Date.Now.Ticks : row("DataOra") = Date.Now : row("EntrataUscita") = "E"
            timbrature.Rows.Add(row)
            db.Commit(timbrature)
            Assert.Equal(1, Count("SELECT COUNT(*) FROM IndividuiTimbrature WHERE Individuo = 8 AND EntrataUscita = 'E'"))

            ' The update compares every original value, the time of day to the millisecond too.
            row("EntrataUscita") = "U"
            db.Commit(timbrature)
            ' A count of 1 with 'U' shows the update found the stored row by its original values.
            Assert.Equal(1, Count("SELECT COUNT(*) FROM IndividuiTimbrature WHERE Individuo = 8 AND EntrataUscita = 'U'"))

            ' Delete only marks the row as Deleted; the next Commit sends the DELETE, and the
            ' count for individual 8 falls to 0.
            row.Delete()
            db.Commit(timbrature)
            Assert.Equal(0, Count("SELECT COUNT(*) FROM IndividuiTimbrature WHERE Individuo = 8"))
        End Using
    End Sub

    <Fact>
    Public Sub AFailingCommitRollsBackTheTablesBeforeIt()
        Using db As New FdDatabase(_server.ConnectionString)
            Dim negozi = db.FillSchema("Negozi")
            negozi.Rows.Add(2, "Stazione")
            Dim timbrature = db.FillSchema("IndividuiTimbrature")
            ' Key (7, 1) is already in the database, so this insert breaks the primary key after
            ' shop 2 has been inserted in the same commit.
            timbrature.Rows.Add(7, 1, Date.Now, "E", 2)

            Assert.Throws(Of FdDatabaseCommitException)(Sub() db.Commit(New DataTable() {negozi, timbrature}))

            Assert.Equal(0, Count("SELECT COUNT(*) FROM Negozi WHERE Negozio = 2"))
            ' The row stays Added after the rollback, so a later commit would insert it again.
            Assert.Equal(DataRowState.Added, negozi.Rows(0).RowState)
        End Using
    End Sub

    <Fact>
    Public Sub ACommitAfterAFailedOneOnTheSameDatabaseGoesThrough()
        Using db As New FdDatabase(_server.ConnectionString)
            ' A table without a key: the command builder refuses it, and the commit fails.
            db.ExecuteNonQuery("CREATE TABLE Note (Testo nvarchar(50) NULL)")
            Dim note = db.FillSchema("Note")
            note.Rows.Add("senza chiave")
            Assert.Throws(Of FdDatabaseCommitException)(Sub() db.Commit(note))

            Dim negozi = db.FillSchema("Negozi")
            negozi.Rows.Add(3, "Porto")
            db.Commit(negozi)

            Assert.Equal(1, Count("SELECT COUNT(*) FROM Negozi WHERE Negozio = 3"))
        End Using
    End Sub

    <Fact>
    Public Sub ABadStatementReachesTheCallerAsFdDatabaseSqlException()
        ' The bad statement only fails at Execute; the exception carries the server's message,
        ' which names the table, and the text of the command.
        Using q = _server.Query("SELECT * FROM TabellaCheNonEsiste")
            Dim ex = Assert.Throws(Of FdDatabaseSqlException)(Function() q.Execute())
            Assert.Contains("TabellaCheNonEsiste", ex.Message)
            Assert.Equal("SELECT * FROM TabellaCheNonEsiste", ex.CommandText)
        End Using
    End Sub
End Class
