Namespace Data

    ''' <summary>
    ''' DataSet helpers shared by FdDatabase.Commit(DataSet), UI.Common.FdData and the commit
    ''' functions of the other parts.
    ''' </summary>
    Public Class FdDataSet

        ''' <summary>
        ''' Returns the tables of the dataset with every parent table before the tables that refer
        ''' to it through a DataRelation; otherwise the dataset's own order is kept. A relation of a
        ''' table to itself does not count. Example: [Righe, Testate], Righe child of Testate, gives
        ''' [Testate, Righe].
        ''' </summary>
        Public Shared Function GetDataTablesParentChildSorted(ByVal dataSet As DataSet) As DataTable()
            Dim sorted As New List(Of DataTable)
            Dim pending As New List(Of DataTable)
            For Each table As DataTable In dataSet.Tables
                pending.Add(table)
            Next
            Do While pending.Count > 0
                Dim placed As DataTable = Nothing
                For Each table As DataTable In pending
                    Dim parentsPlaced As Boolean = True
                    For Each relation As DataRelation In table.ParentRelations
                        If relation.ParentTable IsNot table AndAlso Not sorted.Contains(relation.ParentTable) Then
                            parentsPlaced = False
                            Exit For
                        End If
                    Next
                    If parentsPlaced Then
                        placed = table
                        Exit For
                    End If
                Next
                ' A cycle of relations leaves no table free: the first pending one goes next.
                If placed Is Nothing Then placed = pending(0)
                sorted.Add(placed)
                pending.Remove(placed)
            Loop
            Return sorted.ToArray()
        End Function

    End Class

End Namespace
