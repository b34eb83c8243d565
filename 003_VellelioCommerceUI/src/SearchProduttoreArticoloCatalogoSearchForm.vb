' Lets the user search active rows of the Articoli table, narrowed by the node chosen in the
' cntGroups tree and by the cntArticles filter, and returns the Produttore and Articolo of the row
' that is double-clicked. Load opens or reuses the database, reads parameters that decide which
' listino selectors are shown and what they are called, and builds a one-table DataSet with extra
' columns for each visible listino and for an image count. At each search, FdSearchBegin reruns
' the article query into that table and FdSearchEnd fills the extra columns through a
' stored-procedure builder and an image-count query, then redraws the list. Checkbox, date and
' custom-listino changes recompute only the columns they affect on the rows already loaded.
' Closing saves the grid configuration and disposes the query objects, plus the database only when
' the form created it itself.
Imports System.ComponentModel
Imports Vellelio
Imports Vellelio.UI
Imports VellelioCommerce.DB
Imports Vellelio.Commerce.Sistema
Imports Vellelio.Commerce.Sistema.StoredProcedures

Public Class SearchProduttoreArticoloCatalogoSearchForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Column prefix for the custom listino. Any listino ID that matches none of the three
    ''' configured IDs maps to this prefix in ComputeListino and ClearFieldsListino, so the literal
    ''' "Listino_PE_SconteN" column names added in Load must stay in step with it.
    ''' </summary>
    Private Const PrefixFieldListinoPers As String = "Listino_PE"
    ''' <summary>
    ''' Name of the image-count column. It must match the alias in the UpdateNumeroImmagini SQL,
    ''' because values are copied across by this name.
    ''' </summary>
    Private Const NumeroImmaginiFieldName As String = "NumeroImmagini"
    ''' <summary>
    ''' Main article query. Its CommandText is rebuilt by CostruzioneSelect before every execution,
    ''' and its result is copied or exported into _dstQuery.
    ''' </summary>
    Private _query As Data.FdQuery
    Private _queryImmagini As Data.FdQuery
    ''' <summary>
    ''' Holds the single table bound to cntArticles: the Articoli columns plus the listino and image
    ''' columns added in Load. The listino methods edit its rows in place.
    ''' </summary>
    Private _dstQuery As DataSet
    ''' <summary>
    ''' Collects one input criterion per row, executes the stored procedure, and exposes outputs by
    ''' index. Callers depend on output i belonging to input row i.
    ''' </summary>
    Private _procBuilder As Sistema.StoredProcedures.Listino
    ''' <summary>
    ''' Listino column prefixes, taken from each checkbox text with spaces turned into underscores.
    ''' The grid column names therefore depend on the configured descriptions.
    ''' </summary>
    Private _prefixFieldListino1 As String
    Private _prefixFieldListino11 As String
    Private _prefixFieldListino21 As String
    ''' <summary>
    ''' Listino IDs read from parameters in Load. They choose the column prefix and are excluded
    ''' from the custom listino lookup.
    ''' </summary>
    Private _IDListino1 As Integer
    Private _IDListino11 As Integer
    Private _IDListino21 As Integer
    Private _consentiEsportazione As Boolean = False
    Private _consentiSceltaColonne As Boolean = False
    ''' <summary>
    ''' Defaults to True and is replaced by the parameter value when one exists. When True, every
    ''' search begins by unchecking the listino selectors and clearing the custom listino.
    ''' </summary>
    Private _deselezionaListiniAfterSearch As Boolean = True
    Private _database As Data.FdDatabase
    ''' <summary>
    ''' Either supplied by the caller through AdDBCommerce or created in Load. _isDbCommerceLocal
    ''' records which case applies, so Closed disposes only a database this form created.
    ''' </summary>
    Private _dbCommerce As AdDBVellelioCommerce
    Private _isDbCommerceLocal As Boolean = False
    ''' <summary>
    ''' Extra SQL condition that Load ANDs onto the grid filter. It is read only in Load, so it must
    ''' be set before the form loads.
    ''' </summary>
    Private _sqlFilter As String
    ''' <summary>
    ''' Both return values stay unset until a row is double-clicked. They are meant to be read by
    ''' the caller once the dialog returns OK.
    ''' </summary>
    Private _returnArticle As String
    Private _returnProducer As String
    ''' <summary>
    ''' Key used when saving and loading the grid configuration and when opening the listino search.
    ''' </summary>
    Private _context As String = "Catalogo"
    ''' <summary>
    ''' ID of the tree root. When this node, or no node, is selected, the article query skips the
    ''' join on the structure table.
    ''' </summary>
    Private _firstNodeID As Integer = 0
    ''' <summary>
    ''' Decides whether cntArticles may search with no filter while the root node (or nothing) is
    ''' selected; the next field covers every other node.
    ''' </summary>
    Private _allowQueryWithoutFiltersOnFirstNode As Boolean = False
    Private _allowQueryWithoutFiltersOnNodeAfterFirstNode As Boolean = True

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Needed only when AdDBCommerce is not set: Load builds its own connection from this
    ''' connection string and throws when both are missing.
    ''' </summary>
    <Browsable(False)> _
    Public Property AdDatabase() As Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal value As Data.FdDatabase)
            _database = value
        End Set
    End Property

    ''' <summary>
    ''' When set before Load, this instance is used as is and is not disposed when the form closes.
    ''' </summary>
    Public Property AdDBCommerce() As AdDBVellelioCommerce
        Get
            Return _dbCommerce
        End Get
        Set(ByVal value As AdDBVellelioCommerce)
            _dbCommerce = value
        End Set
    End Property

    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by cntArticles_FdRowDoubleClick together with AdReturnProducer.
    ''' </summary>
    Public ReadOnly Property AdReturnArticle() As String
        Get
            Return _returnArticle
        End Get
    End Property

    Public ReadOnly Property AdReturnProducer() As String
        Get
            Return _returnProducer
        End Get
    End Property

    <Browsable(False)> _
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Load, which passes it to cntGroups as the root node ID.
    ''' </summary>
    <Browsable(False)> _
    Public Property FdFirstNodeID() As Integer
        Get
            Return _firstNodeID
        End Get
        Set(ByVal value As Integer)
            _firstNodeID = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property FdAllowQueryWithoutFiltersOnFirstNode() As Boolean
        Get
            Return _allowQueryWithoutFiltersOnFirstNode
        End Get
        Set(ByVal value As Boolean)
            _allowQueryWithoutFiltersOnFirstNode = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property FdAllowQueryWithoutFiltersOnNodeAfterFirstNode() As Boolean
        Get
            Return _allowQueryWithoutFiltersOnNodeAfterFirstNode
        End Get
        Set(ByVal value As Boolean)
            _allowQueryWithoutFiltersOnNodeAfterFirstNode = value
        End Set
    End Property

#Region "Procedure private relative agli eventi del componente"
#Region "Calcolo listini"

    ''' <summary>
    ''' Builds SELECT DISTINCT Articoli.* for rows whose Status is 'Attivo'. maxRec selects the row
    ''' limit: the default 999999999 gives TOP(0), which Load uses to fetch only the column schema;
    ''' a positive value gives TOP(n), e.g. 500 gives "TOP(500)"; zero or less adds no limit. The
    ''' group join and the grid filter are added after that.
    ''' </summary>
    Private Function CostruzioneSelect(Optional ByVal maxRec As Integer = 999999999) As String
        Dim sqlStr As String
        Dim swhere As String

        sqlStr = "SELECT DISTINCT "

        If maxRec = 999999999 Then
            sqlStr = sqlStr & " TOP(0) "
        ElseIf maxRec > 0 Then
            sqlStr = sqlStr & " TOP(" & maxRec.ToString & ") "
        ElseIf maxRec <= 0 Then  'solo se minore
        End If

        sqlStr = sqlStr & " Articoli.* FROM Articoli "

        If cntGroups.FdSelectedRows.Length > 0 AndAlso cntGroups.FdSelectedRows(0).ID <> _firstNodeID Then
            sqlStr = sqlStr & "  INNER JOIN Articoli_ArticoliInsiemiStrutture ON "
            sqlStr = sqlStr & " Articoli.Produttore = Articoli_ArticoliInsiemiStrutture.Produttore "
            sqlStr = sqlStr & " AND Articoli.Articolo = Articoli_ArticoliInsiemiStrutture.Articolo "
        End If
        sqlStr = sqlStr & " WHERE Articoli.Status = 'Attivo' "

        swhere = ""

        If cntGroups.FdSelectedRows.Length > 0 AndAlso cntGroups.FdSelectedRows(0).ID <> _firstNodeID Then
            ' For a selected node with ID 42, swhere becomes "<ID column> = 42 AND ", using the
            ' column name from the view schema.
            swhere = _dbCommerce.vwDocumentiArticoli_ArticoliInsiemiStrutture.IDColumn.ColumnName
            swhere = swhere + " = " & cntGroups.FdSelectedRows(0).ID
            swhere = swhere & " AND "
        End If
        ' The grid filter is rendered with the "Articoli." prefix so its columns are not ambiguous
        ' once the structure table is joined.
        swhere = swhere + cntArticles.FdGetSQLFilter("Articoli.", False, False)
        ' When the grid filter is empty, swhere ends in " AND ". Dropping the last 4 characters
        ' ("AND ") leaves a harmless trailing space, e.g. "X = 42 AND " becomes "X = 42 ".
        If swhere.EndsWith(" AND ") Then swhere = swhere.Substring(0, swhere.Length - 4)
        ' An empty condition leaves only the Status filter.
        If swhere.Trim <> "" Then sqlStr = sqlStr & " AND " & swhere

        Return sqlStr

    End Function

    ''' <summary>
    ''' Resets the builder's input list and adds one criterion per row, in row order, so output
    ''' index i belongs to rows(i). The listino ID is passed as both listino arguments, zeros fill
    ''' the numeric arguments, and the validity date comes from dtpDataValidita.
    ''' </summary>
    Private Sub FillListiniTableInput(ByVal listino As Integer, _
                                      ByVal rows() As DataRow)
        Dim loop1 As Integer
        Dim oggi As Date

        oggi = Today
        ' The execution mode is set again on every fill, before the input list is rebuilt.
        _procBuilder.ExecutioMode = Sistema.StoredProcedures.Listino.ExecutionType.DirectCalls
        ' Without clearing, criteria from an earlier computation would stay in the list and shift
        ' the output indexes.
        _procBuilder.GetListInput.Clear()

        For loop1 = 0 To rows.Length - 1
            _procBuilder.AddSearchCriteria(listino, listino, rows(loop1)("Produttore").ToString, _
                                           rows(loop1)("Articolo").ToString, 0, 0, _
                                       0, 0, dtpDataValidita.FdValue)

        Next
    End Sub

    ''' <summary>
    ''' Does nothing for an empty row set. Otherwise it fills the input, runs the procedure, and
    ''' writes LI_Prezzo and LI_Sconto1 to LI_Sconto5 into the matching columns of each row. If
    ''' Execute throws an ApplicationException, the message is shown and that listino's columns are
    ''' zeroed instead.
    ''' </summary>
    Private Sub ComputeListino(ByVal listino As Integer, ByVal rows() As DataRow)
        Dim strPrefix As String
        Dim loop1 As Integer
        Dim dataRow As DataRow

        If rows.Length <= 0 Then
            Exit Sub
        End If

        'compila la tabella in input alla stored procedure
        FillListiniTableInput(listino, rows)

        'esegue la stored procedure
        Try
            _procBuilder.Execute()

        Catch ex As ApplicationException
            MsgBox.Warning(Me, ex.Message, False)
            ClearFieldsListino(listino, rows)
            Exit Sub
        End Try

        'carica le informazioni sul prezzo e sconto riguardanti l'articolo
        'scrive l'output della procedura sulla tabella temporanea per velocizzare la procedura di caricamento fisico dei dati sulla griglia di dati
        If listino = _IDListino1 Then
            strPrefix = _prefixFieldListino1
        ElseIf listino = _IDListino11 Then
            strPrefix = _prefixFieldListino11
        ElseIf listino = _IDListino21 Then
            strPrefix = _prefixFieldListino21
        Else
            strPrefix = PrefixFieldListinoPers
        End If

        ' Outputs are read by position, so the builder must return at least as many outputs as
        ' rows, in the same order.
        For loop1 = 0 To rows.Length - 1
            dataRow = rows(loop1)
            ' These columns exist only if the matching selector was visible at Load. For that
            ' reason every caller checks Visible before computing.
            dataRow(strPrefix) = _procBuilder.GetListOutPut(loop1).LI_Prezzo
            dataRow(strPrefix & "_Sconto1") = _procBuilder.GetListOutPut(loop1).LI_Sconto1
            dataRow(strPrefix & "_Sconto2") = _procBuilder.GetListOutPut(loop1).LI_Sconto2
            dataRow(strPrefix & "_Sconto3") = _procBuilder.GetListOutPut(loop1).LI_Sconto3
            dataRow(strPrefix & "_Sconto4") = _procBuilder.GetListOutPut(loop1).LI_Sconto4
            dataRow(strPrefix & "_Sconto5") = _procBuilder.GetListOutPut(loop1).LI_Sconto5
        Next

    End Sub

    ''' <summary>
    ''' For each visible selector: compute when it or chkTutti is checked, otherwise zero its
    ''' columns. Hidden selectors have no columns and are skipped.
    ''' </summary>
    Private Sub UpdateFromListini(ByVal rows() As DataRow)
        If chkListino1.Visible Then
            If chkListino1.Checked OrElse chkTutti.Checked Then
                Call ComputeListino(_IDListino1, rows)
            Else
                ClearFieldsListino(_IDListino1, rows)
            End If
        End If
        If chkListino11.Visible Then
            If chkListino11.Checked OrElse chkTutti.Checked Then
                Call ComputeListino(_IDListino11, rows)
            Else
                ClearFieldsListino(_IDListino11, rows)
            End If
        End If
        If chkListino21.Visible Then
            If chkListino21.Checked OrElse chkTutti.Checked Then
                Call ComputeListino(_IDListino21, rows)
            Else
                ClearFieldsListino(_IDListino21, rows)
            End If
        End If
        If lblListinoPersonalizzato.Visible Then
            If txtListinoPersonalizzato.Text <> String.Empty Then
                ' Val reads the leading number of the text (e.g. "12abc" gives 12), and CInt turns
                ' it into the listino ID.
                Call ComputeListino(CInt(Val(txtListinoPersonalizzato.Text)), rows)
            Else
                ' -1 is meant to reach the Else branch and so the custom prefix; that holds as
                ' long as no configured ID equals -1.
                ClearFieldsListino(-1, rows)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets NumeroImmagini on each row to its count of 'Immagine' detail records, using one query
    ''' for the selected node and then a lookup per row. It returns early when no node is selected,
    ''' which leaves the column unchanged.
    ''' </summary>
    Private Sub UpdateNumeroImmagini(ByVal rows() As DataRow)
        Dim row As DataRow
        Dim rowsNumeroImmagini() As DataRow
        Dim i As Integer

        If cntGroups.FdSelectedRows.Length <= 0 Then
            Exit Sub
        End If

        _queryImmagini.CommandText = "SELECT  ID,Articoli_ArticoliInsiemiStrutture.produttore,Articoli_ArticoliInsiemiStrutture.Articolo, NumeroImmagini  FROM "
        _queryImmagini.CommandText &= "(SELECT Produttore, Articolo, DettaglioTipoRecord, "
        _queryImmagini.CommandText &= "SUM(CASE DettaglioTipoRecord WHEN 'Immagine' THEN 1 ELSE 0 END) AS NumeroImmagini "
        ' The LEFT OUTER JOIN keeps articles that have no detail rows, with a NULL type. The outer
        ' WHERE then keeps only 'Immagine' or NULL rows, so an article with images gets a group
        ' holding its count, an article with no details gets 0, and an article with only other
        ' detail types gets no row at all.
        _queryImmagini.CommandText &= "FROM (SELECT Articoli.Produttore, Articoli.Articolo, ArticoliDettaglio.DettaglioTipoRecord "
        _queryImmagini.CommandText &= "FROM Articoli LEFT OUTER JOIN "
        _queryImmagini.CommandText &= "ArticoliDettaglio ON Articoli.Produttore = ArticoliDettaglio.Produttore AND "
        _queryImmagini.CommandText &= "Articoli.Articolo = ArticoliDettaglio.Articolo ) AS TabellaIntermedia "
        _queryImmagini.CommandText &= String.Format("WHERE DettaglioTipoRecord = '{0}' " & _
                                                    " OR DettaglioTipoRecord IS NULL ", "Immagine")
        _queryImmagini.CommandText &= "GROUP BY Produttore, Articolo, DettaglioTipoRecord) as TabellaInsiemiIntermedia inner join Articoli_ArticoliInsiemiStrutture "
        _queryImmagini.CommandText &= "on TabellaInsiemiIntermedia.produttore= Articoli_ArticoliInsiemiStrutture.produttore and TabellaInsiemiIntermedia.Articolo= Articoli_ArticoliInsiemiStrutture.Articolo "
        ' Limits the results to articles linked to the selected node's ID. Rows without a match
        ' fall back to 0 in the loop below.
        _queryImmagini.CommandText &= "WHERE ID = "
        _queryImmagini.CommandText &= CStr(cntGroups.FdSelectedRows(0).ID)
        _queryImmagini.Execute()

        For i = 0 To rows.Length - 1
            row = rows(i)
            ' Single quotes are doubled so values with apostrophes still form a valid Select
            ' expression, e.g. O'Neil becomes 'O''Neil'.
            rowsNumeroImmagini = _queryImmagini.Table.Select(String.Format("Produttore = '{0}' AND Articolo= '{1}'", _
                                                                           row("Produttore").ToString.Replace("'", "''"), _
                                                                           row("Articolo").ToString.Replace("'", "''")), "")
            ' The first matching row is used when several match.
            If rowsNumeroImmagini.Length > 0 Then
                row(NumeroImmaginiFieldName) = rowsNumeroImmagini(0).Item(NumeroImmaginiFieldName)
            Else
                row(NumeroImmaginiFieldName) = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' Uses the same prefix mapping as ComputeListino. It writes 0 to the listino column and its
    ''' five discount columns rather than DBNull.
    ''' </summary>
    Private Sub ClearFieldsListino(ByVal listino As Integer, ByVal rows() As DataRow)
        Dim strPrefix As String
        Dim loop1 As Integer
        Dim dataRow As DataRow

        'carica le informazioni sul prezzo e sconto riguardanti l'articolo
        'scrive l'output della procedura sulla tabella temporanea per velocizzare la procedura di caricamento fisico dei dati sulla griglia di dati
        If listino = _IDListino1 Then
            strPrefix = _prefixFieldListino1
        ElseIf listino = _IDListino11 Then
            strPrefix = _prefixFieldListino11
        ElseIf listino = _IDListino21 Then
            strPrefix = _prefixFieldListino21
        Else
            strPrefix = PrefixFieldListinoPers
        End If

        For loop1 = 0 To rows.Length - 1
            dataRow = rows(loop1)
            dataRow(strPrefix) = 0
            dataRow(strPrefix & "_Sconto1") = 0
            dataRow(strPrefix & "_Sconto2") = 0
            dataRow(strPrefix & "_Sconto3") = 0
            dataRow(strPrefix & "_Sconto4") = 0
            dataRow(strPrefix & "_Sconto5") = 0
        Next

    End Sub

    ''' <summary>
    ''' The steps run in dependency order: obtain the database, read parameters and lay out the
    ''' selectors, create the query objects, run a schema-only query, add the computed columns, then
    ''' configure and show cntArticles.
    ''' </summary>
    Private Sub SearchProduttoreArticoloCatalogoSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim noSelectorWidth As Integer
        Dim param As String
        Dim category As String
        Dim visibility As Object
        Dim listinoName As Object
        Dim value As Object

        'creazione connessione al database
        If _dbCommerce Is Nothing Then
            _dbCommerce = New AdDBVellelioCommerce

            If Not AdDatabase Is Nothing Then
                _dbCommerce.InitializeWithConnectionString(AdDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            _isDbCommerceLocal = True
        End If

        ' The root ID is set before the tree receives its data table.
        cntGroups.FdRootNodeID = _firstNodeID
        _dbCommerce.vwArticoliInsiemiStrutture.Load()
        cntGroups.FdDataTable = _dbCommerce.vwArticoliInsiemiStrutture.Table

        'determinazione abilitazione deselezione listino ad ogni ricerca
        category = Parameters.Listini.GetCategoryName
        param = "Deseleziona listini ad ogni ricerca in indagine articoli"

        value = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                             _dbCommerce.Parametri.Table, _
                                                             category, _
                                                             param, _
                                                             Env.Deposito, _
                                                             Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                             False, _
                                                             "")
        If Not value Is Nothing Then
            _deselezionaListiniAfterSearch = CBool(value)
        End If

        '######### gestione listino 1
        param = "Listino al pubblico"
        ' The listino ID is read with GetInteger, not through the optional Nothing check used for
        ' the other parameters.
        _IDListino1 = Vellelio.Utilities.Parameters.GetInteger(_dbCommerce.Database, _
                                                         _dbCommerce.Parametri.Table, _
                                                         category, _
                                                         param, _
                                                         Env.Deposito, Env.Postazione)
        param = "Descrizione listino al pubblico in indagine articoli"
        listinoName = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                             _dbCommerce.Parametri.Table, _
                                                             category, _
                                                             param, _
                                                             Env.Deposito, _
                                                             Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.String, _
                                                             False, _
                                                             "")
        If Not listinoName Is Nothing Then
            chkListino1.Text = listinoName.ToString
        End If
        ' The prefix is taken after any configured description replaces the designer text, so the
        ' column name follows that description.
        _prefixFieldListino1 = chkListino1.Text.Replace(" ", "_")

        param = "Visualizza listino al pubblico in indagine articoli"
        visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                            _dbCommerce.Parametri.Table, _
                                                            category, _
                                                            param, _
                                                            Env.Deposito, _
                                                            Env.Postazione, _
                                                            Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                            False, _
                                                            "")
        ' Each selector is visible unless a parameter explicitly hides it.
        chkListino1.Visible = True
        If Not visibility Is Nothing Then
            chkListino1.Visible = CBool(visibility)
        End If
        ' noSelectorWidth adds up the widths of hidden controls, and each later visible control
        ' moves left by that total to close the gaps. E.g. if listino 1 (width 100) is hidden,
        ' listino 11 moves 100 left; if listino 11 (width 120) is hidden too, listino 21 moves 220
        ' left.
        If Not chkListino1.Visible Then
            noSelectorWidth = noSelectorWidth + chkListino1.Width
        End If

        '######### gestione listino 11
        param = "Listino d'acquisto"
        _IDListino11 = Vellelio.Utilities.Parameters.GetInteger(_dbCommerce.Database, _
                                                         _dbCommerce.Parametri.Table, _
                                                         category, _
                                                         param, _
                                                         Env.Deposito, Env.Postazione)
        param = "Descrizione listino d'acquisto in indagine articoli"
        listinoName = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                             _dbCommerce.Parametri.Table, _
                                                             category, _
                                                             param, _
                                                             Env.Deposito, _
                                                             Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.String, _
                                                             False, _
                                                             "")
        If Not listinoName Is Nothing Then
            chkListino11.Text = listinoName.ToString
        End If
        _prefixFieldListino11 = chkListino11.Text.Replace(" ", "_")

        param = "Visualizza listino d'acquisto in indagine articoli"
        visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                            _dbCommerce.Parametri.Table, _
                                                            category, _
                                                            param, _
                                                            Env.Deposito, _
                                                            Env.Postazione, _
                                                            Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                            False, _
                                                            "")
        chkListino11.Visible = True
        If Not visibility Is Nothing Then
            chkListino11.Visible = CBool(visibility)
        End If
        If chkListino11.Visible Then
            chkListino11.Left = chkListino11.Left - noSelectorWidth
        Else
            noSelectorWidth = noSelectorWidth + chkListino11.Width
        End If

        '######### gestione listino 21
        category = Parameters.Listini.GetCategoryName

        param = "Listino di vendita"
        _IDListino21 = Vellelio.Utilities.Parameters.GetInteger(_dbCommerce.Database, _
                                                         _dbCommerce.Parametri.Table, _
                                                         category, _
                                                         param, _
                                                         Env.Deposito, Env.Postazione)
        param = "Descrizione listino di vendita in indagine articoli"
        listinoName = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                             _dbCommerce.Parametri.Table, _
                                                             category, _
                                                             param, _
                                                             Env.Deposito, _
                                                             Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.String, _
                                                             False, _
                                                             "")
        If Not listinoName Is Nothing Then
            chkListino21.Text = listinoName.ToString
        End If
        _prefixFieldListino21 = chkListino21.Text.Replace(" ", "_")

        param = "Visualizza listino di vendita in indagine articoli"
        visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                            _dbCommerce.Parametri.Table, _
                                                            category, _
                                                            param, _
                                                            Env.Deposito, _
                                                            Env.Postazione, _
                                                            Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                            False, _
                                                            "")
        chkListino21.Visible = True
        If Not visibility Is Nothing Then
            chkListino21.Visible = CBool(visibility)
        End If
        If chkListino21.Visible Then
            chkListino21.Left = chkListino21.Left - noSelectorWidth
        Else
            noSelectorWidth = noSelectorWidth + chkListino21.Width
        End If

        'gestione listino personalizzato
        param = "Visualizza listino personalizzato in indagine articoli"
        visibility = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                    _dbCommerce.Parametri.Table, _
                                                    category, _
                                                    param, _
                                                    Env.Deposito, _
                                                    Env.Postazione, _
                                                    Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                    False, _
                                                    "")
        ' The label, text box, search button and description box always share one visibility
        ' value. lblListinoPersonalizzato.Visible is what the rest of the form checks.
        lblListinoPersonalizzato.Visible = True
        txtListinoPersonalizzato.Visible = True
        btnSearchListinoPersonalizzato.Visible = True
        txtListinoPersonalizzatoDescrizione.Visible = True
        If Not visibility Is Nothing Then
            lblListinoPersonalizzato.Visible = CBool(visibility)
            txtListinoPersonalizzato.Visible = CBool(visibility)
            btnSearchListinoPersonalizzato.Visible = CBool(visibility)
            txtListinoPersonalizzatoDescrizione.Visible = CBool(visibility)
        End If
        If lblListinoPersonalizzato.Visible Then
            lblListinoPersonalizzato.Left = lblListinoPersonalizzato.Left - noSelectorWidth
            txtListinoPersonalizzato.Left = txtListinoPersonalizzato.Left - noSelectorWidth
            btnSearchListinoPersonalizzato.Left = btnSearchListinoPersonalizzato.Left - noSelectorWidth
            txtListinoPersonalizzatoDescrizione.Left = txtListinoPersonalizzatoDescrizione.Left - noSelectorWidth
        Else
            noSelectorWidth = noSelectorWidth + lblListinoPersonalizzato.Width
            noSelectorWidth = noSelectorWidth + txtListinoPersonalizzato.Width
            noSelectorWidth = noSelectorWidth + btnSearchListinoPersonalizzato.Width
            noSelectorWidth = noSelectorWidth + txtListinoPersonalizzatoDescrizione.Width
        End If

        ' The validity-date controls always move by the total width of everything hidden before
        ' them.
        lblDataValidita.Left = lblDataValidita.Left - noSelectorWidth
        dtpDataValidita.Left = dtpDataValidita.Left - noSelectorWidth

        ' The bottom panel is hidden only when no listino selector of any kind is visible.
        If chkListino1.Visible OrElse chkListino11.Visible OrElse chkListino21.Visible OrElse lblListinoPersonalizzato.Visible Then
            pnlBottom.Visible = True
        Else
            pnlBottom.Visible = False
        End If

        'creazione e caricamento dei dati sull'oggetto di visualizzazione dati
        _query = New Data.FdQuery(_dbCommerce.Database, 30)
        _queryImmagini = New Data.FdQuery(_dbCommerce.Database, 30)
        _dstQuery = New DataSet
        _procBuilder = New Sistema.StoredProcedures.Listino(_dbCommerce.Database)
        ' The validity date starts at Configuration.Env.Workdate. Every listino computation uses
        ' it as an input.
        dtpDataValidita.FdValue = Configuration.Env.Workdate

        ' With the default maxRec this query is TOP(0), so it returns the Articoli columns with no
        ' rows, used as the table structure.
        _query.CommandText = CostruzioneSelect()
        _query.Execute()

        ' DataTable.Copy gives the DataSet its own table. Later executions of _query do not
        ' replace the table bound to the grid.
        _dstQuery.Tables.Add(_query.Table.Copy)
        ' Columns are added only for visible selectors, matching the Visible checks made by every
        ' method that writes them.
        If chkListino1.Visible Then
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino1, GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino1 & "_Sconto1", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino1 & "_Sconto2", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino1 & "_Sconto3", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino1 & "_Sconto4", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino1 & "_Sconto5", GetType(System.Decimal))
        End If
        If chkListino11.Visible Then
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino11, GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino11 & "_Sconto1", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino11 & "_Sconto2", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino11 & "_Sconto3", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino11 & "_Sconto4", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino11 & "_Sconto5", GetType(System.Decimal))
        End If
        If chkListino21.Visible Then
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino21, GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino21 & "_Sconto1", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino21 & "_Sconto2", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino21 & "_Sconto3", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino21 & "_Sconto4", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add(_prefixFieldListino21 & "_Sconto5", GetType(System.Decimal))
        End If
        'personalizzati
        If lblListinoPersonalizzato.Visible Then
            ' These literal names equal PrefixFieldListinoPers followed by "_Sconto1" to
            ' "_Sconto5", which is what ComputeListino and ClearFieldsListino write.
            _dstQuery.Tables(0).Columns.Add(PrefixFieldListinoPers, GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto1", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto2", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto3", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto4", GetType(System.Decimal))
            _dstQuery.Tables(0).Columns.Add("Listino_PE_Sconto5", GetType(System.Decimal))
        End If
        _dstQuery.Tables(0).Columns.Add(NumeroImmaginiFieldName, GetType(System.Int32))
        ' The table takes the view's name so that it matches cntArticles.FdTableName, which also
        ' keys the saved configuration.
        _dstQuery.Tables(0).TableName = _dbCommerce.vwArticoli_ArticoliInsiemiStruttureJoinArticoli.Table.TableName

        ' The export and column-selection options come from the Articoli parameter category, and
        ' both default to False.
        category = Parameters.Articoli.GetCategoryName
        param = "Consenti esportazione in catalogo"

        value = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                             _dbCommerce.Parametri.Table, _
                                                             category, _
                                                             param, _
                                                             Env.Deposito, _
                                                             Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                             False, _
                                                             "")

        If Not value Is Nothing Then
            _consentiEsportazione = CBool(value)
        End If

        param = "Consenti scelta colonne da visualizzare in catalogo"

        value = Vellelio.Utilities.Parameters.GetOptionalObject(_dbCommerce.Database, _
                                                             _dbCommerce.Parametri.Table, _
                                                             category, _
                                                             param, _
                                                             Env.Deposito, _
                                                             Env.Postazione, _
                                                             Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
                                                             False, _
                                                             "")

        If Not value Is Nothing Then
            _consentiSceltaColonne = CBool(value)
        End If

        cntArticles.FdAllowExport = _consentiEsportazione
        cntArticles.FdShowExportButton = _consentiEsportazione
        cntArticles.FdAllowColumnsSelection = _consentiSceltaColonne

        cntArticles.FdDataset = _dstQuery
        cntArticles.FdTableName = _dbCommerce.vwArticoli_ArticoliInsiemiStruttureJoinArticoli.Table.TableName

        ' The caller's filter is combined with AND with any filter cntArticles already holds, or
        ' used alone when that filter is empty.
        If _sqlFilter <> String.Empty Then
            If cntArticles.FdSQLFilter = String.Empty Then
                cntArticles.FdSQLFilter = _sqlFilter
            Else
                cntArticles.FdSQLFilter = cntArticles.FdSQLFilter & " AND " & _sqlFilter
            End If
        End If
        cntArticles.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntArticles.FdTableName, _context, "", _
                                                                                        CType(2, Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum), True, False)

        ' This item is added last. The context-menu popup handler enables or disables the last
        ' menu item on the assumption that it is this one.
        cntArticles.FdAddRecordMenuItem("Visualizza immagine", AddressOf VisualizzaInfo_ClickEventHandler)

        ' The empty-filter rule is chosen by the current node here, and again each time the tree
        ' selection changes.
        If cntGroups.FdSelectedRows.Length = 0 OrElse cntGroups.FdSelectedRows(0).ID = _firstNodeID Then
            cntArticles.FdAllowQueryWithoutFilters = _allowQueryWithoutFiltersOnFirstNode
        Else
            cntArticles.FdAllowQueryWithoutFilters = _allowQueryWithoutFiltersOnNodeAfterFirstNode
        End If

        cntArticles.Visible = True

        ' The handler is attached by hand, so Closed detaches it explicitly.
        AddHandler cntGroups.FdTreeView.AfterSelect, AddressOf cntGroups_TreeView_AfterSelect
    End Sub

    ''' <summary>
    ''' Saves the grid configuration under the same table name and context that Load read it from,
    ''' then releases the query objects, the DataSet and the builder. The database is disposed only
    ''' when Load created it.
    ''' </summary>
    Private Sub SearchProduttoreArticoloCatalogoSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Call Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntArticles, cntArticles.FdTableName, _context, "", False, False)

        _database = Nothing

        RemoveHandler cntGroups.FdTreeView.AfterSelect, AddressOf cntGroups_TreeView_AfterSelect

        _query.Dispose()
        _query = Nothing
        _queryImmagini.Dispose()
        _queryImmagini = Nothing
        _dstQuery.Dispose()
        _dstQuery = Nothing
        _procBuilder.Dispose()
        _procBuilder = Nothing

        If _isDbCommerceLocal Then
            _dbCommerce.Database.Dispose()
            _dbCommerce.DataSet.Dispose()
            _dbCommerce = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Applies the empty-filter rule for the new node, then refreshes and reruns the article
    ''' search. CostruzioneSelect picks up the node and switches the join on or off.
    ''' </summary>
    Private Sub cntGroups_TreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

        If cntGroups.FdSelectedRows.Length = 0 OrElse cntGroups.FdSelectedRows(0).ID = _firstNodeID Then
            cntArticles.FdAllowQueryWithoutFilters = _allowQueryWithoutFiltersOnFirstNode
        Else
            cntArticles.FdAllowQueryWithoutFilters = _allowQueryWithoutFiltersOnNodeAfterFirstNode
        End If

        cntArticles.FdRefresh(False)
        cntArticles.FdPerformSearch(False, False)

    End Sub

    ''' <summary>
    ''' Rebuilds the query with the configured MaxRecords, clears the bound table and exports the
    ''' new rows into it. The computed columns added in Load stay in place, but they are empty until
    ''' FdSearchEnd fills them.
    ''' </summary>
    Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntArticles.FdSearchBegin
        cntArticles.FdQuerySuDatasetInternoEseguita = True
        _query.CommandText = CostruzioneSelect(cntArticles.FdConfiguration.MaxRecords)
        _query.Execute()
        _dstQuery.Tables(0).Clear()
        _query.Export(_dstQuery.Tables(0))

        ' Unchecking the visible selectors can fire their CheckedChanged handlers. The custom
        ' listino text is cleared and its validation is run so its description is reset as well.
        If _deselezionaListiniAfterSearch Then
            If chkListino1.Visible Then
                chkListino1.Checked = False
            End If
            If chkListino11.Visible Then
                chkListino11.Checked = False
            End If
            If chkListino21.Visible Then
                chkListino21.Checked = False
            End If
            If lblListinoPersonalizzato.Visible Then
                txtListinoPersonalizzato.Text = ""
                txtListinoPersonalizzato.FdPerformValidating()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the listino and image columns for every current row, then clears and refills the list
    ''' view with the same row count so the new values are displayed. A wait window stays open for
    ''' the whole update.
    ''' </summary>
    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntArticles.FdSearchEnd
        Dim oldCount As Integer
        Dim wc As New WaitClass

        wc.Show(Me, "Aggiornamento Listini", "Operazione in corso...", False, False)

        UpdateFromListini(cntArticles.FdRows)
        UpdateNumeroImmagini(cntArticles.FdRows)

        oldCount = cntArticles.FdRowsCount
        cntArticles.lsvSearchResults.Items.Clear()
        cntArticles.FdFillListView(oldCount, False)

        wc.Close()

    End Sub

    ''' <summary>
    ''' Acts only when the checkbox is enabled and rows are loaded. Checking computes listino 1 for
    ''' all rows, unchecking zeros its columns, and then the list is redrawn. The handlers for
    ''' listino 11 and 21 follow the same pattern.
    ''' </summary>
    Private Sub chkListino1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListino1.CheckedChanged
        Dim oldCount As Integer
        Dim wc As WaitClass

        oldCount = cntArticles.FdRowsCount
        If chkListino1.Enabled AndAlso oldCount > 0 Then
            wc = New WaitClass
            wc.Show(Me, "Aggiornamento " & chkListino1.Text, "Operazione in corso...", False, False)
            If chkListino1.Checked Then
                ComputeListino(_IDListino1, cntArticles.FdRows)
            Else
                ClearFieldsListino(_IDListino1, cntArticles.FdRows)
            End If
            cntArticles.lsvSearchResults.Items.Clear()
            cntArticles.FdFillListView(oldCount, False)
            wc.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the listino 1 handler, applied to _IDListino11 and its columns.
    ''' </summary>
    Private Sub chkListino11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListino11.CheckedChanged
        Dim oldCount As Integer
        Dim wc As WaitClass

        oldCount = cntArticles.FdRowsCount
        If chkListino11.Enabled AndAlso oldCount > 0 Then
            wc = New WaitClass
            wc.Show(Me, "Aggiornamento " & chkListino11.Text, "Operazione in corso...", False, False)
            If chkListino11.Checked Then
                ComputeListino(_IDListino11, cntArticles.FdRows)
            Else
                ClearFieldsListino(_IDListino11, cntArticles.FdRows)
            End If
            cntArticles.lsvSearchResults.Items.Clear()
            cntArticles.FdFillListView(oldCount, False)
            wc.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the listino 1 handler, applied to _IDListino21 and its columns.
    ''' </summary>
    Private Sub chkListino21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListino21.CheckedChanged
        Dim oldCount As Integer
        Dim wc As WaitClass

        oldCount = cntArticles.FdRowsCount
        If chkListino21.Enabled AndAlso oldCount > 0 Then
            wc = New WaitClass
            wc.Show(Me, "Aggiornamento " & chkListino21.Text, "Operazione in corso...", False, False)
            If chkListino21.Checked Then
                ComputeListino(_IDListino21, cntArticles.FdRows)
            Else
                ClearFieldsListino(_IDListino21, cntArticles.FdRows)
            End If
            cntArticles.lsvSearchResults.Items.Clear()
            cntArticles.FdFillListView(oldCount, False)
            wc.Close()
        End If
    End Sub

    Private Sub btnSearchListinoPersonalizzato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListinoPersonalizzato.Click
        Dim result As DataRow
        Dim fixFilter As String

        ' Keeps the three configured listini out of the lookup, e.g. IDs 1, 11 and 21 give
        ' "Listino NOT IN (1,11,21)".
        fixFilter = String.Format("Listino NOT IN ({0},{1},{2})", _IDListino1, _IDListino11, _IDListino21)

        result = Vellelio.UI.Common.Base.Search(Me, _dbCommerce.vwListini.Table.TableName, _
                                       _dbCommerce.Database, _
                                       _dbCommerce.DataSet, _
                                       _context, "Indagine Listini", fixFilter, "Chiudi", False)
        ' A chosen row fills the text box and is validated at once, which also recomputes the
        ' custom columns. With no choice, focus returns to the text box.
        If Not result Is Nothing Then
            Try
                txtListinoPersonalizzato.Text = result.Item(FdvwListiniSchema.GetListinoColumnName).ToString
                Call AdValidateListinoPersonalizzato()

            Catch ex As Exception
                MsgBox_Fatto.Error(Me, Shortcut.Traduci("Errore nel trasferimento dei dati sul record.") & _
                                                Shortcut.CrLfDoppio & ex.Message, False)
                Exit Sub
            End Try
        Else
            txtListinoPersonalizzato.Focus()
        End If

    End Sub

    Private Sub txtListinoPersonalizzato_Validating(ByVal sender As Object, _
                                             ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles txtListinoPersonalizzato.Validating

        ' Cancelling keeps focus in the text box while the entered listino is not accepted.
        e.Cancel = Not AdValidateListinoPersonalizzato()

    End Sub

    ''' <summary>
    ''' Rejects an empty date. Otherwise it recomputes every selected listino on the loaded rows,
    ''' because the date is part of each stored-procedure criterion.
    ''' </summary>
    Private Sub dtpDataValidita_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpDataValidita.Validating
        Dim oldCount As Integer
        Dim wc As WaitClass

        If dtpDataValidita.Text = "" Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDataValidita.Text, "'", "'", True) & _
                                 Shortcut.Traduci("non può essere vuoto"), False)
            e.Cancel = True
            Exit Sub
        End If

        'ricalcola i listini cliccati
        oldCount = cntArticles.FdRowsCount
        If oldCount > 0 Then
            wc = New WaitClass
            wc.Show(Me, "Aggiornamento Listini", "Operazione in corso...", False, False)
            UpdateFromListini(cntArticles.FdRows)
            cntArticles.lsvSearchResults.Items.Clear()
            cntArticles.FdFillListView(oldCount, False)
            wc.Close()
        End If

    End Sub

    ''' <summary>
    ''' Restituisce true se il listino è valido, false altrimenti
    ''' </summary>
    ''' <returns>true se il listino è valido, false altrimenti</returns>
    Private Function AdValidateListinoPersonalizzato() As Boolean
        Dim oldCount As Integer
        Dim wc As WaitClass
        Dim strFilter As String

        ' Before the window handle exists, the check stops here and reports the listino as not
        ' valid.
        If Not Me.IsHandleCreated Then Return False

        ' The description is cleared first so that a rejected or empty entry never leaves the
        ' previous description visible.
        txtListinoPersonalizzatoDescrizione.Text = String.Empty

        If txtListinoPersonalizzato.Text <> String.Empty Then

            ' Accepts the ID only if it exists and is not one of the configured listini, e.g. text
            ' "5" gives " Listino = 5 AND Listino NOT IN (1,11,21)". Load returns the number of
            ' rows found.
            strFilter = String.Format(" Listino = {0} AND Listino NOT IN ({1},{2},{3})", Val(txtListinoPersonalizzato.Text), _
                                      _IDListino1, _IDListino11, _IDListino21)
            ' Verifica la validità del listino inserito
            If _dbCommerce.vwListini.Load(strFilter) = 0 Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il listino") & Shortcut.TraApici(txtListinoPersonalizzato.Text, "'", "'", True) & _
                                     Shortcut.Traduci("non è un listino valido"), False)
                txtListinoPersonalizzato.Focus()
                Return False
            End If

            ' The first loaded row supplies the description shown next to the ID.
            _dbCommerce.vwListini.MoveAt(0)
            txtListinoPersonalizzatoDescrizione.Text = _dbCommerce.vwListini.GetDescrizioneInString

        End If

        'ricalcola i listini cliccati
        oldCount = cntArticles.FdRowsCount
        ' An empty text counts as valid: it zeros the custom columns and returns True. A known ID
        ' recomputes them.
        If oldCount > 0 Then
            wc = New WaitClass
            wc.Show(Me, "Aggiornamento Listino personalizzato", "Operazione in corso...", False, False)
            If txtListinoPersonalizzato.Text <> String.Empty Then
                ComputeListino(CInt(Val(txtListinoPersonalizzato.Text)), cntArticles.FdRows)
            Else
                ClearFieldsListino(-1, cntArticles.FdRows)
            End If

            cntArticles.lsvSearchResults.Items.Clear()
            cntArticles.FdFillListView(oldCount, False)
            wc.Close()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens the image window for the first selected row, passing its Produttore, Articolo and
    ''' database. If no row is selected, the window opens without these values.
    ''' </summary>
    Private Sub VisualizzaInfo_ClickEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim immagini As ArticolIImmaginiForm
        Dim row As DataRow

        immagini = New ArticolIImmaginiForm

        row = cntArticles.FdSelectedRowAt(0)
        If Not row Is Nothing Then
            immagini.produttore = row("Produttore").ToString
            immagini.articolo = row("Articolo").ToString
            immagini.database = _dbCommerce.Database
        End If
        immagini.ShowDialog(Me)
        immagini.Dispose()

    End Sub

    Private Sub cntArticles_FdItemsContextMenuPopup(ByVal sender As Object, ByVal e As FdRowContextMenuPopupEventArgs) Handles cntArticles.FdItemsContextMenuPopup
        Dim row As DataRow

        row = cntArticles.FdSelectedRowAt(0)
        ' The last menu item, the image viewer added in Load, is enabled only when the row's image
        ' count is non-null and greater than zero.
        If row.IsNull(NumeroImmaginiFieldName) OrElse CInt(row(NumeroImmaginiFieldName)) = 0 Then
            e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Enabled = False
        Else
            e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Enabled = True
        End If
    End Sub

    Private Sub cntArticles_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntArticles.FdCancelRequested
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the row's keys and sets DialogResult to OK, which closes the form when it is shown
    ''' modally so the caller can read AdReturnArticle and AdReturnProducer.
    ''' </summary>
    Private Sub cntArticles_FdRowDoubleClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntArticles.FdRowDoubleClick
        _returnArticle = CStr(e.Row("Articolo"))
        _returnProducer = CStr(e.Row("Produttore"))
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#End Region
#End Region

End Class
