' Lets the user build the list of fax recipients from several address sources and then hands that
' list to the fax compose form. Each source button records its choice in _tipoRubrica and then
' rebuilds cntSearchMain. Clienti and Fornitori query the database, Outlook fills the shared
' dstInterfacciaMailFax, Excel opens a separate dialog, and the other three sources only show a
' warning. Rows picked from a source, or typed in by hand, are normalised with SpurgaNumeroFax and
' checked for a duplicate number before they go into dstInterfacciaMailFax.DestinatariFax.
' cntSearchElencoIndirizzi shows that table. Initialization_SelezioneDestinatariFaxForm must run
' before the form loads, and btnCambiaForm copies the list into frmCompilazioneFax and switches
' between the forms.
Imports Vellelio.MailFax.Globale
Imports Vellelio.Data
Imports Vellelio.UI.Enums
Imports Vellelio.UI.FdLabelExt
Imports Vellelio.UI.FdWizard
Imports System.Windows.Forms
Imports Vellelio.UI
Imports Vellelio.UI.Common
Imports Vellelio.Utilities


Public Class SelezioneDestinatariFaxForm

    ''' <summary>
    ''' Kept after the search control is rebuilt, so that cntSearchMain_FdSearchBegin can run the
    ''' same query object again with a new command text.
    ''' </summary>
    Private _queryClienti As FdQuery
    ''' <summary>
    ''' DataSet bound to cntSearchMain for customers; its single table is cleared and refilled in
    ''' place on each search.
    ''' </summary>
    Private _dstQueryClienti As DataSet
    Private _queryFornitori As FdQuery
    Private _dstQueryFornitori As DataSet
    ''' <summary>
    ''' Set to True only by Initialization_SelezioneDestinatariFaxForm, after the recipient list has
    ''' been bound.
    ''' </summary>
    Public formInizializzata As Boolean = False
    ''' <summary>
    ''' Created the first time Excel is chosen and reused after that, so the Excel dialog keeps its
    ''' instance between openings.
    ''' </summary>
    Private selezioneDestinatariDaExcel As SelezioneDestinatariDaExcelForm
    ''' <summary>
    ''' Source last chosen with a button. It drives the query building and the filter; the global
    ''' tipoRubricaAttuale is what the add handler reads.
    ''' </summary>
    Private _tipoRubrica As InterfacciaMailFaxClass.TipoRubricaEnum

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region " Private Events "

    ''' <summary>
    ''' Searching the recipient list here assumes that Initialization_SelezioneDestinatariFaxForm
    ''' has already bound cntSearchElencoIndirizzi to DestinatariFax.
    ''' </summary>
    Private Sub SelezioneDestinatariForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cntSearchElencoIndirizzi.FdPerformSearch(False, False)
    End Sub

#End Region

#Region "Initialization"
    Public Sub Initialization_SelezioneDestinatariFaxForm()
        InizializzaSearchElencoIndirizzi()

        formInizializzata = True
    End Sub

#End Region


