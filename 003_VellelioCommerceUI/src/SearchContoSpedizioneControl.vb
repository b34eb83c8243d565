' Searches accounts and shows each account's shipping entries in a detail list. On load it adds an
' info menu item to both the header list and the detail list, each wired to one handler. It also
' limits the header query to rows whose contact column is zero. When a header row is selected, it
' builds a SQL filter for the detail search control from the account id. If the usage string names
' a purchase or sales series, it adds a record-type condition equal to "Spedizione". The column
' and table names come from the properties, and OnLoad and both handlers read them, so they must
' be set before the control loads.
Imports Vellelio.Framework
Imports Vellelio.UI
Imports Vellelio.Framework.Library
Imports Vellelio.Configuration
Imports Vellelio.Utilities
Imports Vellelio.Commerce.UI.Info
Imports Vellelio.Commerce.Articoli
Imports System.Windows.Forms
Imports VellelioCommerce.DB

Public Class SearchContoSpedizioneControl

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

#Region " Fields "

    ''' <summary>
    ''' These column names are joined straight into SQL filter text without quoting, so each must be
    ''' a plain, valid column name.
    ''' </summary>
    Private _contoColumnName As String
    Private _contattoColumnName As String
    Private _pseudonimoColumnName As String
    ''' <summary>
    ''' The info handler passes exactly one of the two detail table names, depending on whether the
    ''' clicked row is an account or a contact.
    ''' </summary>
    Private _contoDettaglioTableName As String
    Private _contattoDettaglioTableName As String
    Private _soggettiTipoRecordColumnName As String
    Private _soggettiDettaglioTipoRecordTableName As String
    ''' <summary>
    ''' This flag is inverted when passed to VisualizeInfo, so False here makes the info window
    ''' read-only.
    ''' </summary>
    Private _canModifyInformation As Boolean
    ''' <summary>
    ''' Compared in AdHeaderSelectionChanged against fixed series captions. Any other value,
    ''' including Nothing, falls through to the account-only filter.
    ''' </summary>
    Private _utilizzo As String

#End Region

#Region " Properties "

    <System.ComponentModel.Browsable(False)> _
    Public Property AdContoColumnName() As String
        Get
            Return _contoColumnName
        End Get
        Set(ByVal value As String)
            _contoColumnName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdContattoColumnName() As String
        Get
            Return _contattoColumnName
        End Get
        Set(ByVal value As String)
            _contattoColumnName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdPseudonimoColumnName() As String
        Get
            Return _pseudonimoColumnName
        End Get
        Set(ByVal value As String)
            _pseudonimoColumnName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdContoDettaglioTableName() As String
        Get
            Return _contoDettaglioTableName
        End Get
        Set(ByVal value As String)
            _contoDettaglioTableName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdContattoDettaglioTableName() As String
        Get
            Return _contattoDettaglioTableName
        End Get
        Set(ByVal value As String)
            _contattoDettaglioTableName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdSoggettiTipoRecordColumnName() As String
        Get
            Return _soggettiTipoRecordColumnName
        End Get
        Set(ByVal value As String)
            _soggettiTipoRecordColumnName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdSoggettiDettaglioTipoRecordTableName() As String
        Get
            Return _soggettiDettaglioTipoRecordTableName
        End Get
        Set(ByVal value As String)
            _soggettiDettaglioTipoRecordTableName = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdCanModifyInformation() As Boolean
        Get
            Return _canModifyInformation
        End Get
        Set(ByVal value As Boolean)
            _canModifyInformation = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdSerieUtilizzo() As String
        Get
            Return _utilizzo
        End Get
        Set(ByVal value As String)
            _utilizzo = value
        End Set
    End Property

#End Region

