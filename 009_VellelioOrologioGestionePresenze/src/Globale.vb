Imports Vellelio
Imports Vellelio.Orologio.Library
Imports System
Imports OrologioFULL
Imports SelveLia

Public Class Globale

  Public Shared db As New OrologioFULL.DB.AdDBOrologioFULL
  Public Shared dbSys As New SelveLia.DB.AdDBSelveLia
  Public Shared versione As String = "26-06-2017"

  Public Enum ColoriSuReportEnum
    MANCA
    USCITAINFERIORE
    CALENDARIO
  End Enum

  ''' <summary>
  ''' Legend and hours box of the monthly printout, the same on every person's block: what the two
  ''' colours of FunzioniSharedComuniGiornalieraMensileClass mean, and the box for the month's hours.
  ''' </summary>
  Public Shared legenda1 As String = ColoriSuReportEnum.MANCA.ToString & " (':'): entrata o uscita mancante"
  Public Shared legenda2 As String = ColoriSuReportEnum.USCITAINFERIORE.ToString & ": uscita precedente all'entrata"
  Public Shared oreMensili As String = "Totale ore del mese:"

  ''' <summary>
  ''' Full registry path of the value that caps Crystal Reports print jobs, under HKEY_LOCAL_MACHINE
  ''' for the .NET Framework 4.0 runtime.
  ''' </summary>
  Public Const ChiaveDaModificarePerLimiteDiCrystal As String = _
  "HKEY_LOCAL_MACHINE\SOFTWARE\SAP BusinessObjects\Crystal Reports for .NET Framework 4.0\Report Application Server\Server\PrintJobLimit"

End Class
