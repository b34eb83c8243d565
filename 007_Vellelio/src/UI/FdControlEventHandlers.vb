' Declares seven event delegate types, each taking the sender plus an argument object.
' FdListViewFillStoppedEventHandler and FdListViewFilledEventHandler pass a plain EventArgs that
' carries no data. The other five each pass their own event-args type, named after the delegate.
Namespace UI

#Region " Delegates "

    Public Delegate Sub FdButtonSearchSearchedEventHandler(ByVal sender As Object, ByVal e As FdButtonSearchSearchedEventArgs)

    Public Delegate Sub FdDataGridCellClickEventHandler(ByVal sender As Object, ByVal e As FdDataGridCellClickEventArgs)

    Public Delegate Sub FdDataGridColumnHeaderClickEventHandler(ByVal sender As Object, ByVal e As FdDataGridColumnHeaderClickEventArgs)

    Public Delegate Sub FdDataGridRowHeaderClickEventHandler(ByVal sender As Object, ByVal e As FdDataGridRowHeaderClickEventArgs)

    Public Delegate Sub FdListViewFillStoppedEventHandler(ByVal sender As Object, ByVal e As EventArgs)

    Public Delegate Sub FdListViewFilledEventHandler(ByVal sender As Object, ByVal e As EventArgs)

    Public Delegate Sub FdListViewItemFilledEventHandler(ByVal sender As Object, ByVal e As FdListViewItemFilledEventArgs)

#End Region

End Namespace
