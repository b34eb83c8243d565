' A search form for looking into information on customers or suppliers through a header/detail
' search control. On Load it takes the assigned commerce database object, or builds a local one
' from the AdDatabase connection string, hooks the search events, and checks the customers option.
' Checking either option reconfigures the control with the matching header and detail views.
' Before each search, the header SQL filter is rebuilt from the contacts checkbox. A selected
' header row filters the detail rows by account and contact. On close the handlers are removed,
' and the database objects are disposed only if the form created them.
Option Explicit On
Option Strict On

Imports VellelioCommerce.DB
Imports Vellelio.UI
Imports Vellelio.Data


Partial Public Class IndagineInformazioniSearchForm

#Region " Membri "

  Private _context As String = "Indagine informazioni soggetti "
  Private _dbCommerce As AdDBVellelioCommerce
  ''' <summary>
  ''' True only when Load created _dbCommerce itself, so Closed disposes only that object and never
  ''' one assigned through AdDBCommerce.
  ''' </summary>
  Private _isDbCommerceLocal As Boolean = False
  Private _showTouchKeyboardOnSearchFields As Boolean

  ''' <summary>
  ''' Copied to the control only inside AggiornaComponenteTestataDettaglio, so a later change takes
  ''' effect at the next customer/supplier switch.
  ''' </summary>
  Private _adPercentHeaderHeight As Integer = 60
  ''' <summary>
  ''' Set at the end of Load, so the first configuration (triggered from Load) skips
  ''' AdResetToNothing on the still-empty control.
  ''' </summary>
  Private _loaded As Boolean = False

#End Region

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

