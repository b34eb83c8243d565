Imports System.Management
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Report
''' <summary>
''' Object to print/export report
''' </summary>
''' <remarks></remarks>
Public MustInherit Class FdReport

#Region " Printing "

    ''' <summary>
    ''' Print a report
    ''' </summary>
    ''' <param name="report">Report to print</param>
    ''' <param name="dataSource">Datasource for report</param>
    ''' <remarks></remarks>
    Public Shared Sub Print(ByVal report As ReportDocument, ByVal dataSource As Object)
        ' The dialog is created and disposed here; callers passing their own dialog to the other
        ' overload keep ownership of it.
        Dim dlg As New PrintDialog()
        Print(report, dataSource, dlg)
        dlg.Dispose()
        dlg = Nothing
    End Sub
    ''' <summary>
    ''' Print a report
    ''' </summary>
    ''' <param name="report">Report to print</param>
    ''' <param name="dataSource">Datasource for report</param>
    ''' <param name="printDialog">Dialog to choose a printer</param>
    ''' <remarks></remarks>
    Public Shared Sub Print(ByVal report As ReportDocument, ByVal dataSource As Object, ByVal printDialog As PrintDialog)
        ' Ensures PrinterSettings is not Nothing before the dialog fills it and the printer name,
        ' copies and collate values are read back.
        If printDialog.PrinterSettings Is Nothing Then printDialog.PrinterSettings = New PrinterSettings()
        If printDialog.ShowDialog(Form.ActiveForm) = DialogResult.OK Then
            ' Choosing "print to file" in the dialog leads to an export through a second,
            ' save-file dialog rather than to driver output.
            If Not printDialog.PrintToFile Then
                'Print
                With printDialog.PrinterSettings
                    Print(report, dataSource, .PrinterName, .Copies, .Collate)
                End With
            Else
                'Export to file
                Export(report, dataSource)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Print a report using default settings
    ''' </summary>
    ''' <param name="report">Report to print</param>
    ''' <param name="dataSource">Datasource for report</param>
    ''' <param name="printerName">Printer to use (Short name "HP 3220" or long name "hp photosmart 3200 series (Copia 1)")</param>
    ''' <param name="copies">Numbers of copies</param>
    ''' <param name="collate">True if need to collate the copies. If printers.collate=true and printer manage collate set prints.collate to false</param>
    ''' <remarks>
    ''' Many printer don't manage collate: will be print 22233 instead of 12312312
    ''' </remarks>
    Public Shared Sub Print(ByVal report As ReportDocument, ByVal dataSource As Object, ByVal printerName As String, ByVal copies As Integer, ByVal collate As Boolean)
        report.SetDataSource(dataSource)
        report.PrintOptions.PrinterName = printerName
        ' Four paths. A single copy is one job. Uncollated copies are one job. Collated copies go
        ' to the printer only when WMI reports Collate. Otherwise each copy is sent as its own
        ' job, which gives 123 123 instead of 112233. On that last path, copies of zero or less
        ' print nothing.
        If copies = 1 Then
            ' Start and end page 0 print all pages.
            report.PrintToPrinter(1, False, 0, 0)
        ElseIf Not collate Then
            report.PrintToPrinter(copies, False, 0, 0)
        ElseIf GetCollate(report.PrintOptions.PrinterName) Then
            report.PrintToPrinter(copies, collate, 0, 0)
        Else
            For i As Integer = 0 To copies - 1
                report.PrintToPrinter(1, False, 0, 0)
            Next
        End If
        ' The report is closed once printing is sent.
        report.Close()
    End Sub
#End Region

