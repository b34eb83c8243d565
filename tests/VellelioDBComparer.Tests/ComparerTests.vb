Imports Xunit

''' <summary>
''' The comparer jobs (DC1-DC5) on two databases of the SQL Server stand-in, through SQL-DMO's stand-in.
''' </summary>
Public Class ComparerTests
    Implements IDisposable

    Private ReadOnly _dbs As New TwoDatabases()
    Private ReadOnly _boxes As New MessageBoxes()

    Private Function Compare(ByVal changes As AdChangesList) As Integer
        Return Comparer.CompareDatabases(_dbs.Info(_dbs.Source), _dbs.Info(_dbs.Destination), changes, New AdCompareObjectList(), True, False)
    End Function

    Private Shared Function Rows(ByVal table As DataTable, ByVal filter As String) As String()
        Return table.Select(filter, "Name").Select(Function(r) r("Name").ToString() & ":" & r("DiffType").ToString()).ToArray()
    End Function

    <Fact>
    Public Sub CompareReportsTheMissingTableColumnAndIndex()
        Dim changes As New AdChangesList()
        Dim result = Compare(changes)
        If _boxes.Texts.Count > 0 Then Throw New Exception(String.Join("|", _boxes.Texts))
        Assert.Equal(1, result)
        ' 0 Added (only in the source), 2 Changed.
        Assert.Equal({"clienti:2", "ordini:0"}, Rows(changes._Tables, ""))
        Assert.Equal({"email:0"}, Rows(changes.TableColumns, "TableName = 'clienti'"))
        Assert.Equal({"ix_clienti_nome:0"}, Rows(changes.TableIndexes, "TableName = 'clienti'"))
        For Each other As DataTable In {changes.TablePKeys, changes.TableUKeys, changes.TableFKeys, changes.TableChecks, changes.TableTriggers}
            Assert.Empty(other.Select("TableName = 'clienti'"))
        Next
        Assert.Equal(0, changes.Functions.Count + changes.Procedures.Count + changes.Views.Count)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        _dbs.Dispose()
    End Sub
End Class
