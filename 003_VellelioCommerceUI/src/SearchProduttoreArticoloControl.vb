' A Windows Forms user control for searching by producer, article, bar code and a size-ruler
' selection (RighelloTGC), each with its own text box or combo, label, button panel and search
' buttons. It exposes public events that a host form can subscribe to, and it keeps per-search
' state in private fields: found rows, filter strings, validation flags, package data and dropdown
' options. String constants fix the column names read from the search tables, plus four
' one-character dropdown markers. Dispose releases the designer container before calling
' AdDispose, and the constructor builds the child controls and then starts the control hidden.
Imports System.Data.Common
Imports System.Windows.Forms
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.Utilities
Imports Vellelio.Commerce.Operations
Imports Vellelio.Commerce.Articoli.VideateDesign
Imports VellelioCommerce.DB


Partial Public Class SearchProduttoreArticoloControl
    Inherits UserControl

#Region " CONTROLLI "

    ''' <summary>
    ''' Holds designer-created components; it can stay Nothing, which is why Dispose checks it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtProducer As Global.Vellelio.UI.FdTextBoxExt

    Friend WithEvents pnlVendorButtons As System.Windows.Forms.Panel

    Friend WithEvents btnListino As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents btnInfo As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents btnSearchProducer As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents lblProducer As Global.Vellelio.UI.FdLabelExt

    Friend WithEvents pnlArticleButtons As System.Windows.Forms.Panel

    Friend WithEvents btnSearchArticle As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents btnSearchArticleByGroups As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents btnSearchArticleByCards As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents lblArticle As Global.Vellelio.UI.FdLabelExt

    Friend WithEvents pnlBarCode As System.Windows.Forms.Panel

    Friend WithEvents txtBarCode As Global.Vellelio.UI.FdTextBoxExt

    Friend WithEvents pnlBarCodeButton As System.Windows.Forms.Panel

    Friend WithEvents btnSearchBarCode As Global.Vellelio.UI.FdButtonExt

    Friend WithEvents lblBarCode As Global.Vellelio.UI.FdLabelExt

    Friend WithEvents pnlTop As System.Windows.Forms.Panel

    Friend WithEvents pnlBottom As System.Windows.Forms.Panel

    Friend WithEvents pnlRighelloTGC As System.Windows.Forms.Panel

    Friend WithEvents cmbRighelloTGC As System.Windows.Forms.ComboBox

    Friend WithEvents lblRighelloTGC As Global.Vellelio.UI.FdLabelExt

    Friend WithEvents txtArticle As Global.Vellelio.UI.FdTextBoxExt

    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a handler can safely move focus
    ''' between the child controls.
    ''' </summary>
    Friend WithEvents tmrInitializeFocus As System.Windows.Forms.Timer

#End Region

#Region " EVENTI "

    ''' <summary>
    ''' Public events a host subscribes to; each uses the signature of its declared handler delegate
    ''' type.
    ''' </summary>
    Public Event AdValidatingRighelloTGC As AdValidatingRighelloTGCEventHandler

    Public Event AdEnterOnArticle As AdEnterOnArticleEventHandler

    Public Event AdEnterOnBarCode As AdEnterOnBarCodeEventHandler

    Public Event AdEnterOnProducer As AdEnterOnProducerEventHandler

    Public Event AdEnterOnRighelloTaglie As AdEnterOnRighelloTaglieEventHandler

    Public Event AdTextChangedArticle As AdTextChangedArticleEventHandler

    Public Event AdTextChangedBarCode As AdTextChangedBarCodeEventHandler

    Public Event AdInternalDialogBeforeOpen As AdInternalDialogBeforeOpenEventHandler
    Public Event AdInternalDialogAfterClose As AdInternalDialogAfterCloseEventHandler
    Public Event AdSetNextFocus As AdSetNextFocusEventHandler
    Public Event AdLeaveControl As AdLeaveControlEventHandler

#End Region

