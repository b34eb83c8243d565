Imports Vellelio.Data
Imports Xunit

''' <summary>
''' FdDatabase, FdQuery and the table adapters over the SQL Server stand-in (README: VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER,
''' VELLELIO_SQL_PASSWORD), through FdDatabase's own SQL Server connection strings. Each test
''' class run works in a fresh database.
''' </summary>
Public Class DatabaseJobsTests
    Implements IClassFixture(Of DatabaseJobsTests.TestDatabase)

    ''' <summary>
    ''' One database per test class run, named "FwTest" plus 8 hex digits; its name is put into
    ''' statements without brackets, which works only because it holds only letters and digits.
    ''' </summary>
    Public Class TestDatabase
        Implements IDisposable

        Public ReadOnly Name As String = "FwTest" & Guid.NewGuid().ToString("N").Substring(0, 8)

        ''' <summary>
        ''' Both the master catalog and the test database use this same SQL Server connection string
        ''' in OLE DB form; an unset variable leaves its value empty.
        ''' </summary>
        Public Shared Function ConnectionString(ByVal database As String) As String
            Return "Provider=SQLOLEDB.1;Persist Security Info=False;User ID=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_USER") &
                   ";Password=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_PASSWORD") &
                   ";Initial Catalog=" & database & ";Data Source=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_DATASOURCE")
        End Function

        Public Sub New()
            Using master As New FdDatabase(ConnectionString("master"))
                master.ExecuteNonQuery("CREATE DATABASE " & Name)
            End Using
            Using db As New FdDatabase(ConnectionString(Name))
                db.ExecuteNonQuery("CREATE TABLE Negozi (Negozio nvarchar(10) NOT NULL PRIMARY KEY, Descrizione nvarchar(50) NULL)")
                ' Individui refers to Negozi and is keyed by (Negozio, Individuo); shop N01 with
                ' individuals 1 and 2 is what the adapter test counts and reads.
                db.ExecuteNonQuery("CREATE TABLE Individui (Negozio nvarchar(10) NOT NULL REFERENCES Negozi (Negozio), Individuo int NOT NULL, Nome nvarchar(50) NULL, PRIMARY KEY (Negozio, Individuo))")
                db.ExecuteNonQuery("INSERT INTO Negozi (Negozio, Descrizione) VALUES ('N01', 'Centro')")
                db.ExecuteNonQuery("INSERT INTO Individui (Negozio, Individuo, Nome) VALUES ('N01', 1, 'Mario')")
                db.ExecuteNonQuery("INSERT INTO Individui (Negozio, Individuo, Nome) VALUES ('N01', 2, 'Anna')")
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' Only the name is kept from the fixture; each test opens and disposes its own FdDatabase.
    ''' </summary>
    Private ReadOnly _Name As String

    Public Sub New(ByVal fixture As TestDatabase)
        _Name = fixture.Name
    End Sub

    ''' <summary>
    ''' Both tables come empty, with their columns and keys; the relation adds no constraints, so
    ''' rows of Individui need no loaded parent row, and it gives the parent-child order that
    ''' commits follow.
    ''' </summary>
    Private Function OpenSchema(ByVal db As FdDatabase) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(db.FillSchema("Negozi"))
        ds.Tables.Add(db.FillSchema("Individui"))
        ds.Relations.Add("NegoziIndividui", ds.Tables("Negozi").Columns("Negozio"), ds.Tables("Individui").Columns("Negozio"), False)
        Return ds
    End Function

    ''' <summary>An adapter loads by partial key, reads and finds by full key, and commits a change.</summary>
    <Fact>
    Public Sub TableAdapterLoadsReadsFindsAndCommits()
        Using db As New FdDatabase(TestDatabase.ConnectionString(_Name))
            Dim ds = OpenSchema(db)
            Dim individui As New FdTable(db, ds.Tables("Individui"))

            ' With the second key value Nothing, Load reads every individual of N01, so it returns
            ' 2.
            Assert.Equal(2, individui.Load(New Object() {"N01", Nothing}))
            Assert.True(individui.Exists(New Object() {"N01", 2}))
            Assert.False(individui.Exists(New Object() {"N01", 9}))
            Assert.True(individui.Read(New Object() {"N01", 2}))
            Assert.Equal("Anna", individui.GetInString(individui.Table.Columns("Nome")))
            ' A filter string can stand in for a key, and the result is compared as RowsFound.One,
            ' since only Mario matches.
            Assert.Equal(RowsFound.One, CType(individui.Load("Nome = 'Mario'"), RowsFound))

            ' Clearing the loaded rows makes Find reach the database; the key "1" is text for an
            ' int column and still matches individual 1.
            individui.Table.Clear()
            Assert.True(individui.Find(New Object() {"N01", "1"}))
            individui.SetByString(individui.Table.Columns("Nome"), "Mario Rossi")
            individui.Commit()

            Using q As New FdQuery(New FdDatabase(TestDatabase.ConnectionString(_Name)))
                q.CommandText = "SELECT Nome FROM Individui WHERE Individuo = "
                ' The parameter's value is 1, after a command text that ends at "Individuo = ".
                q.AddParameter(1)
                Assert.True(q.Execute())
                Assert.True(q.MoveNext())
                Assert.Equal("Mario Rossi", q("Nome"))
            End Using
        End Using
    End Sub

    ''' <summary>A DataSet is committed parents first, so a new child of a new parent goes in.</summary>
    <Fact>
    Public Sub DataSetCommitsParentsBeforeChildren()
        Using db As New FdDatabase(TestDatabase.ConnectionString(_Name))
            Dim ds = OpenSchema(db)
            ds.Tables("Negozi").Rows.Add("N02", "Stazione")
            ' Without a constraint in the data set, only the order of the commit keeps the child
            ' from being inserted before its parent, which the foreign key on Individui would
            ' refuse.
            ds.Tables("Individui").Rows.Add("N02", 1, "Luca")

            db.Commit(ds)

            ' The child row is Unchanged once its changes are accepted after the commit.
            Assert.Equal(DataRowState.Unchanged, ds.Tables("Individui").Rows(0).RowState)
            Assert.Equal(1, CInt(db.ExecuteScalar("SELECT COUNT(*) FROM Individui WHERE Negozio = 'N02'")))
        End Using
    End Sub

    ''' <summary>CommitMySelf puts a three-level hierarchy parents first, the grandchild's table coming first in the DataSet.</summary>
    <Fact>
    Public Sub CommitMySelfCommitsGrandparentParentAndChildInOrder()
        Using db As New FdDatabase(TestDatabase.ConnectionString(_Name))
            ' The table stays in the shared database, with a foreign key of two columns to
            ' Individui.
            db.ExecuteNonQuery("CREATE TABLE Timbrature (Negozio nvarchar(10) NOT NULL, Individuo int NOT NULL, Tick int NOT NULL, PRIMARY KEY (Negozio, Individuo, Tick), FOREIGN KEY (Negozio, Individuo) REFERENCES Individui (Negozio, Individuo))")
            Dim ds As New DataSet
            ' The grandchild table is added first and the grandparent second, so the commit has to
            ' reorder them as Negozi, Individui, Timbrature, or the foreign keys reject the
            ' inserts.
            ds.Tables.Add(db.FillSchema("Timbrature"))
            ds.Tables.Add(db.FillSchema("Negozi"))
            ds.Tables.Add(db.FillSchema("Individui"))
            ds.Relations.Add("NegoziIndividui", ds.Tables("Negozi").Columns("Negozio"), ds.Tables("Individui").Columns("Negozio"), False)
            ds.Relations.Add("IndividuiTimbrature", {ds.Tables("Individui").Columns("Negozio"), ds.Tables("Individui").Columns("Individuo")}, {ds.Tables("Timbrature").Columns("Negozio"), ds.Tables("Timbrature").Columns("Individuo")}, False)
            ds.Tables("Negozi").Rows.Add("N03", "Mercato")
            ds.Tables("Individui").Rows.Add("N03", 1, "Sara")
            ds.Tables("Timbrature").Rows.Add("N03", 1, 1)

            db.CommitMySelf(ds)

            Assert.Equal(1, CInt(db.ExecuteScalar("SELECT COUNT(*) FROM Timbrature WHERE Negozio = 'N03'")))
        End Using
    End Sub

    ''' <summary>A row deleted in a form's own table and committed leaves the form's data set too.</summary>
    <Fact>
    Public Sub CommittedDeletionLeavesTheDestinationDataSet()
        Using db As New FdDatabase(TestDatabase.ConnectionString(_Name))
            ' The shop is inserted straight into the database, so both data sets load it as an
            ' Unchanged row.
            db.ExecuteNonQuery("INSERT INTO Negozi (Negozio, Descrizione) VALUES ('N09', 'Porto')")
            Dim destination = OpenSchema(db)
            db.Load(destination.Tables("Negozi"))
            ' Source plays the table the user edits, and destination plays the form's data set,
            ' which is loaded apart and holds its own copy of the row.
            Dim source = OpenSchema(db)
            db.Load(source.Tables("Negozi"))
            source.Tables("Negozi").Select("Negozio = 'N09'")(0).Delete()

            Assert.True(Vellelio.UI.Common.FdData.FdCommit(source.Tables("Negozi"), destination, db))

            Assert.Equal(0, CInt(db.ExecuteScalar("SELECT COUNT(*) FROM Negozi WHERE Negozio = 'N09'")))
            ' Asking for current and original rows also finds a row left marked as Deleted; none
            ' is found, and HasChanges is False, so the deletion was accepted in the destination
            ' too.
            Assert.Empty(destination.Tables("Negozi").Select("Negozio = 'N09'", "", DataViewRowState.CurrentRows Or DataViewRowState.OriginalRows))
            Assert.False(destination.HasChanges())
        End Using
    End Sub

End Class
