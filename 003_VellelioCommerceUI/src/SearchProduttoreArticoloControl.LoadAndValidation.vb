Imports System.ComponentModel
Imports Vellelio.UI
Imports Vellelio.Commerce.Sistema
Imports VellelioCommerce.DB

' Core of SearchProduttoreArticoloControl: load, validation of producer, article, barcode and size
' ruler, the search buttons and the events the control declares.
Partial Public Class SearchProduttoreArticoloControl

    ''' <summary>Designer width of txtBarCode, read at the first layout with the barcode shown.</summary>
    Private _barCodeWidth As Integer
    ''' <summary>True while the ruler's list is being refilled (no size is chosen then).</summary>
    Private _loadingRighelloTGC As Boolean

#Region " Load / Dispose "

    ''' <summary>
    ''' Run-time start of the control (OnLoad). Needs AdDatabase and AdDataset: the tables the
    ''' control reads (producers, articles, barcodes, ruler, parameters) are added to the data set
    ''' when it lacks them. The Articoli parameters choose the search by catalogue, the barcodes of
    ''' the packs, the drop-down list, the buttons shown and the favourite articles.
    ''' </summary>
    Public Sub AdPerformLoad()
        If _database Is Nothing OrElse _dataset Is Nothing Then Exit Sub

        For Each tableName As String In New String() {_producerTableName, _articleTableName, _barCodeTableName, _
                                                     _barCodeConfezioniTableName, _righelloTGCDettaglioTableName, _parametersTableName}
            If Not _dataset.Tables.Contains(tableName) Then _dataset.Tables.Add(tableName)
        Next

        _dstBarCode = New SearchProduttoreArticoloDataset
        _dstSearchBarcode = New SearchProduttoreArticoloDataset

        Dim parametri As DataTable = _dataset.Tables(_parametersTableName)
        Dim categoria As String = Parameters.Articoli.GetCategoryName
        _useBarCodeConfezioni = CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.UtilizzaBarcodeConfezioniParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        _catalogActivate = CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.CatalogoAttivaParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        _catalogFirstNodeID = CInt(ParametroArticoli(parametri, categoria, Parameters.Articoli.CatalogoFirstNodeIDParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Integer, 0))

        _dropDownEnabled = CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownAttivoParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        _dropDownUseAlwaysSpecialChar = CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownCarattereSpecialeObbligatorioParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        _dropDownShowEmpty = CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownVisualizzaElencoVuotoParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        _dropDownShowOnlyThisStatus = CStr(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownVisualizzaArticoliConStatusParameterName, Vellelio.Utilities.Parameters.ParameterTypes.String, ""))
        txtArticle.FdDropDownPanelMinimumChar = CInt(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownNumeroCaratteriParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Integer, txtArticle.FdDropDownPanelMinimumChar))
        txtArticle.FdDropDownPanelHeight = CInt(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownMaxHeightParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Integer, txtArticle.FdDropDownPanelHeight))
        txtArticle.FdDropDownPanelRowsMax = CInt(ParametroArticoli(parametri, categoria, Parameters.Articoli.DropDownMaxRowsParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Integer, txtArticle.FdDropDownPanelRowsMax))
        txtArticle.FdDropDownListEnabled = _dropDownEnabled AndAlso Not _readOnly

        If ArticoliPreferitiDettaglioDescrizione = "" Then
            ArticoliPreferitiDettaglioDescrizione = CStr(ParametroArticoli(parametri, categoria, Parameters.Articoli.ArticoliPreferitiDescrizioneSuAnagraficaDettaglioParameterName, Vellelio.Utilities.Parameters.ParameterTypes.String, ""))
        End If
        If ArticoliPreferitiGiorniStorico = 0 Then
            ArticoliPreferitiGiorniStorico = CInt(ParametroArticoli(parametri, categoria, Parameters.Articoli.ArticoliPreferitiGiorniStoricoParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Integer, 0))
        End If
        ArticoliPreferitiPercentualeHeightPannelloStorico = CDec(ParametroArticoli(parametri, categoria, Parameters.Articoli.ArticoliPreferitiPercentualeAltezzaPannelloStoricoParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Integer, ArticoliPreferitiPercentualeHeightPannelloStorico))

        ' The parameters hide the buttons the host asked for, never show the others.
        If _showListinoButton AndAlso CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.NascondiPulsanteListiniInComponeneteSearchArticoloParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False)) Then
            _showListinoButton = False
        End If
        If _showInfoButton AndAlso CBool(ParametroArticoli(parametri, categoria, Parameters.Articoli.NascondiPulsanteInformazioniInComponeneteSearchArticoloParameterName, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False)) Then
            _showInfoButton = False
        End If

        ' The button of the card panels is there only when the host hands in a panel manager.
        btnSearchArticleByCards.Visible = _searchArticleByCardsManager IsNot Nothing

        _tooltipContains = New System.Windows.Forms.ToolTip
        _queryIndagineAlVolo = New Vellelio.Data.FdQuery(_database, 30)
        AdSetRighelloTGC(Nothing)
    End Sub

    ''' <summary>Releases what AdPerformLoad made (Dispose).</summary>
    Private Sub AdDispose()
        If _queryIndagineAlVolo IsNot Nothing Then _queryIndagineAlVolo.Dispose()
        _queryIndagineAlVolo = Nothing
        If _tooltipContains IsNot Nothing Then _tooltipContains.Dispose()
        _tooltipContains = Nothing
        If _dstBarCode IsNot Nothing Then _dstBarCode.Dispose()
        _dstBarCode = Nothing
        If _dstSearchBarcode IsNot Nothing Then _dstSearchBarcode.Dispose()
        _dstSearchBarcode = Nothing
        _searchedArticleRow = Nothing
        _searchedBarCodeRow = Nothing
        _produttoreSearchedRow = Nothing
    End Sub

    Private Function ParametroArticoli(ByVal parametri As DataTable, ByVal categoria As String, ByVal nome As String, ByVal tipo As Vellelio.Utilities.Parameters.ParameterTypes, ByVal predefinito As Object) As Object
        Dim valore As Object = Vellelio.Utilities.Parameters.GetOptionalObject(_database, parametri, categoria, nome, Env.Deposito, Env.Postazione, tipo)
        If valore Is Nothing Then Return predefinito
        Return valore
    End Function

#End Region

#Region " Results "

    ''' <summary>Row of the article validated last (Nothing when none).</summary>
    <Browsable(False)> _
    Public ReadOnly Property AdArticleRow() As DataRow
        Get
            Return _searchedArticleRow
        End Get
    End Property

    ''' <summary>Row of the producer validated last (Nothing when none).</summary>
    <Browsable(False)> _
    Public ReadOnly Property AdProducerRow() As DataRow
        Get
            Return _produttoreSearchedRow
        End Get
    End Property

    ''' <summary>Row of the barcode read last (Nothing when none).</summary>
    <Browsable(False)> _
    Public ReadOnly Property AdBarCodeRow() As SearchProduttoreArticoloDataset.ArticoliBarCodeRow
        Get
            Return _searchedBarCodeRow
        End Get
    End Property

    ''' <summary>Progressivo of the chosen size of the article's ruler (0 = none).</summary>
    <Browsable(False)> _
    Public ReadOnly Property AdRighelloTGC() As Integer
        Get
            Return _righelloTGC
        End Get
    End Property

#End Region

#Region " Focus and events of the fields "

    Private Sub SearchProduttoreArticoloControl_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Leave
        RaiseEvent AdLeaveControl(Me, e)
    End Sub

    ''' <summary>The first entry (OnEnter while loading) puts the cursor where the options say.</summary>
    Private Sub tmrInitializeFocus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrInitializeFocus.Tick
        tmrInitializeFocus.Enabled = False
        If _setFocusOnBarCode AndAlso _useBarCode Then
            txtBarCode.Focus()
        ElseIf _setFocusOnArticle OrElse Not _useProducer Then
            txtArticle.Focus()
        Else
            txtProducer.Focus()
        End If
    End Sub

    Private Sub txtProducer_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtProducer.Enter
        txtProducer.SelectAll()
        RaiseEvent AdEnterOnProducer(Me, e)
    End Sub

    Private Sub txtArticle_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtArticle.Enter
        txtArticle.SelectAll()
        RaiseEvent AdEnterOnArticle(Me, e)
    End Sub

    Private Sub txtBarCode_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtBarCode.Enter
        txtBarCode.SelectAll()
        RaiseEvent AdEnterOnBarCode(Me, e)
    End Sub

    Private Sub cmbRighelloTGC_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRighelloTGC.Enter
        RaiseEvent AdEnterOnRighelloTaglie(Me, e)
    End Sub

    Private Sub txtArticle_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtArticle.TextChanged
        RaiseEvent AdTextChangedArticle(Me, e)
    End Sub

    Private Sub txtBarCode_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtBarCode.TextChanged
        RaiseEvent AdTextChangedBarCode(Me, e)
    End Sub

