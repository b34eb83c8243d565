Imports System.ComponentModel
Imports System.IO

Imports Vellelio.UI
Imports SelveLia.DB
Imports Vellelio.MailFax.SharepointWebServiceClass

Public Class SharepointViewDocumentsForm
    Inherits FdExtensionBaseForm

    ' tabella contentente tutti i documenti padre e allegato per SharePoint, questa mi serve in quanto da tale
    ' tabella verranno creati le tabelle custom Header e Detail
    Private _originalTable As New DataTable
    ' contiene la tabella dei documenti padre
    Private _customTableHeader As DataTable
    ' contiene la tabella degli allegati
    Private _customTableDetail As DataTable
    Private _dbSystem As AdDBSelveLia

    Private _listName As String
    ' nome della lista dei documenti figlio
    Private _listNameDetail As String
    Private _listService As ListsWebService.Lists
    ' contesto
    Private _context As String
    ' percorso del documento
    Private _folderPath As String
    ' percorso SharePoint del documento 
    Private _listNameAndfolderPath As String

#Region "Properties"
    Public Property DBSystem() As AdDBSelveLia
        Get
            Return _dbSystem
        End Get
        Set(ByVal value As AdDBSelveLia)
            _dbSystem = value
        End Set
    End Property

    <Browsable(False)> _
    Public WriteOnly Property ListName() As String
        Set(ByVal value As String)
            _listName = value
        End Set
    End Property

    <Browsable(False)> _
   Public WriteOnly Property ListService() As ListsWebService.Lists
        Set(ByVal value As ListsWebService.Lists)
            _listService = value
        End Set
    End Property

    <Browsable(False)> _
    Public WriteOnly Property Context() As String
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    <Browsable(False)> _
    Public WriteOnly Property FolderPath() As String
        Set(ByVal value As String)
            _folderPath = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' This must run before the form loads, because it sets _listNameAndfolderPath, which Load uses
    ''' as the header table name. It returns False after showing the error when the library or the
    ''' folder is missing.
    ''' </summary>
    Public Function Initialize() As Boolean
        Dim errore As String

        _listNameAndfolderPath = Path.Combine(_listName, _folderPath)

        ' An empty string means the library exists; any other text is the reason shown to the
        ' user.
        errore = LibraryExist(_listService, _listName)

        If errore <> String.Empty Then
            MsgBox.Error(Me, "Impossibile visualizzare i documenti." + Shortcut.CrLfDoppio + errore, False)

            Return False

        End If

        ' The path is normalized only after the library check, and this form is the one used in
        ' messages and as the header table name.
        _listNameAndfolderPath = FormatPath(_listNameAndfolderPath)

        If Not FolderExist(_listService, _listName, _folderPath) Then

            MsgBox.Error(Me, "Impossibile visualizzare i documenti." + Shortcut.CrLfDoppio + "La cartella" + _
                      Shortcut.TraApici(_listNameAndfolderPath, "'", "'", True) + "non esiste.", False)
            Return False
        End If

        Return True
    End Function


    Private Sub SelectDocumentTypeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim headerFilter As CAMLFilterStructure
        Dim tmpDataSet As New DataSet
        Dim headerSQLFilter As String

        lblCartellaDocumenti.Text = _listName + "\" + _folderPath

        tmpDataSet.DataSetName = "CustomDataset"

        ' riempio il vettore con le colonne necessarie alla chiamata della funzione che
        ' effettua la queri
        Dim vetColumns() As SharepointWebServiceClass.SharePointDataStructure
        vetColumns = SharepointWebServiceClass.FillSharePointDataVector(_listName, Nothing)

        ' preparo la tabella che conterrà tutti documenti padre e figlio, sarà da questa tabella che
        ' verranno filtra i record per alimetanelòe le tabelle custum Documenti Padre e Allegati
        For i As Integer = 0 To vetColumns.Length - 1
            ' A field whose type matches none of these cases gets no column in the table.
            Select Case vetColumns(i).FieldType
                Case FieldTypeEnum.Boolean.ToString()
                    _originalTable.Columns.Add(vetColumns(i).FieldName, Type.GetType("System.Boolean"))
                Case FieldTypeEnum.DateTime.ToString()
                    _originalTable.Columns.Add(vetColumns(i).FieldName, Type.GetType("System.DateTime"))
                Case FieldTypeEnum.Number.ToString()
                    _originalTable.Columns.Add(vetColumns(i).FieldName, Type.GetType("System.Decimal"))
                Case FieldTypeEnum.Text.ToString()
                    _originalTable.Columns.Add(vetColumns(i).FieldName, Type.GetType("System.String"))
            End Select
        Next

        ' Every Find, Contains and Remove below locates rows by this key, and the derived tables
        ' inherit it through Clone.
        Dim keys(0) As DataColumn
        keys(0) = _originalTable.Columns("NomeFileSuSharePoint")
        _originalTable.PrimaryKey = keys
        ' FillTable finds the source table inside the dataset by this name.
        _originalTable.TableName = "Source"

        ' The table must be in the dataset because FillTable reads the source rows from there by
        ' name.
        tmpDataSet.Tables.Add(_originalTable)

        ' effettuo la query per rillempire la tabella _originalTable
        headerFilter.Operand1 = "NomeFileSuSharePoint"
        ' Only items with a non-empty file name are loaded.
        headerFilter.Operator = CAMLOperatorsEnum.Neq
        headerFilter.Operand2 = ""

        SharepointWebServiceClass.FolderGetItems(_listService, _listName, _folderPath, _originalTable, headerFilter)

        ' imposto il filtro della tabella per i documenti PADRE
        headerSQLFilter = SetHeaderSQLFilter()
        _customTableHeader = New DataTable
        _customTableHeader.TableName = _listNameAndfolderPath

        ' alimento la tabella Documenti Padre
        FillTable(tmpDataSet, _originalTable, _customTableHeader, headerSQLFilter)


        ' The table is added only after FillTable, because FillTable swaps the object. Adding it
        ' earlier would leave the empty placeholder in the dataset.
        tmpDataSet.Tables.Add(_customTableHeader)

        ' imposto il filtro della tabella per gli ALLEGATI (qui non li voglio)
        headerSQLFilter = "NomeFileSuSharePoint = ''"
        ' Header and detail tables share one DataSet, so their names must differ, and this suffix
        ' keeps them apart.
        _listNameDetail = _listNameAndfolderPath + "Detail"
        _customTableDetail = New DataTable
        _customTableDetail.TableName = _listNameDetail

        FillTable(tmpDataSet, _originalTable, _customTableDetail, headerSQLFilter)

        tmpDataSet.Tables.Add(_customTableDetail)

        ' imposto gli handler della form
        AddHandlers()

        'passo alla control header/dettaglio il datasetr contenente le tabelle Header e Detail
        '------------------
        cntTestataDettaglio.AdDataset = tmpDataSet
        cntTestataDettaglio.AdContext = _context

        cntTestataDettaglio.AdPercentHeaderHeight = 70

        'definisco nomi tabelle 
        '------------------
        cntTestataDettaglio.AdHeaderTableName = _listNameAndfolderPath
        ' These names must match those of the header and detail tables added to the dataset above.
        cntTestataDettaglio.AdDetailTableName = _listNameDetail

        'Imposto le proprietà relative alla tabella testata
        cntTestataDettaglio.AdHeaderDescription = "Documenti padre"
        cntTestataDettaglio.cntTestataSearch.FdCancelButtonText = "Chiudi"
        cntTestataDettaglio.AdAddHeaderRecordMenuItem("Visualizza documento", _
                                                      AddressOf HeaderViewDocument)
        cntTestataDettaglio.AdAddHeaderRecordMenuItem("Cancella documento", _
                                                      AddressOf HeaderDeleteDocument)
        cntTestataDettaglio.AdAddHeaderRecordMenuItem("Modifica proprietà", _
                                                      AddressOf HeaderModifyRow)
        ' aggiungo la voce di menù cage permette di allegare un documento
        cntTestataDettaglio.AdAddHeaderRecordMenuItem("Allega", _
                                                      AddressOf DetailCreateNewRow)
        cntTestataDettaglio.cntTestataSearch.FdAllowCustomAction = True
        cntTestataDettaglio.cntTestataSearch.FdCustomActionText = "Nuovo"
        cntTestataDettaglio.cntTestataSearch.FdCustomActionToolTipText = "Inserisci un nuovo documento padre"
        ' aggiungi il punsante nuovo alla controll SearchControl
        cntTestataDettaglio.cntTestataSearch.FdRecordEditorFormFullTypeName = GetType(SharepointAddDocumentForm).FullName
        cntTestataDettaglio.cntTestataSearch.FdShowClearFieldsButton = False
        cntTestataDettaglio.cntTestataSearch.FdAllowFieldsSelection = True
        cntTestataDettaglio.cntTestataSearch.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.AltreFonti
        cntTestataDettaglio.cntTestataSearch.FdQuerySuDatasetInternoEseguita = True


        'Imposto le proprietà relative alla tabella figlio
        cntTestataDettaglio.AdDetailDescription = "Allegati"
        cntTestataDettaglio.cntDettaglioSearch.FdCancelButtonText = "Chiudi"
        cntTestataDettaglio.AdAddDetailRecordMenuItem("Visualizza documento", _
                                                      AddressOf DetailViewDocument)
        cntTestataDettaglio.AdAddDetailRecordMenuItem("Cancella documento", _
                                                      AddressOf DetailDeleteDocument)
        cntTestataDettaglio.AdAddDetailRecordMenuItem("Modifica proprietà", _
                                                      AddressOf DetailModifyRow)
        cntTestataDettaglio.cntDettaglioSearch.FdAllowCustomAction = True
        cntTestataDettaglio.cntDettaglioSearch.FdCustomActionText = "Nuovo Allegato"
        cntTestataDettaglio.cntDettaglioSearch.FdCustomActionToolTipText = "Allega al documento padre selezionato"
        ' aggiungi il punsante nuovo anche alla cntDetailDocumentSearch
        cntTestataDettaglio.cntDettaglioSearch.FdShowClearFieldsButton = False
        cntTestataDettaglio.cntDettaglioSearch.FdAllowFieldsSelection = True
        cntTestataDettaglio.cntDettaglioSearch.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.AltreFonti
        cntTestataDettaglio.cntDettaglioSearch.FdQuerySuDatasetInternoEseguita = True

        cntTestataDettaglio.Visible = True
        Me.WindowState = FormWindowState.Maximized

        ' Selecting the first header fills the attachment grid at start; with no rows, nothing is
        ' selected.
        If cntTestataDettaglio.AdHeaderRows.Length > 0 Then
            cntTestataDettaglio.AdHeaderForceSelection(0)
        End If

    End Sub

    ''' <summary>
    ''' The handlers come off before the tables and the service are released.
    ''' </summary>
    Private Sub SelectDocumentTypeForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        RemoveHandlers()

        DisposeObject()

    End Sub


    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' This also disposes the list service received through ListService, so the caller must not use
    ''' that instance after the form closes.
    ''' </summary>
    Private Sub DisposeObject()

        If _originalTable IsNot Nothing Then
            _originalTable.Dispose()
            _originalTable = Nothing
        End If

        If _customTableHeader IsNot Nothing Then
            _customTableHeader.Dispose()
            _customTableHeader = Nothing
        End If

        If _customTableDetail IsNot Nothing Then
            _customTableDetail.Dispose()
            _customTableDetail = Nothing
        End If

        If _listService IsNot Nothing Then
            _listService.Dispose()
            _listService = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The header menu item "Allega" and the attachment grid's custom action both lead to
    ''' DetailCreateNewRow.
    ''' </summary>
    Private Sub AddHandlers()

        AddHandler Me.cntTestataDettaglio.cntTestataSearch.FdRowDoubleClick, AddressOf HeaderModifyRow

        AddHandler Me.cntTestataDettaglio.cntDettaglioSearch.FdRowDoubleClick, AddressOf DetailModifyRow

        AddHandler Me.cntTestataDettaglio.cntTestataSearch.FdCustomActionRequested, AddressOf HeaderCreateNewRow

        AddHandler Me.cntTestataDettaglio.cntDettaglioSearch.FdCustomActionRequested, AddressOf DetailCreateNewRow

    End Sub

    Private Sub RemoveHandlers()

        RemoveHandler Me.cntTestataDettaglio.cntTestataSearch.FdRowDoubleClick, AddressOf HeaderModifyRow

        RemoveHandler Me.cntTestataDettaglio.cntDettaglioSearch.FdRowDoubleClick, AddressOf DetailModifyRow

        RemoveHandler Me.cntTestataDettaglio.cntTestataSearch.FdCustomActionRequested, AddressOf HeaderCreateNewRow

        RemoveHandler Me.cntTestataDettaglio.cntDettaglioSearch.FdCustomActionRequested, AddressOf DetailCreateNewRow
    End Sub

    Private Sub cntTestataDettaglio_AdSelectionHeaderChanged(ByVal sender As Object, _
                                                             ByVal e As Vellelio.UI.FdSearchHeaderDetailSelectionChangedEventArgs) Handles cntTestataDettaglio.AdSelectionHeaderChanged

    End Sub

    Private Sub SelectDocumentTypeForm_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' This uses integer division. For example, a height of 625 at 70 percent gives the header
        ' grid 437 pixels.
        cntTestataDettaglio.cntTestataSearch.Height = cntTestataDettaglio.Height * cntTestataDettaglio.AdPercentHeaderHeight \ 100
    End Sub

    Private Sub cntTestataDettaglio_AdCancelRequested(ByVal sender As Object, _
                                                     ByVal e As System.EventArgs) _
                                                  Handles cntTestataDettaglio.AdCancelRequested

        Me.FdClose(True)

    End Sub

    Private Sub cntTestataDettaglio_AdSetDetailFilterOnHeaderSelectionChanged(ByVal sender As Object, _
                                                                            ByVal e As Vellelio.UI.FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedEventArgs) Handles cntTestataDettaglio.AdSetDetailFilterOnHeaderSelectionChanged

        ' il filtro della tabella degli allegati è basato sul campo NomeFileSuSharePoint
        Dim filtro As String
        If e.HeaderRow IsNot Nothing Then
            ' Attachments are the rows whose NomeFilePadre equals the parent's
            ' NomeFileSuSharePoint. The value is quoted before it goes into the expression.
            filtro = "NomeFilePadre = " + Shortcut.TraApici(CStr(e.HeaderRow("NomeFileSuSharePoint")), "'", "'", True)
        Else
            ' NomeFileSuSharePoint is the primary key and can never be null. With no header
            ' selected, this filter matches nothing and the attachment grid is emptied.
            filtro = "nomefilesusharepoint is null"
        End If

        ' FillTable replaces _customTableDetail with a new, detached table holding the Source rows
        ' that match the filter. The detail table inside AdDataset is a different object, and it
        ' receives these rows only through the Clear and Merge below.
        FillTable(cntTestataDettaglio.AdDataset, _originalTable, _customTableDetail, filtro)

        cntTestataDettaglio.AdDataset.Tables(_customTableDetail.TableName).Clear()
        ' Merge matches tables by name, so the copy must keep the detail table's name. Clearing
        ' first keeps the previous header's attachments from staying in the grid.
        cntTestataDettaglio.AdDataset.Merge(_customTableDetail)
    End Sub

    ''' <summary>
    ''' This reads from the table named like _originalTable ("Source") inside customDataset, so that
    ''' table must already be in the dataset. The result is a schema clone of Source, including its
    ''' primary key on NomeFileSuSharePoint, which Rows.Find and Rows.Contains in FillRow rely on.
    ''' </summary>
    Private Sub FillTable(ByVal customDataset As DataSet, ByVal sourceTable As DataTable, ByRef destinationTable As DataTable, ByVal SQLFilter As String)

        Dim tName As String = destinationTable.TableName
        Dim fRow() As DataRow = customDataset.Tables(_originalTable.TableName).Select(SQLFilter)

        ' copio lo schema del set originale nel set che andrà a contenere raggruppati
        ' solo i record che che rispondono alle requisto indicati nel filtro
        Dim result As DataTable = customDataset.Tables(_originalTable.TableName).Clone

        For i As Integer = 0 To fRow.Length - 1
            Dim r As DataRow = result.NewRow
            r.ItemArray = fRow(i).ItemArray
            result.Rows.Add(r)
        Next

        ' Because destinationTable is ByRef, the caller's variable now points to the new table.
        ' Anything else holding the old table, such as a DataSet, still sees the old one.
        destinationTable = Nothing
        destinationTable = result

        ' Clone carries the name "Source", so the destination's own name, read before the swap, is
        ' put back here.
        destinationTable.TableName = tName
    End Sub

    Private Sub HeaderModifyRow(ByVal sender As System.Object, ByVal e As Vellelio.UI.FdRowClickEventArgs)

        Dim tempForm As SharepointAddDocumentForm
        ' The upper bound equals the column count, so the array has one slot more than the row,
        ' and the last slot stays Nothing.
        Dim tempData(e.Row.ItemArray.Length) As String
        Dim index As Integer


        ' This is the position of the selected header, taken before the dialog. After the search
        ' rebuilds the grid, the header is reselected by this position, not by key.
        index = cntTestataDettaglio.AdSelectedRowIndexHeader


        tempForm = New SharepointAddDocumentForm()


        For i As Integer = 0 To e.Row.ItemArray.Length - 1
            tempData(i) = e.Row.Item(i).ToString
        Next

        tempForm.DBSystem = _dbSystem
        tempForm.Data = tempData
        tempForm.ListName = _listName
        tempForm.FolderPath = _folderPath
        tempForm.Text = "Modifica documento in" + Shortcut.TraApici(_listName, "'", "'", True)

        tempForm.State = StateEnum.Modify
        tempForm.ShowInTaskbar = False
        tempForm.ShowDialog()

        If tempForm.DialogResult = Windows.Forms.DialogResult.OK Then

            ' modifico la vista da dove usciranno gli eventuali bloccati
            ' e copio qui il contenuto del form che dovrà poi servire per salvare
            ' in fase di modifica allegato
            FillRow(tempForm.SharePointDataVector, _originalTable, e.Row)
            FillRow(tempForm.SharePointDataVector, _customTableHeader, e.Row)

        End If


        tempForm.Dispose()

        cntTestataDettaglio.AdHeaderPerformSearch()

        cntTestataDettaglio.cntTestataSearch.FdSelectItem(index)

    End Sub

    ''' <summary>
    ''' This overload serves the menu items, which pass plain EventArgs, and wraps the selected
    ''' header row. AddressOf picks the overload whose signature matches the delegate being bound.
    ''' </summary>
    Private Sub HeaderModifyRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim temp As New Vellelio.UI.FdRowClickEventArgs(cntTestataDettaglio.AdSelectedRowHeader, 0, "")


        HeaderModifyRow(sender, temp)
    End Sub

    Private Sub DetailModifyRow(ByVal sender As System.Object, ByVal e As Vellelio.UI.FdRowClickEventArgs)

        Dim tempForm As SharepointAddDocumentForm
        Dim tempData(e.Row.ItemArray.Length) As String
        Dim index As Integer


        ' This is the header position, not the attachment position, so the parent document is
        ' reselected after an attachment is edited.
        index = cntTestataDettaglio.AdSelectedRowIndexHeader


        tempForm = New SharepointAddDocumentForm()


        For i As Integer = 0 To e.Row.ItemArray.Length - 1
            tempData(i) = e.Row.Item(i).ToString
        Next

        tempForm.DBSystem = _dbSystem
        tempForm.Data = tempData
        tempForm.ListName = _listName
        tempForm.FolderPath = _folderPath
        tempForm.Text = "Modifica documento in" + Shortcut.TraApici(_listName, "'", "'", True)

        tempForm.State = StateEnum.Modify
        tempForm.ShowInTaskbar = False
        tempForm.ShowDialog()

        If tempForm.DialogResult = Windows.Forms.DialogResult.OK Then

            ' modifico la vista da dove usciranno gli eventuali bloccati
            ' e copio qui il contenuto del form che dovrà poi servire per salvare
            ' in fase di modifica allegato
            FillRow(tempForm.SharePointDataVector, _originalTable, e.Row)
            ' _customTableDetail is the copy built at the last header selection, not the table
            ' shown in the grid.
            FillRow(tempForm.SharePointDataVector, _customTableDetail, e.Row)

        End If


        tempForm.Dispose()

        ' per gli allegati non faccio la perform search che è un policonsommatore è in secondo perchè portando 
        ' su e giù per le cartelle perderei sempre il focus

        cntTestataDettaglio.cntTestataSearch.FdSelectItem(index)


    End Sub

    Private Sub DetailModifyRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim temp As New Vellelio.UI.FdRowClickEventArgs(cntTestataDettaglio.AdSelectedRowDetail, 0, "")


        DetailModifyRow(sender, temp)
    End Sub

    Private Sub DetailCreateNewRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim headerIndex As Integer

        ' An attachment needs a selected parent; otherwise only a warning is shown.
        If cntTestataDettaglio.AdSelectedRowHeader IsNot Nothing Then
            headerIndex = cntTestataDettaglio.AdSelectedRowIndexHeader
            Dim tempForm As SharepointAddDocumentForm
            Dim tempData(cntTestataDettaglio.AdSelectedRowHeader.ItemArray.Length - 1) As String

            tempForm = New SharepointAddDocumentForm()

            ' questo campo deve essere sempre valorizzato
            tempData(2) = cntTestataDettaglio.AdSelectedRowHeader("NomeFileSuSharePoint").ToString

            ' allineo il vettore che andrò poi a salvare per grantirgli una equa distribuzione afinchè tutto ciò che è stato 
            ' selezionato dal documento padre sia riportato esattamente sullo stesso campo anche degli allegati. Ciò al fine di
            ' permettere fin da subito con all'apertura del form di dettaglio allegati di poter visualizzare già un pò
            ' di informazioni relative all'allegato
            For i As Integer = 3 To tempData.Length - 1
                ' The indexes are column ordinals, so they follow the column order built at load.
                ' Slot 2 holds the parent's file name, and slots 0 and 1 stay Nothing.
                tempData(i) = cntTestataDettaglio.AdSelectedRowHeader.Item(i).ToString
            Next

            tempForm.DBSystem = _dbSystem
            tempForm.ListName = _listName
            tempForm.FolderPath = _folderPath
            tempForm.Text = "Inserisci allegato in" + Shortcut.TraApici(_listName, "'", "'", True)

            tempForm.State = StateEnum.CreateChild
            tempForm.Data = tempData
            tempForm.ShowInTaskbar = False
            tempForm.ShowDialog()

            If tempForm.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The new attachment goes only into _originalTable. The attachment table is
                ' rebuilt from _originalTable when a header is selected.
                FillRow(tempForm.SharePointDataVector, _originalTable, Nothing)

            End If

            tempForm.Dispose()

            cntTestataDettaglio.AdHeaderPerformSearch()

            ' seleziono il documento padre dopo aver inserito l'allegato
            cntTestataDettaglio.cntTestataSearch.FdSelectItem(headerIndex)

        Else
            MsgBox.Warning(Me, "Non è stato selezionato nessun documento padre.", False)
        End If

    End Sub

    Private Sub HeaderCreateNewRow(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim index As Integer
        Dim tempForm As SharepointAddDocumentForm


        ' This is the position of the header selected before insertion, and it is reselected by
        ' position after the search.
        index = cntTestataDettaglio.AdSelectedRowIndexHeader


        tempForm = New SharepointAddDocumentForm()
        tempForm.DBSystem = _dbSystem
        tempForm.Text += " " + _listName
        tempForm.ListName = _listName
        tempForm.FolderPath = _folderPath
        tempForm.Text = "Inserisci documento padre in" + Shortcut.TraApici(_listName, "'", "'", True)

        tempForm.State = StateEnum.CreateFather
        tempForm.ShowInTaskbar = False
        tempForm.ShowDialog()

        If tempForm.DialogResult = Windows.Forms.DialogResult.OK Then

            FillRow(tempForm.SharePointDataVector, _originalTable, Nothing)
            FillRow(tempForm.SharePointDataVector, _customTableHeader, Nothing)

        End If


        tempForm.Dispose()

        cntTestataDettaglio.AdHeaderPerformSearch()

        ' seleziono il documento padre che ho appena inserito
        cntTestataDettaglio.cntTestataSearch.FdSelectItem(index)


    End Sub

    Private Sub HeaderDeleteRow(ByVal headerRow As DataRow)
        Dim mess As String = ""
        Dim index As Integer

        If headerRow Is Nothing Then

            MsgBox.Warning(Me, "Non è stata selezionato nessun documento padre da eliminare", False)
            Exit Sub

        End If

        index = cntTestataDettaglio.AdSelectedRowIndexHeader

        ' This counts the selected header's attachments as filtered at its last selection. For
        ' example, 3 rows give "e i suoi 3 allegati?", 1 row gives "e il suo allegato?", and 0
        ' rows give "?".
        If _customTableDetail.Rows.Count > 1 Then
            mess = "e i suoi " + _customTableDetail.Rows.Count.ToString + " allegati?"
        Else

            If _customTableDetail.Rows.Count = 1 Then
                mess = "e il suo allegato?"
            Else
                If _customTableDetail.Rows.Count = 0 Then
                    mess = "?"
                End If
            End If
        End If


        If MsgBox.Question(Nothing, "Vuoi eliminare il documento padre" + Shortcut.TraApici(headerRow("NomeFileSuSharePoint").ToString, "'", "'", True) + mess) = DialogResult.Yes Then

            ' Se esistono allegati al padre,  procedo prima ad eliminare gli allegati. In questo modo quelli figli eliminati
            ' verranno cancellati anche dalla testata (_customTableHeader e _originalTable)
            DetailDeleteRows(_customTableDetail.Rows)

            cntTestataDettaglio.cntTestataSearch.FdSelectItem(index)

            Dim errorMessage As String = String.Empty


            ' The parent is deleted on the server only after its attachments. Local rows are
            ' removed only when the server deletion returns True.
            If LibraryDeleteItems(_listService, _listName, _folderPath, headerRow("NomeFileSuSharePoint").ToString, _
                               False, errorMessage) = True Then

                ' il cancella dei dati della tabella relativi al padre è stata già fatta perchè la detail delete richiama la 
                ' head search in quanto andando su e giù nelle cartelle il focus viene perso
                ' quindi, dovrò fare il delete anche nella tabella alla quale è legato il _combinetable
                _originalTable.Rows.Remove(_originalTable.Rows.Find(headerRow("NomeFileSuSharePoint").ToString))

                _customTableHeader.Rows.Remove(headerRow)
            End If

            cntTestataDettaglio.AdHeaderPerformSearch()


        End If
    End Sub

    ''' <summary>
    ''' Unlike the array overload, this one does not rerun the header search. HeaderDeleteRow runs
    ''' it once, after the parent has been deleted too.
    ''' </summary>
    Private Sub DetailDeleteRows(ByVal detailRowCollection As System.Data.DataRowCollection)
        Dim index As Integer


        index = cntTestataDettaglio.AdSelectedRowIndexHeader

        If detailRowCollection Is Nothing Then

            MsgBox.Warning(Me, "Non è stata selezionato nessun allegato da eliminare", False)

        Else

            For Each row As DataRow In detailRowCollection
                Dim errorMessage As String = String.Empty

                ' A row whose server deletion fails stays in _originalTable and shows up again at
                ' the next refilter.
                If LibraryDeleteItems(_listService, _listName, _folderPath, row("NomeFileSuSharePoint").ToString, _
                                   False, errorMessage) = True Then
                    _originalTable.Rows.Remove(_originalTable.Rows.Find(row("NomeFileSuSharePoint").ToString))
                End If
            Next

        End If

        cntTestataDettaglio.cntTestataSearch.FdSelectItem(index)


    End Sub

    Private Sub DetailDeleteRows(ByVal detailRowArray() As DataRow)
        Dim index As Integer


        index = cntTestataDettaglio.AdSelectedRowIndexHeader

        If detailRowArray Is Nothing Then

            MsgBox.Warning(Me, "Non è stata selezionato nessun allegato da eliminare", False)

        Else

            For Each row As DataRow In detailRowArray
                Dim errorMessage As String = String.Empty

                If LibraryDeleteItems(_listService, _listName, _folderPath, row("NomeFileSuSharePoint").ToString, _
                                   False, errorMessage) = True Then
                    _originalTable.Rows.Remove(_originalTable.Rows.Find(row("NomeFileSuSharePoint").ToString))
                End If
            Next

            ' la head search viene rieseguita perchè mi ripulisce l dataset dalle tabelle incriminatem ma rischia di perdere
            ' il focus quindi la riposiziono
            cntTestataDettaglio.AdHeaderPerformSearch()

        End If

        cntTestataDettaglio.cntTestataSearch.FdSelectItem(index)

    End Sub

    Private Sub HeaderDeleteDocument(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HeaderDeleteRow(cntTestataDettaglio.AdSelectedRowHeader)

    End Sub

    Private Sub DetailDeleteDocument(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DetailDeleteRows(cntTestataDettaglio.AdSelectedRowsDetail)

    End Sub


    Private Sub HeaderViewDocument(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim filePath As String

        filePath = GetSharePointFilePath(_listService, _listName, _folderPath, cntTestataDettaglio.AdSelectedRowHeader("NomeFileSuSharePoint").ToString)

        Try
            ' This opens the path with the program associated with it, and any failure is reported
            ' only as a generic message.
            Vellelio.UI.Common.Base.FdShellOpen(filePath)

        Catch ex As Exception
            MsgBox.Error(Me, "Impossibile aprire il documento", False)
        End Try

    End Sub

    Private Sub DetailViewDocument(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim filePath As String

        filePath = GetSharePointFilePath(_listService, _listName, _folderPath, cntTestataDettaglio.AdSelectedRowDetail("NomeFileSuSharePoint").ToString)

        Try
            Vellelio.UI.Common.Base.FdShellOpen(filePath)

        Catch ex As Exception
            MsgBox.Error(Me, "Impossibile aprire il documento", False)
        End Try

    End Sub

    Private Function SetHeaderSQLFilter() As String
        ' Main documents are the rows with no parent file name. Attachments carry the parent's
        ' NomeFileSuSharePoint in NomeFilePadre.
        Return "NomeFilePadre IS NULL "
    End Function

    Private Sub FillRow(ByVal SharePointDataVector() As SharepointWebServiceClass.SharePointDataStructure, ByRef table As DataTable, ByRef selectedRow As DataRow)
        Dim newRow As DataRow = table.NewRow
        Dim oldRow As DataRow

        ' There are three cases. With no row given, a new row is built. If the given row's key is
        ' already in the table, that row is overwritten in place and selectedRow stays set, so it
        ' is not added again. If the key is absent, a new row is built and selectedRow is cleared,
        ' so the row is added below.
        If selectedRow Is Nothing Then

            newRow = table.NewRow

        ElseIf table.Rows.Contains(selectedRow("NomeFileSuSharePoint")) Then

            ' se il record che si sta cercando di valorizzare è presente prima
            ' lo rimuovo poi riinizzio per valorizzarlo, penso che sia leggermente meglio che farmi i confronti tra i campi del record
            ' da valorizzare e quello originale e valorizzare solo i campi cambiati
            newRow = table.Rows.Find(selectedRow("NomeFileSuSharePoint"))
        Else
            newRow = table.NewRow
            ' Because selectedRow is ByRef, this also clears the caller's argument.
            selectedRow = Nothing

        End If


        ' The loop count comes from the table's columns, but values are matched by FieldName. The
        ' vector therefore needs at least as many entries as the table has columns. An empty Data
        ' is stored as DBNull.
        For i As Integer = 0 To newRow.ItemArray.Length - 1
            If SharePointDataVector(i).Data = String.Empty Then
                newRow(SharePointDataVector(i).FieldName) = DBNull.Value
            Else
                newRow(SharePointDataVector(i).FieldName) = SharePointDataVector(i).Data
            End If
        Next

        ' For a new row, any row already holding the same key is removed first, since adding a
        ' second row with the same primary key would throw.
        If selectedRow Is Nothing Then

            oldRow = table.Rows.Find(newRow("NomeFileSuSharePoint").ToString)

            If oldRow IsNot Nothing Then
                table.Rows.Remove(oldRow)

            End If

            table.Rows.Add(newRow)
        End If
    End Sub

End Class
