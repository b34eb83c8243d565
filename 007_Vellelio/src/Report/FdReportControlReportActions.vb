' Lists the three report actions with fixed values 0, 1 and 2.
Namespace Report

#Region " Enumerations "

    Public Enum FdReportControlReportActions
        Print = 0
        Preview = 1
        Export = 2
    End Enum

#End Region

End Namespace
