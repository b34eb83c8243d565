' Lets the user build a mail recipient list from several address sources and then hands it to the
' compose form. A row of source buttons sets _tipoRubrica through ColoraPulsanti, and
' InitializeSearchMainOnCheckRadioButton rebuilds the cntSearchMain grid for that source:
' customers or suppliers come from the database, and the TipoRubricaEnum.Outlook source refreshes
' a table in the shared Globale.dstInterfacciaMailFax. Grid selections and manual entries go
' through AggiungiSoggetto into the DestinatariMail table of that shared dataset, which
' cntSearchElencoIndirizzi shows, and each address there carries a group such as To, Cc or Bcc.
' btnCambiaForm then writes the grouped addresses into the fields of Globale.frmCompilazioneMail
' and hides this form rather than closing it.
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.UI.Common

Public Class SelezioneDestinatariMailForm

    ''' <summary>
    ''' Query object for the customer search, created in the TipoRubricaEnum.Clienti branch of
    ''' InitializeSearchMainOnCheckRadioButton. cntSearchMain_FdSearchBegin reuses it only in that
    ''' same branch, after the grid was built for customers.
    ''' </summary>
    Private _queryClienti As FdQuery
    ''' <summary>
    ''' Dataset the customer grid is bound to. Its single table is cleared and refilled in place on
    ''' each search, so the grid binding keeps pointing at the same DataTable.
    ''' </summary>
    Private _dstQueryClienti As DataSet
    ''' <summary>
    ''' Supplier counterparts of the two fields above, with the same life cycle under
    ''' TipoRubricaEnum.Fornitori.
    ''' </summary>
    Private _queryFornitori As FdQuery
    Private _dstQueryFornitori As DataSet
    ''' <summary>
    ''' Set to True by Initialization_SelezioneDestinatariMailForm on the instance held in
    ''' Globale.frmSelezioneDestinatariMail; no code in this class reads it.
    ''' </summary>
    Public formInizializzata As Boolean = False
    ''' <summary>
    ''' Created on the first TipoRubricaEnum.Excel choice and then kept, so later choices reopen the
    ''' same dialog instance.
    ''' </summary>
    Private selezioneDestinatariDaExcel As SelezioneDestinatariDaExcelForm
    ''' <summary>
    ''' Source chosen last with the buttons. Only ColoraPulsanti writes it; the grid setup, the
    ''' search, the type combo and the SQL filter read it to pick their branch.
    ''' </summary>
    Private _tipoRubrica As InterfacciaMailFaxClass.TipoRubricaEnum

    Public Sub New()
        InitializeComponent()
    End Sub

    ' ******************************************************************************
    'Mostra della form: caricamento - pre prima e post prima visualizzazione 
    Private Sub SelezioneDestinatariForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Without that database the customer and supplier branches cannot run their queries, so
        ' both buttons are disabled; FillComboTipoRecord makes the same check before querying.
        If Globale.dbSystemPerQuerySuCommerce.Database Is Nothing Then
            btnClienti.Enabled = False
            btnFornitori.Enabled = False
        End If

        ' Searches the recipient grid over whatever it is bound to. After
        ' InizializzaSearchElencoIndirizzi that is DestinatariMail in Globale, so recipients
        ' already kept in that table show up when the form loads.
        Me.cntSearchElencoIndirizzi.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Each call appends another four entries to cmbGruppi and runs
    ''' InizializzaSearchElencoIndirizzi again, so a second call would list the groups twice.
    ''' </summary>
    Public Sub Initialization_SelezioneDestinatariMailForm()
        ' Riempimento della combo
        cmbGruppi.Items.Add("")
        cmbGruppi.Items.Add("To")
        cmbGruppi.Items.Add("Cc")
        cmbGruppi.Items.Add("Bcc")
        ' An item is one line of the combo's font (the designer's 13 pixels are that line on Windows; Mono's
        ' line is taller and it drew To, Cc, Bcc of the open list as blank items).
        cmbGruppi.ItemHeight = TextRenderer.MeasureText("Bcc", cmbGruppi.Font).Height

        ' Passaggio 1: Inizializzazione cntSearchElencoIndirizzi
        InizializzaSearchElencoIndirizzi()

        Globale.frmSelezioneDestinatariMail.formInizializzata = True
    End Sub

    ' ******************************************************************************
    ' Caricamento della combobox di cmbTipoRecord, per la modalità delle rubriche  
    Private Sub FillComboTipoRecord()
        ' Rebinds cmbTipoRecord to the detail types of mail address records, taken from
        ' ClientiDettaglioTipoRecord or FornitoriDettaglioTipoRecord according to _tipoRubrica.
        ' For any other source, or when there is no database, the combo keeps its previous
        ' content.
        Dim myQuery As FdQuery

        If Not Globale.dbSystemPerQuerySuCommerce.Database Is Nothing Then
            myQuery = New FdQuery(Globale.dbSystemPerQuerySuCommerce.Database, 30)

            If _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
                ' The two branches differ only in the table name. DettaglioTipoRecord is both the
                ' display member and the value member, and Sequenza fixes the order of the
                ' entries.
                myQuery.CommandText = "SELECT DettaglioTipoRecord " & Shortcut.CrLf()
                myQuery.CommandText &= " FROM ClientiDettaglioTipoRecord "
                ' Only detail types whose Tipo equals Globale.dettaglioTipoRecordIndirizzoMail are
                ' listed. This matches the Tipo condition in CostruzioneSelectClienti,
                ' CostruzioneSelectFornitori and AggiornaFiltroSQL.
                myQuery.CommandText &= " WHERE Tipo = " & Shortcut.TraApici(Globale.dettaglioTipoRecordIndirizzoMail, "'", "'", True)
                myQuery.CommandText &= " ORDER BY Sequenza "
                myQuery.Execute()
                Vellelio.UI.Common.Base.ComboBoxBindToTable(cmbTipoRecord, myQuery.Table, "DettaglioTipoRecord", "DettaglioTipoRecord", "", "", True, True)
            ElseIf _tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
                myQuery.CommandText = "SELECT DettaglioTipoRecord " & Shortcut.CrLf()
                myQuery.CommandText &= " FROM FornitoriDettaglioTipoRecord "
                myQuery.CommandText &= " WHERE Tipo = " & Shortcut.TraApici(Globale.dettaglioTipoRecordIndirizzoMail, "'", "'", True)
                myQuery.CommandText &= " ORDER BY Sequenza "
                myQuery.Execute()
                Vellelio.UI.Common.Base.ComboBoxBindToTable(cmbTipoRecord, myQuery.Table, "DettaglioTipoRecord", "DettaglioTipoRecord", "", "", True, True)
            End If
        End If
    End Sub

    ' ******************************************************************************
    ' Metodo per mettere gli indirizzi nei relativi campi di CompilazioneMailForm 
    Private Sub LeggiElenchiIndirizziDalSearchElencoIndirizzi()
        ' Rebuilds the To, Cc and Bcc fields of the compose form from scratch out of
        ' DestinatariMail. Because the fields are cleared first, addresses removed from the list
        ' also disappear from the mail.
        Dim row() As DataRow

        Globale.frmCompilazioneMail.txtTo.Clear()
        Globale.frmCompilazioneMail.txtCc.Clear()
        Globale.frmCompilazioneMail.txtBcc.Clear()

        ' This is only a warning: with no To row the method still fills Cc and Bcc, and the form
        ' switch goes on.
        row = Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Select("Tipo = 'To'")
        If row.Length = 0 Then
            MsgBox.Warning(Me, "Attenzione! Non è stato selezionato nessun 'To'", False)
        End If

        ' Rows are read in table order, and each address is appended followed by " ; ".
        For i As Integer = 0 To Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows.Count - 1
            Dim tipoDestinatario As String

            tipoDestinatario = Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Tipo").ToString
            ' The comparison is against the enum member name as text ("To", "Cc", "Bcc"), the same
            ' strings AggiungiSoggetto stores from tipoDestinatari.ToString. Rows whose group is
            ' "Nessuno" or empty match none of the three and are skipped.
            If tipoDestinatario = InterfacciaMailFaxClass.TipoDestinatarioEnum.To.ToString Then
                If Globale.frmCompilazioneMail.txtTo.Text = "" Then
                    Globale.frmCompilazioneMail.txtTo.Text = Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Nome").ToString & " ; "
                Else
                    Globale.frmCompilazioneMail.txtTo.Text &= Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Nome").ToString & " ; "
                End If
            ElseIf tipoDestinatario = InterfacciaMailFaxClass.TipoDestinatarioEnum.Cc.ToString Then
                If Globale.frmCompilazioneMail.txtCc.Text = "" Then
                    Globale.frmCompilazioneMail.txtCc.Text = Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Nome").ToString & " ; "
                Else
                    Globale.frmCompilazioneMail.txtCc.Text &= Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Nome").ToString & " ; "
                End If
            ElseIf tipoDestinatario = InterfacciaMailFaxClass.TipoDestinatarioEnum.Bcc.ToString Then
                If Globale.frmCompilazioneMail.txtBcc.Text = "" Then
                    Globale.frmCompilazioneMail.txtBcc.Text = Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Nome").ToString & " ; "
                Else
                    Globale.frmCompilazioneMail.txtBcc.Text &= Me.cntSearchElencoIndirizzi.FdDataset.Tables("DestinatariMail").Rows(i).Item("Nome").ToString & " ; "
                End If
            End If
        Next

        ' Worked example: To rows a@x and b@y give "a@x ; b@y ; ". TrimEnd drops the final space
        ' and TrimEnd(";"c) drops the semicolon, so the field ends as "a@x ; b@y" with no trailing
        ' separator. An empty field stays empty.
        Globale.frmCompilazioneMail.txtTo.Text = Globale.frmCompilazioneMail.txtTo.Text.TrimEnd.TrimEnd(";"c)
        Globale.frmCompilazioneMail.txtCc.Text = Globale.frmCompilazioneMail.txtCc.Text.TrimEnd.TrimEnd(";"c)
        Globale.frmCompilazioneMail.txtBcc.Text = Globale.frmCompilazioneMail.txtBcc.Text.TrimEnd.TrimEnd(";"c)

    End Sub

    ' ******************************************************************************
    'Disattiva il cntSearchMain 
    Private Sub btnNessuno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNessuno.Click
        ' Nessuno sets _tipoRubrica but does not rebuild the grid. It only empties and hides the
        ' current grid together with pnlBottom.
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Nessuno)

        Me.cntSearchMain.FdClear()
        Me.cntSearchMain.Visible = False
        Me.pnlBottom.Visible = False
    End Sub

    '******************************************************************************
    ' Attiva la ricerca sui clienti 
    Private Sub btnClienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClienti.Click
        ' Every source button follows the same order. ColoraPulsanti runs first because it stores
        ' _tipoRubrica, which InitializeSearchMainOnCheckRadioButton then reads to pick its
        ' branch.
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Clienti)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    ' Attiva la ricerca sui fornitori  
    Private Sub btnFornitori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFornitori.Click
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    'Attiva la ricerca sui file Excel 
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' TipoRubricaEnum.Excel opens SelezioneDestinatariDaExcelForm as a modal dialog instead of
        ' loading data into cntSearchMain.
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Excel)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    'Attiva la ricerca sui soggetti in Oultlook  
    Private Sub btnOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutlook.Click
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.Outlook)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    ' Attiva la ricerca sui soggetti in Outlook Express
    Private Sub btnOutlookExpress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutlookExpress.Click
        ' For TipoRubricaEnum.OutlookExpress, OpenOffice and LotusDomino the grid is replaced and
        ' then only a warning is shown; no data is bound.
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    ' Attiva la ricerca sui soggetti in OpenOffice  
    Private Sub btnOpenOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenOffice.Click
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    ' Attiva la ricerca sui soggetti di Lotus Domino  
    Private Sub btnLotusDomino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLotusDomino.Click
        Call ColoraPulsanti(InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino)

        Call InitializeSearchMainOnCheckRadioButton()
    End Sub

    ' ******************************************************************************
    'Evidenzia il pulsante selezionato
    Private Sub ColoraPulsanti(ByVal tipoRubrica As InterfacciaMailFaxClass.TipoRubricaEnum)
        ' Storing the source here, before any coloring, makes this the only place in the class
        ' that changes _tipoRubrica.
        Me._tipoRubrica = tipoRubrica

        ' All eight buttons are reset to the default colors first. This way exactly one is
        ' highlighted after the Select Case, even when the same button is pressed twice.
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

        ' A value outside the eight cases leaves every button in the default colors.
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

    ''' <summary>
    ''' Replaces cntSearchMain with a new control for the source in _tipoRubrica. The old grid's
    ''' layout is saved, the new control is configured, cmbTipoRecord is reloaded, and the matching
    ''' branch binds data, configuration and context menu items.
    ''' </summary>
    Private Sub InitializeSearchMainOnCheckRadioButton()
        ' Does nothing until the window handle has been created, so an earlier call leaves the
        ' grid untouched.
        If Not Me.IsHandleCreated Then Return

        ' FdTableName is Nothing while no source has been bound. Otherwise the layout of the
        ' outgoing grid is written under its table name and the mail context before the control is
        ' disposed.
        If Not cntSearchMain.FdTableName Is Nothing Then
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearchMain, cntSearchMain.FdTableName, Globale.contestoSearchMail, "", False, False)
        End If

        ' A fresh control starts without the menu items and configuration added for an earlier
        ' source. cntSearchMain has Handles clauses, so it is a WithEvents field, and assigning
        ' the new instance moves the FdSearchBegin and FdRowDoubleClick handlers onto it.
        Me.pnlMain.Controls.Remove(cntSearchMain)
        cntSearchMain.Dispose()
        cntSearchMain = New FdSearchControl
        Me.pnlMain.Controls.Add(cntSearchMain)
        cntSearchMain.Dock = DockStyle.Fill
        ' Multi-select lets one menu command add several rows. Deleting, and the confirm and
        ' cancel buttons, are turned off for this grid.
        cntSearchMain.FdAllowDelete = False
        cntSearchMain.FdShowConfirmButton = False
        cntSearchMain.FdShowCancelButton = False
        cntSearchMain.FdAllowMultiSelect = True

        ' Called here, after _tipoRubrica is set and before the branches, because
        ' CostruzioneSelectClienti and CostruzioneSelectFornitori read
        ' cmbTipoRecord.SelectedValue.
        Call FillComboTipoRecord()

        If Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
            ' InserimentoIndirizziInElenco reads Globale.tipoRubricaAttuale to choose the address
            ' column, so each branch sets it.
            Globale.tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti
            Me.pnlBottom.Visible = True

            cntSearchMain.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.Database

            _queryClienti = New FdQuery(Globale.dbSystemPerQuerySuCommerce.Database, 30)
            _dstQueryClienti = New DataSet()
            ' With the default 999999999 the query gets TOP 0, so this first execution returns the
            ' columns and no rows. Rows arrive only when a search runs cntSearchMain_FdSearchBegin
            ' with the configured MaxRecords.
            _queryClienti.CommandText = CostruzioneSelectClienti(999999999, True)
            _queryClienti.Execute()
            ' Renaming the table to Globale.clientiNomeTabellaAVideo makes it match the name under
            ' which the grid configuration is read just below.
            _queryClienti.Table.TableName = Globale.clientiNomeTabellaAVideo

            ' A copy goes into the dataset. Later searches clear this copy and fill it through
            ' Export, so the query's own table stays separate from the bound one.
            _dstQueryClienti.Tables.Add(_queryClienti.Table.Copy)

            cntSearchMain.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Globale.clientiNomeTabellaAVideo, Globale.contestoSearchMail, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            cntSearchMain.FdDataset = _dstQueryClienti
            cntSearchMain.FdTableName = _dstQueryClienti.Tables(0).TableName
            ' Aggiunta dei menu voce ad cntSearchMain
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (nessun gruppo di destinazione)", AddressOf mniAggiungiSelezionatiSenzaGruppo_Click)
            ' The customer, supplier and TipoRubricaEnum.Outlook branches register the same four
            ' handlers. Each handler passes its own group to InserimentoIndirizziInElenco.
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'To')", AddressOf mniAggiungiSelezionatiPerGruppoTo_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'Cc')", AddressOf mniAggiungiSelezionatiPerGruppoCc_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'Bcc')", AddressOf mniAggiungiSelezionatiPerGruppoBcc_Click)

        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
            Globale.tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori
            Me.pnlBottom.Visible = True

            cntSearchMain.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.Database

            _queryFornitori = New FdQuery(Globale.dbSystemPerQuerySuCommerce.Database, 30)
            _dstQueryFornitori = New DataSet()
            ' Same TOP 0 start as for customers, here on Globale.fornitoriNomeTabellaDB.
            _queryFornitori.CommandText = CostruzioneSelectFornitori(999999999, True)
            _queryFornitori.Execute()
            _queryFornitori.Table.TableName = Globale.fornitoriNomeTabellaAVideo
            _dstQueryFornitori.Tables.Add(_queryFornitori.Table.Copy)

            cntSearchMain.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Globale.fornitoriNomeTabellaAVideo, Globale.contestoSearchMail, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            cntSearchMain.FdDataset = _dstQueryFornitori
            cntSearchMain.FdTableName = _dstQueryFornitori.Tables(0).TableName
            ' Aggiunta dei menu voce ad cntSearchMain

            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (nessun gruppo di destinazione)", AddressOf mniAggiungiSelezionatiSenzaGruppo_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'To')", AddressOf mniAggiungiSelezionatiPerGruppoTo_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'Cc')", AddressOf mniAggiungiSelezionatiPerGruppoCc_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'Bcc')", AddressOf mniAggiungiSelezionatiPerGruppoBcc_Click)
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Outlook Then
            Globale.tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Outlook
            ' The shared dataset's table is filled from OutlookClass before binding. The grid then
            ' works directly on Globale.dstInterfacciaMailFax, the same dataset that holds
            ' DestinatariMail.
            Call OutlookClass.Riempi(Globale.dstInterfacciaMailFax)
            ' pnlBottom is shown only for the two database sources.
            Me.pnlBottom.Visible = False

            ' Configurazione di cntSearchMain
            cntSearchMain.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Globale.dstInterfacciaMailFax.Outlook.TableName, Globale.contestoSearchMail, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            cntSearchMain.FdDataset = Globale.dstInterfacciaMailFax
            cntSearchMain.FdTableName = Globale.dstInterfacciaMailFax.Outlook.TableName
            ' Aggiunta dei menu voce ad cntSearchMain
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (nessun gruppo di destinazione)", AddressOf mniAggiungiSelezionatiSenzaGruppo_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'To')", AddressOf mniAggiungiSelezionatiPerGruppoTo_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'Cc')", AddressOf mniAggiungiSelezionatiPerGruppoCc_Click)
            cntSearchMain.FdAddRecordMenuItem("Aggiungi alla lista i soggetti selezionati (gruppo di destinazione 'Bcc')", AddressOf mniAggiungiSelezionatiPerGruppoBcc_Click)
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Excel Then
            Globale.tipoRubricaAttuale = InterfacciaMailFaxClass.TipoRubricaEnum.Excel

            Me.pnlBottom.Visible = False

            If Me.selezioneDestinatariDaExcel Is Nothing Then
                Me.selezioneDestinatariDaExcel = New SelezioneDestinatariDaExcelForm
            End If
            ' Mail is set on every call, before the modal dialog opens.
            Me.selezioneDestinatariDaExcel.Mail = True


            Me.selezioneDestinatariDaExcel.ShowDialog(Me)
            ' Exit Sub skips the final Visible assignment, because for this source the dialog, not
            ' cntSearchMain, provides the addresses.
            Exit Sub
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress Then
            ' These three sources stop at a warning after the grid has been replaced, without
            ' binding any data to it.
            MsgBox.Warning(Me, "Funzionalità non attivata in questa configurazione", False)
            Exit Sub
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice Then
            MsgBox.Warning(Me, "Funzionalità non attivata in questa configurazione", False)
            Exit Sub
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino Then
            MsgBox.Warning(Me, "Funzionalità non attivata in questa configurazione", False)
            Exit Sub
        End If

        ' Reached by the customer, supplier and Outlook branches, and by any value that no branch
        ' handles.
        cntSearchMain.Visible = True
    End Sub

    ''' <summary>
    ''' Builds the customer SELECT from a TOP clause, the fixed conditions on Tipo, DatoStringa and
    ''' Contatto, the optional detail type from cmbTipoRecord and, when UseUserFilters is True, the
    ''' grid's own filter. maxRec 999999999 gives TOP 0, any other positive value gives TOP n (500
    ''' gives "TOP 500"), and zero or a negative value adds no TOP, so all matching rows are
    ''' returned.
    ''' </summary>
    Private Function CostruzioneSelectClienti(Optional ByVal maxRec As Integer = 999999999, Optional ByVal UseUserFilters As Boolean = True) As String
        Dim sqlListaColli As String
        Dim s As String

        sqlListaColli = "SELECT DISTINCT  "

        If maxRec = 999999999 Then
            sqlListaColli &= " TOP 0 "
        ElseIf maxRec > 0 Then
            sqlListaColli &= " TOP " & maxRec.ToString
        End If

        sqlListaColli &= " * FROM " & Globale.clientiNomeTabellaDB
        sqlListaColli &= " WHERE "
        ' Only rows of the mail address type are listed. DatoStringa, the column
        ' InserimentoIndirizziInElenco adds for these sources, must be non-null.
        sqlListaColli &= " (Tipo = '" & Globale.dettaglioTipoRecordIndirizzoMail & "') "
        sqlListaColli &= " AND (DatoStringa IS NOT NULL) "
        sqlListaColli &= " AND (Contatto = 0) "

        ' ToString is called directly on cmbTipoRecord.SelectedValue, so a value has to be
        ' selected; an empty value adds no condition. Single quotes are doubled to keep the value
        ' a single SQL literal: O'Neil becomes 'O''Neil'.
        If Not cmbTipoRecord.SelectedValue.ToString = "" Then
            sqlListaColli &= " AND (DettaglioTipoRecord = '" & cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        If UseUserFilters Then
            ' The filter built in cntSearchMain is appended with AND after the fixed conditions;
            ' an empty filter adds nothing.
            s = cntSearchMain.FdGetSQLFilter("", False, False)
            If s <> "" Then
                sqlListaColli &= " AND " & s
            End If
        End If

        Return sqlListaColli

    End Function

    ''' <summary>
    ''' Same construction as CostruzioneSelectClienti, applied to Globale.fornitoriNomeTabellaDB.
    ''' These two builders and AggiornaFiltroSQL repeat the same conditions, so a change to one
    ''' affects what the others return only if it is repeated there.
    ''' </summary>
    Private Function CostruzioneSelectFornitori(Optional ByVal maxRec As Integer = 999999999, Optional ByVal UseUserFilters As Boolean = True) As String
        Dim sqlListaColli As String
        Dim s As String

        sqlListaColli = "SELECT DISTINCT  "

        If maxRec = 999999999 Then
            sqlListaColli &= " TOP 0 "
        ElseIf maxRec > 0 Then
            sqlListaColli &= " TOP " & maxRec.ToString
        End If

        sqlListaColli &= " * FROM " & Globale.fornitoriNomeTabellaDB
        sqlListaColli &= " WHERE "
        sqlListaColli &= " (Tipo = '" & Globale.dettaglioTipoRecordIndirizzoMail & "') "
        sqlListaColli &= " AND (DatoStringa IS NOT NULL) "
        sqlListaColli &= " AND (Contatto = 0) "

        If Not cmbTipoRecord.SelectedValue.ToString = "" Then
            sqlListaColli &= " AND (DettaglioTipoRecord = '" & cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "') "
        End If

        If UseUserFilters Then
            s = cntSearchMain.FdGetSQLFilter("", False, False)
            If s <> "" Then
                sqlListaColli &= " AND " & s
            End If
        End If

        Return sqlListaColli
    End Function

    ''' <summary>
    ''' Loads the search results for the current source. The database sources rebuild and run their
    ''' query, and the Outlook source reloads and filters in memory; any other source does nothing
    ''' here.
    ''' </summary>
    Private Sub cntSearchMain_FdSearchBegin(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearchMain.FdSearchBegin

        If Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
            cntSearchMain.FdQuerySuDatasetInternoEseguita = True

            ' MaxRecords from the grid configuration replaces the TOP 0 used at setup. For
            ' example, 200 yields at most 200 rows, and 0 yields all matching rows.
            _queryClienti.CommandText = CostruzioneSelectClienti(cntSearchMain.FdConfiguration.MaxRecords, True)
            _queryClienti.Execute()

            ' The existing table is cleared and exported into rather than replaced, so
            ' cntSearchMain stays bound to the DataTable set as FdDataset and FdTableName at
            ' setup.
            _dstQueryClienti.Tables(0).Clear()
            _queryClienti.Export(_dstQueryClienti.Tables(0))
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
            cntSearchMain.FdQuerySuDatasetInternoEseguita = True

            _queryFornitori.CommandText = CostruzioneSelectFornitori(cntSearchMain.FdConfiguration.MaxRecords, True)
            _queryFornitori.Execute()

            _dstQueryFornitori.Tables(0).Clear()
            _queryFornitori.Export(_dstQueryFornitori.Tables(0))
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Outlook Then
            Dim dtOutlook As DataTable
            Dim drFiltrate() As DataRow
            cntSearchMain.FdQuerySuDatasetInternoEseguita = True

            ' The table is refilled from OutlookClass on every search and then copied, so the
            ' filter runs on a full snapshot while the bound table is emptied.
            OutlookClass.Riempi(Globale.dstInterfacciaMailFax)

            dtOutlook = Globale.dstInterfacciaMailFax.Tables("Outlook").Copy
            ' The table at index 5 of the shared dataset is emptied here, and the filtered rows
            ' are imported just after into the table named Outlook.
            Globale.dstInterfacciaMailFax.Tables(5).Rows.Clear()

            ' Applicazione del filtro 
            drFiltrate = dtOutlook.Select(cntSearchMain.FdGetSQLFilter("", False, False))

            ' Caricamento della tabella outlook coi dati filtrati
            For i As Integer = 0 To drFiltrate.Length - 1

                ' The grid filter is evaluated with DataTable.Select syntax on the copy, and an
                ' empty filter selects every row. ImportRow copies each selected row, values and
                ' row state, into the shared table bound to the grid.
                Globale.dstInterfacciaMailFax.Tables("Outlook").ImportRow(drFiltrate(i))
            Next
        End If
    End Sub

    '******************************************************************************************
    'Doppio click per aggiungere il soggetto dalla griglia di cntSearch ad cntSearchElencoIndirizzi
    Private Sub cntSearchMain_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearchMain.FdRowDoubleClick
        ' A double click adds the selected rows to the To group, the same as the 'To' menu item.
        Me.InserimentoIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.To)
    End Sub

    '******************************************************************************************
    'Click sul menu voce "Aggiungi destinatario senza gruppi"
    Private Sub mniAggiungiSelezionatiSenzaGruppo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rows added this way get the group name Nessuno.
        ' LeggiElenchiIndirizziDalSearchElencoIndirizzi puts them in no mail field until a group
        ' is assigned in the list.
        Me.InserimentoIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.Nessuno)
    End Sub

    '******************************************************************************************
    'Click sul menu voce "Aggiungi destinatario con gruppo TO" 
    Private Sub mniAggiungiSelezionatiPerGruppoTo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.InserimentoIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.To)
    End Sub

    '******************************************************************************************
    'Click sul menu voce "Aggiungi destinatario con gruppo CC"
    Private Sub mniAggiungiSelezionatiPerGruppoCc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.InserimentoIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.Cc)
    End Sub

    '******************************************************************************************
    'Click sul menu voce "Aggiungi destinatario con gruppo BCC"
    Private Sub mniAggiungiSelezionatiPerGruppoBcc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.InserimentoIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.Bcc)

    End Sub

    '******************************************************************************************
    'Inserimento degli indirizzi in cntSearchElencoIndirizzi 
    Private Sub InserimentoIndirizziInElenco(ByVal tipoDestinatari As InterfacciaMailFaxClass.TipoDestinatarioEnum)
        ' Walks every grid row and adds each selected one through AggiungiSoggetto, with
        ' tipoDestinatari.ToString as the group name; a Nothing result from FdGetSelectedRowAt is
        ' skipped.
        Dim rowSelected As DataRow
        Dim inserito As Boolean = False

        For i As Integer = 0 To cntSearchMain.FdRowsCount - 1
            rowSelected = cntSearchMain.FdGetSelectedRowAt(i)

            If Not rowSelected Is Nothing Then
                ' The address column depends on Globale.tipoRubricaAttuale: DatoStringa for the
                ' two database sources and EMail for the others. TipoRubricaEnum.Excel has no
                ' case, so nothing is added for it.
                Select Case Globale.tipoRubricaAttuale
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.Clienti
                        AggiungiSoggetto(rowSelected.Item("DatoStringa").ToString, tipoDestinatari.ToString)
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori
                        AggiungiSoggetto(rowSelected.Item("DatoStringa").ToString, tipoDestinatari.ToString)
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.LotusDomino
                        AggiungiSoggetto(rowSelected.Item("EMail").ToString, tipoDestinatari.ToString)
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.OpenOffice
                        AggiungiSoggetto(rowSelected.Item("EMail").ToString, tipoDestinatari.ToString)
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.Outlook
                        AggiungiSoggetto(rowSelected.Item("EMail").ToString, tipoDestinatari.ToString)
                    Case InterfacciaMailFaxClass.TipoRubricaEnum.OutlookExpress
                        AggiungiSoggetto(rowSelected.Item("EMail").ToString, tipoDestinatari.ToString)
                End Select
                ' inserito becomes True for any non-Nothing row, even when AggiungiSoggetto
                ' ignored it as blank. It only decides whether the list grid is searched again.
                inserito = True
            End If
        Next

        If inserito Then
            ' Searching again makes the list grid show the rows just written to DestinatariMail.
            cntSearchElencoIndirizzi.FdPerformSearch(False, False)
        End If
    End Sub

    ' Procedura di appoggio per l'inserimento di una persona in cntSearchElencoIndirizzi
    Public Sub AggiungiSoggetto(ByVal nome As String, ByVal tipo As String)
        ' Adds one address to DestinatariMail or moves it to a new group. Grid selections, manual
        ' entry and double clicks all reach the table through this method.
        Dim rowSelected() As DataRow
        Dim ex As Exception

        ' Blank or all-space addresses are ignored, so empty DatoStringa or EMail cells do not
        ' create rows.
        If nome.Trim = "" Then
            Return
        End If

        Try
            ' The address itself is the key: the lookup by Nome decides between insert and update,
            ' so adding the same address a second time finds the existing row.
            rowSelected = Globale.dstInterfacciaMailFax.DestinatariMail.Select("Nome = " & Shortcut.TraApici(nome, "'", "'", True))
            If rowSelected.Length = 0 Then
                Globale.dstInterfacciaMailFax.DestinatariMail.AddDestinatariMailRow(nome, tipo)
            ElseIf rowSelected.Length = 1 Then
                If Not rowSelected(0).Item("Tipo").ToString = tipo Then
                    rowSelected(0).Item("Tipo") = tipo
                    Globale.dstInterfacciaMailFax.DestinatariMail.AcceptChanges()
                End If
            End If
        Catch ex
            ' A failure is reported and swallowed, so callers looping over many rows go on with
            ' the next address.
            MsgBox.AutoSize = True
            MsgBox.Error(Me, "Errore durante aggiunta soggetto" & Shortcut.CrLfDoppio() & ex.Message & Shortcut.CrLfDoppio() & "Il programma prosegue con gli altri indirizzi", False)
        End Try
    End Sub

    Private Sub cmbTipoRecord_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoRecord.SelectedIndexChanged
        ' Changing the detail type rebuilds the grid's filter string for the database sources,
        ' then refreshes the grid and searches again.
        Me.cntSearchMain.FdSQLFilter = AggiornaFiltroSQL()
        Me.cntSearchMain.FdRefresh(False)
        Me.cntSearchMain.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Returns the fixed conditions of the two SELECT builders as a filter string, without TOP or
    ''' user filters. With an empty combo value it yields "(Tipo = '…') AND (DatoStringa IS NOT
    ''' NULL) AND (Contatto = 0)"; for any other source it returns an empty string.
    ''' </summary>
    Private Function AggiornaFiltroSQL() As String
        Dim s As String

        If Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Clienti Then
            s = "(Tipo = '" & Globale.dettaglioTipoRecordIndirizzoMail & "')"
            s &= " AND (DatoStringa IS NOT NULL)"
            s &= " AND (Contatto = 0)"
            If Not cmbTipoRecord.SelectedValue.ToString = "" Then
                s &= " AND (DettaglioTipoRecord = '" & cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "')"
            End If
            Return s
        ElseIf Me._tipoRubrica = InterfacciaMailFaxClass.TipoRubricaEnum.Fornitori Then
            s = "(Tipo = '" & Globale.dettaglioTipoRecordIndirizzoMail & "')"
            s &= " AND (DatoStringa IS NOT NULL)"
            s &= " AND (Contatto = 0)"
            If Not cmbTipoRecord.SelectedValue.ToString = "" Then
                s &= " AND (DettaglioTipoRecord = '" & cmbTipoRecord.SelectedValue.ToString.Replace("'", "''") & "')"
            End If
            Return s
        End If

        Return ""
    End Function

    ' ******************************************************************************
    ' Procedura di inizializzazione di cntSearchElencoIndirizzi
    Private Sub InizializzaSearchElencoIndirizzi()
        ' No database is used: the list grid works only on the in-memory DestinatariMail table of
        ' the dataset held in Globale.
        Me.cntSearchElencoIndirizzi.FdDatabase = Nothing
        Me.cntSearchElencoIndirizzi.FdDataset = Globale.dstInterfacciaMailFax
        Me.cntSearchElencoIndirizzi.FdTableName = Globale.dstInterfacciaMailFax.DestinatariMail.TableName
        ' Caricamento della configurazione iniziale
        Me.cntSearchElencoIndirizzi.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearchElencoIndirizzi.FdTableName, Globale.contestoSearchMail, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        ' Aggiunta delle proprie voci di menù della griglia
        Me.cntSearchElencoIndirizzi.FdAddRecordMenuItem("Assegna gli indirizzi selezionati al gruppo di destinazione 'To'", AddressOf mniAssegnaGruppoTo_Click)
        ' Each of these menu items calls AggiornaIndirizziInElenco with its group, and the last
        ' one passes Nessuno to clear the group.
        Me.cntSearchElencoIndirizzi.FdAddRecordMenuItem("Assegna gli indirizzi selezionati al gruppo di destinazione 'Cc'", AddressOf mniAssegnaGruppoCc_Click)
        Me.cntSearchElencoIndirizzi.FdAddRecordMenuItem("Assegna gli indirizzi selezionati al gruppo di destinazione 'Bcc'", AddressOf mniAssegnaGruppoBcc_Click)
        Me.cntSearchElencoIndirizzi.FdAddRecordMenuItem("Pulisci il gruppo di destinazione agli indirizzi selezionati", AddressOf mniCancellaGruppo_Click)

        Me.cntSearchElencoIndirizzi.Visible = True
    End Sub

    '******************************************************************************************
    ' Click sul menu voce "Aggiungi degli indirizzi selezionati al gruppo TO"
    Private Sub mniAssegnaGruppoTo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Group assignment acts only on rows already in the list and adds no rows, unlike the add
        ' items of cntSearchMain.
        AggiornaIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.To)
    End Sub

    '******************************************************************************************
    'Click sul menu voce "Aggiungi degli indirizzi selezionati al gruppo CC"
    Private Sub mniAssegnaGruppoCc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        AggiornaIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.Cc)
    End Sub
    '******************************************************************************************
    'Click sul menu voce "Aggiungi degli indirizzi selezionati al gruppo BCC"
    Private Sub mniAssegnaGruppoBcc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        AggiornaIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.Bcc)
    End Sub

    Private Sub mniCancellaGruppo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clearing writes the group name Nessuno, not an empty string, so these rows differ from
        ' manual entries added with the blank group. Both kinds are left out of the mail fields.
        AggiornaIndirizziInElenco(InterfacciaMailFaxClass.TipoDestinatarioEnum.Nessuno)
    End Sub

    ' ******************************************************************************
    ' Aggiorna gli indirizzi dell'elenco con il gruppo di appartenenza
    Private Sub AggiornaIndirizziInElenco(ByVal tipo As InterfacciaMailFaxClass.TipoDestinatarioEnum)
        ' Reads the selection directly from the list view lsvSearchResults, takes the address from
        ' the subitem at the Nome column position, and changes the group of each selected address
        ' through AggiornaSoggetto.
        Dim indiceNome As Integer
        Dim i As Integer

        indiceNome = Me.cntSearchElencoIndirizzi.FdGetColumnPosition("Nome")

        For i = 0 To Me.cntSearchElencoIndirizzi.lsvSearchResults.Items.Count - 1
            If Me.cntSearchElencoIndirizzi.lsvSearchResults.Items(i).Selected Then
                Call AggiornaSoggetto(Me.cntSearchElencoIndirizzi.lsvSearchResults.Items(i).SubItems(indiceNome).Text, tipo.ToString)
            End If
        Next

        ' AggiornaSoggetto does not commit, so all group changes are committed here in one
        ' AcceptChanges before the list is searched again to show them.
        Globale.dstInterfacciaMailFax.DestinatariMail.AcceptChanges()
        cntSearchElencoIndirizzi.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Only a single exact match on Nome is updated; zero or several matches leave DestinatariMail
    ''' unchanged.
    ''' </summary>
    Private Sub AggiornaSoggetto(ByVal nome As String, ByVal tipo As String)
        Dim rowSelected() As DataRow

        rowSelected = Globale.dstInterfacciaMailFax.DestinatariMail.Select("Nome = " & Shortcut.TraApici(nome, "'", "'", True))
        If rowSelected.Length = 1 Then
            rowSelected(0).Item("Tipo") = tipo
        End If
    End Sub

    Private Sub btnAddManuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddManuale.Click
        ' The check is on the untrimmed text. Input made only of spaces passes it, but
        ' AggiungiSoggetto then returns on the trimmed empty string, and the field is still
        ' cleared below.
        If Not Me.txtDatoManuale.Text = "" Then
            ' Filtro sui sapzi all'inizio o alla fine -170919
            ' If the typed address is already in the list, only its group is replaced with the
            ' one currently shown in cmbGruppi.
            AggiungiSoggetto(Me.txtDatoManuale.Text.Trim, Me.cmbGruppi.Text)
            ' AggiungiSoggetto commits only when it changes a group, so this AcceptChanges also
            ' commits a newly added row.
            Globale.dstInterfacciaMailFax.DestinatariMail.AcceptChanges()
            Me.txtDatoManuale.Text = ""
            ' Index 0 is the blank group entry, so the next manual address starts with no group.
            Me.cmbGruppi.SelectedIndex = 0
            Me.cntSearchElencoIndirizzi.FdPerformSearch(False, False)
            Me.txtDatoManuale.Focus()
        End If
    End Sub

    Private Sub cntSearchElencoIndirizzi_FdRowRemoved(ByVal sender As Object, ByVal e As FdRowEventArgs) Handles cntSearchElencoIndirizzi.FdRowRemoved
        ' Commits pending changes of the whole shared dataset after the list grid removes a row.
        Globale.dstInterfacciaMailFax.AcceptChanges()
    End Sub

    Private Sub btnCambiaForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaForm.Click
        ' Order matters: the compose fields are filled from DestinatariMail first, then both grid
        ' layouts are saved, and only after that is this form hidden and the compose form shown.
        Call LeggiElenchiIndirizziDalSearchElencoIndirizzi()
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearchElencoIndirizzi, Me.cntSearchElencoIndirizzi.FdTableName, Globale.contestoSearchMail, "", False, False)
        ' cntSearchMain has no table name until a source has been bound; in that case its layout
        ' is not saved.
        If Not Me.cntSearchMain.FdTableName Is Nothing Then
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearchMain, Me.cntSearchMain.FdTableName, Globale.contestoSearchMail, "", False, False)
        End If

        ' The form is hidden, not closed, so the recipient list and the grids are still there when
        ' it is shown again.
        ' A result ends the dialog as closed: Mono enables again the forms its ShowDialog disabled only then, not on Hide.
        Me.DialogResult = DialogResult.OK
        Globale.frmSelezioneDestinatariMail.Hide()
        Globale.frmCompilazioneMail.Show()
    End Sub

End Class