#End Region

#Region " Producer "

    Private Sub txtProducer_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtProducer.Validating
        If Not AdCanValidate() Then Exit Sub
        If Not AdValidateProducer() Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Looks the producer up in the producer table (with AdFilterProducer): found, it is written as
    ''' stored; not found, the producer search opens filtered on the text. False when refused.
    ''' </summary>
    Public Function AdValidateProducer() As Boolean
        Dim before As New CancelEventArgs
        RaiseEvent AdBeforeValidatingProducer(Me, before)
        If before.Cancel Then Return True

        If txtProducer.Text.Trim = String.Empty Then
            txtProducer.Text = String.Empty
            _produttoreSearchedRow = Nothing
            Return True
        End If

        Dim table As DataTable = _dataset.Tables(_producerTableName)
        Dim row As DataRow = Nothing
        If AdLoadWhere(table, {ProduttoreColumnName}, {txtProducer.Text}, _filterProducer, String.Empty) = 1 Then
            row = table.Rows(0)
        Else
            row = AdSearchRow(txtProducer, _producerTableName, _
                              AdJoinFilter(String.Format("{0} LIKE '{1}%'", ProduttoreColumnName, txtProducer.FdTextT_SqlFormatted), _filterProducer), _
                              _searchContext & SearchContextSuffixOnValidate)
        End If
        Return AdAcceptProducer(row)
    End Function

    Private Function AdAcceptProducer(ByVal row As DataRow) As Boolean
        If row Is Nothing Then Return False
        Dim validating As New CancelEventArgs
        RaiseEvent AdValidatingProducer(Me, row, validating)
        If validating.Cancel Then Return False
        _produttoreSearchedRow = AdKeep(row)
        txtProducer.Text = row(ProduttoreColumnName).ToString
        AdSetToolTip(txtProducer, row)
        Return True
    End Function

    Private Sub btnSearchProducer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchProducer.Click
        Dim row As DataRow = AdSearchRow(btnSearchProducer, _producerTableName, _filterProducer, _searchContext)
        If AdAcceptProducer(row) Then txtArticle.Focus()
    End Sub

