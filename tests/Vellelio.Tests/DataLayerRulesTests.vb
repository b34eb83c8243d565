Imports Vellelio.Data
Imports Xunit

''' <summary>
''' Rules of the data layer that need no server: commit order, partial keys, SqlClient for SQL
''' Server connection strings, text conversion of column values.
''' </summary>
Public Class DataLayerRulesTests

    ''' <summary>
    ''' Every key column is a String and the primary key follows the order of the names: "Ordini"
    ''' has the key (Ordine, Cliente).
    ''' </summary>
    Private Shared Function NewTable(ByVal name As String, ParamArray keys() As String) As DataTable
        Dim table As New DataTable(name)
        For Each key As String In keys
            table.Columns.Add(key, GetType(String))
        Next
        table.PrimaryKey = Array.ConvertAll(keys, Function(k) table.Columns(k))
        Return table
    End Function

    <Fact>
    Public Sub CommitOrderPutsEveryParentBeforeItsChildren()
        Dim ds As New DataSet
        Dim righe = NewTable("Righe", "Riga", "Ordine")
        Dim ordini = NewTable("Ordini", "Ordine", "Cliente")
        Dim clienti = NewTable("Clienti", "Cliente")
        ' The tables go in child first, so the expected order is the reverse of the insertion
        ' order; relations made with False add no constraints, which Ordine alone could not meet,
        ' since it is only part of the key of Ordini.
        ds.Tables.AddRange({righe, ordini, clienti})
        ds.Relations.Add("OrdiniRighe", ordini.Columns("Ordine"), righe.Columns("Ordine"), False)
        ds.Relations.Add("ClientiOrdini", clienti.Columns("Cliente"), ordini.Columns("Cliente"), False)

        Dim sorted = FdDataSet.GetDataTablesParentChildSorted(ds)

        Assert.Equal({"Clienti", "Ordini", "Righe"}, Array.ConvertAll(sorted, Function(t) t.TableName))
    End Sub

    <Fact>
    Public Sub FindWithAPartialKeyReadsNothingAndAFullKeyUsesTheLoadedRow()
        Dim table = NewTable("CfgNomiUtenti", "NomeUtente", "Ambiente")
        table.Rows.Add("mario", "PROD")
        ' No database: a read from it would throw.
        Dim adapter As New FdTable(table)

        ' The second key value is Nothing: the lookup answers False and leaves Row empty instead
        ' of matching "mario" alone.
        Assert.False(adapter.Find(New Object() {"mario", Nothing}))
        Assert.Null(adapter.Row)
        Assert.True(adapter.Find(New Object() {"mario", "PROD"}))
        Assert.Equal("PROD", adapter.Row("Ambiente"))
    End Sub

    <Fact>
    Public Sub SqlServerOleDbStringsGoThroughSqlClientWithoutProvider()
        ' A SQLOLEDB provider string selects SqlClient, and the Provider keyword is dropped while
        ' keywords such as Initial Catalog are kept.
        Using db As New FdDatabase("Provider=SQLOLEDB.1;Persist Security Info=False;User ID=sa;Initial Catalog=SelveLia;Data Source=127.0.0.1")
            Assert.Equal(FdDatabase.ConnectionTypes.SqlClient, db.ConnectionType)
            Assert.DoesNotContain("Provider", db.ConnectionString, StringComparison.OrdinalIgnoreCase)
            Assert.Contains("Initial Catalog=SelveLia", db.ConnectionString)
        End Using
    End Sub

    <Fact>
    Public Sub SetByStringConvertsToTheColumnTypeAndEmptyToNull()
        Dim table As New DataTable("T")
        Dim quantita = table.Columns.Add("Quantita", GetType(Integer))
        Dim attivo = table.Columns.Add("Attivo", GetType(Boolean))
        Dim adapter As New FdTable(table)
        adapter.NewRow(False, True)

        ' The text is converted to the column's type: "42" is stored as the Integer 42 and read
        ' back as "42".
        adapter.SetByString(quantita, "42")
        adapter.SetByString(attivo, "True")
        Assert.Equal(42, adapter.Row(quantita))
        Assert.Equal("42", adapter.GetInString(quantita))
        Assert.True(CBool(adapter.Row(attivo)))

        ' Empty text stores DBNull, which reads back as "", while text that can't be converted
        ' throws; the test accepts an exception of any type.
        adapter.SetByString(quantita, "")
        Assert.True(adapter.Row.IsNull(quantita))
        Assert.Equal("", adapter.GetInString(quantita))
        Assert.ThrowsAny(Of Exception)(Sub() adapter.SetByString(quantita, "quaranta"))
    End Sub

End Class
