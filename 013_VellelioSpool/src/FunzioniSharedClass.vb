Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Funzioni di servizio dello spool: stampante predefinita della postazione (letta e cambiata
''' per il tempo di una stampa, GestioneSpoolImmediato, ComboBoxPrinters, 002 e 003) e numero di
''' pagine di un report.
''' </summary>
Public Class FunzioniSharedClass

    <DllImport("winspool.drv", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SetDefaultPrinter(ByVal name As String) As Boolean
    End Function

    ''' <summary>
    ''' The default printer of this station ("" when none). The list of installed printers is read
    ''' first, so a default changed meanwhile (also by SetPrinterDefault) is seen.
    ''' </summary>
    Public Shared Function GetPrinterDefault(ByVal silenzioso As Boolean) As String
        Try
            If PrinterSettings.InstalledPrinters.Count = 0 Then Return ""
            Dim settings As New PrinterSettings
            If settings.IsDefaultPrinter Then Return settings.PrinterName
            Return ""
        Catch ex As Exception
            If Not silenzioso Then MsgBox_Fatto.Warning(Nothing, Traduci("Impossibile leggere la stampante predefinita") & ":" & CrLfDoppio() & ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Makes the named installed printer the station's default: winspool on Windows, the CUPS user
    ''' default (lpoptions -d) elsewhere. False for an empty or not installed name, or when the
    ''' system refuses; the message is shown only when not silenzioso.
    ''' </summary>
    Public Shared Function SetPrinterDefault(ByVal nomeStampante As String, ByVal silenzioso As Boolean) As Boolean
        Dim installata As Boolean = False
        For Each stampante As String In PrinterSettings.InstalledPrinters
            If String.Compare(stampante, nomeStampante, True) = 0 Then installata = True
        Next
        Dim esito As Boolean = False
        If installata Then
            Try
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    esito = SetDefaultPrinter(nomeStampante)
                Else
                    Dim info As New ProcessStartInfo("lpoptions", "-d """ & nomeStampante & """")
                    info.UseShellExecute = False
                    info.RedirectStandardOutput = True
                    info.RedirectStandardError = True
                    Using p As Process = Process.Start(info)
                        p.StandardOutput.ReadToEnd()
                        p.StandardError.ReadToEnd()
                        p.WaitForExit()
                        esito = (p.ExitCode = 0)
                    End Using
                End If
            Catch ex As Exception
                esito = False
            End Try
        End If
        If Not esito AndAlso Not silenzioso Then
            MsgBox_Fatto.Warning(Nothing, Traduci("Impossibile impostare come predefinita la stampante") & TraApici(nomeStampante, "'", "'", True))
        End If
        Return esito
    End Function

    ''' <summary>Numero di pagine del report con i dati e le opzioni di stampa che ha ora.</summary>
    Public Shared Function TotalePagineGet(ByVal report As ReportDocument) As Integer
        Return report.FormatEngine.GetLastPageNumber(New ReportPageRequestContext)
    End Function

End Class