#End Region

#Region " Article "

    Private Sub txtArticle_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtArticle.Validating
        If Not AdCanValidate() OrElse _isValidatingArticle Then Exit Sub
        If Not AdValidateArticle() Then
            e.Cancel = True
            txtArticle.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Validates producer and article as typed. A code starting with + - * / opens the article
    ''' search on articles starting with / containing the code, descriptions starting with /
    ''' containing the text. Otherwise the article is read (with the producer when it is used, and
    ''' AdFilterArticle): one row is accepted; several (the same code of several producers) or none
    ''' open the search on them or on the codes starting with the text. False when refused.
    ''' </summary>
    Public Function AdValidateArticle() As Boolean
        Dim before As New CancelEventArgs
        RaiseEvent AdBeforeValidatingArticle(Me, before)
        If before.Cancel Then Return True

        Dim testo As String = txtArticle.Text.Trim
        If testo = String.Empty Then
            txtArticle.Text = String.Empty
            AdClearArticle()
            Return True
        End If
        ' Already validated and unchanged: nothing to read again (unless the box asks for it).
        If Not txtArticle.FdValidationUnmodified AndAlso _searchedArticleRow IsNot Nothing  _
           AndAlso String.Equals(_searchedArticleRow(ArticoloColumnName).ToString, testo, StringComparison.OrdinalIgnoreCase) _
           AndAlso (Not _useProducer OrElse String.Equals(_searchedArticleRow(ProduttoreColumnName).ToString, txtProducer.Text.Trim, StringComparison.OrdinalIgnoreCase)) Then
            Return True
        End If

        _isValidatingArticle = True
        Try
            Dim filtroRicerca As String = AdDropDownFilter(testo)
            If filtroRicerca <> String.Empty Then
                Return AdAcceptArticle(AdSearchArticle(txtArticle, filtroRicerca, _searchContext & SearchContextSuffixOnValidate))
            End If

            Dim codice As String = testo.Replace("'", "''")
            Dim filtro As String = String.Format("{0} = '{1}'", ArticoloColumnName, codice)
            Dim table As DataTable = _dataset.Tables(_articleTableName)
            Dim trovati As Integer
            If _useProducer AndAlso txtProducer.Text.Trim <> String.Empty Then
                filtro = String.Format("{0} = '{1}' AND ", ProduttoreColumnName, txtProducer.FdTextT_SqlFormatted) & filtro
                trovati = AdLoadWhere(table, {ProduttoreColumnName, ArticoloColumnName}, {txtProducer.Text, testo}, _filterArticle, String.Empty)
            Else
                trovati = AdLoadWhere(table, {ArticoloColumnName}, {testo}, _filterArticle, String.Empty)
            End If
            ' The same code of several producers: the search opens on them (its filter is text).
            filtro = AdJoinFilter(filtro, _filterArticle)
            _articleMultipleSelectedIndex = 0
            If trovati = 1 Then Return AdAcceptArticle(table.Rows(0))
            If trovati = 0 Then
                filtro = String.Format("{0} LIKE '{1}%'", ArticoloColumnName, codice)
                If _useProducer AndAlso txtProducer.Text.Trim <> String.Empty Then
                    filtro = String.Format("{0} = '{1}' AND ", ProduttoreColumnName, txtProducer.FdTextT_SqlFormatted) & filtro
                End If
                filtro = AdJoinFilter(filtro, _filterArticle)
            End If
            Dim scelto As DataRow = AdSearchArticle(txtArticle, filtro, _searchContext & SearchContextSuffixOnValidate)
            If scelto IsNot Nothing AndAlso trovati > 1 Then
                For i As Integer = 0 To table.Rows.Count - 1
                    If table.Rows(i)(ProduttoreColumnName).ToString = scelto(ProduttoreColumnName).ToString Then _articleMultipleSelectedIndex = i
                Next
            End If
            Return AdAcceptArticle(scelto)
        Finally
            _isValidatingArticle = False
        End Try
    End Function

    ''' <summary>Filter of the search for a code typed with one of the four leading characters.</summary>
    Private Function AdDropDownFilter(ByVal testo As String) As String
        If testo.Length < 2 Then Return String.Empty
        Dim resto As String = testo.Substring(1).Replace("'", "''")
        Select Case testo.Substring(0, 1)
            Case DropDownArticoloStartWith
                Return AdJoinFilter(String.Format("{0} LIKE '{1}%'", ArticoloColumnName, resto), _filterArticle)
            Case DropDownArticoloContains
                Return AdJoinFilter(String.Format("{0} LIKE '%{1}%'", ArticoloColumnName, resto), _filterArticle)
            Case DropDownDescrizioneStartWith
                Return AdJoinFilter(String.Format("{0} LIKE '{1}%'", DescrizioneColumnName, resto), _filterArticle)
            Case DropDownDescrizioneContains
                Return AdJoinFilter(String.Format("{0} LIKE '%{1}%'", DescrizioneColumnName, resto), _filterArticle)
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Takes the article chosen or found: AdValidatingArticle may refuse it; accepted, producer and
    ''' article are written as stored, the ruler of the article is loaded and
    ''' AdValidatingArticleCommitting is raised.
    ''' </summary>
    Private Function AdAcceptArticle(ByVal row As DataRow) As Boolean
        If row Is Nothing Then Return False
        Dim validating As New CancelEventArgs
        RaiseEvent AdValidatingArticle(Me, row, validating)
        If validating.Cancel Then Return False

        _searchedArticleRow = AdKeep(row)
        _isValidatingArticle = True
        Try
            txtProducer.Text = row(ProduttoreColumnName).ToString
            txtArticle.Text = row(ArticoloColumnName).ToString
        Finally
            _isValidatingArticle = False
        End Try
        AdSetToolTip(txtArticle, row)
        AdSetRighelloTGC(row)
        RaiseEvent AdValidatingArticleCommitting(Me, row)
        Return True
    End Function

    Private Sub AdClearArticle()
        _searchedArticleRow = Nothing
        _searchedBarCodeRow = Nothing
        _isConfezione = False
        AdSetRighelloTGC(Nothing)
    End Sub

    Private Sub btnSearchArticle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchArticle.Click
        Dim filtro As String = _filterArticle
        If _useProducer AndAlso txtProducer.Text.Trim <> String.Empty Then
            filtro = AdJoinFilter(String.Format("{0} = '{1}'", ProduttoreColumnName, txtProducer.FdTextT_SqlFormatted), filtro)
        End If
        AdChosen(AdSearchArticle(btnSearchArticle, filtro, _searchContext))
    End Sub

    ''' <summary>
    ''' The article search of the control: the favourite and recent articles of the customer or
    ''' supplier when the host gave one (ArticoliPreferitiConto) and the parameters name the
    ''' favourites' detail record or the days of history; else the catalogue when its parameter is
    ''' on; else the article search with prices.
    ''' </summary>
    Private Function AdSearchArticle(ByVal sender As Object, ByVal filtro As String, ByVal contesto As String) As DataRow
        If ArticoliPreferitiConto <> 0 AndAlso ArticoliPreferitiClienteOFornitore <> "" _
           AndAlso (ArticoliPreferitiDettaglioDescrizione <> "" OrElse ArticoliPreferitiGiorniStorico <> 0) Then
            Using frm As New SearchProduttoreArticolo_ArticoliPreferitiForm
                frm.DatabaseSoloPerConnessione = _database
                frm.ControlloRicercaArticolo = Me
                frm.ArticoliPreferitiConto = ArticoliPreferitiConto
                frm.ArticoliPreferitiContatto = ArticoliPreferitiContatto
                frm.ArticoliPreferitiClienteOFornitore = ArticoliPreferitiClienteOFornitore
                frm.ArticoliPreferitiDettaglioDescrizione = ArticoliPreferitiDettaglioDescrizione
                frm.ArticoliPreferitiGiorniStorico = ArticoliPreferitiGiorniStorico
                frm.ArticoliPreferitiPercentualeHeightPannelloStorico = ArticoliPreferitiPercentualeHeightPannelloStorico
                frm.ArticoliPreferitiUtilizzoCorrente = ArticoliPreferitiUtilizzoCorrente
                If Not AdShowDialog(sender, frm) OrElse frm.Articolo = "" Then Return Nothing
                Return AdReadArticle(frm.Produttore, frm.Articolo)
            End Using
        End If

        If _catalogActivate Then
            Using frm As New SearchProduttoreArticoloCatalogoSearchForm
                frm.AdDatabase = _database
                ' The catalogue joins Articoli to its groups' table, which also has Produttore and
                ' Articolo: the filter names those of Articoli.
                frm.AdSqlFilter = System.Text.RegularExpressions.Regex.Replace(filtro, "(?<![\w.'])(" & ProduttoreColumnName & "|" & ArticoloColumnName & ")\b", FdArticoliSchema.GetTableName & ".$1")
                frm.AdContext = contesto
                frm.FdFirstNodeID = _catalogFirstNodeID
                If Not AdShowDialog(sender, frm) OrElse frm.AdReturnArticle = "" Then Return Nothing
                Return AdReadArticle(frm.AdReturnProducer, frm.AdReturnArticle)
            End Using
        End If

        Using frm As New SearchProduttoreArticoloConListiniSearchForm
            ' The search reads from it the parameters, the price lists (vwListini) and, for its info
            ' menu, the article's info records (vwArticoliDettaglio): the commerce data set's tables.
            If _dstSearch Is Nothing Then _dstSearch = New FdDataset
            frm.AdDatabase = _database
            frm.AdDataset = _dstSearch
            frm.AdTableName = _articleTableName
            frm.AdSqlFilter = filtro
            frm.AdContext = contesto
            If Not AdShowDialog(sender, frm) OrElse frm.AdSelectedRow Is Nothing Then Return Nothing
            Return AdReadArticle(frm.AdSelectedRow(ProduttoreColumnName).ToString, frm.AdSelectedRow(ArticoloColumnName).ToString)
        End Using
    End Function

    ''' <summary>The article's row of the article table (Nothing when not there).</summary>
    Private Function AdReadArticle(ByVal produttore As String, ByVal articolo As String) As DataRow
        Return AdReadRow(_dataset.Tables(_articleTableName), {ProduttoreColumnName, ArticoloColumnName}, produttore, articolo)
    End Function

    ''' <summary>An article chosen in a dialog is taken and the host moves the focus on.</summary>
    Private Sub AdChosen(ByVal row As DataRow)
        If row Is Nothing Then Exit Sub
        _searchedArticleRow = Nothing
        If AdAcceptArticle(row) Then RaiseEvent AdSetNextFocus(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The groups search: the form the host set (AdSearchArticleByGroupsForm), else one on the
    ''' article groups (vwArticoliInsiemiStrutture) and their articles
    ''' (vwArticoli_ArticoliInsiemiStruttureJoinArticoli, or the table the parameter names).
    ''' </summary>
    Private Sub btnSearchArticleByGroups_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchArticleByGroups.Click
        Dim frm As SearchArticleByGroupsForm = _SearchArticleByGroupsForm
        Dim propria As Boolean = frm Is Nothing
        If propria Then
            Dim commerce As New AdDBVellelioCommerce
            commerce.InitializeWithConnectionString(_database.ConnectionString)
            Dim articoliNelGruppo As String = CStr(ParametroArticoli(commerce.Parametri.Table, Parameters.Articoli.GetCategoryName, Parameters.Articoli.NomeArchivioPerComponenteDiRicercaConGruppiParameterName, _
                                                                     Vellelio.Utilities.Parameters.ParameterTypes.String, commerce.vwArticoli_ArticoliInsiemiStruttureJoinArticoli.Table.TableName))
            If Not commerce.DataSet.Tables.Contains(articoliNelGruppo) Then commerce.DataSet.Tables.Add(articoliNelGruppo)
            frm = New SearchArticleByGroupsForm
            frm.AdDatabase = commerce.Database
            frm.AdDataset = commerce.DataSet
            frm.AdGroupsTableName = commerce.vwArticoliInsiemiStrutture.Table.TableName
            frm.AdArticlesInGroupTableName = articoliNelGruppo
            frm.AdIDColumnName = "ID"
            frm.AdProduttoreColumnName = ProduttoreColumnName
            frm.AdArticoloColumnName = ArticoloColumnName
            frm.AdFilter = _filterArticle
            frm.AdContext = _searchContext
        End If
        Try
            If AdShowDialog(btnSearchArticleByGroups, frm) AndAlso frm.AdReturnArticle <> "" Then
                AdChosen(AdReadArticle(frm.AdReturnProducer, frm.AdReturnArticle))
            End If
        Finally
            If propria Then frm.Dispose()
        End Try
    End Sub

    ''' <summary>The card panels of 001 (AdSearchArticleByCardsManager): the button pressed gives the article.</summary>
    Private Sub btnSearchArticleByCards_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchArticleByCards.Click
        If _searchArticleByCardsManager Is Nothing Then Exit Sub
        Dim cancelEvent As New CancelEventArgs
        RaiseEvent AdInternalDialogBeforeOpen(btnSearchArticleByCards, cancelEvent)
        If cancelEvent.Cancel Then Exit Sub
        _searchArticleByCardsManager.ClearReturnedValue()
        Dim risultato As DialogResult = _searchArticleByCardsManager.OpenForm(Me.FindForm())
        RaiseEvent AdInternalDialogAfterClose(btnSearchArticleByCards, EventArgs.Empty)
        If risultato = DialogResult.OK AndAlso _searchArticleByCardsManager.ReturnArticle <> "" Then
            AdChosen(AdReadArticle(_searchArticleByCardsManager.ReturnProducer, _searchArticleByCardsManager.ReturnArticle))
        End If
    End Sub

#End Region

#Region " Barcode "

    Private Sub txtBarCode_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtBarCode.Validating
        If Not AdCanValidate() OrElse _isValidatingBarCode Then Exit Sub
        If Not AdValidateBarCode() Then
            e.Cancel = True
            txtBarCode.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Reads the barcode among the articles' barcodes and, with the parameter on, the packs'
    ''' barcodes; not found, the barcode search opens on the codes starting with it. The article of
    ''' the barcode (for a pack, the article it holds) is then validated and the size of the barcode
    ''' chosen. False when refused.
    ''' </summary>
    Public Function AdValidateBarCode() As Boolean
        Dim before As New CancelEventArgs
        RaiseEvent AdBeforeValidatingBarCode(Me, before)
        If before.Cancel Then Return True
        If txtBarCode.Text.Trim = String.Empty Then
            txtBarCode.Text = String.Empty
            _searchedBarCodeRow = Nothing
            Return True
        End If
        If Not txtBarCode.FdValidationUnmodified AndAlso _searchedBarCodeRow IsNot Nothing _
           AndAlso _searchedBarCodeRow.BarCode = txtBarCode.Text Then Return True

        _isValidatingBarCode = True
        Try
            AdLoadBarCodes(_dstBarCode, String.Empty, txtBarCode.Text)
            Dim row As SearchProduttoreArticoloDataset.ArticoliBarCodeRow = Nothing
            If _dstBarCode.ArticoliBarCode.Count = 1 Then
                row = _dstBarCode.ArticoliBarCode(0)
            Else
                row = AdSearchBarCode(txtBarCode, String.Format("{0} LIKE '{1}%'", BarCodeColumnName, txtBarCode.FdTextT_SqlFormatted))
            End If
            Return AdAcceptBarCode(row)
        Finally
            _isValidatingBarCode = False
        End Try
    End Function

    Private Function AdAcceptBarCode(ByVal row As SearchProduttoreArticoloDataset.ArticoliBarCodeRow) As Boolean
        If row Is Nothing Then Return False
        Dim validating As New CancelEventArgs
        RaiseEvent AdValidatingBarCode(Me, row, validating)
        If validating.Cancel Then Return False

        _isConfezione = Not row.IsArticoloPadreNull
        Dim produttore As String = row.Produttore
        Dim articolo As String = row.Articolo
        If _isConfezione Then
            _produttorePadreConfezione = row(BarCodePadreProduttoreColumnName).ToString
            _articoloPadreConfezione = row(BarCodePadreArticoloColumnName).ToString
            _pezziConfezione = If(row.IsNull(BarCodePezziConfezioneColumnName), 0D, CDec(row(BarCodePezziConfezioneColumnName)))
            _descrizioneConfezione = row(DescrizioneConfezioneColumnName).ToString
            produttore = _produttorePadreConfezione
            articolo = _articoloPadreConfezione
        Else
            _produttorePadreConfezione = String.Empty
            _articoloPadreConfezione = String.Empty
            _pezziConfezione = 0
            _descrizioneConfezione = String.Empty
        End If

        _searchedArticleRow = Nothing
        If Not AdAcceptArticle(AdReadArticle(produttore, articolo)) Then Return False
        _searchedBarCodeRow = CType(AdKeep(row), SearchProduttoreArticoloDataset.ArticoliBarCodeRow)
        txtBarCode.Text = row.BarCode
        If Not row.IsProgressivoRighelloTGCNull Then AdSelectRighelloTGC(row.ProgressivoRighelloTGC)
        Return True
    End Function

    ''' <summary>
    ''' Fills ArticoliBarCode of the data set with the barcodes of the filter (the filter names the
    ''' data set's columns; DescrizioneArticolo is the article's Descrizione on the database).
    ''' </summary>
    Private Sub AdLoadBarCodes(ByVal dst As SearchProduttoreArticoloDataset, ByVal filtro As String)
        AdLoadBarCodes(dst, filtro, Nothing)
    End Sub

    ''' <summary>As AdLoadBarCodes(dst, filtro), or with a barCode the one barcode read by its key.</summary>
    Private Sub AdLoadBarCodes(ByVal dst As SearchProduttoreArticoloDataset, ByVal filtro As String, ByVal barCode As String)
        dst.ArticoliBarCode.Clear()
        Dim filtroDb As String = filtro.Replace("DescrizioneArticolo", DescrizioneColumnName)
        Dim tabelle As New List(Of String)
        tabelle.Add(_barCodeTableName)
        If _useBarCodeConfezioni Then tabelle.Add(_barCodeConfezioniTableName)
        For Each tableName As String In tabelle
            Dim table As DataTable = _dataset.Tables(tableName)
            ' The columns only the packs have can't be asked of the articles' barcodes.
            If tableName = _barCodeTableName AndAlso (filtroDb.Contains(BarCodePezziConfezioneColumnName) OrElse filtroDb.Contains(DescrizioneConfezioneColumnName)) Then Continue For
            If barCode Is Nothing Then
                _database.Load(table, filtroDb)
            Else
                table.Clear()
                AdReadRow(table, {BarCodeColumnName}, barCode)
            End If
            For Each source As DataRow In table.Rows
                If dst.ArticoliBarCode.Rows.Find(source(BarCodeColumnName)) IsNot Nothing Then Continue For
                Dim row As SearchProduttoreArticoloDataset.ArticoliBarCodeRow = dst.ArticoliBarCode.NewArticoliBarCodeRow
                For Each column As DataColumn In dst.ArticoliBarCode.Columns
                    Dim sourceName As String = If(column.ColumnName = "DescrizioneArticolo", DescrizioneColumnName, column.ColumnName)
                    If table.Columns.Contains(sourceName) Then row(column) = source(sourceName)
                Next
                dst.ArticoliBarCode.Rows.Add(row)
            Next
        Next
        dst.AcceptChanges()
    End Sub

    Private Sub btnSearchBarCode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchBarCode.Click
        Dim row As SearchProduttoreArticoloDataset.ArticoliBarCodeRow = AdSearchBarCode(btnSearchBarCode, String.Empty)
        If row IsNot Nothing AndAlso AdAcceptBarCode(row) Then RaiseEvent AdSetNextFocus(Me, EventArgs.Empty)
    End Sub

    ''' <summary>The barcode search, reloading the barcodes from the database at each search.</summary>
    Private Function AdSearchBarCode(ByVal sender As Object, ByVal filtro As String) As SearchProduttoreArticoloDataset.ArticoliBarCodeRow
        Using frm As New SearchProduttoreArticoloBarCodeSearchForm
            frm.AdCanReloadSourceTable = True
            frm.AdExtMethod = AddressOf AdLoadBarCodes
            frm.AdDataset = _dstSearchBarcode
            frm.AdTableName = _dstSearchBarcode.ArticoliBarCode.TableName
            frm.AdTableName_Visualization = _dstSearchBarcode.ArticoliBarCode.TableName
            frm.AdSqlFilter = filtro
            frm.AdContext = _searchContext
            If Not AdShowDialog(sender, frm) OrElse frm.AdSelectedRow Is Nothing Then Return Nothing
            Return CType(frm.AdSelectedRow, SearchProduttoreArticoloDataset.ArticoliBarCodeRow)
        End Using
    End Function

#End Region

#Region " Size ruler (RighelloTGC) "

    ''' <summary>
    ''' Fills the list with the sizes of the article's ruler (column RighelloTGC of the article) in
    ''' their order; with no article or no ruler the list is empty and no size is chosen.
    ''' </summary>
    Private Sub AdSetRighelloTGC(ByVal rowArticolo As DataRow)
        _loadingRighelloTGC = True
        Try
            cmbRighelloTGC.DataSource = Nothing
            cmbRighelloTGC.Items.Clear()
            _righelloTGC = 0
            If Not _useRighelloTGC OrElse rowArticolo Is Nothing OrElse Not rowArticolo.Table.Columns.Contains(RighelloTGCColumnName) _
               OrElse rowArticolo.IsNull(RighelloTGCColumnName) Then Exit Sub
            Dim table As DataTable = _dataset.Tables(_righelloTGCDettaglioTableName)
            AdLoadWhere(table, {RighelloTGCColumnName}, {rowArticolo(RighelloTGCColumnName)}, String.Empty, RighelloTGCSequenzaColumnName)
            cmbRighelloTGC.DisplayMember = RighelloTGCDescrizioneColumnName
            cmbRighelloTGC.ValueMember = RighelloTGCProgressivoColumnName
            cmbRighelloTGC.DataSource = table
            cmbRighelloTGC.SelectedIndex = -1
        Finally
            _loadingRighelloTGC = False
        End Try
    End Sub

    Private Sub AdSelectRighelloTGC(ByVal progressivo As Integer)
        If cmbRighelloTGC.DataSource Is Nothing Then Exit Sub
        cmbRighelloTGC.SelectedValue = progressivo
    End Sub

    Private Sub cmbRighelloTGC_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRighelloTGC.SelectedValueChanged
        If _loadingRighelloTGC OrElse Not AdCanValidate() Then Exit Sub
        Dim before As New CancelEventArgs
        RaiseEvent AdBeforeValidatingRighelloTGC(Me, before)
        If before.Cancel Then
            _loadingRighelloTGC = True
            If _righelloTGC = 0 Then cmbRighelloTGC.SelectedIndex = -1 Else cmbRighelloTGC.SelectedValue = _righelloTGC
            _loadingRighelloTGC = False
            Exit Sub
        End If
        _righelloTGC = If(cmbRighelloTGC.SelectedValue Is Nothing OrElse IsDBNull(cmbRighelloTGC.SelectedValue), 0, CInt(cmbRighelloTGC.SelectedValue))
        RaiseEvent AdValidatingRighelloTGC(Me, _righelloTGC)
    End Sub

#End Region

#Region " Price lists "

    ''' <summary>The price lists of the article in the fields (ListiniForm), as the info button does.</summary>
    Public Sub FdButtonListinoPerformClick()
        If Not btnListino.Visible Then Exit Sub

        If txtProducer.Text <> String.Empty OrElse txtArticle.Text <> String.Empty Then
            Dim rowArticolo As DataRow = AdReadRow(_dataset.Tables(_articleTableName), {ProduttoreColumnName, ArticoloColumnName}, txtProducer.Text, txtArticle.Text)
            If rowArticolo IsNot Nothing Then
                Using frm As New ListiniForm
                    frm.AdProduttore = rowArticolo(ProduttoreColumnName).ToString
                    frm.AdArticolo = rowArticolo(ArticoloColumnName).ToString
                    AdShowDialog(btnListino, frm)
                End Using
                Exit Sub
            End If
        End If
        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Inserire produttore e articolo validi"), False)
    End Sub