#Region " VARIABILI "

    ''' <summary>
    ''' Last rows found by the article and bar-code searches; the bar-code row is the typed row of
    ''' SearchProduttoreArticoloDataset.
    ''' </summary>
    Private _searchedArticleRow As DataRow
    Private _searchedBarCodeRow As SearchProduttoreArticoloDataset.ArticoliBarCodeRow

    Private _produttoreSearchedRow As DataRow

    Private _dstSearch As DataSet
    Private _dstSearchBarcode As SearchProduttoreArticoloDataset

    Private _dstBarCode As SearchProduttoreArticoloDataset

    ''' <summary>
    ''' Dim at class level declares Private fields, so these filters are as private as the other
    ''' fields.
    ''' </summary>
    Dim _filterRighelloTGC As String
    Dim _filterBarCode As String
    Private _isValidatingBarCode As Boolean

    ''' <summary>
    ''' Starts False explicitly, which is the same as the Boolean default.
    ''' </summary>
    Private _isValidatingArticle As Boolean = False

    Private _righelloTGC As Int32

    Private _dropDownEnabled As Boolean
    Private _dropDownUseAlwaysSpecialChar As Boolean
    Private _dropDownShowEmpty As Boolean
    Private _dropDownShowOnlyThisStatus As String


    Private _queryIndagineAlVolo As Data.FdQuery

    Private _useBarCodeConfezioni As Boolean

    Private _catalogActivate As Boolean
    ''' <summary>
    ''' Starts at 0 until another value is assigned.
    ''' </summary>
    Private _catalogFirstNodeID As Integer = 0

    ''' <summary>
    ''' Field initializers run before the constructor body, so this table name and the others below
    ''' are set before InitializeComponent.
    ''' </summary>
    Private _parametersTableName As String = FdvwParametriSchema.GetTableName


    ''' <summary>
    ''' Public fields rather than properties, so assigning them triggers no code in this control.
    ''' Strings default to empty and numbers to zero.
    ''' </summary>
    Public ArticoliPreferitiDettaglioDescrizione As String = ""
    Public ArticoliPreferitiConto As Integer = 0
    Public ArticoliPreferitiContatto As Integer = 0
    Public ArticoliPreferitiClienteOFornitore As String = ""
    ''' <summary>
    ''' Defaults to 50, unlike the other numeric fields here, which default to 0.
    ''' </summary>
    Public ArticoliPreferitiPercentualeHeightPannelloStorico As Decimal = 50
    Public ArticoliPreferitiGiorniStorico As Integer = 0
    Public ArticoliPreferitiUtilizzoCorrente As String = ""

    Private _readOnly As Boolean = False
    Private _ignoreValidating As Boolean = False
    Private _useProducer As Boolean = True
    Private _useBarCode As Boolean = False
    Private _useRighelloTGC As Boolean = False
    Private _showInfoButton As Boolean = False
    Private _showListinoButton As Boolean = False
    Private _allowModifyInfo As Boolean = True
    Private _setFocusOnArticle As Boolean
    Private _setFocusOnBarCode As Boolean
    Private _database As Data.FdDatabase
    Private _dataset As DataSet
    Private _producerTableName As String = FdvwProduttoriSchema.GetTableName
    Private _articleTableName As String = FdvwArticoliSchema.GetTableName
    ''' <summary>
    ''' Default search context text; SearchContextSuffixOnValidate is a separate constant next to
    ''' it.
    ''' </summary>
    Private _searchContext As String = "Ricerca codice articolo"
    Private _barCodeTableName As String = FdvwArticoliBarCodeJoinArticoliSchema.GetTableName
    Private _barCodeConfezioniTableName As String = FdvwArticoliBarCodeConfezioniJoinArticoliSchema.GetTableName
    Private _righelloTGCDettaglioTableName As String = FdvwRighelliTGCDettaglioSchema.GetTableName
    Private _filterProducer As String
    Private _initialFilterProducer As String
    Private _filterArticle As String
    Private _initialFilterArticle As String

    Private _SearchArticleByGroupsForm As SearchArticleByGroupsForm
    Private _searchArticleByCardsManager As Commerce.Videate.UI.Execution.Manager

    ''' <summary>
    ''' Starts at 80 and is used as a minimum, so label widths below it are not meant to apply.
    ''' </summary>
    Private _minLabelWidth As Integer = 80
    Private _isConfezione As Boolean = False
    Private _pezziConfezione As Decimal
    Private _descrizioneConfezione As String
    Private _produttorePadreConfezione As String
    Private _articoloPadreConfezione As String

    Private _articleMultipleSelectedIndex As Integer = 0

    ''' <summary>
    ''' Starts True when the control is created.
    ''' </summary>
    Private _loading As Boolean = True

    Private _allowEnterOnRO As Boolean = False

    ''' <summary>
    ''' Both start at -1, a value no panel height takes, so comparing with -1 tells whether a real
    ''' height has been stored.
    ''' </summary>
    Private _originalPanelTopHeight As Integer = -1
    Private _originalPanelBottomHeight As Integer = -1

    Private _tooltipContains As System.Windows.Forms.ToolTip

#End Region

#Region " COSTANTI "

    Private Const ArticoloColumnName = "Articolo"
    Private Const ProduttoreColumnName = "Produttore"
    Private Const StatusColumnName = "Status"
    Private Const DescrizioneColumnName = "Descrizione"
    Private Const DescrizioneConfezioneColumnName = "DescrizioneConfezione"

    Private Const BarCodeColumnName = "BarCode"
    Private Const BarCodeProgressivoRighelloTGCColumnName = "ProgressivoRighelloTGC"
    ''' <summary>
    ''' Shares the value "Progressivo" with RighelloTGCProgressivoColumnName, so both constants name
    ''' the same column text.
    ''' </summary>
    Private Const BarCodeProgressivoColumnName = "Progressivo"
    Private Const BarCodePadreArticoloColumnName = "ArticoloPadre"
    Private Const BarCodePadreProduttoreColumnName = "ProduttorePadre"
    Private Const BarCodePezziConfezioneColumnName = "Pezzi"
    Private Const RighelloTGCColumnName = "RighelloTGC"
    Private Const RighelloTGCProgressivoColumnName = "Progressivo"
    Private Const RighelloTGCSequenzaColumnName = "Sequenza"
    ''' <summary>
    ''' Same string as DescrizioneColumnName; the two names differ but refer to the same column
    ''' text.
    ''' </summary>
    Private Const RighelloTGCDescrizioneColumnName = "Descrizione"

    ''' <summary>
    ''' Four one-character markers with no repeats; changing one to match another would make the two
    ''' modes indistinguishable.
    ''' </summary>
    Private Const DropDownArticoloStartWith = "+"
    Private Const DropDownArticoloContains = "-"
    Private Const DropDownDescrizioneStartWith = "*"
    Private Const DropDownDescrizioneContains = "/"

#End Region

#Region "GESTIONE UNLOAD"

    ''' <summary>
    ''' Managed parts are released only when disposing is True: the designer container first, then
    ''' AdDispose. MyBase.Dispose runs in both cases, so base cleanup also happens on the finalizer
    ''' path.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If

            AdDispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " PROPERTIES "

    Private Const SearchContextSuffixOnValidate = "OnValidate"

#End Region

#Region "COSTRUTTORI"

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Set after InitializeComponent, so the control stays hidden until something sets Visible
        ' again.
        Me.Visible = False

    End Sub

#End Region

End Class
