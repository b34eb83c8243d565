Imports Vellelio.Data
Imports Vellelio.Utilities
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' DatabaseFunctions.CommitDatabase saves a data set table by table, parents first, and
''' stamps the user and date columns of the rows it saves; its trigger switches end the program on a failure.
''' </summary>
Public Class CommitDatabaseTests

    ''' <summary>
    ''' Builds a data-set table whose Integer key columns come first, in the order given, followed
    ''' by Descrizione and the four stamp columns. So Rows.Add(1, "Ordine uno") fills Ordine and
    ''' Descrizione and leaves the four stamps DBNull for CommitDatabase to fill.
    ''' </summary>
    Private Shared Function NewTable(ByVal dst As DataSet, ByVal name As String, ByVal ParamArray keyColumns() As String) As DataTable
        Dim table = dst.Tables.Add(name)
        For Each column In keyColumns
            table.Columns.Add(column, GetType(Integer))
        Next
        table.Columns.Add("Descrizione", GetType(String))
        table.Columns.Add("UtenteCreazione", GetType(String))
        table.Columns.Add("DataCreazione", GetType(DateTime))
        table.Columns.Add("UtenteModifica", GetType(String))
        table.Columns.Add("DataModifica", GetType(DateTime))
        ' The primary key is what lets Rows.Find locate a line by its (Ordine, Riga) values
        ' further down.
        table.PrimaryKey = keyColumns.Select(Function(c) table.Columns(c)).ToArray()
        Return table
    End Function

    <Fact>
    Public Sub CommitDatabaseSavesParentsFirstAndStampsTheUserAndDateColumns()
        ' A database new to each run, so its two tables start empty and every row read back was
        ' written by this test.
        Dim catalog = StandIn.NewName("Utilities014_")
        StandIn.Execute("master", "CREATE DATABASE " & catalog)
        Const stamps As String = "Descrizione nvarchar(30) NULL, UtenteCreazione nvarchar(30) NULL, DataCreazione datetime NULL, UtenteModifica nvarchar(30) NULL, DataModifica datetime NULL"
        StandIn.Execute(catalog, "CREATE TABLE Ordini (Ordine int NOT NULL PRIMARY KEY, " & stamps & ")")
        ' OrdiniRighe.Ordine references Ordini, so inserting a line before its order fails on the
        ' foreign key; that is what makes the parents-first order observable.
        StandIn.Execute(catalog, "CREATE TABLE OrdiniRighe (Ordine int NOT NULL REFERENCES Ordini (Ordine), Riga int NOT NULL, " & stamps & ", PRIMARY KEY (Ordine, Riga))")

        ' The child table stands first in the data set: only the relation tells which is the parent.
        Dim dst As New DataSet
        Dim righe = NewTable(dst, "OrdiniRighe", "Ordine", "Riga")
        Dim ordini = NewTable(dst, "Ordini", "Ordine")
        ' Ordini.Ordine is the parent column and OrdiniRighe.Ordine the child, which is the only
        ' thing that puts Ordini ahead of the table added before it.
        dst.Relations.Add(ordini.Columns("Ordine"), righe.Columns("Ordine"))
        ordini.Rows.Add(1, "Ordine uno")
        righe.Rows.Add(1, 1, "Riga uno")
        righe.Rows.Add(1, 2, "Riga due")

        Vellelio.Configuration.Env.User.Name = "crea014"
        ' One second of margin at each end keeps a stamp inside the range when the datetime column
        ' rounds it or the clock ticks into the next second.
        Dim before = DateTime.Now.AddSeconds(-1)
        Dim db As New FdDatabase(StandIn.ConnectionString(catalog))
        ' All three rows are Added here, so every row must get both the creation and the
        ' modification stamps of crea014.
        DatabaseFunctions.CommitDatabase(db, dst)

        Dim saved = StandIn.Query(catalog, "SELECT Riga, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica FROM OrdiniRighe ORDER BY Riga")
        Assert.Equal(2, saved.Rows.Count)
        For Each row As DataRow In saved.Rows
            Assert.Equal("crea014", row("UtenteCreazione"))
            Assert.Equal("crea014", row("UtenteModifica"))
            Assert.InRange(CDate(row("DataCreazione")), before, DateTime.Now.AddSeconds(1))
            Assert.InRange(CDate(row("DataModifica")), before, DateTime.Now.AddSeconds(1))
        Next
        Assert.Equal("crea014", StandIn.Query(catalog, "SELECT UtenteCreazione FROM Ordini WHERE Ordine = 1").Rows(0)(0))
        ' The committed row is expected to be Unchanged, so the next commit sees only rows edited
        ' after it.
        Assert.Equal(DataRowState.Unchanged, righe.Rows(0).RowState)

        ' A changed row gets only the modification stamp; the creation stamp stays.
        Vellelio.Configuration.Env.User.Name = "modifica014"
        ' Find takes the key values in PrimaryKey order: Ordine 1, Riga 2.
        righe.Rows.Find(New Object() {1, 2})("Descrizione") = "Riga due cambiata"
        ' Only the edited row is Modified now, so the row with Riga 1 must keep crea014 as its
        ' modifier.
        DatabaseFunctions.CommitDatabase(db, dst)
        Dim changed = StandIn.Query(catalog, "SELECT Descrizione, UtenteCreazione, UtenteModifica FROM OrdiniRighe WHERE Riga = 2").Rows(0)
        Assert.Equal("Riga due cambiata", changed("Descrizione"))
        Assert.Equal("crea014", changed("UtenteCreazione"))
        Assert.Equal("modifica014", changed("UtenteModifica"))
        Assert.Equal("crea014", StandIn.Query(catalog, "SELECT UtenteModifica FROM OrdiniRighe WHERE Riga = 1").Rows(0)(0))
    End Sub

    ''' <summary>Triggers that can not be switched in silent mode end the program as the message's Stop does (99), not as a success.</summary>
    <Theory>
    <InlineData("enable")>
    <InlineData("disable")>
    Public Sub TriggersThatCanNotBeSwitchedInSilentModeEndWithTheStopsExitCode(ByVal azione As String)
        ' Runs the assembly holding TriggerProgram in a child process, with the action, a
        ' connection string to a database name that is never created, and table Ordini. The
        ' program ends its own process, so it cannot run inside the test host.
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" Ordini", GetType(TriggerProgram).Assembly.Location, azione, StandIn.ConnectionString(StandIn.NewName("manca014")))) With {.UseShellExecute = False}
        Using child = Process.Start(info)
            ' The two-minute bound keeps a child that never ends from blocking the run.
            If Not child.WaitForExit(120000) Then child.Kill()
            Assert.Equal(99, child.ExitCode)
        End Using
    End Sub

End Class
