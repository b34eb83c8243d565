' Delegate signature for handlers receiving sender plus FdReportControlReportedEventArgs.
Namespace Report

    Public Delegate Sub FdReportControlReportedEventHandler(ByVal sender As Object, ByVal e As FdReportControlReportedEventArgs)

End Namespace