#Region " Private Methods "
    ''' <summary>
    ''' Loads the DettaglioTipoRecord values for the fax record type, in Sequenza order, from the
    ''' customer or supplier detail table. For every other source the combo is left as it was, so
    ''' its earlier items and selection stay in place.
    ''' </summary>
    Private Sub FillComboTipoRecord()
        Dim query As Vellelio.Data.FdQuery

        query = New FdQuery(dbSystemPerQuerySuCommerce.Database, 30)

        If _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
            query.CommandText = "SELECT DettaglioTipoRecord " & Shortcut.CrLf
            query.CommandText = query.CommandText & " FROM ClientiDettaglioTipoRecord "
            query.CommandText = query.CommandText & " WHERE Tipo = " & Shortcut.TraApici(dettaglioTipoRecordNumeroFax, "'", "'", True)
            query.CommandText = query.CommandText & " ORDER BY Sequenza "
            query.Execute()
            ComboBoxBindToTable(Me.cmbTipoRecord, query.Table, "DettaglioTipoRecord", "DettaglioTipoRecord", "", "", True, True)
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
            query.CommandText = "SELECT DettaglioTipoRecord " & Shortcut.CrLf
            query.CommandText = query.CommandText & " FROM FornitoriDettaglioTipoRecord "
            query.CommandText = query.CommandText & " WHERE Tipo = " & Shortcut.TraApici(dettaglioTipoRecordNumeroFax, "'", "'", True)
            query.CommandText = query.CommandText & " ORDER BY Sequenza "
            query.Execute()
            ComboBoxBindToTable(Me.cmbTipoRecord, query.Table, "DettaglioTipoRecord", "DettaglioTipoRecord", "", "", True, True)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the compose form's recipient ListView from the rows that cntSearchElencoIndirizzi
    ''' currently holds. The number goes in the first column and the name in the sub-item. The
    ''' ListView is cleared first, so each call replaces the list and does not add to it.
    ''' </summary>
    Private Sub LeggiElenchiIndirizziDalSearchElencoIndirizzi()
        Dim i As Integer
        Dim lvi As ListViewItem

        frmCompilazioneFax.lsvDestinatari.Items.Clear()

        For i = 0 To Me.cntSearchElencoIndirizzi.FdRowsCount - 1
            ' The number is passed through SpurgaNumeroFax again here, even though entries were
            ' already normalised when they were added.
            lvi = New ListViewItem(SpurgaNumeroFax(Me.cntSearchElencoIndirizzi.FdRowAt(i).Item("Numero").ToString))
            lvi.SubItems.Add(Me.cntSearchElencoIndirizzi.FdRowAt(i).Item("Nome").ToString)
            frmCompilazioneFax.lsvDestinatari.Items.Add(lvi)
        Next

    End Sub


#End Region

#Region " Button Events "

    ''' <summary>
    ''' Choosing no source clears and hides the main search and the bottom filter panel. It does not
    ''' rebuild the control and does not change tipoRubricaAttuale.
    ''' </summary>
    Private Sub btnNessuno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNessuno.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Nessuno)
        Me.cntSearchMain.FdClear()
        Me.cntSearchMain.Visible = False
        Me.pnlBottom.Visible = False
    End Sub

    Private Sub btnClienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClienti.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Clienti)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    Private Sub btnFornitori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFornitori.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Excel)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    Private Sub btnOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutlook.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Outlook)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    Private Sub btnOutlookExpress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutlookExpress.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    Private Sub btnOpenOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenOffice.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    Private Sub btnLotusDomino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLotusDomino.Click
        ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino)
        InitializeSearchMainOnCheckRadioButton()
    End Sub

    ''' <summary>
    ''' Stores the chosen source first, because InitializeSearchMainOnCheckRadioButton and the query
    ''' builders read _tipoRubrica right after this. It then resets all eight buttons and highlights
    ''' only the chosen one with yellow text on ControlDark. A value matched by no Case leaves every
    ''' button reset.
    ''' </summary>
    Private Sub ColoraPulsanti(ByVal tipoRubrica As InterfacciaMailFaxClass.TipoRubricaEnum)
        _tipoRubrica = tipoRubrica

        Me.btnNessuno.BackColor = SystemColors.Control
        Me.btnClienti.BackColor = SystemColors.Control
        Me.btnFornitori.BackColor = SystemColors.Control
        Me.btnExcel.BackColor = SystemColors.Control
        Me.btnOutlook.BackColor = SystemColors.Control
        Me.btnOutlookExpress.BackColor = SystemColors.Control
        Me.btnOpenOffice.BackColor = SystemColors.Control
        Me.btnLotusDomino.BackColor = SystemColors.Control

        Me.btnNessuno.ForeColor = Color.Black
        Me.btnClienti.ForeColor = Color.Black
        Me.btnFornitori.ForeColor = Color.Black
        Me.btnExcel.ForeColor = Color.Black
        Me.btnOutlook.ForeColor = Color.Black
        Me.btnOutlookExpress.ForeColor = Color.Black
        Me.btnOpenOffice.ForeColor = Color.Black
        Me.btnLotusDomino.ForeColor = Color.Black

        Select Case tipoRubrica
            Case InterfacciaMailFaxClass.TipoRubricaEnum.Nessuno
                Me.btnNessuno.ForeColor = Color.Yellow
                Me.btnNessuno.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.Clienti
                Me.btnClienti.ForeColor = Color.Yellow
                Me.btnClienti.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori
                Me.btnFornitori.ForeColor = Color.Yellow
                Me.btnFornitori.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.Excel
                Me.btnExcel.ForeColor = Color.Yellow
                Me.btnExcel.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.Outlook
                Me.btnOutlook.ForeColor = Color.Yellow
                Me.btnOutlook.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress
                Me.btnOutlookExpress.ForeColor = Color.Yellow
                Me.btnOutlookExpress.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice
                Me.btnOpenOffice.ForeColor = Color.Yellow
                Me.btnOpenOffice.BackColor = SystemColors.ControlDark
            Case InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino
                Me.btnLotusDomino.ForeColor = Color.Yellow
                Me.btnLotusDomino.BackColor = SystemColors.ControlDark
        End Select

    End Sub
