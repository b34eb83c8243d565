Imports System.Data
Imports Vellelio.Data

Namespace UI.Common
Public Class FdData

#Region "Methods"

    ' Fa un Commit su tutti i dati
    Public Shared Function FdCommit(ByVal dataSetSources As DataSet, ByVal dataSetDestination As DataSet, ByVal databaseDestination As FdDatabase) As Boolean

        Return FdCommit(FdDataSet.GetDataTablesParentChildSorted(dataSetSources), dataSetDestination, databaseDestination)

    End Function

    ' Fa un Commit su una sola tabella
    Public Shared Function FdCommit(ByVal tableSource As DataTable, ByVal dataSetDestination As DataSet, ByVal databaseDestination As FdDatabase) As Boolean

        Return FdCommit(New DataTable() {tableSource}, dataSetDestination, databaseDestination)

    End Function

    ' Fa un Commit su tutte le tabelle
    Public Shared Function FdCommit(ByVal tablesSources() As DataTable, ByVal dataSetDestination As DataSet, ByVal databaseDestination As FdDatabase) As Boolean

        ' Solo se i dati della Temp sono cambiati leggo il Database
        ' quindi cerco il Changed poi annullo le modifiche nell'array
        Dim changes As Boolean = False
        Dim changedRecords(tablesSources.Length - 1) As DataTable
        Dim recordsChanged As Integer = 0
        For Each tableTemp As DataTable In tablesSources
            Dim changedTable As DataTable = tableTemp.GetChanges()
            If Not (changedTable Is Nothing) Then
                changes = True

                ' Copio solo se esiste qualche modifica
                changedRecords(recordsChanged) = tableTemp

                changedTable.Dispose()
                recordsChanged += 1
            End If
        Next

        If changes Then

            ReDim Preserve changedRecords(recordsChanged - 1)

            ' Eseguo il Commit su tutte le modifiche
            Try
                ' Commit accepts the changes, which drops the deleted rows: they are copied first,
                ' so that they leave the destination too.
                Dim deletedRecords(changedRecords.Length - 1) As DataTable
                For index As Integer = 0 To changedRecords.Length - 1
                    deletedRecords(index) = changedRecords(index).GetChanges(DataRowState.Deleted)
                Next
                databaseDestination.Commit(changedRecords)

                ' Se Ok eseguo l'AcceptChanges
                For Each table As DataTable In changedRecords
                    table.AcceptChanges()
                    dataSetDestination.Merge(table, False, MissingSchemaAction.Ignore)
                Next
                ' Merge marks the matching destination rows Deleted; accepting that removes them.
                For Each deleted As DataTable In deletedRecords
                    If deleted IsNot Nothing AndAlso dataSetDestination.Tables.Contains(deleted.TableName) Then
                        ' Deletions the destination had not saved yet stay pending.
                        Dim unsaved() As DataRow = dataSetDestination.Tables(deleted.TableName).Select("", "", DataViewRowState.Deleted)
                        dataSetDestination.Merge(deleted, False, MissingSchemaAction.Ignore)
                        For Each row As DataRow In dataSetDestination.Tables(deleted.TableName).Select("", "", DataViewRowState.Deleted)
                            If Array.IndexOf(unsaved, row) = -1 Then row.AcceptChanges()
                        Next
                    End If
                Next
            Catch ex As FdDatabaseCommitException

                ' Se Ko Rigetto le modifiche nelle Tabelle Temp, cioè effettua un RollBack delle modifiche
                For Each table As DataTable In changedRecords
                    table.RejectChanges()
                Next
                FdMsgBox.ErrorWarning(ex.Message, False)
                Return False
            End Try

            Return True
        Else
            ' Se Non ci sono Changes esco senza fare niente
        End If

    End Function

#End Region

End Class
End Namespace
