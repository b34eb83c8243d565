' Delegate signature for handlers receiving sender plus FdReportControlReportingEventArgs.
Namespace Report

    Public Delegate Sub FdReportControlReportingEventHandler(ByVal sender As Object, ByVal e As FdReportControlReportingEventArgs)

End Namespace