#End Region

#Region " Click Button "
    ''' <summary>
    ''' Throws away the current search control and builds a new one for the source in _tipoRubrica.
    ''' </summary>
    Private Sub InitializeSearchMainOnCheckRadioButton()

        ' Before the handle exists, nothing is rebuilt, although ColoraPulsanti has already stored
        ' the new source.
        If Me.IsHandleCreated = False Then Exit Sub

        ' Saves the layout of the outgoing control under its own table name, before the control is
        ' disposed and its settings are lost. A control that never had a table gets nothing saved.
        If Not Me.cntSearchMain.FdTableName Is Nothing Then
            ' salva informazioni grafiche
            Base.WriteToDocumentsAndSettings(Me.cntSearchMain, Me.cntSearchMain.FdTableName, contestoSearchFax, "", False, False)
        End If

        ' cntSearchMain is a WithEvents field, so when the new instance is assigned to it, VB
        ' rewires the Handles clauses (FdRowDoubleClick and FdSearchBegin) to that instance.
        Me.pnlMain.Controls.Remove(Me.cntSearchMain)
        Me.cntSearchMain.Dispose()
        Me.cntSearchMain = New FdSearchControl
        Me.pnlMain.Controls.Add(Me.cntSearchMain)
        Me.cntSearchMain.Dock = DockStyle.Fill
        Me.cntSearchMain.FdAllowDelete = False                  ' elimina
        Me.cntSearchMain.FdShowConfirmButton = False
        Me.cntSearchMain.FdShowCancelButton = False
        Me.cntSearchMain.FdAllowMultiSelect = True              ' selezione multipla

        ' The combo has to be filled before CostruzioneSelectClienti or CostruzioneSelectFornitori
        ' runs, because both read cmbTipoRecord.SelectedValue.
        FillComboTipoRecord()

        If _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
#Region "Anagrafica clienti"
            tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti

            Me.pnlBottom.Visible = True

            Me.cntSearchMain.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.Database

            _queryClienti = New FdQuery(dbSystemPerQuerySuCommerce.Database, 30)
            _dstQueryClienti = New DataSet
            _queryClienti.CommandText = CostruzioneSelectClienti()
            ' With the default maxRec the query is built with TOP 0, so this run returns only the
            ' column structure. Rows arrive when the control raises FdSearchBegin.
            _queryClienti.Execute()
            _queryClienti.Table.TableName = clientiNomeTabellaAVideo
            ' A copy of the query table is added, because the query keeps its own Table object.
            ' The copy is what the control binds to and what FdSearchBegin refills.
            _dstQueryClienti.Tables.Add(_queryClienti.Table.Copy)

            ' Restores the saved layout for this table name under the fax context.
            Me.cntSearchMain.FdConfiguration = ReadFromDocumentsAndSettings(Globale.clientiNomeTabellaAVideo, contestoSearchFax, "", , True, False)

            Me.cntSearchMain.FdDataset = _dstQueryClienti
            Me.cntSearchMain.FdTableName = _dstQueryClienti.Tables(0).TableName

            ' The same context-menu entry is added for every data source; it sends the selected
            ' rows through mniAggiungiSelezionati_Click.
            Me.cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati", AddressOf Me.mniAggiungiSelezionati_Click)

#End Region
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
#Region "Archivio Fornitori"
            tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori

            Me.pnlBottom.Visible = True

            Me.cntSearchMain.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.Database

            _queryFornitori = New FdQuery(dbSystemPerQuerySuCommerce.Database, 30)
            _dstQueryFornitori = New DataSet
            _queryFornitori.CommandText = Me.CostruzioneSelectFornitori()
            _queryFornitori.Execute()
            _queryFornitori.Table.TableName = fornitoriNomeTabellaAVideo
            _dstQueryFornitori.Tables.Add(_queryFornitori.Table.Copy)

            Me.cntSearchMain.FdConfiguration = ReadFromDocumentsAndSettings(Globale.fornitoriNomeTabellaAVideo, contestoSearchFax, "", , True, False)

            Me.cntSearchMain.FdDataset = _dstQueryFornitori
            Me.cntSearchMain.FdTableName = _dstQueryFornitori.Tables(0).TableName

            Me.cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati", AddressOf Me.mniAggiungiSelezionati_Click)

#End Region
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Outlook Then
            tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Outlook

            ' OutlookClass.Riempi fills the Outlook table of the shared dataset, and the control
            ' then binds to that shared dataset directly instead of to a private copy. No database
            ' filter applies, so the bottom panel is hidden.
            OutlookClass.Riempi(dstInterfacciaMailFax)
            Me.pnlBottom.Visible = False

            Me.cntSearchMain.FdConfiguration = ReadFromDocumentsAndSettings(dstInterfacciaMailFax.Outlook.TableName, contestoSearchFax, "", , True, False)

            Me.cntSearchMain.FdDataset = dstInterfacciaMailFax
            Me.cntSearchMain.FdTableName = dstInterfacciaMailFax.Outlook.TableName

            Me.cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati", AddressOf Me.mniAggiungiSelezionati_Click)
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Excel Then
            tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Excel
            Me.pnlBottom.Visible = False

            ' The Excel dialog handles the whole selection itself. This branch returns before the
            ' Visible line and leaves the new control with no dataset bound.
            If selezioneDestinatariDaExcel Is Nothing Then
                selezioneDestinatariDaExcel = New SelezioneDestinatariDaExcelForm
            End If
            selezioneDestinatariDaExcel.Mail = False
            selezioneDestinatariDaExcel.ShowDialog(Me)
            Return
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress Then
            ' For this branch and the next two, tipoRubricaAttuale is not updated, so a later add
            ' action still maps rows as the last loaded source.
            MsgBox.Warning(Me, "Funzionalità non attivata in questa configurazione", False)
            Return
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice Then
            MsgBox.Warning(Me, "Funzionalità non attivata in questa configurazione", False)
            Return
        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino Then
            MsgBox.Warning(Me, "Funzionalità non attivata in questa configurazione", False)
            Return
        End If

        Me.cntSearchMain.Visible = True
    End Sub


    ''' <summary>
    ''' Builds the customer query. maxRec 999999999, the default, gives TOP 0. Any other positive
    ''' value gives TOP n; for example 500 gives "SELECT DISTINCT TOP 500 * FROM …". Zero or less
    ''' gives no TOP clause. The WHERE clause keeps only fax-type records that have a non-null
    ''' DatoStringa and Contatto = 0.
    ''' </summary>
    Private Function CostruzioneSelectClienti(Optional ByVal maxRec As Integer = 999999999, Optional ByVal UseUserFilters As Boolean = True) As String

        CostruzioneSelectClienti = "SELECT DISTINCT  "

        If maxRec = 999999999 Then
            CostruzioneSelectClienti += " TOP 0 "
        ElseIf maxRec > 0 Then
            CostruzioneSelectClienti += " TOP " & maxRec.ToString
        ElseIf maxRec <= 0 Then
            ' Senza SELECT TOP
        End If
        CostruzioneSelectClienti += " * FROM " & clientiNomeTabellaDB

        CostruzioneSelectClienti += " WHERE "
        CostruzioneSelectClienti += " (Tipo = '" & dettaglioTipoRecordNumeroFax & "') "
        CostruzioneSelectClienti += " AND (DatoStringa IS NOT NULL) "
        CostruzioneSelectClienti += " AND (Contatto = 0) "

        ' Filtro aggiuntivo
        If Not Me.cmbTipoRecord.SelectedValue.ToString = "" Then
            CostruzioneSelectClienti += " AND (DettaglioTipoRecord = '" & Me.cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        ' When it is not empty, the filter the user typed into the search control is joined with
        ' AND after the fixed predicates.
        If UseUserFilters Then
            Dim filtro As String
            filtro = Me.cntSearchMain.FdGetSQLFilter("", False, False)
            If filtro <> "" Then
                CostruzioneSelectClienti += " AND " & filtro
            End If
        End If
    End Function

    ''' <summary>
    ''' Same construction as CostruzioneSelectClienti, run against fornitoriNomeTabellaDB; the TOP
    ''' rules and the fixed predicates are the same.
    ''' </summary>
    Private Function CostruzioneSelectFornitori(Optional ByVal maxRec As Integer = 999999999, Optional ByVal UseUserFilters As Boolean = True) As String

        CostruzioneSelectFornitori = "SELECT DISTINCT  "

        If maxRec = 999999999 Then
            CostruzioneSelectFornitori += " TOP 0 "
        ElseIf maxRec > 0 Then
            CostruzioneSelectFornitori += " TOP " & maxRec.ToString
        ElseIf maxRec <= 0 Then
            ' Senza SELECT TOP
        End If
        CostruzioneSelectFornitori += " * FROM " & fornitoriNomeTabellaDB

        CostruzioneSelectFornitori += " WHERE "
        CostruzioneSelectFornitori += " (Tipo = '" & dettaglioTipoRecordNumeroFax & "') "
        CostruzioneSelectFornitori += " AND (DatoStringa IS NOT NULL) "
        CostruzioneSelectFornitori += " AND (Contatto = 0) "

        ' Filtro aggiuntivo
        If Not Me.cmbTipoRecord.SelectedValue.ToString = "" Then
            CostruzioneSelectFornitori += " AND (DettaglioTipoRecord = '" & Me.cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        If UseUserFilters Then
            Dim filtro As String
            filtro = Me.cntSearchMain.FdGetSQLFilter("", False, False)
            If filtro <> "" Then
                CostruzioneSelectFornitori += " AND " & filtro
            End If
        End If
    End Function
#End Region

#Region " Double Click Search Main Events "

    ''' <summary>
    ''' A double click adds every row that is currently selected, not only the row that was clicked.
    ''' The handler is called with Nothing arguments because it does not use them.
    ''' </summary>
    Private Sub cntSearchMain_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearchMain.FdRowDoubleClick
        Me.mniAggiungiSelezionati_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Walks every row index of the main search. FdGetSelectedRowAt gives Nothing for rows that are
    ''' not selected, and these are skipped. Each selected row is mapped to a name and a fax number
    ''' according to tipoRubricaAttuale.
    ''' </summary>
    Private Sub mniAggiungiSelezionati_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim row As DataRow
        Dim almenoUnaRigaSelezionata As Boolean = False

        For i As Integer = 0 To Me.cntSearchMain.FdRowsCount - 1
            row = Me.cntSearchMain.FdGetSelectedRowAt(i)
            If Not row Is Nothing Then
                Select Case tipoRubricaAttuale
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.Clienti
#Region "Anagrafica Clienti"
                        ' non c'è nessuna distinzione tra successione e subentro ecc. perchè vogliamo il fax, non si vogliono rumori...
                        AggiungiSoggetto(row.Item("RagioneSociale").ToString, row.Item("DatoStringa").ToString)
