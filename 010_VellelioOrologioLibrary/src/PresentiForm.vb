' Shows who was present per person, shop and day, built from their clock-in and clock-out records
' and held in the in-memory PresentiDataSet. Chiamante picks the mode: Negozio shows one shop with
' no search fields and searches as soon as the form loads, while Ufficio opens maximized and needs
' at least one checked group. Every search raises FdSearchBegin, which calls RiempiDataSet.
' RiempiDataSet creates rows through AddIndividuo and slots each stamp's time through
' AddTimbratura, and FdSearchEnd then colours the rows from their Colore value. An optional
' one-second countdown timer reruns the search, and the search layout is read on load and written
' on close under contesto.
Imports OrologioFULL.DB
Imports Vellelio.Commerce.UI
Imports Vellelio.Configuration

Public Class PresentiForm

    ''' <summary>
    ''' Chiamante must be set before Load runs, because Load, RiempiDataSet and FdSearchBegin all
    ''' branch on it; if it is never assigned it holds 0, which is Negozio.
    ''' </summary>
    Public Enum ChiamanteEnum
        Negozio
        Ufficio
    End Enum
    Public Chiamante As ChiamanteEnum
    ''' <summary>
    ''' Load prefixes "#NOSQL " in Negozio mode, so both the read in Load and the write in
    ''' FormClosing use the prefixed name in that mode.
    ''' </summary>
    Private contesto As String = "TimbratureServizio_Presenze.XML"

    ''' <summary>
    ''' Recreated in Load and cleared and refilled by RiempiDataSet on every search; the search
    ''' control reads its Presenti table instead of a database.
    ''' </summary>
    Private ds As PresentiDataSet
    Private WithEvents timerAggiornamento As New Timer
    ''' <summary>
    ''' The button caption doubles as the timer state: btnTimer_Click compares it with this text to
    ''' decide whether to start or stop.
    ''' </summary>
    Private timerAggiornamentoStartText As String = "Avvio timer aggiornamento"
    Private timerAggiornamentoStopText As String = "Stop timer aggiornamento"
    ''' <summary>
    ''' Seconds chosen by the user (30 to 900). They reload the countdown after each refresh and go
    ''' back into txtTimer when the timer is stopped.
    ''' </summary>
    Private timerAggiornamentoValoreIniziale As Integer
    ''' <summary>
    ''' Seconds left before the next refresh; decremented once per tick.
    ''' </summary>
    Private timerAggiornamentoValoreAttuale As Integer


    Private Sub PresentiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ds = New PresentiDataSet

        Globale.FillGruppi(Me.cntGruppi)

        ' With no database and ds as the dataset, the search works on ds.Presenti, which
        ' RiempiDataSet fills.
        cntSearchPresenti.FdDatabase = Nothing
        cntSearchPresenti.FdDataset = ds
        cntSearchPresenti.FdTableName = ds.Presenti.TableName
        cntSearchPresenti.FdSQLSort = "NegozioAbituale, Individuo"
        ' Negozio mode is read-only: no data saving, no search fields, export, group list, bottom
        ' panel or status bar, and the range starts at 00:00 and ends at 23:59 of today.
        If Chiamante = ChiamanteEnum.Negozio Then
            FdDataSavingMode = Vellelio.UI.FdExtensionBaseForm.DataSavingMode.None
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            dtpDal.FdValue = Today
            dtpAl.FdValue = Today.AddDays(1).AddMinutes(-1)
            cntSearchPresenti.FdAllowSearch = False
            cntSearchPresenti.FdShowExportButton = False
            cntSearchPresenti.FdAllowFieldsSelection = False
            cntSearchPresenti.FdShowClearFieldsButton = False
            pnlBottom.Visible = False
            cntGruppi.Visible = False
            FdShowStatusBar = False
            If dbRO.Negozi.Read(negozio) = False Then
            End If
            ' The header text comes from the Negozi row read for negozio just above.
            cntSearchPresenti.FdTestoInAltoADestraTesto = dbRO.Negozi.Row.Negozio.ToString & " - " & dbRO.Negozi.Row.Descrizione

            contesto = "#NOSQL " & contesto
        Else
            dbRO.Negozi.Load()
            Me.WindowState = FormWindowState.Maximized
        End If
        ' This must stay after the Negozio branch, because it reads the configuration with the
        ' final contesto value.
        cntSearchPresenti.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(ds.Presenti.TableName, contesto, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        cntSearchPresenti.Visible = True
        If Chiamante = ChiamanteEnum.Negozio Then
            ' Goes through FdSearchBegin and RiempiDataSet, so the list is filled on opening.
            cntSearchPresenti.FdPerformSearch(False, False)
        End If

    End Sub

    Private Sub RiempiDataSet()
        ds.Clear()

        ' where is built once and reused for the stamp query further down. With two checked groups
        ' it reads " GruppoDiNegozi IN ( a, b ) ", where each item is a group Tag passed through
        ' TraApici with single-quote delimiters.
        Dim filtriCentrale, where As String
        filtriCentrale = ""
        where = ""
        If Chiamante = ChiamanteEnum.Negozio Then
            ' People are filtered here by their usual shop, but the stamp query filters by the
            ' shop where the stamp happened.
            filtriCentrale = "NegozioAbituale = " & negozio
        Else
            where = " GruppoDiNegozi IN ( "
            For i = 0 To cntGruppi.lsvElenco.CheckedItems.Count - 1
                If i > 0 Then where &= ", "
                where &= TraApici(cntGruppi.lsvElenco.CheckedItems.Item(i).Tag.ToString, "'", "'", True)
            Next
            where &= " ) "
            filtriCentrale = where
        End If
        ' Only for a one-day range, every person matching the filter first gets a row with no
        ' times and no colour, so people who never clocked in still appear; -1 files them under
        ' their usual shop.
        If dtpDal.FdValue = dtpAl.FdValue Then
            db.vwIndividuiJoinNegozi.Load(filtriCentrale)
            ' prima carica i dati di tutti gli individui per gestire quelli che non hanno timbrato 
            For k As Integer = 0 To db.vwIndividuiJoinNegozi.Table.Count - 1
                ' AddIndividuo reads the current vwIndividuiJoinNegozi row, so it must be
                ' positioned first.
                db.vwIndividuiJoinNegozi.MoveAt(k)
                Call AddIndividuo(dtpDal.FdValue, -1, "")
            Next

        End If
        filtriCentrale = ""
        If Chiamante = ChiamanteEnum.Negozio Then
            filtriCentrale = "Negozio = " & negozio & " AND " & CrLf()
        Else
            filtriCentrale = where & " AND " & CrLf()
        End If
        ' The range runs from the start date to dtpAl plus 23:59:59. For example, dtpAl at 00:00
        ' becomes 23:59:59 of that day, so the whole last day is included.
        filtriCentrale &= "DataOra BETWEEN " & Env.SQLDateToStringTraApici(dtpDal.FdValue) & CrLf()
        Dim strnDataOra As String
        strnDataOra = "AND " & Env.SQLDateTimeToStringTraApici(dtpAl.FdValue.AddHours(23).AddMinutes(59).AddSeconds(59)) & CrLf()
        filtriCentrale &= strnDataOra
        ' Any conditions the user typed in the search fields are ANDed onto the shop or group and
        ' date filter.
        If cntSearchPresenti.FdGetSQLFilter("", False, False) <> "" Then
            filtriCentrale &= "AND " & cntSearchPresenti.FdGetSQLFilter("", False, False) & CrLf()
        End If
        ' The sort by Negozio, Individuo, DataOra is required: the loop below treats consecutive
        ' rows with the same person, shop and day as one group, and times must arrive in ascending
        ' order to fill E1..E6 and U1..U6 in sequence.
        db.vwIndividuiTimbratureJoinIndividuiENegozi.Load(filtriCentrale, "Negozio, Individuo, DataOra")

        ' dataUltimaTimbratura is the latest stamp time in the current group. It is reset whenever
        ' the group changes, so the colour follows the last stamp of that person, shop and day.
        Dim dataUltimaTimbratura As Date = Date.MinValue
        Dim individuoPrec As Integer = -1
        Dim negozioPrec As Integer = -1
        Dim stringaDataPrec As String = ""
        Dim stringaColore As String = ""
        For i = 0 To db.vwIndividuiTimbratureJoinIndividuiENegozi.Table.Count - 1
            db.vwIndividuiTimbratureJoinIndividuiENegozi.MoveAt(i)
            ' The first row only sets the group keys. Later, a change of person, shop or
            ' "dd-MM-yyyy" day starts a new group.
            If individuoPrec = -1 Then
                individuoPrec = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo
                negozioPrec = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio
                stringaDataPrec = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("dd-MM-yyyy")
            ElseIf individuoPrec <> db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo Or _
                    negozioPrec <> db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio Or _
                    stringaDataPrec <> db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("dd-MM-yyyy") Then
                individuoPrec = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo
                negozioPrec = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio
                stringaDataPrec = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("dd-MM-yyyy")
                dataUltimaTimbratura = Date.MinValue
            End If

            ' Individui must sit on the stamp's person, because its Row.Individuo is used to
            ' reload vwIndividuiJoinNegozi below.
            If db.Individui.Find(db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo) = False Then
                If db.Individui.Read(db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo) = False Then
                End If
            End If
            ' Prima guarda se esiste già una riga per questo individuo questa data e questo negozio
            ' Se non esiste, la crea con l'orario vuoto e colore normale
            ' poi va sulla tabella delle timbra ture e modifica l'orario aggiungendo l'entrata o uscita
            Dim trovato As Boolean = False
            ' The match is on person, shop and the day text. The Data column stores "dd-MM-yyyy"
            ' strings, so the stamp date is formatted the same way before comparing.
            For k As Integer = 0 To ds.Presenti.Rows.Count - 1
                If CType(ds.Presenti.Rows(k)("Individuo"), Integer) = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo And _
                    CType(ds.Presenti.Rows(k)("Negozio"), Integer) = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio And _
                    ds.Presenti.Rows(k)("Data").ToString = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("dd-MM-yyyy") Then
                    trovato = True
                    Exit For
                End If
            Next k
            ' There is no row when the range spans several days or the stamp is at another shop
            ' than the person's usual one. In that case the person's view row is reloaded and a
            ' row is created under the stamp's shop.
            If trovato = False Then
                dbRO.Negozi.Find(db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio)
                db.vwIndividuiJoinNegozi.Load("Individuo = " & db.Individui.Row.Individuo.ToString)
                If db.vwIndividuiJoinNegozi.Table.Count <> 1 Then
                End If
                db.vwIndividuiJoinNegozi.MoveAt(0)
                ' Arguments are evaluated before the call, so the stamp shop's Descrizione is
                ' captured before AddIndividuo repositions dbRO.Negozi on the usual shop.
                Call AddIndividuo(db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra, db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio, dbRO.Negozi.Row.Descrizione)
            End If
            ' "U" makes the row Rosso, and anything else makes it Verde. For example, E at 08:00
            ' then U at 12:00 ends as Rosso, meaning the person has left.
            If dataUltimaTimbratura < db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra Then
                dataUltimaTimbratura = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra
                If db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.EntrataUscita = "U" Then
                    stringaColore = "Rosso"
                Else
                    stringaColore = "Verde"
                End If
            End If

            ' stringaColore carries over between iterations, so every stamp in a group rewrites
            ' Colore with the colour of the latest stamp seen so far.
            Call AddTimbratura(stringaColore)
        Next i

    End Sub

    Private Sub PresentiForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearchPresenti, ds.Presenti.TableName, contesto, "", False, False)
    End Sub

    Private Sub PresentiForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        timerAggiornamento.Dispose()
    End Sub


    ''' <summary>
    ''' Ufficio needs at least one group, otherwise RiempiDataSet would build an IN list with no
    ''' items; aborting stops the search before the fill.
    ''' </summary>
    Private Sub cntSearchPresenti_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchPresenti.FdSearchBegin
        If Chiamante = ChiamanteEnum.Ufficio Then
            If cntGruppi.lsvElenco.CheckedItems.Count = 0 Then
                MsgBox_Fatto.Information(Me, "E' obbligatorio selezionare almeno un gruppo")
                cntSearchPresenti.FdSearchAbort = True
                Exit Sub
            End If
        End If
        RiempiDataSet()
        cntSearchPresenti.FdQuerySuDatasetInternoEseguita = True
    End Sub

    Private Sub cntSearchPresenti_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchPresenti.FdSearchEnd
        ' Colouring spans columns 0 to the last visible one. Rows with an empty Colore, such as
        ' people without stamps, keep the default look, and BeginUpdate/EndUpdate batch the
        ' repaints.
        Dim maxi As Integer = cntSearchPresenti.FdConfiguration.VisibleColumnConfigs.Count - 1
        cntSearchPresenti.lsvSearchResults.BeginUpdate()
        For i = 0 To cntSearchPresenti.FdRowsCount - 1
            Dim coloreRiga As String = cntSearchPresenti.FdRowAt(i)("Colore").ToString
            If coloreRiga = "Verde" Then
                cntSearchPresenti.FdCellColor(i, i, 0, maxi, Color.LightGreen, False)
            ElseIf coloreRiga = "Rosso" Then
                cntSearchPresenti.FdCellColor(i, i, 0, maxi, Color.Orange, False)
            End If
        Next i
        cntSearchPresenti.lsvSearchResults.EndUpdate()
    End Sub

    Private Sub cntSearchPresenti_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchPresenti.FdCancelRequested
        Me.Close()
    End Sub

#Region "Procedure per il dataset"

    ''' <summary>
    ''' Crea una riga vuota da aggiungere al dataset coi dati dell'individuo
    ''' </summary>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Private Sub AddIndividuo(ByVal data As Date, Optional ByVal negozio As Integer = -1, Optional ByVal negozioDescrizione As String = "")
        ' Reads the current vwIndividuiJoinNegozi row, so callers must position it first. A
        ' negozio of -1 means the usual shop and its description; E, U and Colore are left empty
        ' for AddTimbratura.
        Dim riga As PresentiDataSet.PresentiRow
        riga = ds.Presenti.NewPresentiRow
        riga.NegozioAbituale = db.vwIndividuiJoinNegozi.Row.NegozioAbituale
        ' Read moves dbRO.Negozi to the usual shop, which is why callers capture the stamp shop's
        ' description before calling.
        dbRO.Negozi.Read(db.vwIndividuiJoinNegozi.Row.NegozioAbituale)
        riga.NegozioAbitualeDescrizione = dbRO.Negozi.Row.Descrizione
        If negozio = -1 Then
            riga.Negozio = riga.NegozioAbituale
            riga.NegozioDescrizione = riga.NegozioAbitualeDescrizione
        Else
            riga.Negozio = negozio
            riga.NegozioDescrizione = negozioDescrizione
        End If
        riga.Individuo = db.vwIndividuiJoinNegozi.Row.Individuo
        riga.Nome = db.vwIndividuiJoinNegozi.Row.Nome
        riga.Cognome = db.vwIndividuiJoinNegozi.Row.Cognome
        riga.Cartellino = db.vwIndividuiJoinNegozi.Row.Cartellino
        ' Uses the same "dd-MM-yyyy" text that the match loops in RiempiDataSet and AddTimbratura
        ' compare.
        riga.Data = data.ToString("dd-MM-yyyy")
        riga.Gruppo = db.vwIndividuiJoinNegozi.Row.GruppoDiNegozi
        riga.GruppoDescrizione = db.vwIndividuiJoinNegozi.Row.GruppoDescrizione
        ds.Presenti.AddPresentiRow(riga)

    End Sub

    ''' <summary>
    ''' Updates the first row matching the current stamp's person, shop and day; the Exit For means
    ''' only that one row changes. An "E" stamp fills the first empty E1..E6 slot and any other
    ''' value fills U1..U6 with the HH:mm time. A seventh stamp of one kind only raises a warning
    ''' and its time is not stored. Empty is tested through ToString, so unset DBNull cells also
    ''' count as free.
    ''' </summary>
    Private Sub AddTimbratura(ByVal colore As String)
        For k As Integer = 0 To ds.Presenti.Rows.Count - 1
            If CType(ds.Presenti.Rows(k)("Individuo"), Integer) = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo And _
                CType(ds.Presenti.Rows(k)("Negozio"), Integer) = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio And _
                ds.Presenti.Rows(k)("Data").ToString = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("dd-MM-yyyy") Then
                ds.Presenti.Rows(k)("Colore") = colore
                If db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.EntrataUscita = "E" Then
                    If ds.Presenti.Rows(k)("E1").ToString = "" Then
                        ds.Presenti.Rows(k)("E1") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("E2").ToString = "" Then
                        ds.Presenti.Rows(k)("E2") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("E3").ToString = "" Then
                        ds.Presenti.Rows(k)("E3") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("E4").ToString = "" Then
                        ds.Presenti.Rows(k)("E4") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("E5").ToString = "" Then
                        ds.Presenti.Rows(k)("E5") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("E6").ToString = "" Then
                        ds.Presenti.Rows(k)("E6") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    Else
                        MsgBox_Fatto.Warning(Me, "Troppe timbrature in entrata:" & CrLfDoppio() &
                                        "Individuo: " & db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo & CrLf() &
                                        "Negozio: " & db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio & CrLf() &
                                        "Entrata: " & db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm"), False)
                    End If
                Else
                    If ds.Presenti.Rows(k)("U1").ToString = "" Then
                        ds.Presenti.Rows(k)("U1") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("U2").ToString = "" Then
                        ds.Presenti.Rows(k)("U2") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("U3").ToString = "" Then
                        ds.Presenti.Rows(k)("U3") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("U4").ToString = "" Then
                        ds.Presenti.Rows(k)("U4") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("U5").ToString = "" Then
                        ds.Presenti.Rows(k)("U5") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    ElseIf ds.Presenti.Rows(k)("U6").ToString = "" Then
                        ds.Presenti.Rows(k)("U6") = db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm")
                    Else
                        MsgBox_Fatto.Warning(Me, "Troppe timbrature in uscita:" & CrLfDoppio() &
                                        "Individuo: " & db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Individuo & CrLf() &
                                        "Negozio: " & db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.Negozio & CrLf() &
                                        "Uscita: " & db.vwIndividuiTimbratureJoinIndividuiENegozi.Row.DataOra.ToString("HH:mm"), False)
                    End If
                End If
                Exit For
            End If
        Next k
    End Sub

#End Region

    Private Sub btnTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimer.Click
        If btnTimer.Text = timerAggiornamentoStartText Then
            ' Rejects values outside 30 to 900 seconds; for example, 20 is refused and 60 is
            ' accepted.
            If txtTimer.FdValue < 30 Or txtTimer.FdValue > 900 Then
                MsgBox_Fatto.Information(Me, "Il valore in secondi deve essere compreso tra 30 e 900")
                Exit Sub
            End If
            timerAggiornamentoValoreIniziale = CInt(txtTimer.FdValue)
            timerAggiornamentoValoreAttuale = CInt(txtTimer.FdValue)
            btnTimer.Text = timerAggiornamentoStopText
            txtTimer.ReadOnly = True
            ' Ticks every 1000 ms, so each tick counts down one second.
            timerAggiornamento.Interval = 1000
            timerAggiornamento.Enabled = True
        Else
            timerAggiornamento.Enabled = False
            btnTimer.Text = timerAggiornamentoStartText
            txtTimer.FdValue = timerAggiornamentoValoreIniziale
            txtTimer.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' When the countdown reaches 0, the timer is disabled while the search runs. The counter is
    ''' then reset to the initial value and the timer restarted. For example, with 60 the search
    ''' runs after 60 ticks, txtTimer shows 0, and the next tick shows 59.
    ''' </summary>
    Private Sub timerAggiornamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerAggiornamento.Tick
        timerAggiornamentoValoreAttuale = timerAggiornamentoValoreAttuale - 1
        txtTimer.FdValue = timerAggiornamentoValoreAttuale
        If timerAggiornamentoValoreAttuale <= 0 Then
            timerAggiornamento.Enabled = False
            cntSearchPresenti.FdPerformSearch(False, False)
            txtTimer.FdValue = timerAggiornamentoValoreAttuale
            timerAggiornamentoValoreAttuale = timerAggiornamentoValoreIniziale
            timerAggiornamento.Enabled = True
        End If
    End Sub
End Class
