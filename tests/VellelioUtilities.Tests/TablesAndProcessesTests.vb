Imports System.IO
Imports System.Threading
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' Copying rows between two tables of the same structure; killing the processes that
''' appeared between two snapshots.
''' </summary>
Public Class TablesAndProcessesTests

    ''' <summary>
    ''' Both tables of a test come from here, so they share column order, types and the primary key
    ''' on Articolo that Rows.Find uses below.
    ''' </summary>
    Private Shared Function NewArticoli() As DataTable
        Dim table As New DataTable("Articoli")
        table.Columns.Add("Articolo", GetType(String))
        table.Columns.Add("Prezzo", GetType(Decimal))
        table.PrimaryKey = {table.Columns("Articolo")}
        Return table
    End Function

    <Fact>
    Public Sub RowsAreAddedUpdatedKeptAndDroppedByKey()
        Dim source = NewArticoli(), destination = NewArticoli()
        source.Rows.Add("A", 1D) : source.Rows.Add("B", 2D) : source.Rows.Add("C", 3D)
        ' Worked case: A is equal on both sides, B differs (2 against 9), C is only in the source
        ' and Z only in the destination.
        destination.Rows.Add("A", 1D) : destination.Rows.Add("B", 9D) : destination.Rows.Add("Z", 5D)
        ' AcceptChanges makes these rows Unchanged, so removing Z later leaves a Deleted row; a
        ' row still Added would vanish from the table when deleted.
        destination.AcceptChanges()

        AllineamentoTabelleClass.CopiaIdatiDaUnaTabellaInUnAltraConIdenticaStruttura(source, destination, 0, False, True)

        ' Expected counts for the case above: one new (C), two existing (A, B), one of them equal
        ' (A) and one different (B), and one extra deleted (Z).
        Assert.Equal(1, AllineamentoTabelleClass.quantiNuovi)
        Assert.Equal(2, AllineamentoTabelleClass.quantiEsistenti)
        Assert.Equal(1, AllineamentoTabelleClass.quantiEsistentiUguali)
        Assert.Equal(1, AllineamentoTabelleClass.quantiEsistentiDiversi)
        Assert.Equal(1, AllineamentoTabelleClass.quantiInpiuCancellati)
        Assert.Equal(2D, destination.Rows.Find("B")("Prezzo"))
        Assert.Equal(3D, destination.Rows.Find("C")("Prezzo"))
        ' The default row-state filter skips deleted rows, so DataViewRowState.Deleted is passed
        ' to reach Z.
        Assert.Equal(DataRowState.Deleted, destination.Select("", "", DataViewRowState.Deleted).Single().RowState)
        ' The copy adds no column to the destination.
        Assert.Equal(2, destination.Columns.Count)
    End Sub

    <Fact>
    Public Sub AKeyTheFilterCannotReadStopsTheCopyWithItsError()
        ' Keyed by date: the filter's date literal is not one the table compares here.
        Dim source As New DataTable("Timbrature"), destination As New DataTable("Timbrature")
        For Each table In {source, destination}
            ' Columns.Add returns the new column, so each table gets its Data column and its key
            ' in one statement.
            table.PrimaryKey = {table.Columns.Add("Data", GetType(Date))}
        Next
        ' The same instant is in both tables, so the copy has to look the destination row up by
        ' this date key.
        source.Rows.Add(New Date(2024, 3, 5, 8, 30, 0)) : destination.Rows.Add(New Date(2024, 3, 5, 8, 30, 0))
        ' The EvaluateException is expected to leave the copy unhandled.
        Assert.Throws(Of EvaluateException)(Function() AllineamentoTabelleClass.CopiaIdatiDaUnaTabellaInUnAltraConIdenticaStruttura(source, destination, 0, False, False))
    End Sub

    <Fact>
    Public Sub OnlyTheProcessesStartedBetweenTheSnapshotsAreKilled()
        ' A copy of sleep with a name no other process has.
        Dim program = Path.Combine(Path.GetTempPath(), "dorme014")
        ' The copy is overwritten if present (True), and its file name is the process name that
        ' the filter {"dorme014"} matches.
        File.Copy("/bin/sleep", program, True)
        ' The process stored in before starts ahead of the first snapshot and must survive; the
        ' one stored in after starts between the snapshots.
        Dim before = Process.Start(program, "60"), after As Process = Nothing
        Try
            Using form As New FdProcessiEnumerazioneForm
                form.ProcessiEnumeratore(FdProcessiEnumerazioneForm.SequenzaChiamataEnum.Prima, {"dorme014"})
                after = Process.Start(program, "60")
                ' The pause gives the new process time to be listed before the second snapshot.
                Thread.Sleep(200)
                form.ProcessiEnumeratore(FdProcessiEnumerazioneForm.SequenzaChiamataEnum.Seconda, {"dorme014"})
                ' The check is expected to be True because the second snapshot holds a matching
                ' process that the first one lacks.
                Assert.True(form.ProcessiEccedentiCheck())
                form.ProcessiEccedentiDelete()
            End Using
            ' A bounded wait: the killed process must have exited within five seconds.
            Assert.True(after.WaitForExit(5000))
            Assert.False(before.HasExited)
        Finally
            ' The process stored in before is killed here, as is after if it is still running, so
            ' a failed assertion leaves no 60-second process behind.
            If Not before.HasExited Then before.Kill()
            If after IsNot Nothing AndAlso Not after.HasExited Then after.Kill()
        End Try
    End Sub

End Class
