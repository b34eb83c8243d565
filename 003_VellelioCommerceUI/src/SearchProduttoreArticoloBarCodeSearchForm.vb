Imports Vellelio.Data
Imports Vellelio.UI.Common
Imports Vellelio.Utilities.Common
Imports System.ComponentModel


''' <summary>
''' Search dialog. The caller sets the table names, filter and context before showing it, and reads
''' AdSelectedRow after it closes with DialogResult OK.
''' </summary>
Public Class SearchProduttoreArticoloBarCodeSearchForm

    '***************************************************************
    'Campi privati
    '***************************************************************

    Private _canReloadSourceTable As Boolean
    Private _context As String = "Ricerca"
    Private _sqlFilter As String
    Private _tableName_Visualization As String
    Private _tableName As String
    Private _selRow As DataRow

    '***************************************************************
    'Proprietà esposte da questa form 
    '***************************************************************

    Friend Property AdCanReloadSourceTable() As Boolean
        Get
            Return _canReloadSourceTable
        End Get
        Set(ByVal Value As Boolean)
            _canReloadSourceTable = Value
        End Set
    End Property

    <Browsable(False)> _
    Public Property AdDataset() As SearchProduttoreArticoloDataset
        Get
            Return CType(cntSearch.FdDataset, SearchProduttoreArticoloDataset)
        End Get
        Set(ByVal Value As SearchProduttoreArticoloDataset)
            cntSearch.FdDataset = Value
        End Set
    End Property

    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal Value As String)
            _context = Value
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

    Public Property AdTableName_Visualization() As String
        Get
            Return _tableName_Visualization
        End Get
        Set(ByVal value As String)
            _tableName_Visualization = value
        End Set
    End Property

    Public Property AdTableName() As String
        Get
            Return _tableName
        End Get
        Set(ByVal value As String)
            _tableName = value
        End Set
    End Property

    Public ReadOnly Property AdSelectedRow() As DataRow
        Get
            Return _selRow
        End Get
    End Property

    '***************************************************************
    'Metodo da sovrascrivere per l'estensione dell'oggetto 
    '***************************************************************

    Friend Delegate Sub AdReloadMethod(ByVal dst As SearchProduttoreArticoloDataset, ByVal externalSearchFilter As String)
    ''' <summary>
    ''' Must be assigned whenever AdCanReloadSourceTable is True. FdSearchBegin calls it with no
    ''' check for Nothing.
    ''' </summary>
    Friend AdExtMethod As AdReloadMethod

    '***************************************************************
    'Metodi da mantenere statici 
    '***************************************************************

    Private Sub SearchProduttoreArticoloSearchForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Apre il dataset nel modo che ritiene piu' opportuno

        If _canReloadSourceTable Then

            cntSearch.FdAllowShowFields = True
            cntSearch.FdAllowFieldsSelection = True
            cntSearch.FdShowClearFieldsButton = True
            cntSearch.FdAllowQueryMaxSelection = True
            cntSearch.FdAllowSearch = True
            cntSearch.FdQuerySuDatasetInterno = Vellelio.UI.FdSearchControl.FdQuerySuDatasetInternoEnum.Database

        Else

            cntSearch.FdAllowShowFields = False
            cntSearch.FdAllowFieldsSelection = False
            cntSearch.FdShowClearFieldsButton = False
            cntSearch.FdAllowQueryMaxSelection = False
            cntSearch.FdAllowSearch = False
            ' Without reload, searching is forced onto the rows already in the dataset, and the
            ' search is marked as done so the control does not query the database.
            cntSearch.FdQuerySuDatasetInterno = Vellelio.UI.FdSearchControl.FdQuerySuDatasetInternoEnum.AltreFonti
            cntSearch.FdQuerySuDatasetInternoEseguita = True

        End If

        ' Qui e' opportuno impostare le tabelle e l'eventuale filtro
        ' Utilizzare proprieta' di sola scrittura quali:
        ' FdTableName - Imposta la tabella per la ricerca dati
        ' FdTableName_Visualization - Imposta la tabella per la visualizzazione dati
        ' FdSQLFilter - Imposta il filtro di ricerca iniziale da dare alla query
        cntSearch.FdTableName = _tableName

        cntSearch.FdAmbiguousDBColumnsAddValues("DescrizioneArticolo", "Descrizione", True)
        cntSearch.FdAbsentOnDBColumnsAddValues("Pezzi", True)
        cntSearch.FdAbsentOnDBColumnsAddValues("DescrizioneConfezione", False)

        cntSearch.FdTableName_Visualization = _tableName_Visualization

        ' Nothing also compares equal to String.Empty here, so an unset filter adds nothing.
        ' Example: with an empty FdSQLFilter and a filter "A=1", the result is "A=1". With an
        ' existing "B=2", the result is "B=2 AND A=1".
        If _sqlFilter <> String.Empty Then
            If cntSearch.FdSQLFilter = String.Empty Then
                cntSearch.FdSQLFilter = _sqlFilter
            Else
                cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        ' Settings are keyed by FdTableName and _context, so this must run after FdTableName is
        ' set. Closed writes them back under the same keys, and a different context keeps separate
        ' settings.
        cntSearch.FdConfiguration = Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Base.ProfonditaDiLetturaXMLEnum.Utente, True, False)

        'Impostazione dopo il load del filtro
        cntSearch.Visible = True

        ' Cleared on every load so that a reused form never returns the previous selection.
        _selRow = Nothing
    End Sub

    Private Sub SearchProduttoreArticoloSearchForm_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed

        'Memorizza tutto, al meglio in base alle impostazioni
        Base.WriteToDocumentsAndSettings(Me.cntSearch, cntSearch.FdTableName, _context, "", False, False)

    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdCancelRequested

        'Le procedure di salvataggio del contesto non deve essere inserite, in quanto gestite
        'automaticamente

        Me.DialogResult = DialogResult.Cancel

        Close()
    End Sub

    ''' <summary>
    ''' Escape and Enter are routed to the control's cancel and confirm actions. Returning True
    ''' stops the base form from handling the key again.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        'Se non siamo in design time
        If Not DesignMode Then

            If keyData = Keys.Escape Then

                'Se Escape chiude la maschera, per poter bypassare (in caso di problemi) la proprieta'
                If cntSearch.FdEnableCancelButtonOnEscape Then

                    cntSearch.FdPerformCancelClick()

                    Return True

                End If

            ElseIf keyData = Keys.Return Then

                'Se Enter conferma la maschera, per poter bypassare (in caso di problemi) la proprieta'
                If cntSearch.FdEnableAcceptButtonOnEnter Then

                    cntSearch.FdPerformConfirmClick()

                    Return True

                End If

            End If
        End If

        'Se non siamo in design time o non siamo in uno dei tasti gestiti
        Return MyBase.ProcessDialogKey(keyData)

    End Function

    Private Sub cntSearch_FdRowDoubleClick(sender As System.Object, e As Vellelio.UI.FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        ' With no selected row the dialog still closes with OK, so AdSelectedRow can be Nothing
        ' and the caller must check it.
        If cntSearch.FdSelectedRowsCount > 0 Then _selRow = cntSearch.FdSelectedRowAt(0) Else _selRow = Nothing
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdSearchBegin

        If _canReloadSourceTable Then

            ' This is marked as done before the delegate refills the dataset with the control's
            ' current filter.
            cntSearch.FdQuerySuDatasetInternoEseguita = True

            'Il dst qui deve essere quello che ricade per contesto in quanto aperto sopra in questo contesto
            AdExtMethod(CType(AdDataset, SearchProduttoreArticoloDataset), cntSearch.FdGetSQLFilter("", False, False))

        End If

    End Sub

End Class