#Region " Overrides "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Outside design mode only, so the menu items and the filter are added when the control
        ' runs, not when it is hosted in a designer.
        If (Not DesignMode) Then

            'add header record menu
            AdAddHeaderRecordMenuItem("Edit Info Conto", New EventHandler(AddressOf cntSearch_mniEditRecordInfo_Click))

            'add detail record menu
            AdAddDetailRecordMenuItem("Edit Info Spedizione", New EventHandler(AddressOf cntSearch_mniEditRecordInfo_Click))

            'add a WHERE clause to avoid to get contatti from conto search control
            If (AdSQLFilter = String.Empty) Then
                ' A contact value of zero marks an account row. An existing filter is kept and
                ' extended: with filter "Attivo=1" and column "IdContatto", the result is
                ' "Attivo=1 AND IdContatto=0".
                AdSQLFilter = _contattoColumnName & "=0"
            Else
                AdSQLFilter &= " AND " & _contattoColumnName & "=0"
            End If
        End If

        MyBase.OnLoad(e)

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' One handler serves both menus. It walks from the clicked menu item to its context menu, then
    ''' to the ListView that opened it, then to that list's parent search control, and uses the
    ''' first selected row. Each DirectCast throws InvalidCastException if that chain does not hold.
    ''' </summary>
    Private Sub cntSearch_mniEditRecordInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        'visualize info
        Dim ctxMenu As ContextMenu = DirectCast(DirectCast(sender, MenuItem).Parent, ContextMenu)
        Dim listView As ListView = DirectCast(ctxMenu.SourceControl, ListView)
        Dim cntSearch As FdSearchControl = DirectCast(listView.Parent, FdSearchControl)
        ' The selected row's contact column picks the branch: zero means an account header row and
        ' uses the account detail table; any other value uses the contact detail table. Both calls
        ' otherwise pass the same arguments.
        Dim rowSelected As DataRow = cntSearch.FdSelectedRowAt(0)

        'is header record?
        If (CInt(rowSelected(_contattoColumnName)) = 0) Then

            'visualize info
            SoggettiInformazioniManager.VisualizeInfo(AdDatabase, AdDataset, _
                                      rowSelected, _
                                      _contoDettaglioTableName, _
                                      _contoColumnName, _
                                      _contattoColumnName, _
                                      _soggettiDettaglioTipoRecordTableName, _
                                      AdContext, _
                                      Not _canModifyInformation _
             )
        Else

            'visualize info
            SoggettiInformazioniManager.VisualizeInfo(AdDatabase, AdDataset, _
                                      rowSelected, _
                                      _contattoDettaglioTableName, _
                                      _contoColumnName, _
                                      _contattoColumnName, _
                                      _soggettiDettaglioTipoRecordTableName, _
                                      AdContext, _
                                      Not _canModifyInformation _
            )
        End If
    End Sub

    ''' <summary>
    ''' Sets the detail control's filter before calling the base method, so the detail list follows
    ''' the selected account.
    ''' </summary>
    Protected Overrides Sub AdHeaderSelectionChanged(ByVal rowSelected As System.Data.DataRow)

        'if a row is selected
        Dim contoId As Integer
        Dim strSQLFilter As String
        If (rowSelected IsNot Nothing) Then

            ' CInt throws if the account column holds DBNull.
            contoId = CInt(rowSelected(_contoColumnName))
            ' The trailing " AND " must be completed by one of the series branches. With column
            ' IdConto, account 42 and record-type column TipoRecord, a purchase series gives
            ' "IdConto=42 AND TipoRecord='Spedizione'".
            strSQLFilter = String.Format("{0}={1} AND ", _contoColumnName, contoId)
            'SERIE = ACQUISTI
            If ((_utilizzo = "Modelli acquisto") OrElse (_utilizzo = "Bolle acquisto") _
            OrElse (_utilizzo = "Fatture acquisto") OrElse (_utilizzo = "Ordini acquisto")) Then
                ' The purchase and sales branches append the same condition.
                strSQLFilter &= String.Format("{0}='{1}'", _soggettiTipoRecordColumnName, "Spedizione")
                'SERIE = VENDITE
            ElseIf ((_utilizzo = "Modelli vendita") OrElse (_utilizzo = "Bolle vendita") _
             OrElse (_utilizzo = "Fatture vendita") OrElse (_utilizzo = "Ordini vendita") OrElse (_utilizzo = "Cassa") _
             OrElse (_utilizzo = "Prima nota magazzino") OrElse (_utilizzo = "Prima nota contabilita")) Then
                strSQLFilter &= String.Format("{0}='{1}'", _soggettiTipoRecordColumnName, "Spedizione")
            Else
                ' Usages outside both lists rebuild the filter from scratch, dropping the dangling
                ' " AND " and filtering on the account only.
                strSQLFilter = String.Format("{0}={1}", _contoColumnName, contoId)
            End If
        Else
            'add a WHERE clause to avoid to get all records in the query
            contoId = -1
            ' With no selection the filter uses account id -1, for example "IdConto=-1", which is
            ' meant to match no account.
            strSQLFilter = String.Format("{0}={1}", _contoColumnName, contoId)
        End If

        'filter detail control
        cntDettaglioSearch.FdSQLFilter = strSQLFilter

        'call base
        MyBase.AdHeaderSelectionChanged(rowSelected)
    End Sub

#End Region

End Class
