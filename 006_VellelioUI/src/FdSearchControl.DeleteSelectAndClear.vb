Imports Vellelio.Configuration
Imports System.ComponentModel

Partial Public Class FdSearchControl
    Inherits UserControl

    ''' <summary>
    ''' deletes the selected records
    ''' </summary>
    Public Sub FdDelete()
        ' With nothing selected, no event is raised.
        If Me.lsvSearchResults.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If Not FdAllowDelete Then
            Exit Sub
        End If

        ' One CancelEventArgs serves both events, so a cancel set in FdDeleteBefore is still set
        ' in FdDeleteBegin.
        Dim e As New CancelEventArgs
        RaiseEvent FdDeleteBefore(Me, e)

        If e.Cancel Then
            Exit Sub
        End If

        RaiseEvent FdDeleteBegin(Me, e)

        If e.Cancel Then
            Exit Sub
        End If

        'Chiedo se l'utente vuole veramente cancellare
        If Vellelio.MsgBox_Fatto.Question(Nothing, Traduci("Sei sicuro di voler cancellare la/le righe selezionata/e e tutti le righe dalle tabelle correlate?"), Vellelio.MsgBox_Fatto.QuestionBoxDefaultButton.No) = Windows.Forms.DialogResult.No Then
            RaiseEvent FdDeleteAbort(Me, e)
            Exit Sub
        End If


        Try
            ' Same schema, no rows; it collects the values of the deleted rows for the events,
            ' because deleted rows can no longer be read.
            Dim Backup As DataTable = _tableInfo.Table.Clone
            If FdDatabase IsNot Nothing Then
                'gestione database

                Dim key(_dataset.Tables(_tableName).PrimaryKey.Length - 1) As Object
                Dim keyc(_dataset.Tables(_tableName).PrimaryKey.Length - 1) As String

                For i = 0 To _dataset.Tables(_tableName).PrimaryKey.Length - 1
                    keyc(i) = _dataset.Tables(_tableName).PrimaryKey(i).ColumnName
                Next

                Dim tbl As New Data.FdTable(FdDatabase, _tableInfo.Table)
                tbl.Table.TableName = FdTableName
                ' Emptied so that the commit carries only the rows loaded as Deleted in the loop
                ' below.
                tbl.Table.Clear()

                For Each it As ListViewItem In lsvSearchResults.SelectedItems
                    ' Ricavo la vera riga da cancellare, ovvero quella nella tabella principale e
                    ' non nella tabella di ricerca che potrebbe essere stata eseguita
                    ' attraverso i fields
                    Dim OringinalRow As DataRow
                    OringinalRow = CType(it.Tag, DataRow)
                    Dim RowSearchOfOriginalRow As DataRow = FdSearchWorkingRow(OringinalRow, key, keyc)

                    'inserisco la riga da cancellare nella tabella clone che sara' poi oggetto
                    'della cancellazione all'evento successivo
                    Dim BackupRow As DataRow
                    BackupRow = Backup.LoadDataRow(RowSearchOfOriginalRow.ItemArray, True)

                    'inserisco la riga nella tabella che la segna per la cancellazione
                    Dim db As DataRow
                    ' The row is loaded with AcceptChanges, so it starts Unchanged and Delete only
                    ' marks it Deleted instead of dropping it, which lets the commit see it as a
                    ' deletion.
                    db = tbl.Table.LoadDataRow(RowSearchOfOriginalRow.ItemArray, True)
                    db.Delete()

                    ' cancello la riga originale
                    If Not RowSearchOfOriginalRow Is OringinalRow Then
                        OringinalRow.Delete()
                    End If

                    RaiseEvent FdRowRemoved(Me, New FdRowEventArgs(BackupRow, -1))
                Next
                ' recupero le tabelle da committare
                Dim e2 As New FdDeleteBeforeCommitEventArgs(Backup)
                RaiseEvent FdDeleteCommitBefore(Me, e2)

                ' creo la lista delle tabelle che faranno parte dell'operazione di commit
                Dim RcTables(0) As DataTable
                Dim index As Integer = 0
                If e2.RelatedCommitTables.Length = 0 OrElse e2.CommitSearchTableBeforeOfRelatedTables Then
                    RcTables(0) = tbl.Table
                    index = 1
                End If

                If Not e2.RelatedCommitTables.Length = 0 Then
                    For Each itab As DataTable In e2.RelatedCommitTables
                        ' Skips empty entries and any table named like the search table, so that
                        ' table is committed only once.
                        If itab Is Nothing OrElse itab.TableName = tbl.Table.TableName Then Continue For
                        ReDim Preserve RcTables(index)
                        RcTables(index) = itab
                        index += 1
                    Next
                    If Not e2.CommitSearchTableBeforeOfRelatedTables Then
                        ReDim Preserve RcTables(index)
                        RcTables(index) = tbl.Table
                    End If
                End If

                ' eseguo il commit
                FdDatabase.Commit(RcTables)
                RaiseEvent FdDeleteCommitAfter(Me, New FdDeleteAfterCommitEventArgs(False))

            Else
                'Cancellazione senza db associato


                Dim key(_dataset.Tables(_tableName).PrimaryKey.Length - 1) As Object
                Dim keyc(_dataset.Tables(_tableName).PrimaryKey.Length - 1) As String

                For i = 0 To _dataset.Tables(_tableName).PrimaryKey.Length - 1
                    keyc(i) = _dataset.Tables(_tableName).PrimaryKey(i).ColumnName
                Next

                For Each it As ListViewItem In lsvSearchResults.SelectedItems
                    ' Ricavo la vera riga da cancellare, ovvero quella nella tabella principale e
                    ' non nella tabella di ricerca che potrebbe essere stata eseguita
                    ' attraverso i fields
                    Dim OringinalRow As DataRow
                    OringinalRow = CType(it.Tag, DataRow)
                    Dim RowSearchOfOriginalRow As DataRow = FdSearchWorkingRow(OringinalRow, key, keyc)

                    'inserisco la riga da cancellare nella tabella clone che sara' poi oggetto
                    'della cancellazione all'evento successivo
                    Dim BackupRow As DataRow
                    BackupRow = Backup.LoadDataRow(RowSearchOfOriginalRow.ItemArray, True)

                    OringinalRow.Delete()
                    ' Keeps Delete from being called twice on the same row when the search row is
                    ' the original row.
                    If Not RowSearchOfOriginalRow Is OringinalRow Then
                        RowSearchOfOriginalRow.Delete()
                    End If
                    RaiseEvent FdRowRemoved(Me, New FdRowEventArgs(BackupRow, -1))
                Next
            End If

            'cancello le righe dal controllo
            For i As Integer = Me.lsvSearchResults.SelectedItems.Count - 1 To 0 Step -1
                Me.lsvSearchResults.Items.Remove(Me.lsvSearchResults.SelectedItems(i))
            Next
            Backup.Dispose()
            Backup = Nothing
            RaiseEvent FdDeleteEnd(Me, System.EventArgs.Empty)
            ' Only with a database; without one the rows were already deleted in memory.
            If Not FdDatabase Is Nothing Then
                FdPerformSearch(False, False)
            End If

        Catch Ex As Data.FdDatabaseCommitException
            For Each it As ListViewItem In lsvSearchResults.SelectedItems
                Dim r As DataRow = CType(it.Tag, DataRow)
                If r.RowState = DataRowState.Deleted Then r.RejectChanges()
            Next
            Vellelio.MsgBox_Fatto.Warning(Nothing, Ex.Message, False)
            ' True reports a failed commit; other exceptions only show the message and raise no
            ' FdDeleteCommitAfter.
            RaiseEvent FdDeleteCommitAfter(Me, New FdDeleteAfterCommitEventArgs(True))
        Catch Ex As Exception
            Vellelio.MsgBox_Fatto.Warning(Nothing, Ex.Message, False)
        End Try

    End Sub

    ''' <summary>
    ''' Select all rows in search control window
    ''' </summary>
    Public Sub FdSelectAll()
        For i = 0 To lsvSearchResults.Items.Count - 1
            lsvSearchResults.Items(i).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Shows the detail window of fields
    ''' </summary>
    ''' <param name="tutti">TRUE = mostra tutti i Fields, FALSE = mostra solo quelli visibili</param>
    Public Sub FdShowFields(ByVal tutti As Boolean)
        If lsvSearchResults.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim D As New FdSearchDettaglioCampiForm
        Try
            ' TopLevelControl may be missing or not a Form; the error is ignored and the dialog
            ' keeps its default TopMost.
            D.TopMost = CType(Me.TopLevelControl, Form).TopMost
        Catch
        End Try

        D.SearchControl = Me
        D.posizione = lsvSearchResults.SelectedItems(0).Index
        D.tutti = tutti
        ' On OK the item the dialog ended on becomes the only selection and is scrolled into view.
        If D.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            lsvSearchResults.SelectedItems.Clear()
            lsvSearchResults.Items(D.posizione).Selected = True
            ' As in FdSelectItem: Mono's ListView may throw where the row can't be scrolled to.
            Try
                lsvSearchResults.EnsureVisible(D.posizione)
            Catch ex As ArgumentOutOfRangeException
            End Try

        End If
    End Sub

    ''' <summary>
    ''' azzera tutti i fields puliti
    ''' </summary>
    Public Sub FdClearFields()
        ' Only FdSearchControlBase children that allow clearing are reset; FdFieldsCleared is
        ' raised even if none were.
        For Each ct As Control In pnlFields.Controls
            If TypeOf ct Is FdSearchControlBase Then
                Dim c As FdSearchControlBase
                c = CType(ct, FdSearchControlBase)
                If c.FdCanClear Then
                    c.FdClear()
                End If
            End If
        Next
        RaiseEvent FdFieldsCleared(Me, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' OCCORRENZA DELL'EVENTO CHIAMANTE DEL CONTROLLO FIGLIO
    ''' </summary>
    Private Sub FdReportActivatedPropagazione(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Forwards the child's event with the child as sender.
        RaiseEvent FdReportActivated(sender, e)
    End Sub

End Class
