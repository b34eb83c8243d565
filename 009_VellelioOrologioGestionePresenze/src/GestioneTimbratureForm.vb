' Lets the user narrow a selection from groups of shops, to shops, to individuals, and then shows
' their clock-in records for one day or one month in the embedded report viewer. Checked groups
' build the shop search filter, selected shops build the individual search filter, and the
' Visualizza button starts the report build. Each build first loads the punches of the selected
' individuals into db.IndividuiTimbrature, then selects them in memory per individual and per day,
' and adds rows to a fresh report dataset that is bound to the viewer. Any change to a selection
' or option clears the viewer, so a report on screen always matches the current choices.
Imports Vellelio
Imports Vellelio.UI
Imports Vellelio.UI.Common.Base
Imports Vellelio.Data
Imports Vellelio.Commerce.UI
Imports Vellelio.Configuration
Imports Vellelio.Orologio

Public Class GestioneTimbratureForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Context key that Load uses to read, and Closed uses to write, the saved configuration of
    ''' both search controls, so both must see the same value.
    ''' </summary>
    Private _contesto As String = "Gestione timbrature"

    ''' <summary>
    ''' Report and dataset pairs are replaced on every Visualizza. Holding them in fields keeps the
    ''' last report alive while the viewer is bound to it.
    ''' </summary>
    Private rptStampaGiornaliera As StampaGiornaliera
    Private dstStampaGiornaliera As StampaGiornalieraDataset
    Private rptStampaMensile As StampaMensile
    Private dstStampaMensile As StampaMensileDataset

