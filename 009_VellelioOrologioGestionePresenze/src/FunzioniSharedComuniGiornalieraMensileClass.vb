' Lays out one day's clock punches as report rows. Each input row carries an EntrataUscita flag
' and a DataOra time, and the result is an ElaborazioneComuneDataSet whose Timbrature table holds
' six entry and six exit slots per row. Esegui counts entries and exits, then adds one extra row
' for each further block of six. It writes entries and exits as HH:mm in input order, then uses
' colour columns to flag unmatched slots and exits earlier than their paired entry. The entry and
' exit Date arrays filled along the way are what the final checks compare.
Imports Vellelio.UI.Common

Public Class FunzioniSharedComuniGiornalieraMensileClass

  Public Shared Function Esegui(ByVal vettoreTimbratureGiornaliere() As DataRow) As ElaborazioneComuneDataSet

    Dim datiElaborati As New ElaborazioneComuneDataSet
    Dim vettoreEntrate() As Date = {}
    Dim vettoreUscite() As Date = {}
    Dim numeroTimbrateEntrate, numeroTimbrateUscite, minTimbrate, maxTimbrate, contatore, colonnaNelRigo, indice, numRecordDaCreare As Integer

    Dim vettoreAggiuntivo() As ElaborazioneComuneDataSet.TimbratureRow = {}

    Dim nrTimbrate As Integer

    Dim primaRiga As ElaborazioneComuneDataSet.TimbratureRow
    Dim pos1, i As Integer

    'creo il primo rigo
    primaRiga = datiElaborati.Timbrature.NewTimbratureRow
    ' The first row is added before anything else, so even an empty punch array returns one row
    ' with Errore False and no times.
    datiElaborati.Timbrature.AddTimbratureRow(primaRiga)

    'inizializzo le variabili
    contatore = 0
    nrTimbrate = 0
    ReDim vettoreEntrate(-1)
    ReDim vettoreUscite(-1)

    'conto quante timbrate ci sono e di che tipo
    If vettoreTimbratureGiornaliere.Length Then
      numeroTimbrateEntrate = 0
      numeroTimbrateUscite = 0
      For i = 0 To vettoreTimbratureGiornaliere.Length - 1
        ' This count treats every value other than "E" as an exit, whereas the exit-filling loop
        ' below only picks up "U".
        If vettoreTimbratureGiornaliere(i)("EntrataUscita").ToString = "E" Then
          numeroTimbrateEntrate += 1
        Else
          numeroTimbrateUscite += 1
        End If
      Next

      ' The arrays are sized to the counts so the filling loops can write by position; a count of
      ' 0 gives ReDim to -1, which is an empty array.
      ReDim Preserve vettoreEntrate(numeroTimbrateEntrate - 1)
      ReDim Preserve vettoreUscite(numeroTimbrateUscite - 1)

      ' maxTimbrate takes the larger count and minTimbrate the smaller.
      If numeroTimbrateEntrate >= numeroTimbrateUscite Then
        maxTimbrate = numeroTimbrateEntrate
        minTimbrate = numeroTimbrateUscite
      Else
        maxTimbrate = numeroTimbrateUscite
        minTimbrate = numeroTimbrateEntrate
      End If

      'ricavo il numero dei record aggiuntivi (1 record aggiuntivo ogni 6 timbrate) (-1 poichè a seconda degli indici che partono da 0 e da 1);
      maxTimbrate = MathClass.Arrotonda((maxTimbrate - 1) / 6, 0, 0)


      'ridimensiono il vettore del numero di righe aggiuntivi;
      If maxTimbrate >= 1 Then
        ReDim Preserve vettoreAggiuntivo(maxTimbrate - 1)

        ' The extra rows are appended to the table after primaRiga, and vettoreAggiuntivo keeps
        ' references to them so later steps can address extra row k as vettoreAggiuntivo(k - 1).
        For numRecordDaCreare = 0 To maxTimbrate - 1
          vettoreAggiuntivo(numRecordDaCreare) = datiElaborati.Timbrature.NewTimbratureRow
          datiElaborati.Timbrature.AddTimbratureRow(vettoreAggiuntivo(numRecordDaCreare))
        Next
      End If


      'le prime 6 entrate devono essere inserite nel primo rigo, al sesto sforo passo al rigo successivo e continuo ad inserire le entrate

      'inizio inserendo le entrate nel dettaglio
      pos1 = 0
      contatore = 0
      nrTimbrate = 0
      For i = 0 To vettoreTimbratureGiornaliere.Length - 1
        If vettoreTimbratureGiornaliere(i)("EntrataUscita").ToString = "E" Then
          nrTimbrate += 1
          ' Reaching a seventh punch moves to the next row and restarts at column 1. With 13
          ' entries, entries 1-6 go to primaRiga, 7-12 to vettoreAggiuntivo(0), and entry 13 to
          ' column Entrata1 of vettoreAggiuntivo(1).
          If nrTimbrate = 7 Then
            contatore += 1
            nrTimbrate = 1
          End If
          If contatore = 0 Then
            primaRiga("Entrata" & nrTimbrate) = CDate(vettoreTimbratureGiornaliere(i)("DataOra")).ToString("HH:mm")
          Else
            vettoreAggiuntivo(contatore - 1)("Entrata" & nrTimbrate) = CDate(vettoreTimbratureGiornaliere(i)("DataOra")).ToString("HH:mm")
          End If

          ' The raw DataOra is also kept in input order so that entry n can be paired with exit n
          ' below.
          vettoreEntrate(pos1) = vettoreTimbratureGiornaliere(i)("DataOra")
          pos1 += 1
        End If
      Next


      'adesso riempio le uscite,
      pos1 = 0
      contatore = 0
      nrTimbrate = 0
      For i = 0 To vettoreTimbratureGiornaliere.Length - 1
        If vettoreTimbratureGiornaliere(i)("EntrataUscita").ToString = "U" Then
          nrTimbrate += 1
          ' Exits follow the same six-per-row split as entries, writing into the Uscita columns.
          If nrTimbrate = 7 Then
            contatore += 1
            nrTimbrate = 1
          End If
          If contatore = 0 Then
            primaRiga("Uscita" & nrTimbrate) = CDate(vettoreTimbratureGiornaliere(i)("DataOra")).ToString("HH:mm")
          Else
            vettoreAggiuntivo(contatore - 1)("Uscita" & nrTimbrate) = CDate(vettoreTimbratureGiornaliere(i)("DataOra")).ToString("HH:mm")
          End If
          vettoreUscite(pos1) = vettoreTimbratureGiornaliere(i)("DataOra")
          pos1 += 1
        End If
      Next
    End If

    'controllo che ogni entrata abbia la sua uscita
    primaRiga.Errore = False
    ' Errore is set on the first row only, whichever row the mismatch falls in.
    If vettoreUscite.Length <> vettoreEntrate.Length Then
      primaRiga.Errore = True
    End If

    If vettoreEntrate.Length > vettoreUscite.Length Then
      ' Slots beyond the shorter list are marked missing with the MANCA colour and a ":"
      ' placeholder. The row comes from i / 6 through Arrotonda, and the column is i + 1 minus six
      ' for each preceding row.
      For i = vettoreUscite.Length To vettoreEntrate.Length - 1
        contatore = MathClass.Arrotonda(i / 6, 0, 0)
        If contatore = 0 Then
          primaRiga("ColoreU" & (i + 1).ToString) = Globale.ColoriSuReportEnum.MANCA.ToString
          primaRiga("Uscita" & (i + 1).ToString) = ":"
        Else
          vettoreAggiuntivo(contatore - 1)("ColoreU" & (i + 1 - contatore * 6).ToString) = Globale.ColoriSuReportEnum.MANCA.ToString
          vettoreAggiuntivo(contatore - 1)("Uscita" & (i + 1 - contatore * 6).ToString) = ":"
        End If

      Next
    Else
      If vettoreUscite.Length > vettoreEntrate.Length Then
        ' Mirrors the branch above, marking missing entries when there are more exits than
        ' entries.
        For i = vettoreEntrate.Length To vettoreUscite.Length - 1
          contatore = MathClass.Arrotonda(i / 6, 0, 0)
          If contatore = 0 Then
            primaRiga("ColoreE" & (i + 1).ToString) = Globale.ColoriSuReportEnum.MANCA.ToString
            primaRiga("Entrata" & (i + 1).ToString) = ":"
          Else
            vettoreAggiuntivo(contatore - 1)("ColoreE" & (i + 1 - contatore * 6).ToString) = Globale.ColoriSuReportEnum.MANCA.ToString
            vettoreAggiuntivo(contatore - 1)("Entrata" & (i + 1 - contatore * 6).ToString) = ":"
          End If

        Next
      End If
    End If

    'segnalo le uscite inferiori all'entrata corrispondente
    For indice = 0 To minTimbrate - 1
      ' An exit earlier than its entry colours both cells with USCITAINFERIORE.
      If vettoreUscite(indice) < vettoreEntrate(indice) Then
        contatore = MathClass.Arrotonda(indice / 6, 0, 0)
        ' The column 1 to 6 within the row.
        colonnaNelRigo = indice + 1 - (contatore * 6)

        If contatore = 0 Then
          primaRiga("ColoreU" & colonnaNelRigo.ToString) = Globale.ColoriSuReportEnum.USCITAINFERIORE.ToString
          primaRiga("ColoreE" & colonnaNelRigo.ToString) = Globale.ColoriSuReportEnum.USCITAINFERIORE.ToString
        Else
          vettoreAggiuntivo(contatore - 1)("ColoreU" & colonnaNelRigo.ToString) = Globale.ColoriSuReportEnum.USCITAINFERIORE.ToString
          vettoreAggiuntivo(contatore - 1)("ColoreE" & colonnaNelRigo.ToString) = Globale.ColoriSuReportEnum.USCITAINFERIORE.ToString
        End If

      End If
    Next
    Return datiElaborati

  End Function

End Class