#Region " Export "

    ''' <summary>
    ''' Saves a report in a file
    ''' </summary>
    ''' <param name="report">Report to export</param>
    ''' <param name="dataSource">Datasource for report</param>
    ''' <remarks></remarks>
    Public Shared Sub Export(ByVal report As ReportDocument, ByVal dataSource As Object)
        Dim dlg As New SaveFileDialog()
        dlg.Title = "Export Report"
        ' The array is sized from the enum count, but only entries 0 to 4 are filled. Their order
        ' must follow the filter order because FilterIndex is 1-based: the third filter (Word)
        ' gives FilterIndex 3 and formats(2).
        Dim formats(System.Enum.GetValues(GetType(CrystalDecisions.Shared.ExportFormatType)).Length - 1) As ExportFormatType
        With dlg
            .Filter = "Adobe Acrobat (*.pdf)|*.pdf"
            formats(0) = ExportFormatType.PortableDocFormat
            .Filter &= "|Microsoft Excel (*.xls)|*.xls"
            formats(1) = ExportFormatType.Excel
            .Filter &= "|Microsoft Word (*.doc)|*.doc"
            formats(2) = ExportFormatType.WordForWindows
            .Filter &= "|Rich Text Format (*.rtf)|*.rtf"
            formats(3) = ExportFormatType.RichText
            .Filter &= "|Html 4.0 (*.htm)|*.htm"
            formats(4) = ExportFormatType.HTML40
            If dlg.ShowDialog(Form.ActiveForm) = DialogResult.OK Then
                Export(report, dataSource, dlg.FileName, formats(dlg.FilterIndex - 1))
            End If

        End With
        dlg.Dispose()
        dlg = Nothing
    End Sub
    ''' <summary>
    ''' Saves a report in the specified file
    ''' </summary>
    ''' <param name="report">Report to export</param>
    ''' <param name="dataSource">Datasource for report</param>
    ''' <param name="file">Full-path to the file where saving the report</param>
    ''' <param name="format">Format in which saving the report</param>
    ''' <remarks></remarks>
    Public Shared Sub Export(ByVal report As ReportDocument, ByVal dataSource As Object, ByVal file As String, ByVal format As ExportFormatType)
        report.SetDataSource(dataSource)
        report.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
        report.ExportOptions.ExportFormatType = format
        ''DiskFile options
        Dim opts As New DiskFileDestinationOptions()
        opts.DiskFileName = file
        report.ExportOptions.DestinationOptions = opts
        'Format option
        If format = ExportFormatType.HTML40 Or format = ExportFormatType.HTML32 Then
            Dim opt As New HTMLFormatOptions()
            opt.HTMLFileName = file
            opt.HTMLBaseFolderName = System.IO.Path.GetDirectoryName(file)
            report.ExportOptions.FormatOptions = opt
        End If
        'Export
        report.Export()
        ' Destination and format options are cleared before closing so they don't stay attached to
        ' the document.
        report.ExportOptions.DestinationOptions = Nothing
        report.ExportOptions.FormatOptions = Nothing
        report.Close()
    End Sub
#End Region

#Region " Preview "

    ''' <summary>
    ''' Preview a report
    ''' </summary>
    ''' <param name="report">Report to preview</param>
    ''' <param name="dataSource">Datasource for report</param>
    ''' <remarks></remarks>
    Public Shared Sub Preview(ByVal report As ReportDocument, ByVal dataSource As Object)
        report.SetDataSource(dataSource)
        Dim frm As New FdReportViewerForm()
        frm.crvMain.ReportSource = report
        ' The dialog is modal and owned by the active form. The report is closed only after the
        ' viewer has been disposed.
        frm.ShowDialog(Form.ActiveForm)
        frm.Dispose()
        frm = Nothing
        report.Close()
    End Sub

#End Region

#Region " Utily "

    Private Shared _DefaultPrinter As PrinterSettings
    ''' <summary>
    ''' Gets the default printers
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property DefaultPrinter() As PrinterSettings
        Get
            ' Created on first use and then reused for the life of the process.
            If _DefaultPrinter Is Nothing Then _DefaultPrinter = New System.Drawing.Printing.PrinterSettings()
            Return _DefaultPrinter
        End Get
    End Property

    ''' <summary>
    ''' Check if default printer manage collate and the printer supports it
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetCollate() As Boolean
        Return GetCollate(DefaultPrinter.PrinterName)
    End Function

    ''' <summary>
    ''' Check if the printer manage collate and the printer supports it
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetCollate(ByVal printerName As String) As Boolean
        ''Info on PrinterConfiguration with WMI:
        ''http://msdn.microsoft.com/library/default.asp?url=/library/en-us/wmisdk/wmi/win32_printerconfiguration.asp
        Dim r As Boolean
        Dim found As Boolean = False
        Dim searchCollection As ManagementObjectCollection

        'Read collate info for the printer specified
        Dim selectQuery As String = "SELECT Collate FROM Win32_PrinterConfiguration"
        ' Backslashes are doubled before quotes are escaped; the reverse order would double the
        ' backslash added for each quote. Example: \\srv\HP becomes \\\\srv\\HP. printerName must
        ' not be Nothing.
        selectQuery &= " WHERE Name='" & printerName.Replace("\", "\\").Replace("'", "\'") & "'"
        Dim empSearch As New ManagementObjectSearcher(selectQuery)
        searchCollection = empSearch.Get()
        'Should return a ManagementObject
        Dim resultInstance As ManagementObject
        ' Only the first match is read, and a missing Collate value counts as False.
        For Each resultInstance In searchCollection
            If resultInstance.Properties("Collate").Value Is Nothing Then
                r = False
            Else
                r = Convert.ToBoolean(resultInstance.Properties("Collate").Value)
            End If
            found = True
            Exit For
        Next

        empSearch.Dispose()
        empSearch = Nothing
        searchCollection.Dispose()
        searchCollection = Nothing

        ' A printer that isn't found raises ArgumentException instead of returning False.
        If Not found Then Throw New ArgumentException("La stampante " & printerName & " non è stata trovata.")
        Return r
    End Function

#End Region

End Class
End Namespace