#Region "Gestione Operazioni sul Form (Load, Close, ...)"
    Private Sub GestioneTimbratureForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aString As String

        ' The day is set to today here and moved back one day further down, so the daily report
        ' starts on yesterday.
        dtpGiorno.FdValue = Today
        txtAnno.FdValue = Today.Year
        ' MonthNames has 13 entries, and the last is empty for 12-month calendars. Skipping empty
        ' names leaves 12 items, so SelectedIndex + 1 is the month number used by the monthly
        ' filters.
        For Each aString In Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames
            If aString <> String.Empty Then
                cmbMese.Items.Add(aString)
            End If
        Next

        'Gruppi
        Library.Globale.FillGruppi(cntGruppi)

        'Timbrature
        FillTimbratureEseguiteSulNegozio(TimbratureEseguiteSulNegozioEnum.Entrambi)

        'Stampa giornaliera
        dtpGiorno.FdValue = dtpGiorno.FdValue.AddDays(-1)

        'Negozi
        cntSearchNegozi.FdDatabase = db.Database
        cntSearchNegozi.FdDataset = db.DataSet
        cntSearchNegozi.FdTableName = db.Negozi.Table.TableName
        ' Restores the saved layout and settings of the shop search, keyed by table name and
        ' _contesto. The last argument and depth value are passed as given.
        cntSearchNegozi.FdConfiguration = ReadFromDocumentsAndSettings(cntSearchNegozi.FdTableName, _contesto, , ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
        cntSearchNegozi.Visible = True
        ' The inner list's selection event is hooked by hand rather than with Handles, so Closed
        ' must remove this same delegate.
        AddHandler cntSearchNegozi.lsvSearchResults.SelectedIndexChanged, AddressOf cntSearchNegozi_SelectedIndexChanged

        'Individui
        cntSearchIndividui.FdDatabase = db.Database
        cntSearchIndividui.FdDataset = db.DataSet
        cntSearchIndividui.FdTableName = db.Individui.Table.TableName
        ' Same configuration restore as for the shop search, keyed by the Individui table name.
        cntSearchIndividui.FdConfiguration = ReadFromDocumentsAndSettings(cntSearchIndividui.FdTableName, _contesto, , ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
        cntSearchIndividui.Visible = True
        AddHandler cntSearchIndividui.lsvSearchResults.SelectedIndexChanged, AddressOf cntSearchIndividui_SelectedIndexChanged

        'Opzioni
        rdbStampaGiornaliera.Checked = True
        ' Setting rdbStampaGiornaliera just above runs its CheckedChanged handler when the state
        ' actually changes, which again sets the day to yesterday and locks month and year. With
        ' no individual selected yet, this leaves the previous/next buttons disabled.
        AggiornaBottoniIndividui()
    End Sub

    ''' <summary>
    ''' Saves both search controls' configuration under the same keys that Load read, then detaches
    ''' the two handlers that Load added by hand.
    ''' </summary>
    Private Sub GestioneTimbratureForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        WriteToDocumentsAndSettings(cntSearchNegozi, cntSearchNegozi.FdTableName, _contesto)
        WriteToDocumentsAndSettings(cntSearchIndividui, cntSearchIndividui.FdTableName, _contesto)

        RemoveHandler cntSearchNegozi.lsvSearchResults.SelectedIndexChanged, AddressOf cntSearchNegozi_SelectedIndexChanged
        RemoveHandler cntSearchIndividui.lsvSearchResults.SelectedIndexChanged, AddressOf cntSearchIndividui_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Empties the viewer. Every handler that changes the selection or options calls this, so a
    ''' report built for an earlier selection is never left on screen.
    ''' </summary>
    Private Sub SvotaComponenteCrystalReport()
        crvMain.ReportSource = Nothing
        crvMain.Refresh()
    End Sub

#End Region

#Region "Modulo di caricamento delle configurazioni"
    ''' <summary>
    ''' The member names double as list item text, and the fill routines compare the checked item's
    ''' text with these names through ToString. Renaming a member changes both sides together.
    ''' </summary>
    Public Enum TimbratureEseguiteSulNegozioEnum As Integer
        Abituale = 0
        NonAbituale = 1
        Entrambi = 2
    End Enum

    ''' <summary>
    ''' Rebuilds the single-choice list from scratch: one column, then one item per enum member in
    ''' value order (Abituale, NonAbituale, Entrambi), with only the item matching defaultValue
    ''' checked. Load calls it with Entrambi.
    ''' </summary>
    Public Sub FillTimbratureEseguiteSulNegozio(ByVal defaultValue As TimbratureEseguiteSulNegozioEnum)
        Dim selezione As TimbratureEseguiteSulNegozioEnum

        cntNegozioTimbrature.FdInitialize(Nothing, Color.Orange, True)
        ' The single column is sized from the control width minus a fixed margin.
        cntNegozioTimbrature.FdGetListView.Columns.Add(cntNegozioTimbrature.FdGetLabel, cntNegozioTimbrature.Width - 22, HorizontalAlignment.Left)
        cntNegozioTimbrature.FdInizioOperazioniSuItems()
        cntNegozioTimbrature.FdGetListView.BeginUpdate()
        For Each selezione In [Enum].GetValues(GetType(TimbratureEseguiteSulNegozioEnum))
            cntNegozioTimbrature.FdGetListView.Items.Add([Enum].GetName(GetType(TimbratureEseguiteSulNegozioEnum), selezione))
            ' The item just added is always the last one, so Count - 1 addresses it.
            If selezione = defaultValue Then cntNegozioTimbrature.FdGetListView.Items(cntNegozioTimbrature.FdGetListView.Items.Count - 1).Checked = True
        Next
        cntNegozioTimbrature.FdGetListView.EndUpdate()
        cntNegozioTimbrature.FdFineOperazioniSuItems()
    End Sub
#End Region

#Region "Eventi associati a cntGruppi e cntNegozioTimbrature"
    ''' <summary>
    ''' The shop filter comes from the checked groups, and the individual filter comes from the
    ''' selected shops, so both result lists are stale once a group check changes.
    ''' </summary>
    Private Sub cntGruppi_FdItemCheck(ByVal sender As System.Windows.Forms.ListViewItem, ByRef newValue As System.Windows.Forms.CheckState) Handles cntGruppi.FdItemCheck
        cntSearchIndividui.lsvSearchResults.Items.Clear()
        cntSearchNegozi.lsvSearchResults.Items.Clear()

        SvotaComponenteCrystalReport()
    End Sub

    ''' <summary>
    ''' The chosen option only affects how the report is built, so only the viewer needs clearing.
    ''' </summary>
    Private Sub cntNegozioTimbrature_FdItemCheck(ByVal sender As System.Windows.Forms.ListViewItem, ByRef newValue As System.Windows.Forms.CheckState) Handles cntNegozioTimbrature.FdItemCheck
        SvotaComponenteCrystalReport()
    End Sub
#End Region

#Region "Gestione eventi correlati con cntSearchNegozi e cntSearchIndividui"
    ''' <summary>
    ''' Individuals are filtered by the selected shops, so the individual results are cleared
    ''' whenever the shop selection changes.
    ''' </summary>
    Private Sub cntSearchNegozi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cntSearchIndividui.lsvSearchResults.Items.Clear()
        SvotaComponenteCrystalReport()
    End Sub

    ''' <summary>
    ''' Runs before each shop search. It refuses to search without a checked group, and otherwise
    ''' turns the checked groups' Tag values into an IN clause. For example, tags X and Y give "
    ''' GruppoDiNegozi IN ( " + TraApici(X) + ", " + TraApici(Y) + " ) ".
    ''' </summary>
    Private Sub cntSearchNegozi_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchNegozi.FdSearchBegin
        Dim selezione As Integer

        SvotaComponenteCrystalReport()
        If cntGruppi.lsvElenco.CheckedItems.Count = 0 Then
            MsgBox_Fatto.Information(Me, "Obbligatorio selezionare almeno un gruppo")
            ' Tells the search control to skip the search it was about to run.
            cntSearchNegozi.FdSearchAbort = True
            Exit Sub
        Else
            cntSearchNegozi.FdSQLFilter = " GruppoDiNegozi IN ( "
            For selezione = 0 To cntGruppi.lsvElenco.CheckedItems.Count - 1
                If selezione > 0 Then cntSearchNegozi.FdSQLFilter = cntSearchNegozi.FdSQLFilter + ", "
                cntSearchNegozi.FdSQLFilter = cntSearchNegozi.FdSQLFilter + Shortcut.TraApici(cntGruppi.lsvElenco.CheckedItems(selezione).Tag.ToString)
            Next
            cntSearchNegozi.FdSQLFilter = cntSearchNegozi.FdSQLFilter + " ) "
        End If
    End Sub


    ''' <summary>
    ''' Runs before each individual search. With no shop selected it clears the list and aborts.
    ''' Otherwise the Negozio values are joined unquoted, so shops 3 and 7 give "NegozioAbituale IN
    ''' ( 3, 7 )".
    ''' </summary>
    Private Sub cntSearchIndividui_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchIndividui.FdSearchBegin
        Dim stringa As String
        Dim i As Integer

        SvotaComponenteCrystalReport()
        If cntSearchNegozi.FdSelectedRowsCount = 0 Then
            cntSearchIndividui.lsvSearchResults.Items.Clear()
            MsgBox_Fatto.Information(Me, "Non è stato selezionato alcun negozio")
            cntSearchIndividui.FdSearchAbort = True
            Exit Sub
        Else
            stringa = ""
            For i = 0 To cntSearchNegozi.FdSelectedRowsCount - 1
                If i > 0 Then stringa = stringa + ", "
                stringa = stringa + cntSearchNegozi.FdSelectedRowAt(i)("Negozio").ToString
            Next
            cntSearchIndividui.FdSQLFilter = "NegozioAbituale IN ( " + stringa + " )"
        End If
    End Sub

    ''' <summary>
    ''' A finished search may change the selection, so the navigation buttons are re-evaluated.
    ''' </summary>
    Private Sub cntSearchIndividui_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchIndividui.FdSearchEnd
        AggiornaBottoniIndividui()
    End Sub

    Private Sub cntSearchIndividui_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        AggiornaBottoniIndividui()
    End Sub

    ''' <summary>
    ''' Previous/next step a single selected individual, so they are enabled only when exactly one
    ''' row is selected. Zero rows or several rows disable both.
    ''' </summary>
    Private Sub AggiornaBottoniIndividui()
        If cntSearchIndividui.FdSelectedRowsCount = 1 Then
            btnIndividuoAvanti.Enabled = True
            btnIndividuoIndietro.Enabled = True
        Else
            btnIndividuoAvanti.Enabled = False
            btnIndividuoIndietro.Enabled = False
        End If
    End Sub
#End Region

#Region "Gestione eventi correlati con rdbStampaGiornaliera e rdbStampaMensile"
    ''' <summary>
    ''' Switches the controls to daily mode: the month and year inputs are emptied and locked, and
    ''' the day inputs are unlocked and reset to yesterday. The body does not read Checked, and
    ''' CheckedChanged fires on unchecking as well as checking.
    ''' </summary>
    Private Sub rdbStampaGiornaliera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbStampaGiornaliera.CheckedChanged
        cmbMese.SelectedIndex = -1
        cmbMese.Enabled = False
        txtAnno.Text = ""
        txtAnno.ReadOnly = True

        btnGiornoIndietro.Enabled = True
        dtpGiorno.FdValue = Today.AddDays(-1)
        dtpGiorno.ReadOnly = False
        btnGiornoAvanti.Enabled = True

        SvotaComponenteCrystalReport()
    End Sub

    ''' <summary>
    ''' Switches the controls to monthly mode: the day is emptied and locked, and month and year are
    ''' preset from yesterday's date.
    ''' </summary>
    Private Sub rdbStampaMensile_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbStampaMensile.CheckedChanged
        btnGiornoIndietro.Enabled = False
        dtpGiorno.Text = ""
        dtpGiorno.ReadOnly = True
        btnGiornoAvanti.Enabled = False

        ' Month and year both come from yesterday. On the first day of a month, for example,
        ' yesterday falls in the previous month, and on the first day of January the year also
        ' goes back one. Month 3 maps to index 2 in the 12-name list.
        cmbMese.SelectedIndex = Today.AddDays(-1).Month - 1
        cmbMese.Enabled = True
        txtAnno.Text = Today.AddDays(-1).Year.ToString
        txtAnno.ReadOnly = False

        SvotaComponenteCrystalReport()
    End Sub

    ''' <summary>
    ''' Editing the day by hand clears the viewer, just as the arrow buttons change the day before
    ''' rebuilding.
    ''' </summary>
    Private Sub dtpGiorno_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpGiorno.Validating
        SvotaComponenteCrystalReport()
    End Sub

    ''' <summary>
    ''' Steps one day back and rebuilds at once. PerformClick goes through btnVisualizza_Click, so
    ''' the same "no individual" check still applies.
    ''' </summary>
    Private Sub btnGiornoIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiornoIndietro.Click
        dtpGiorno.FdValue = dtpGiorno.FdValue.AddDays(-1)
        btnVisualizza.PerformClick()
    End Sub

    Private Sub btnGiornoAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiornoAvanti.Click
        dtpGiorno.FdValue = dtpGiorno.FdValue.AddDays(+1)
        btnVisualizza.PerformClick()
    End Sub

    ''' <summary>
    ''' Moves the selection to the next individual and rebuilds. With nothing selected, the first
    ''' row is picked if there is one. With one selected, the loop finds it and moves the selection
    ''' down one row. The i &lt; Count - 1 guard leaves the last row selected rather than indexing
    ''' past the end. With several rows selected, nothing moves.
    ''' </summary>
    Private Sub btnIndividuoAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndividuoAvanti.Click
        Dim i As Integer
        If cntSearchIndividui.FdSelectedRowsCount = 0 Then
            If cntSearchIndividui.FdRowsCount > 0 Then cntSearchIndividui.lsvSearchResults.Items(0).Selected = True
        ElseIf cntSearchIndividui.FdSelectedRowsCount = 1 Then
            For i = 0 To cntSearchIndividui.FdRowsCount - 1
                If i < cntSearchIndividui.FdRowsCount - 1 And cntSearchIndividui.lsvSearchResults.Items(i).Selected Then
                    cntSearchIndividui.lsvSearchResults.Items(i).Selected = False
                    cntSearchIndividui.lsvSearchResults.Items(i + 1).Selected = True
                    Exit For
                End If
            Next
        End If
        btnVisualizza.PerformClick()
    End Sub

    ''' <summary>
    ''' Mirror of the next button. With nothing selected it picks the last row, and with one
    ''' selected it moves up one row. The i &gt; 0 guard leaves the first row selected.
    ''' </summary>
    Private Sub btnIndividuoIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndividuoIndietro.Click
        Dim i As Integer
        If cntSearchIndividui.FdSelectedRowsCount = 0 Then
            If cntSearchIndividui.FdRowsCount > 0 Then cntSearchIndividui.lsvSearchResults.Items(cntSearchIndividui.FdRowsCount - 1).Selected = True
        ElseIf cntSearchIndividui.FdSelectedRowsCount = 1 Then
            For i = cntSearchIndividui.FdRowsCount - 1 To 0 Step -1
                If i > 0 And cntSearchIndividui.lsvSearchResults.Items(i).Selected Then
                    cntSearchIndividui.lsvSearchResults.Items(i).Selected = False
                    cntSearchIndividui.lsvSearchResults.Items(i - 1).Selected = True
                    Exit For
                End If
            Next
        End If
        btnVisualizza.PerformClick()
    End Sub
#End Region

#Region "Visualizza"
    ''' <summary>
    ''' Common entry for every rebuild, including the day and individual arrows. It needs at least
    ''' one selected individual, and the radio button decides between the daily and the monthly
    ''' build.
    ''' </summary>
    Private Sub btnVisualizza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click
        If cntSearchIndividui.FdSelectedRowsCount = 0 Then
            MsgBox.Warning(Me, "Non è stato selezionato alcun individuo")
            Exit Sub
        End If

        If rdbStampaGiornaliera.Checked Then
            InitializeReportStampaGiornaliera()
        Else
            InitializeReportStampaMensile()
        End If
    End Sub
#End Region

#Region "Bottoni Esegui, Chiudi, ..."
    ''' <summary>
    ''' Opens the raw-punch export dialog modally and disposes it when it closes. Opacity is set
    ''' back to 1 afterwards, as after the other dialogs.
    ''' </summary>
    Private Sub btnEsportaTimbratureGrezze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsportaTimbratureGrezze.Click
        Dim frmEsportaTimbratureGrezze As EsportaTimbratureGrezzeForm

        frmEsportaTimbratureGrezze = New EsportaTimbratureGrezzeForm

        frmEsportaTimbratureGrezze.ShowDialog(Me)
        frmEsportaTimbratureGrezze.Dispose()
        Me.Opacity = 1
    End Sub

    Private Sub btnSituazioneTimbrature_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSituazioneTimbrature.Click
        Dim aForm As Library.PresentiForm

        ' Opens the attendance form as called from the office, preset to the range from two days
        ' ago to today.
        aForm = New Library.PresentiForm
        aForm.Chiamante = Library.PresentiForm.ChiamanteEnum.Ufficio
        aForm.dtpDal.FdValue = Today.AddDays(-2)
        aForm.dtpAl.FdValue = Today
        aForm.ShowDialog(Me)
        aForm.Dispose()
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Opens the archive management form modally. The group list is then refilled, so it matches
    ''' the data as it stands after the dialog closes.
    ''' </summary>
    Private Sub btnGestioneArchivi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGestioneArchivi.Click
        Dim aForm As Library.MainForm

        aForm = New Library.MainForm
        aForm.ShowDialog(Me)
        aForm.Dispose()
        Me.Opacity = 1

        Library.Globale.FillGruppi(cntGruppi)
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
#End Region

#Region "Selezione timbrature dai rispettivi db"
    ''' <summary>
    ''' Builds a DataTable.Select expression for one individual on one day, using the half-open
    ''' range data &lt;= DataOra &lt; data + 1 day. The callers here pass dates without a time part,
    ''' so the range is that calendar day. For example, individual 42, shop 5 and Abituale give
    ''' "Individuo = 42 AND DataOra &gt;= d AND DataOra &lt; d+1 AND Negozio = 5", with Abituale
    ''' meaning "=" and NonAbituale meaning "&lt;&gt;". Entrambi adds no shop clause.
    ''' </summary>
    Private Function GetFiltroTimbratureGiornaliere(ByVal data As Date, ByVal negozio As Integer, ByVal individuo As Integer, ByVal negozioAbituale As TimbratureEseguiteSulNegozioEnum) As String
        Dim filtro As String
        filtro = Shortcut.CrLf
        filtro = filtro + " Individuo = " + individuo.ToString + Shortcut.CrLf
        filtro = filtro + " AND DataOra >= " + Env.SQLDateTimeToStringTraApici(data) + Shortcut.CrLf
        filtro = filtro + " AND DataOra <" + Env.SQLDateTimeToStringTraApici(data.AddDays(1)) + Shortcut.CrLf

        If negozioAbituale = TimbratureEseguiteSulNegozioEnum.Abituale Then
            filtro = filtro + " AND Negozio = " + negozio.ToString + Shortcut.CrLf
        ElseIf negozioAbituale = TimbratureEseguiteSulNegozioEnum.NonAbituale Then
            filtro = filtro + " AND Negozio <> " + negozio.ToString + Shortcut.CrLf
        End If

        Return filtro
    End Function

    ''' <summary>
    ''' Find both reports whether the shop exists and positions db.Negozi.Row on it. The fill
    ''' routines load Negozi beforehand, so the lookup runs against a loaded table. An unknown code
    ''' still gets a readable label instead of failing.
    ''' </summary>
    Private Function GetNegozioDescrizione(ByVal negozio As Integer) As String
        If db.Negozi.Find(negozio) Then
            Return negozio.ToString + " - " + db.Negozi.Row.Descrizione
        Else
            Return "Negozio " + negozio.ToString + " (non presente nella tabella 'Negozi')"
        End If
    End Function

#End Region

#Region "Inizializzazione report giornaliera (LoadData, FillData)"
    'Routine richiamata cliccando il bottone visualizza. Si occupa di predisporre il report di stampa, e successivamente visualizzarlo su schermo.
    Private Sub InitializeReportStampaGiornaliera()
        ' Detaches the previous report before the new one is built, so a failure below never
        ' leaves the old report showing.
        crvMain.ReportSource = Nothing
        rptStampaGiornaliera = New StampaGiornaliera
        dstStampaGiornaliera = New StampaGiornalieraDataset

        ' Order matters: Load fills db.IndividuiTimbrature from the database, and Fill only
        ' selects from that in-memory table.
        LoadTimbratureGiornaliere()
        FillDataReportStampaGiornaliera()
        Dim aString As String
        aString = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(dtpGiorno.FdValue.DayOfWeek)
        ' Capitalises only the first letter of the culture's day name, for example "lunedì"
        ' becomes "Lunedì".
        aString = aString.Substring(0, 1).ToUpper + aString.Substring(1, aString.Length - 1)

        ' The heading is stored in a column, so every Timbrature row receives the same text for
        ' the report to print.
        For i As Integer = 0 To dstStampaGiornaliera.Timbrature.Rows.Count - 1
            dstStampaGiornaliera.Timbrature.Rows(i)(dstStampaGiornaliera.Timbrature.IntestazioneReportColumn.ColumnName) = "Stampa timbrature giornaliere di " + aString + " " + dtpGiorno.FdValue.ToString("dd/MM/yyyy")
        Next

        ' If binding or refreshing the report fails, no exception escapes. The user instead sees a
        ' warning naming the registry key in Globale.ChiaveDaModificarePerLimiteDiCrystal.
        Try
            rptStampaGiornaliera.SetDataSource(dstStampaGiornaliera)
            crvMain.ReportSource = rptStampaGiornaliera
            rptStampaGiornaliera.Refresh()
        Catch ex As Exception
            Dim aMsg As String

            MsgBox.AutoSize = True
            aMsg = "Impossibile creare il report richiesto" + Shortcut.CrLfDoppio
            aMsg = aMsg + "La possibile causa è il raggiungimento del limite impostato sul registro di configurazione (Regedit)" + Shortcut.CrLfDoppio
            aMsg = aMsg + "Provare ad impostare a 0 (zero) la seguente chiave di registro:" + Shortcut.CrLf
            aMsg = aMsg + Globale.ChiaveDaModificarePerLimiteDiCrystal
            MsgBox.Warning(Me, aMsg)
        End Try

    End Sub

    'Carica le timbrature che si intendono stampare sul report giornaliero
    Private Sub LoadTimbratureGiornaliere()
        Dim selezioneTimbrature As String
        Dim i As Integer

        ' Joins the selected individuals' codes into a list, for example "Individuo IN (12, 15)".
        ' The callers only reach here with at least one individual selected, so the list is never
        ' empty.
        selezioneTimbrature = "Individuo IN ("
        For i = 0 To cntSearchIndividui.FdSelectedRowsCount - 1
            If i > 0 Then selezioneTimbrature = selezioneTimbrature + ", "
            selezioneTimbrature = selezioneTimbrature + cntSearchIndividui.FdSelectedRowAt(i)(db.Individui.IndividuoColumn.ColumnName).ToString
        Next
        selezioneTimbrature = selezioneTimbrature + ")"

        Try
            Dim filtro As String
            ' Restricts the load by year, month and day parts of DataOra, plus the individual
            ' list, ordered by DataOra. On error a warning is shown, and the report is still built
            ' from whatever db.IndividuiTimbrature then holds.
            filtro = "YEAR(DataOra) = " + dtpGiorno.FdValue.Year.ToString
            filtro = filtro + " AND MONTH(DataOra) = " + dtpGiorno.FdValue.Month.ToString
            filtro = filtro + " AND DAY(DataOra) = " + dtpGiorno.FdValue.Day.ToString
            filtro = filtro + " AND " + selezioneTimbrature
            db.IndividuiTimbrature.Load(filtro, "DataOra")

        Catch ex As Exception
            MsgBox.Warning(Me, "Errore durante la selezione delle timbrature giornaliere:" + Shortcut.CrLf + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' For each selected individual, adds one block for the habitual shop and then one block per
    ''' other shop where punches exist. The blocks are built from the rows that
    ''' LoadTimbratureGiornaliere loaded. Any exception stops the whole fill and shows a warning,
    ''' keeping the rows added so far.
    ''' </summary>
    Private Sub FillDataReportStampaGiornaliera()
        Dim filtro As String

        'Ottimizza il caricamento della tabella Negozi
        db.Negozi.Load()

        Try
            Dim rigaIndividui As OrologioFULL.DB.FdDataset.IndividuiRow
            Dim respTimbratureGiornaliereNegoziAbitualiRows() As DataRow
            Dim respTimbratureGiornaliereAltriNegoziAbitualiRows() As DataRow
            Dim i As Integer

            ' The arrays start empty (upper bound -1), so the batching below can grow them with
            ' ReDim Preserve from length 0.
            rigaIndividui = Nothing
            ReDim respTimbratureGiornaliereNegoziAbitualiRows(-1)
            ReDim respTimbratureGiornaliereAltriNegoziAbitualiRows(-1)

            For i = 0 To cntSearchIndividui.FdSelectedRowsCount - 1
                rigaIndividui = cntSearchIndividui.FdSelectedRowAt(i)

                'Seleziona le timbrature "giornaliere" dell'individuo, sul suo negozio abituale
                filtro = GetFiltroTimbratureGiornaliere(dtpGiorno.FdValue, rigaIndividui.NegozioAbituale, rigaIndividui.Individuo, TimbratureEseguiteSulNegozioEnum.Abituale)
                ' Punches at the habitual shop for the day, in time order.
                respTimbratureGiornaliereNegoziAbitualiRows = db.IndividuiTimbrature.Table.Select(filtro, "DataOra")
                ' Called even with zero rows, so every selected individual gets at least a header
                ' row with name and shop, whatever the chosen option.
                FillTimbratureSuStampaGiornaliera(rigaIndividui, respTimbratureGiornaliereNegoziAbitualiRows, True)

                'Seleziona le timbrature "giornaliere" dell'individuo, su negozi diversi dal suo negozio abituale
                If cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.NonAbituale.ToString Or cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.Entrambi.ToString Then
                    ' This block runs only for NonAbituale or Entrambi. It reuses the same array
                    ' variable for the punches at every other shop.
                    filtro = GetFiltroTimbratureGiornaliere(dtpGiorno.FdValue, rigaIndividui.NegozioAbituale, rigaIndividui.Individuo, TimbratureEseguiteSulNegozioEnum.NonAbituale)
                    ' Sorting by Negozio first keeps each shop's punches contiguous, which the
                    ' change-of-shop batching below depends on.
                    respTimbratureGiornaliereNegoziAbitualiRows = db.IndividuiTimbrature.Table.Select(filtro, "Negozio, DataOra")
                    For j As Integer = 0 To respTimbratureGiornaliereNegoziAbitualiRows.Length - 1
                        ' When this row's Negozio differs from the previous row's, the pending
                        ' batch is passed on and emptied before the row is appended. The batch is
                        ' passed on and emptied again when the last row is reached, so the batch
                        ' is empty again before the next individual. With no rows the loop never
                        ' runs and nothing is added.
                        Dim TimbraturaMessaInStampataQuiOSullaSuccessivaDelCicloFOR As Boolean = False
                        ' For example, rows at shops 4, 4, 9 give: j=0 adds 4; j=1 sees the same
                        ' shop and adds 4; j=2 sees a change, flushes [4,4], then adds 9; and
                        ' since it is the last row, it flushes [9].
                        If j > 0 Then If CInt(respTimbratureGiornaliereNegoziAbitualiRows(j - 1)("Negozio")) <> CInt(respTimbratureGiornaliereNegoziAbitualiRows(j)("Negozio")) Then TimbraturaMessaInStampataQuiOSullaSuccessivaDelCicloFOR = True
                        If TimbraturaMessaInStampataQuiOSullaSuccessivaDelCicloFOR = True Then
                            FillTimbratureSuStampaGiornaliera(rigaIndividui, respTimbratureGiornaliereAltriNegoziAbitualiRows, False)
                            ReDim respTimbratureGiornaliereAltriNegoziAbitualiRows(-1)
                        End If
                        ' The new upper bound equals the old length, so the array grows by exactly
                        ' one slot, and the next line fills that slot.
                        ReDim Preserve respTimbratureGiornaliereAltriNegoziAbitualiRows(0 To respTimbratureGiornaliereAltriNegoziAbitualiRows.Length)
                        respTimbratureGiornaliereAltriNegoziAbitualiRows(respTimbratureGiornaliereAltriNegoziAbitualiRows.Length - 1) = respTimbratureGiornaliereNegoziAbitualiRows(j)

                        If j = respTimbratureGiornaliereNegoziAbitualiRows.Length - 1 Then
                            FillTimbratureSuStampaGiornaliera(rigaIndividui, respTimbratureGiornaliereAltriNegoziAbitualiRows, False)
                            ReDim respTimbratureGiornaliereAltriNegoziAbitualiRows(-1)
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            MsgBox.Warning(Me, "Errore durante selezione timbrature giornaliere." + Shortcut.CrLf + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Adds one header row for an individual and, when the chosen option covers this call, the
    ''' processed punches. Habitual calls fill surname and name. Other-shop calls instead fill an
    ''' indented label of the shop where the punches were made. The first processed row is merged
    ''' into the header, and every further processed row becomes its own row beneath it.
    ''' </summary>
    Private Sub FillTimbratureSuStampaGiornaliera(ByVal rigaSearch As OrologioFULL.DB.FdDataset.IndividuiRow, ByVal vettoreTimbratureGiornaliere() As DataRow, ByVal negozioAbituale As Boolean)
        Dim nuovaRigaArray() As StampaGiornalieraDataset.TimbratureRow
        Dim nuovaRiga As StampaGiornalieraDataset.TimbratureRow
        Dim elaborazioneTimbrature As ElaborazioneComuneDataSet

        ReDim nuovaRigaArray(-1)
        nuovaRiga = dstStampaGiornaliera.Timbrature.NewTimbratureRow
        nuovaRiga.Individuo = rigaSearch.Individuo
        If negozioAbituale = False Then
            nuovaRiga.NegozioTimbratura = Chr(9) + Chr(9) 'così è più evidente la rappresentazione della nuova riga
            ' Index 0 is safe here: other-shop calls only come from the batching loop, which never
            ' passes an empty batch.
            nuovaRiga.NegozioTimbratura += GetNegozioDescrizione(DirectCast(vettoreTimbratureGiornaliere(0), OrologioFULL.DB.FdDataset.IndividuiTimbratureRow).Negozio)
        Else
            nuovaRiga.Cognome = rigaSearch.Cognome
            nuovaRiga.Nome = rigaSearch.Nome
        End If
        nuovaRiga.Cartellino = rigaSearch.Cartellino
        ' The header always shows the individual's habitual shop, even on other-shop rows.
        nuovaRiga.NegozioAppartenenza = GetNegozioDescrizione(rigaSearch.NegozioAbituale)
        nuovaRiga.Errore = False
        dstStampaGiornaliera.Timbrature.AddTimbratureRow(nuovaRiga)


        ' Entrambi admits every call. NonAbituale admits only other-shop calls, so habitual
        ' headers stay without times. Abituale admits only habitual calls.
        If cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.Entrambi.ToString OrElse _
           (negozioAbituale = False And cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.NonAbituale.ToString) OrElse _
           (negozioAbituale = True And cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.Abituale.ToString) Then
            ' Esegui turns the raw punches into rows of up to six in/out pairs with colours and an
            ' error flag. If it returns no rows, the header keeps Errore = False and no times.
            elaborazioneTimbrature = FunzioniSharedComuniGiornalieraMensileClass.Esegui(vettoreTimbratureGiornaliere)

            For j As Integer = 0 To elaborazioneTimbrature.Timbrature.Rows.Count - 1
                If j = 0 Then
                    ' Prima riga trovata... al di sotto della quale visualizzo tutte le altre timbrature (se ce sono).
                    For k As Integer = 1 To 6 'NumeroMassimoTimbratureInReport
                        ' Copies the numbered columns Entrata1..6, Uscita1..6, ColoreE1..6 and
                        ' ColoreU1..6 by name. The upper bound 6 must match the columns present in
                        ' both datasets.
                        nuovaRiga.Item("Entrata" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("Entrata" & k.ToString)
                        nuovaRiga.Item("Uscita" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("Uscita" & k.ToString)
                        nuovaRiga.Item("ColoreE" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("ColoreE" & k.ToString)
                        nuovaRiga.Item("ColoreU" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("ColoreU" & k.ToString)
                    Next
                    nuovaRiga("Errore") = elaborazioneTimbrature.Timbrature.Rows(0).Item("Errore")
                Else
                    ' Grows the array to j slots so the continuation row for result row j sits at
                    ' j - 1. Each row is added to the table as soon as it is filled.
                    ReDim Preserve nuovaRigaArray(0 To j - 1)
                    nuovaRigaArray(j - 1) = dstStampaGiornaliera.Timbrature.NewTimbratureRow
                    For k As Integer = 1 To 6 'NumeroMassimoTimbratureInReport
                        nuovaRigaArray(j - 1).Item("Entrata" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("Entrata" & k.ToString)
                        nuovaRigaArray(j - 1).Item("Uscita" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("Uscita" & k.ToString)
                        nuovaRigaArray(j - 1).Item("ColoreE" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("ColoreE" & k.ToString)
                        nuovaRigaArray(j - 1).Item("ColoreU" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("ColoreU" & k.ToString)
                    Next
                    nuovaRigaArray(j - 1).Item("Errore") = elaborazioneTimbrature.Timbrature.Rows(j).Item("Errore")
                    ' Continuation rows carry only times, colours, the error flag and the habitual
                    ' shop. Individual and names stay on the header row.
                    nuovaRigaArray(j - 1).NegozioAppartenenza = GetNegozioDescrizione(rigaSearch.NegozioAbituale)
                    dstStampaGiornaliera.Timbrature.AddTimbratureRow(nuovaRigaArray(j - 1))
                End If
            Next
        End If
    End Sub

    Private Sub CheckTimbrature(ByVal timbratura As StampaGiornalieraDataset.TimbratureRow, ByVal timbratureUlteriori() As StampaGiornalieraDataset.TimbratureRow)

    End Sub

    Private Function CheckTimbratura(ByVal timbratura As StampaGiornalieraDataset.TimbratureRow) As Boolean

    End Function

#End Region

#Region "Inizializzazione report mensile"
    'Routine richiamata cliccando il bottone visualizza. Si occupa di predisporre il report di stampa, e successivamente visualizzarlo su schermo.
    Private Sub InitializeReportStampaMensile()
        ' Same steps as the daily build: clear the viewer, make a new report and dataset, load and
        ' fill, set the heading, and bind. Only the inputs differ, which here are month and year.
        crvMain.ReportSource = Nothing
        rptStampaMensile = New StampaMensile
        dstStampaMensile = New StampaMensileDataset

        LoadTimbratureMensili()
        FillDataReportStampaMensile()

        ' The monthly heading goes on each Individui row, not on Timbrature. It uses the month
        ' name in upper case followed by the year text.
        For i As Integer = 0 To dstStampaMensile.Individui.Rows.Count - 1
            dstStampaMensile.Individui.Rows(i)(dstStampaMensile.Individui.IntestazioneReportColumn.ColumnName) = "Stampa timbrature mensili di " + cmbMese.Text.ToUpper + " " + txtAnno.Text
        Next

        Try
            rptStampaMensile.SetDataSource(dstStampaMensile)
            crvMain.ReportSource = rptStampaMensile
            rptStampaMensile.Refresh()
        Catch ex As Exception
            Dim aMsg As String

            MsgBox.AutoSize = True
            aMsg = "Impossibile creare il report richiesto" + Shortcut.CrLfDoppio
            aMsg = aMsg + "La possibile causa è il raggiungimento del limite impostato sul registro di configurazione (Regedit)" + Shortcut.CrLfDoppio
            aMsg = aMsg + "Provare ad impostare a 0 (zero) la seguente chiave di registro:" + Shortcut.CrLf
            aMsg = aMsg + Globale.ChiaveDaModificarePerLimiteDiCrystal
            MsgBox.Warning(Me, aMsg)
        End Try
    End Sub

    'Carica le timbrature che si intendono stampare sul report mensile
    Private Sub LoadTimbratureMensili()
        Dim selezioneTimbrature As String
        Dim i As Integer

        ' Same individual list as the daily load, for example "Individuo IN (12, 15)".
        selezioneTimbrature = "Individuo IN ("

        For i = 0 To cntSearchIndividui.FdSelectedRowsCount - 1
            If i > 0 Then selezioneTimbrature = selezioneTimbrature + ", "
            selezioneTimbrature = selezioneTimbrature + cntSearchIndividui.FdSelectedRowAt(i)(db.Individui.IndividuoColumn.ColumnName).ToString
        Next
        selezioneTimbrature = selezioneTimbrature + ")"

        Try
            Dim filtro As String
            ' Filters by year and month number, where month is SelectedIndex + 1 and matches the
            ' 12-name list filled in Load. On error a warning is shown, and the fill still runs on
            ' the current table contents.
            filtro = "YEAR(DataOra) = " & txtAnno.FdValue
            filtro = filtro + " AND MONTH(DataOra) = " + (cmbMese.SelectedIndex + 1).ToString
            filtro = filtro + " AND " + selezioneTimbrature
            db.IndividuiTimbrature.Load(filtro, "DataOra")
        Catch ex As Exception
            MsgBox.Warning(Me, "Errore durante selezione timbrature mensili." + Shortcut.CrLf + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' For each selected individual, adds one Individui row and then, for every day of the chosen
    ''' month, a habitual-shop block plus one block per other shop. Any exception, including a year
    ''' that is not numeric, stops the fill and shows a warning.
    ''' </summary>
    Private Sub FillDataReportStampaMensile()
        Dim annoFiltro As Integer
        Dim meseFiltro As Integer
        Dim giornoFiltro As Date
        Dim filtro As String

        'Ottimizza il caricamento della tabella Negozi
        db.Negozi.Load()

        Try
            Dim timbratureGiornaliereNegoziAbitualiRows() As DataRow
            Dim timbratureGiornaliereAltriNegoziAbitualiRows() As DataRow
            Dim rigaIndividui As OrologioFULL.DB.FdDataset.IndividuiRow
            Dim i As Integer
            Dim giorno As Integer

            ' The year conversion sits inside the Try, so non-numeric text in txtAnno ends in the
            ' warning below instead of an unhandled error.
            annoFiltro = CInt(txtAnno.FdValue)
            meseFiltro = cmbMese.SelectedIndex + 1
            ReDim timbratureGiornaliereNegoziAbitualiRows(-1)
            ReDim timbratureGiornaliereAltriNegoziAbitualiRows(-1)
            rigaIndividui = Nothing
            For i = 0 To cntSearchIndividui.FdSelectedRowsCount - 1
                rigaIndividui = cntSearchIndividui.FdSelectedRowAt(i)

                ' One summary row per individual. Its label joins surname, name and the habitual
                ' shop description, for example "Rossi Mario   5 - description".
                dstStampaMensile.Individui.AddIndividuiRow(rigaIndividui.Individuo, rigaIndividui.Nome, rigaIndividui.Cognome, rigaIndividui.Cartellino, Globale.legenda1, Globale.legenda2, Globale.oreMensili, rigaIndividui.Cognome + " " + rigaIndividui.Nome + "   " + GetNegozioDescrizione(rigaIndividui.NegozioAbituale), "")

                ' Iterates every calendar day, for example 28 or 29 for February depending on the
                ' year. Each day gets at least the habitual header row, even without punches.
                For giorno = 1 To System.DateTime.DaysInMonth(annoFiltro, meseFiltro)
                    giornoFiltro = New Date(annoFiltro, meseFiltro, giorno)
                    'Seleziono le timbrature "giornaliere" dell'individuo, sul suo negozio abituale
                    filtro = GetFiltroTimbratureGiornaliere(giornoFiltro, rigaIndividui.NegozioAbituale, rigaIndividui.Individuo, TimbratureEseguiteSulNegozioEnum.Abituale)
                    timbratureGiornaliereNegoziAbitualiRows = db.IndividuiTimbrature.Table.Select(filtro, "DataOra")
                    FillTimbratureSuStampaMensile(rigaIndividui, annoFiltro, meseFiltro, giorno, timbratureGiornaliereNegoziAbitualiRows, True)


                    If cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.NonAbituale.ToString Or cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.Entrambi.ToString Then
                        'Seleziono le timbrature "giornaliere" dell'individuo, su negozi diversi dal suo negozio abituale
                        filtro = GetFiltroTimbratureGiornaliere(giornoFiltro, rigaIndividui.NegozioAbituale, rigaIndividui.Individuo, TimbratureEseguiteSulNegozioEnum.NonAbituale)
                        ' Sorted by Negozio, then time, for the same change-of-shop batching used
                        ' in the daily fill.
                        timbratureGiornaliereNegoziAbitualiRows = db.IndividuiTimbrature.Table.Select(filtro, "Negozio, DataOra")
                        For j As Integer = 0 To timbratureGiornaliereNegoziAbitualiRows.Length - 1
                            ' Same batching as the daily report. On a Negozio change the batch is
                            ' flushed and emptied before the row is appended, and again on the
                            ' last row after appending.
                            Dim TimbraturaMessaInStampataQuiOSullaSuccessivaDelCicloFOR As Boolean = False
                            If j > 0 Then If CInt(timbratureGiornaliereNegoziAbitualiRows(j - 1)("Negozio")) <> CInt(timbratureGiornaliereNegoziAbitualiRows(j)("Negozio")) Then TimbraturaMessaInStampataQuiOSullaSuccessivaDelCicloFOR = True
                            If TimbraturaMessaInStampataQuiOSullaSuccessivaDelCicloFOR = True Then
                                ' Passes the finished batch for the previous shop with the current
                                ' day, so all of that day's other-shop rows share its date.
                                FillTimbratureSuStampaMensile(rigaIndividui, annoFiltro, meseFiltro, giorno, timbratureGiornaliereAltriNegoziAbitualiRows, False)
                                ReDim timbratureGiornaliereAltriNegoziAbitualiRows(-1)
                            End If
                            ReDim Preserve timbratureGiornaliereAltriNegoziAbitualiRows(0 To timbratureGiornaliereAltriNegoziAbitualiRows.Length)
                            timbratureGiornaliereAltriNegoziAbitualiRows(timbratureGiornaliereAltriNegoziAbitualiRows.Length - 1) = timbratureGiornaliereNegoziAbitualiRows(j)

                            If j = timbratureGiornaliereNegoziAbitualiRows.Length - 1 Then
                                FillTimbratureSuStampaMensile(rigaIndividui, annoFiltro, meseFiltro, giorno, timbratureGiornaliereAltriNegoziAbitualiRows, False)
                                ReDim timbratureGiornaliereAltriNegoziAbitualiRows(-1)
                            End If
                        Next
                    End If

                Next
            Next


        Catch ex As Exception
            MsgBox.Warning(Me, "Errore durante la selezione delle timbrature mensili:" + Shortcut.CrLf + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the rows for one individual on one day. The header carries the date, the Sunday flag
    ''' and zero hours. The merge of processed punches works as in the daily version, except that
    ''' continuation rows also get the individual and the date.
    ''' </summary>
    Private Sub FillTimbratureSuStampaMensile(ByVal rowIndividuo As OrologioFULL.DB.FdDataset.IndividuiRow, ByVal anno As Integer, ByVal mese As Integer, ByVal giorno As Integer, ByVal vettoreTimbratureGiornaliere() As DataRow, ByVal negozioAbituale As Boolean)
        Dim nuovaRigaArray() As StampaMensileDataset.TimbratureRow
        Dim nuovaRiga As StampaMensileDataset.TimbratureRow
        Dim elaborazioneTimbrature As ElaborazioneComuneDataSet

        ReDim nuovaRigaArray(-1)
        nuovaRiga = dstStampaMensile.Timbrature.NewTimbratureRow
        nuovaRiga.Individuo = rowIndividuo.Individuo
        nuovaRiga.Data = New Date(anno, mese, giorno)
        nuovaRiga.Domenica = False
        nuovaRiga.NegozioAppartenenza = GetNegozioDescrizione(rowIndividuo.NegozioAbituale)
        nuovaRiga.NegozioTimbratura = ""
        ' Starts the label with the two-digit day, for example day 5 gives "05 - ".
        nuovaRiga.DataInstring = nuovaRiga.Data.Day.ToString("00") + " - " 'Devo ricavare k il giorno della settimana della riga (Lunedì o Giovedì, ...)
        If negozioAbituale = False Then
            ' Other-shop rows replace the whole label, day number included, with three tabs and
            ' the shop of the first punch. The batching loop never passes an empty batch here.
            nuovaRiga.DataInstring = Chr(9) + Chr(9) + Chr(9) + GetNegozioDescrizione(vettoreTimbratureGiornaliere(0)("Negozio")) 'così è più evidente la rappresentazione della nuova riga
        Else
            ' DayOfWeek.ToString gives the English enum names whatever the culture, so the Italian
            ' names come from this table. The daily heading instead uses the culture's day name.
            Select Case nuovaRiga.Data.DayOfWeek.ToString
                Case "Monday"
                    nuovaRiga.DataInstring += "Lunedì"
                Case "Tuesday"
                    nuovaRiga.DataInstring += "Martedì"
                Case "Wednesday"
                    nuovaRiga.DataInstring += "Mercoledì"
                Case "Thursday"
                    nuovaRiga.DataInstring += "Giovedì"
                Case "Friday"
                    nuovaRiga.DataInstring += "Venerdì"
                Case "Saturday"
                    nuovaRiga.DataInstring += "Sabato"
                Case "Sunday"
                    nuovaRiga.DataInstring += "Domenica"
                    ' Only habitual-shop rows can set Domenica, because other-shop rows skip this
                    ' Select.
                    nuovaRiga.Domenica = True
            End Select
        End If
        nuovaRiga.Errore = False
        nuovaRiga.Ore = 0
        dstStampaMensile.Timbrature.AddTimbratureRow(nuovaRiga)

        ' Same rule as the daily fill: Entrambi admits every call, and NonAbituale or Abituale
        ' admit only matching calls.
        If cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.Entrambi.ToString OrElse _
           (negozioAbituale = False And cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.NonAbituale.ToString) OrElse _
           (negozioAbituale = True And cntNegozioTimbrature.FdGetCheckedItem_NoMultiSelect = TimbratureEseguiteSulNegozioEnum.Abituale.ToString) Then
            elaborazioneTimbrature = FunzioniSharedComuniGiornalieraMensileClass.Esegui(vettoreTimbratureGiornaliere)

            For j As Integer = 0 To elaborazioneTimbrature.Timbrature.Rows.Count - 1
                If j = 0 Then
                    ' Prima riga trovata... al di sotto della quale visualizzo tutte le altre timbrature (se ce sono).
                    For k As Integer = 1 To 6 'NumeroMassimoTimbratureInReport
                        nuovaRiga.Item("Entrata" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("Entrata" & k.ToString)
                        nuovaRiga.Item("Uscita" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("Uscita" & k.ToString)
                        nuovaRiga.Item("ColoreE" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("ColoreE" & k.ToString)
                        nuovaRiga.Item("ColoreU" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(0).Item("ColoreU" & k.ToString)
                    Next
                    nuovaRiga("Errore") = elaborazioneTimbrature.Timbrature.Rows(0).Item("Errore")
                Else
                    ' Continuation rows get the individual and date but empty shop fields, so they
                    ' appear as extra lines under that day's header row.
                    ReDim Preserve nuovaRigaArray(0 To j - 1)
                    nuovaRigaArray(j - 1) = dstStampaMensile.Timbrature.NewTimbratureRow
                    For k As Integer = 1 To 6 'NumeroMassimoTimbratureInReport
                        nuovaRigaArray(j - 1).Item("Entrata" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("Entrata" & k.ToString)
                        nuovaRigaArray(j - 1).Item("Uscita" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("Uscita" & k.ToString)
                        nuovaRigaArray(j - 1).Item("ColoreE" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("ColoreE" & k.ToString)
                        nuovaRigaArray(j - 1).Item("ColoreU" & k.ToString) = elaborazioneTimbrature.Timbrature.Rows(j).Item("ColoreU" & k.ToString)
                    Next
                    nuovaRigaArray(j - 1).Item("Errore") = elaborazioneTimbrature.Timbrature.Rows(j).Item("Errore")
                    nuovaRigaArray(j - 1).NegozioAppartenenza = ""
                    nuovaRigaArray(j - 1).NegozioTimbratura = ""
                    nuovaRigaArray(j - 1).Individuo = rowIndividuo.Individuo
                    nuovaRigaArray(j - 1).Data = New Date(anno, mese, giorno)
                    dstStampaMensile.Timbrature.AddTimbratureRow(nuovaRigaArray(j - 1))
                End If
            Next

        End If
    End Sub

#End Region

End Class