#Region " Proprieta "

  <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As FdDatabase
    Get
      ' Delegates to the control. AggiornaComponenteTestataDettaglio later overwrites the
      ' control's value with _dbCommerce.Database, so this value mainly supplies the connection
      ' string on Load.
      Return cntTestataDettaglio.AdDatabase
    End Get
    Set(ByVal value As FdDatabase)
      cntTestataDettaglio.AdDatabase = value
    End Set
  End Property

  Public Property AdContext() As String
    Get
      Return _context
    End Get
    Set(ByVal value As String)
      _context = value
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
    Public Property AdDBCommerce() As AdDBVellelioCommerce
    Get
      Return _dbCommerce
    End Get
    Set(ByVal value As AdDBVellelioCommerce)
      _dbCommerce = value
    End Set
  End Property

  ''' <summary>
  ''' Write-only; the value is read only when the control is reconfigured.
  ''' </summary>
  <System.ComponentModel.Browsable(True)> _
    Public WriteOnly Property FdShowTouchKeyboardOnSearchFields As Boolean
    Set(ByVal value As Boolean)
      _showTouchKeyboardOnSearchFields = value
    End Set
  End Property

  <System.ComponentModel.Browsable(True)> _
  Public Property AdPercentHeaderHeight As Integer
    Get
      Return _adPercentHeaderHeight
    End Get
    Set(value As Integer)
      _adPercentHeaderHeight = value
    End Set
  End Property

#End Region

#Region " Funzioni Form "

  Protected Overridable Sub IndagineInformazioniSearchForm_Load(ByVal sender As System.Object, _
                                                                ByVal e As System.EventArgs) Handles MyBase.Load
    If Me.DesignMode Then Return
    ' An object supplied by the caller is used as is; this form neither initializes it nor
    ' disposes it.
    If _dbCommerce Is Nothing Then
      _dbCommerce = New AdDBVellelioCommerce
      If Not AdDatabase Is Nothing Then
        _dbCommerce.InitializeWithConnectionString(AdDatabase.ConnectionString)
      Else
        ' With neither AdDBCommerce nor AdDatabase set, the form cannot load.
        Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
      End If
      _isDbCommerceLocal = True
    End If

    AddHandler Me.cntTestataDettaglio.cntTestataSearch.FdSearchBegin, AddressOf cntSearch_FdSearchBegin
    AddHandler Me.cntTestataDettaglio.cntTestataSearch.FdSearchEnd, AddressOf cntSearch_FdSearchEnd
    AddHandler Me.cntTestataDettaglio.cntDettaglioSearch.FdInitializeEditorForm, AddressOf cntSearch_FdInitializeEditorForm

    ' Raises rdbClienti_CheckedChanged, which reconfigures the control; it must come after
    ' _dbCommerce exists, because that configuration dereferences it.
    Me.rdbClienti.Checked = True

    Me.FdDataSavingMode = DataSavingMode.AutomaticWithoutPopup
    _loaded = True
  End Sub

  Private Sub IndagineInformazioniSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
    If Me.DesignMode Then Return

    RemoveHandler Me.cntTestataDettaglio.cntTestataSearch.FdSearchBegin, AddressOf cntSearch_FdSearchBegin
    RemoveHandler Me.cntTestataDettaglio.cntTestataSearch.FdSearchEnd, AddressOf cntSearch_FdSearchEnd
    RemoveHandler Me.cntTestataDettaglio.cntDettaglioSearch.FdInitializeEditorForm, AddressOf cntSearch_FdInitializeEditorForm

    ' Only the locally built object's Database and DataSet are released.
    If _isDbCommerceLocal Then
      _dbCommerce.Database.Dispose()
      _dbCommerce.DataSet.Dispose()
      _dbCommerce = Nothing
    End If

    If Not _cntTestataDettaglio Is Nothing Then
      _cntTestataDettaglio.Dispose()
      _cntTestataDettaglio = Nothing
    End If

  End Sub

  ''' <summary>
  ''' Resets the control only after Load has finished. It then points the control at the customer or
  ''' supplier views, sets the window title and context, and applies the search, editing and layout
  ''' options held by this form.
  ''' </summary>
  Private Sub AggiornaComponenteTestataDettaglio()
    If _loaded Then cntTestataDettaglio.AdResetToNothing()
    Dim headerTable As String = ""
    Dim detailTable As String = ""
    Dim generalContext As String = ""
    If rdbClienti.Checked Then
      headerTable = _dbCommerce.vwClientiEContatti.Table.TableName
      detailTable = _dbCommerce.vwClientiDettaglio.Table.TableName
      Me.Text = "Indagine informazioni CLIENTI"
      generalContext = _context & " - Clienti"
    ElseIf rdbFornitori.Checked Then
      headerTable = _dbCommerce.vwFornitoriEContatti.Table.TableName
      detailTable = _dbCommerce.vwFornitoriDettaglio.Table.TableName
      Me.Text = "Indagine informazioni FORNITORI"
      generalContext = _context & " - Fornitori"
    Else
      MsgBox_Fatto.Error(Me, Shortcut.Traduci("Utilizzo non valido"), True)
    End If

    cntTestataDettaglio.AdDatabase = _dbCommerce.Database
    cntTestataDettaglio.AdDataset = _dbCommerce.DataSet
    cntTestataDettaglio.AdContext = generalContext
    cntTestataDettaglio.AdHeaderTableName = headerTable
    cntTestataDettaglio.AdDetailTableName = detailTable

    ' Keeps any filter typed on the detail grid when the header selection moves.
    cntTestataDettaglio.AdDetailMantainManualFilterOnHeaderChange = True
    cntTestataDettaglio.AdSQLFilter = GetFiltroContatti()

    cntTestataDettaglio.AdDetailAllowMultiSelect = False

    cntTestataDettaglio.cntTestataSearch.FdAllowQueryWithoutFilters = True
    cntTestataDettaglio.cntTestataSearch.FdEnableCancelButtonOnEscape = True

    cntTestataDettaglio.AdPercentHeaderHeight = _adPercentHeaderHeight
    cntTestataDettaglio.cntTestataSearch.FdShowTouchKeyboardOnSearchFields = _showTouchKeyboardOnSearchFields
    cntTestataDettaglio.cntDettaglioSearch.FdShowTouchKeyboardOnSearchFields = _showTouchKeyboardOnSearchFields

    cntTestataDettaglio.cntDettaglioSearch.FdAllowNew = True
    cntTestataDettaglio.cntDettaglioSearch.FdAllowModify = True
    ' The control receives only the type's full name, and the editor instance is handed to
    ' cntSearch_FdInitializeEditorForm as sender.
    cntTestataDettaglio.cntDettaglioSearch.FdRecordEditorFormFullTypeName = GetType(Vellelio.Commerce.UI.Info.SoggettiInformazioniEditorBaseForm).FullName

    cntTestataDettaglio.Visible = True
  End Sub

#End Region