#End Region
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori
#Region "Archivio Fornitori"
                        AggiungiSoggetto(row.Item("RagioneSociale").ToString, row.Item("DatoStringa").ToString)
#End Region
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino
                        ' Lotus rows always use Società as the name, even when it is empty. The
                        ' Outlook, Outlook Express and OpenOffice cases fall back to Nome when
                        ' Società is empty.
                        AggiungiSoggetto(row.Item("Società").ToString, row.Item("NumeroFaxUfficio").ToString)
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice
                        If row.Item("Società").ToString = "" Then
                            AggiungiSoggetto(row.Item("Nome").ToString, row.Item("NumeroFaxUfficio").ToString)
                        Else
                            AggiungiSoggetto(row.Item("Società").ToString, row.Item("NumeroFaxUfficio").ToString)
                        End If
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.Outlook
                        If row.Item("Società").ToString = "" Then
                            AggiungiSoggetto(row.Item("Nome").ToString, row.Item("NumeroFaxUfficio").ToString)
                        Else
                            AggiungiSoggetto(row.Item("Società").ToString, row.Item("NumeroFaxUfficio").ToString)
                        End If
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress
                        If row.Item("Società").ToString = "" Then
                            AggiungiSoggetto(row.Item("Nome").ToString, row.Item("NumeroFaxUfficio").ToString)
                        Else
                            AggiungiSoggetto(row.Item("Società").ToString, row.Item("NumeroFaxUfficio").ToString)
                        End If
                End Select
                ' Set for every selected row, including a row that AggiungiSoggetto rejected as a
                ' duplicate. The recipient search is refreshed once after the loop and not for
                ' each row.
                almenoUnaRigaSelezionata = True
            End If

        Next

        If almenoUnaRigaSelezionata Then
            Me.cntSearchElencoIndirizzi.FdPerformSearch(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Adds a recipient unless its normalised number is already in DestinatariFax. The lookup uses
    ''' the same normalised number that is stored, so "0123 456" and another spelling that
    ''' normalises to the same digits count as one entry. If the same number is selected twice in
    ''' one batch, the first is added and the second gives a warning.
    ''' </summary>
    Public Sub AggiungiSoggetto(ByVal nome As String, ByVal numero As String)

        numero = SpurgaNumeroFax(numero)

        Dim rc() As DataRow
        ' The number is passed to DataTable.Select through Shortcut.TraApici with single quotes as
        ' delimiters.
        rc = dstInterfacciaMailFax.DestinatariFax.Select("Numero = " & Shortcut.TraApici(numero, "'", "'", True))
        If rc.Length = 0 Then
            dstInterfacciaMailFax.DestinatariFax.AddDestinatariFaxRow(nome, numero)
        ElseIf rc.Length = 1 Then
            MsgBox.Warning(Me, "Il numero" & Shortcut.TraApici(numero, "'", "'", True) & "è già in elenco", False)
        Else
            ' non ci deve essere nessuna entrata come questa, perchè la chiave primaria del datatable è lo stesso campo numero
            ' che è unique
        End If
    End Sub

#End Region

#Region " Combo Events "

    ''' <summary>
    ''' Rebuilds the fixed filter from the new combo value, pushes it into the search control, then
    ''' refreshes and runs the search again.
    ''' </summary>
    Private Sub cmbTipoRecord_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoRecord.SelectedIndexChanged
        Me.cntSearchMain.FdSQLFilter = AggiornaFiltroSQL()
        Me.cntSearchMain.FdRefresh(False)
        Me.cntSearchMain.FdPerformSearch(False, False)
    End Sub
#End Region

#Region " Aggiorna Filtro Sql Methods "

    ''' <summary>
    ''' Gives the same fixed predicates as the WHERE clause of CostruzioneSelectClienti and
    ''' CostruzioneSelectFornitori, without the user filter. These three methods need to stay
    ''' consistent with each other. For every source other than Clienti and Fornitori it returns an
    ''' empty string.
    ''' </summary>
    Private Function AggiornaFiltroSQL() As String
        Dim temp As String

        If _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
            temp = "(Tipo = '" & dettaglioTipoRecordNumeroFax & "')"
            temp &= " AND (DatoStringa IS NOT NULL)"
            temp &= " AND (Contatto = 0)"

            If Not Me.cmbTipoRecord.SelectedValue.ToString = "" Then
                temp += " AND (DettaglioTipoRecord = '" & Me.cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "')"
            End If

            Return temp

        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
            temp = "(Tipo = '" & dettaglioTipoRecordNumeroFax & "')"
            temp &= " AND (DatoStringa IS NOT NULL)"
            temp &= " AND (Contatto = 0)"

            If Not Me.cmbTipoRecord.SelectedValue.ToString = "" Then
                temp += " AND (DettaglioTipoRecord = '" & Me.cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "')"
            End If

            Return temp
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Handles each search start on a database source. It sets the control's
    ''' FdQuerySuDatasetInternoEseguita flag and rebuilds the query with the configured MaxRecords,
    ''' so the TOP limit follows the saved configuration. For other sources nothing runs here.
    ''' </summary>
    Private Sub cntSearchMain_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchMain.FdSearchBegin

        If _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then

            Me.cntSearchMain.FdQuerySuDatasetInternoEseguita = True
            _queryClienti.CommandText = Me.CostruzioneSelectClienti(Me.cntSearchMain.FdConfiguration.MaxRecords)
            _queryClienti.Execute()

            ' TABELLA IN MEMORIA
            _dstQueryClienti.Tables(0).Clear()
            _queryClienti.Export(_dstQueryClienti.Tables(0))

        ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then

            Me.cntSearchMain.FdQuerySuDatasetInternoEseguita = True
            _queryFornitori.CommandText = Me.CostruzioneSelectFornitori(Me.cntSearchMain.FdConfiguration.MaxRecords)
            _queryFornitori.Execute()

            ' TABELLA IN MEMORIA
            _dstQueryFornitori.Tables(0).Clear()
            _queryFornitori.Export(_dstQueryFornitori.Tables(0))
        End If
    End Sub

#End Region

#Region "Search di Elenco Indirizzi"
    ''' <summary>
    ''' Binds the recipient list to the DestinatariFax table of the shared dstInterfacciaMailFax and
    ''' restores its saved layout. The same table is filled by AggiungiSoggetto and
    ''' btnAddManuale_Click.
    ''' </summary>
    Private Sub InizializzaSearchElencoIndirizzi()

        'è una lista non legata ad una tabella pertanto non ha un query
        Me.cntSearchElencoIndirizzi.FdDatabase = Nothing                                              ' Database di riferimento per la ricerca
        Me.cntSearchElencoIndirizzi.FdDataset = dstInterfacciaMailFax
        Me.cntSearchElencoIndirizzi.FdTableName = dstInterfacciaMailFax.DestinatariFax.TableName

        Me.cntSearchElencoIndirizzi.FdConfiguration = ReadFromDocumentsAndSettings(Me.cntSearchElencoIndirizzi.FdTableName, contestoSearchFax, "", , True, False)
        Me.cntSearchElencoIndirizzi.Visible = True

    End Sub

#End Region

#Region "Inserimento manuale"
    ''' <summary>
    ''' Adds a hand-typed recipient. Both boxes must be non-empty, and the number is normalised
    ''' before the duplicate check, exactly as in AggiungiSoggetto.
    ''' </summary>
    Private Sub btnAddManuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddManuale.Click
            If Me.txtNomeManuale.Text <> "" And Me.txtNumeroManuale.Text <> "" Then
                Dim numero As String = SpurgaNumeroFax(Me.txtNumeroManuale.Text)
                If dstInterfacciaMailFax.DestinatariFax.Select("Numero = " & Shortcut.TraApici(numero, "'", "'", True)).Length > 0 Then
                    MsgBox.Warning(Me, "Il numero inserito è già in elenco", False)
                    Me.txtNomeManuale.Focus()
                Else
                    'Aggiungo in elenco
                    dstInterfacciaMailFax.DestinatariFax.AddDestinatariFaxRow(Me.txtNomeManuale.Text, numero)
                    ' The new row is committed at once, so it enters the table in the Unchanged
                    ' state.
                    dstInterfacciaMailFax.DestinatariFax.AcceptChanges()
                    Me.txtNomeManuale.Text = ""
                    Me.txtNumeroManuale.Text = ""
                    ' The boxes are cleared and the list is searched again so the new entry shows,
                    ' then focus goes back to the name box for the next entry.
                    cntSearchElencoIndirizzi.FdPerformSearch(False, False)

                    Me.txtNomeManuale.Focus()
                End If
            Else
                MsgBox.Warning(Me, "Nome e numero devono essere compilati entrambi", False)
            End If
    End Sub


#End Region


    ''' <summary>
    ''' Commits the whole shared dataset after a row is removed, so that deleted rows are purged
    ''' from DestinatariFax and are not left in the Deleted state.
    ''' </summary>
    Private Sub cntSearchElencoIndirizzi_FdRowRemoved(ByVal sender As Object, ByVal e As FdRowEventArgs) Handles cntSearchElencoIndirizzi.FdRowRemoved
        dstInterfacciaMailFax.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Copies the recipients into frmCompilazioneFax first, then saves the layouts of both search
    ''' controls. The main one is saved only if a source was ever loaded.
    ''' </summary>
    Private Sub btnCambiaForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaForm.Click
        LeggiElenchiIndirizziDalSearchElencoIndirizzi()

        Base.WriteToDocumentsAndSettings(Me.cntSearchElencoIndirizzi, Me.cntSearchElencoIndirizzi.FdTableName, contestoSearchFax, "", False, False)
        If Me.cntSearchMain.FdTableName IsNot Nothing Then
            Base.WriteToDocumentsAndSettings(Me.cntSearchMain, Me.cntSearchMain.FdTableName, contestoSearchFax, "", False, False)
        End If

        ' A result ends the dialog as closed: Mono enables again the forms its ShowDialog disabled only then, not on Hide.
        Me.DialogResult = DialogResult.OK
        ' Hides the shared frmSelezioneDestinatariFax instance, then shows the compose form and
        ' brings it to the front.
        frmSelezioneDestinatariFax.Hide()
        frmCompilazioneFax.Show()
        Extension.FdBringWindowToTop(frmCompilazioneFax)
    End Sub

    ''' <summary>
    ''' Cancelling the event keeps focus in the number box until its text is numeric. Because
    ''' IsNumeric of an empty string is False, leaving the box empty also shows the warning.
    ''' </summary>
    Private Sub txtNumeroManuale_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNumeroManuale.Validating
        If Not IsNumeric(Me.txtNumeroManuale.Text) Then
            MsgBox.Warning(Me, "Il numero digitato contiene caratteri non ammessi", False)
            e.Cancel = True
        End If
    End Sub
End Class
