Namespace UI

    Partial Public Class FdFormBase

        Partial Public Class FdHandlerDataTableColumnChangingCollection

            ''' <summary>
            ''' Hooks the form's column check to a table as it joins the list, so each change of a
            ''' column value runs FdDataTable_ColumnChanging.
            ''' </summary>
            Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
                AddHandler DirectCast(value, DataTable).ColumnChanging, AddressOf _FdForm.FdDataTableOnColumnChanging
            End Sub

            Private Sub FdRemoveHandler(ByVal table As DataTable)
                RemoveHandler table.ColumnChanging, AddressOf _FdForm.FdDataTableOnColumnChanging
            End Sub

        End Class

    End Class

End Namespace