#Region " Filtri "

  ''' <summary>
  ''' Unchecked gives "&lt;contact column&gt;=0", which limits the header to rows whose contact
  ''' value is 0. Checked gives an empty string, and FdAllowQueryWithoutFilters lets that query run
  ''' unrestricted. The customer view's column name is used for suppliers too.
  ''' </summary>
  Private Function GetFiltroContatti() As String
    Dim filter As String = ""
    If Not chkVisualizzaContatti.Checked Then
      filter = _dbCommerce.vwClientiEContatti.ContattoColumn.ColumnName & "=0"
    End If
    Return filter
  End Function

#End Region

#Region " Funzioni Controllo Search "

  Private Sub SearchHeaderDetailControl_AdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTestataDettaglio.AdCancelRequested
    FdClose(True)
  End Sub

  ''' <summary>
  ''' For a header row with account 1050 and contact 3, the detail filter becomes "&lt;account&gt; =
  ''' 1050 AND &lt;contact&gt; = 3". With no row selected, only detail rows with a null account
  ''' match. CInt throws if either header value is DBNull. Customer view column names serve both
  ''' modes.
  ''' </summary>
  Private Sub cntSearchHeaderDetail_AdSetDetailFilterOnHeaderSelectionChanged(ByVal sender As Object, ByVal e As Vellelio.UI.FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedEventArgs) Handles cntTestataDettaglio.AdSetDetailFilterOnHeaderSelectionChanged
    If e.HeaderRow Is Nothing Then
      e.Filter = _dbCommerce.vwClientiDettaglio.ContoColumn.ColumnName & " IS NULL"
    Else
      e.Filter = _dbCommerce.vwClientiDettaglio.ContoColumn.ColumnName & " = " & _
                  CInt(e.HeaderRow.Item(_dbCommerce.vwClientiEContatti.ContoColumn.ColumnName))
      e.Filter &= " AND " & _dbCommerce.vwClientiDettaglio.ContattoColumn.ColumnName & " = " & _
                  CInt(e.HeaderRow.Item(_dbCommerce.vwClientiEContatti.ContattoColumn.ColumnName))
    End If

  End Sub

  ''' <summary>
  ''' Refreshes the filter before every search, so the current checkbox state always applies.
  ''' </summary>
  Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs)
    cntTestataDettaglio.AdSQLFilter = GetFiltroContatti()
  End Sub

  Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs)
  End Sub

  ''' <summary>
  ''' Sender must be the editor form built from FdRecordEditorFormFullTypeName; the DirectCast
  ''' throws otherwise. The editor gets the record-type table for the current mode and the first
  ''' selected header row.
  ''' </summary>
  Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim edt As Commerce.UI.Info.SoggettiInformazioniEditorBaseForm = DirectCast(sender, Commerce.UI.Info.SoggettiInformazioniEditorBaseForm)
    If rdbClienti.Checked Then
      edt.AdDettaglioTipoRecordTableName = FdvwClientiDettaglioTipoRecordSchema.GetTableName
    Else
      edt.AdDettaglioTipoRecordTableName = FdvwFornitoriDettaglioTipoRecordSchema.GetTableName
    End If
    edt.AdSoggettoRow = Me.cntTestataDettaglio.cntTestataSearch.FdSelectedRowAt(0)
  End Sub

#End Region

  Private Sub chkVisualizzaContatti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVisualizzaContatti.CheckedChanged
    ' Reruns the header search right away, so toggling contacts is reflected without a manual
    ' search.
    Me.cntTestataDettaglio.cntTestataSearch.FdPerformSearch(False, False)
  End Sub

  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    ' Escape goes to the search control's cancel action and returns True, so the base form never
    ' processes the key.
    Select Case keyData
      Case Keys.Escape
        Me.cntTestataDettaglio.cntTestataSearch.FdPerformCancelClick()
        Return True

      Case Else
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Select
  End Function

  Private Sub rdbClienti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbClienti.CheckedChanged
    ' Switching options raises CheckedChanged on both buttons. Each handler acts only for the
    ' button that became checked, so the control is reconfigured once.
    If Me.rdbClienti.Checked Then AggiornaComponenteTestataDettaglio()
  End Sub

  Private Sub rdbFornitori_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbFornitori.CheckedChanged
    If Me.rdbFornitori.Checked Then AggiornaComponenteTestataDettaglio()
  End Sub
End Class
