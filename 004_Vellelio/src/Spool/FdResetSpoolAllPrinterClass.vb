' Clears every printer's queue through late-bound WMI calls: it stops the Spooler service if it is
' running, deletes each file in the spool printers directory, starts the service again and reports
' the result to the user in a message box on the given form.
Imports FdMsgBoxs
Imports System.Windows.Forms

Namespace Spool
Public Class FdResetSpoolAllPrinterClass
    Public Shared Sub ResetSpool(ByVal frm As Form)

        Dim allPrinters As Object
        Dim oServiceContainer As Object
        Dim oService As Object
        Dim FilesToDelete As Object
        Dim oFiles As Object

        Dim nFiles As Integer

        ' Apro connessione di tipo WMI
        allPrinters = GetObject("winmgmts:\\.\root\cimv2")

        ' Ottengo il servizio Spooler
        nFiles = 0
        oServiceContainer = allPrinters.ExecQuery("Select * from Win32_Service where Name = " + "'Spooler'")

        ' Fermo il servizio spooler
        For Each oService In oServiceContainer
            ' The service is stopped only when it is running; the name check repeats the query's
            ' own filter.
            If oService.State.ToString.ToUpper = "RUNNING" And oService.name.ToString.ToUpper = "SPOOLER" Then
                oService.StopService()
            End If
        Next

        ' Effettuo la count dei file da cancellare
        FilesToDelete = allPrinters.ExecQuery("ASSOCIATORS OF {Win32_Directory.Name='C:\Windows\system32\spool\printers'} Where ResultClass = CIM_DataFile")

        ' Cancello tutto nella dir delle stampanti
        For Each oFiles In FilesToDelete
            ' A WMI Delete result of 0 means success, so only files actually removed are counted.
            If oFiles.Delete() = 0 Then
                nFiles = nFiles + 1
            End If
        Next

        ' Avvio di nuovo lo spooler
        For Each oService In oServiceContainer
            ' The collection from the first query is reused, and a start is requested whether or
            ' not the service was running before.
            If oService.name.ToString.ToUpper = "SPOOLER" Then
                oService.StartService()
            End If
        Next

        ' The file count is halved, rounding up, to give the reported number of jobs: 5 files give
        ' 3, 4 give 2, 1 gives 1 and 0 stays 0.
        nFiles = (nFiles + 1) \ 2

        ' A count of zero shows a message that no print jobs were found, rather than a deletion
        ' total.
        If nFiles = 0 Then
            MsgBox_Fatto.Information(frm, Traduci("Funzione") & TraApici("FdResetSpoolAllPrinterClass.ResetSpool") & CrLf() & _
            Traduci("Cancellazione di tutti i report di tutte le stampanti") & CrLfDoppio() & _
            Traduci("Nessuna stampa è stata trovata") & CrLfDoppio() & _
            Traduci("Se non si riesce a stampare il motivo del blocco delle stampanti non è imputabile ai report in coda"))
        Else
            MsgBox_Fatto.Information(frm, Traduci("Tutti i report in coda sono stati cancellati, se le stampanti erano bloccate il problema dovrebbe essere risolto") & CrLfDoppio() & Traduci("Numero di report cancellati:") & TraApici(nFiles.ToString))
        End If

    End Sub
End Class
End Namespace