#End Region

#Region " Helpers "

    ''' <summary>A copy of the row that the next load of its table leaves alone.</summary>
    Private Shared Function AdKeep(ByVal row As DataRow) As DataRow
        Dim copia As DataTable = row.Table.Clone()
        copia.ImportRow(row)
        Return copia.Rows(0)
    End Function

    ''' <summary>
    ''' Empties the table and loads the rows whose columns equal the values, given as parameters
    ''' (FdQuery), within the host's filter (text) when there is one, in the order given. Returns
    ''' the rows read.
    ''' </summary>
    Private Function AdLoadWhere(ByVal table As DataTable, ByVal colonne() As String, ByVal valori() As Object, ByVal filtro As String, ByVal ordine As String) As Integer
        Using query As New Vellelio.Data.FdQuery(_database)
            query.CommandText = "SELECT * FROM [" & table.TableName & "] WHERE "
            For i As Integer = 0 To colonne.Length - 1
                If i > 0 Then query.CommandText &= " AND "
                query.CommandText &= colonne(i) & " = "
                query.AddParameter(valori(i))
            Next
            If filtro <> String.Empty Then query.CommandText &= " AND (" & filtro & ")"
            If ordine <> String.Empty Then query.CommandText &= " ORDER BY " & ordine
            query.Execute()
            table.Clear()
            table.Merge(query.Table, False, MissingSchemaAction.Add)
            Return query.Count
        End Using
    End Function

    ''' <summary>
    ''' The row of the key (FdDatabase.Read; the values in the order of the key's columns named).
    ''' A table with no key yet takes them as its key, and first the database's columns when it
    ''' has none.
    ''' </summary>
    Private Function AdReadRow(ByVal table As DataTable, ByVal colonneChiave() As String, ByVal ParamArray chiave() As Object) As DataRow
        If table.PrimaryKey.Length = 0 Then
            AdTakeSchema(table)
            table.PrimaryKey = Array.ConvertAll(colonneChiave, Function(nome) table.Columns(nome))
        End If
        Return _database.Read(table, chiave)
    End Function

    ''' <summary>A table the control added with no column yet takes the database's columns.</summary>
    Private Sub AdTakeSchema(ByVal table As DataTable)
        If table.Columns.Count > 0 Then Exit Sub
        For Each column As DataColumn In _database.FillSchema(table.TableName).Columns
            table.Columns.Add(column.ColumnName, column.DataType)
        Next
    End Sub

    Private Shared Function AdJoinFilter(ByVal filtro As String, ByVal altro As String) As String
        If altro = String.Empty Then Return filtro
        If filtro = String.Empty Then Return altro
        Return filtro & " AND (" & altro & ")"
    End Function

    ''' <summary>The description of the row as the field's tooltip.</summary>
    Private Sub AdSetToolTip(ByVal field As Control, ByVal row As DataRow)
        If _tooltipContains Is Nothing OrElse Not row.Table.Columns.Contains(DescrizioneColumnName) Then Exit Sub
        _tooltipContains.SetToolTip(field, row(DescrizioneColumnName).ToString)
    End Sub

    ''' <summary>
    ''' Shows a dialog of the control between AdInternalDialogBeforeOpen (which may keep it closed)
    ''' and AdInternalDialogAfterClose. True when it closed with OK.
    ''' </summary>
    Private Function AdShowDialog(ByVal sender As Object, ByVal frm As Form) As Boolean
        Dim cancelEvent As New CancelEventArgs
        RaiseEvent AdInternalDialogBeforeOpen(sender, cancelEvent)
        If cancelEvent.Cancel Then Return False
        Dim risultato As DialogResult = frm.ShowDialog(Me.FindForm())
        RaiseEvent AdInternalDialogAfterClose(sender, EventArgs.Empty)
        Return risultato = DialogResult.OK
    End Function

    ''' <summary>The search form on a table of the control; the row confirmed or Nothing.</summary>
    Private Function AdSearchRow(ByVal sender As Object, ByVal tableName As String, ByVal filtro As String, ByVal contesto As String) As DataRow
        ' The search lists the table's columns (the form found none in a table added empty and ended the program).
        AdTakeSchema(_dataset.Tables(tableName))
        Using frm As New FdSearchForm
            frm.FdDatabase = _database
            frm.FdDataset = _dataset
            frm.FdTableName = tableName
            frm.FdTableName_Visualization = tableName
            frm.FdSQLFilter = filtro
            frm.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(tableName, contesto)
            frm.FdShowConfirmButton = True
            frm.FdConfirmOnDoubleClick = True
            frm.FdForcePerformSearchOnLoad = True
            If Not AdShowDialog(sender, frm) OrElse frm.FdSelectedRowsCount = 0 Then Return Nothing
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(frm.cntSearch, tableName, contesto, "", False, False)
            Return frm.FdSelectedRowAt(0)
        End Using
    End Function

#End Region

End Class
