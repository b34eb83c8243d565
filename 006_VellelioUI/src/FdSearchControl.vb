' Declares the state of a Windows Forms user control for running searches on datasets and showing
' the rows in a list view. A shared log database is set up once and used by every instance,
' alongside the public events the control raises and Win32 interop for reading and changing list
' view columns and scroll bars. Private fields hold options, button captions, colors, query and
' table state, and mouse and tooltip tracking. Fields with no initializer start at their type
' defaults: False, 0, Nothing, or Color.Empty.
Imports System.Data.OleDb
Imports Vellelio.Utility
Imports Vellelio.UI.GestioneErrori
Imports Vellelio.Data
Imports Vellelio.Utility.Utility
Imports Vellelio.UI.Common
Imports Vellelio.UI.Utility.ConversioneObjectString
Imports Vellelio.Utility.Utility.FileSystem
Imports Vellelio.UI.Utility
Imports Vellelio.UI.Utility.Ui
Imports Vellelio.UI.ConfigurazioneAziende
Imports SelveLia.Diagnostics
Imports System.IO
Imports Vellelio.Reporting
Imports Vellelio.UI.Reporting
Imports Vellelio.Utility.GestioneErrori
Imports DB.SelveLia
Imports System.Runtime.InteropServices
Imports System


Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

    Private VellelioDesignMode As Boolean

    ''' <summary>
    ''' Shared across every instance of the control, so one log connection serves all of them; it
    ''' stays Nothing until FDDataBasePerLogInitialize runs.
    ''' </summary>
    Public Shared FDDataBasePerLog As SelveLia.DB.AdDBSelveLia
    ''' <summary>
    ''' Public and shared, so changing it at run time affects every instance; "StoricoSearch" is
    ''' only the starting value.
    ''' </summary>
    Public Shared FDDataBasePerLogCategoria As String = "StoricoSearch"

    ''' <summary>
    ''' Replaces any previous log database with a new AdDBSelveLia and initializes it from the given
    ''' connection string. Calling it again drops the earlier instance for all controls at once, so
    ''' it belongs in application startup before any search needs logging.
    ''' </summary>
    Public Shared Sub FDDataBasePerLogInitialize(ByVal connectionString As String)
        FDDataBasePerLog = New SelveLia.DB.AdDBSelveLia()
        FDDataBasePerLog.InitializeWithConnectionString(connectionString)
    End Sub

#Region " Component Designer generated code "

    Private components As System.ComponentModel.IContainer

#End Region

#Region "Enumerazioni"

    ''' <summary>
    ''' Public field with no initializer, so it holds the enum's zero value until something assigns
    ''' it.
    ''' </summary>
    Public ultimoClick As ButtonClickEnum

    ''' <summary>
    ''' Public and writable from outside, so a handler can set it to stop the search flow.
    ''' </summary>
    Public FdSearchAbort As Boolean 'Abort completo
    Public FdSearchEndBeforeHasMadeChanges As Boolean
    ''' <summary>
    ''' Like ultimoClick, this starts at the enum's zero value.
    ''' </summary>
    Public FdQuerySuDatasetInterno As FdQuerySuDatasetInternoEnum

    'Il risultato della Search su FdDataset è stato fatta una volta o più' di una, in questo caso scatta la cancellazione
    Public FdQuerySuDatasetInternoEseguita As Boolean


#End Region

#Region "Eventi (EventArgs)"

    ''' <summary>
    ''' Each event has its own delegate type, so handlers must match that delegate's signature.
    ''' RaiseEvent on an event with no handlers does nothing, so every event here is optional for
    ''' the hosting form.
    ''' </summary>
    Public Event FdDeleteEnd As FdDeleteEndEventHandler

    Public Event FdRowDoubleClick As FdRowDoubleClickEventHandler
    Public Event FdRowClick As FdRowClickEventHandler
    Public Event FdRowClickRight As FdRowClickRightEventHandler
    Public Event FdRowClickMiddle As FdRowClickMiddleEventHandler
    Public Event FdCellClick As FdCellClickEventHandler
    Public Event FdItemsContextMenuPopup As FdItemsContextMenuPopupEventHandler

    Public Event FdItemAddedBefore As FdItemAddedBeforeEventHandler
    Public Event FdItemAdded As FdItemAddedEventHandler
    Public Event FdItemSelected As FdItemSelectedEventHandler
    Public Event FdItemSelectionCleared As FdItemSelectionClearedEventHandler

    Public Event FdCancelRequested As FdCancelRequestedEventHandler
    Public Event FdConfirmRequested As FdConfirmRequestedEventHandler

    Public Event FdCustomActionRequested As FdCustomActionRequestedEventHandler

    Public Event FdSearchBeginFromCntSearch As FdSearchBeginFromCntSearchEventHandler
    Public Event FdSearchBegin As FdSearchBeginEventHandler
    Public Event FdSearchEndBeforeFillListView As FdSearchEndBeforeFillListViewEventHandler
    Public Event FdSearchEnd As FdSearchEndEventHandler

    Public Event FdLoaded As FdLoadedEventHandler
    Public Event FdInitializeEditorForm As FdInitializeEditorFormEventHandler
    Public Event FdFieldsCleared As FdFieldsClearedEventHandler

    Public Event FdDisposingEditorForm As FdDisposingEditorFormEventHandler
    Public Event FdDisposedEditorForm As FdDisposedEditorFormEventHandler

    Public Event FdCreateBefore As FdCreateBeforeEventHandler
    Public Event FdModifyBefore As FdModifyBeforeEventHandler
    Public Event FdDuplicateBefore As FdDuplicateBeforeEventHandler
    Public Event FdDeleteBefore As FdDeleteBeforeEventHandler
    Public Event FdVisualizeBefore As FdVisualizeBeforeEventHandler

    Public Event FdReportActivated As FdReportActivatedEventHandler

    Public Event FdSumColumns As FdSumColumnsEventHandler

    Public Event FdClipboardFieldCopyTo As FdClipboardFieldCopyToEventHandler
    Public Event FdColumnHeaderClickAfter As FdColumnHeaderClickAfterEventHandler

    Public Event FdEnterSearchField As FdEnterSearchFieldEventHandler
    Public Event FdLeaveSearchField As FdLeaveSearchFieldEventHandler

    Public Event FdExportBegin As FdExportBeginEventHandler
    Public Event FdExportEnd As FdExportEndEventHandler


    Public Event FdItemSelectedOnMultiselect As FdItemSelectedOnMultiselectEventHandler
    Public Event FdItemSelectionClearedOnMultiselect As FdItemSelectionClearedOnMultiselectEventHandler

    Public Event FdSearchInterrupted As FdSearchInterruptedEventHandler


#End Region

#Region "Dichiarazioni costanti generali Windows per il Listview, proprietà Columns."

    ''' <summary>
    ''' LVM_FIRST (&amp;H1000) is the Win32 base for list view messages. Each message is an offset
    ''' from it; for example, LVM_GETHEADER is &amp;H1000 + 31 = &amp;H101F, and
    ''' LVM_GETCOLUMNORDERARRAY is &amp;H1000 + 59 = &amp;H103B.
    ''' </summary>
    Private Const LVM_FIRST As Integer = &H1000
    Private Const LVM_GETHEADER As Integer = LVM_FIRST + 31
    Private Const LVM_GETCOLUMNORDERARRAY As Integer = (LVM_FIRST + 59)
    Private Const LVM_GETCOLUMN As Integer = LVM_FIRST + 95
    Private Const LVM_SCROLL As Integer = LVM_FIRST + 20

    ''' <summary>
    ''' LVM_SETCOLUMN is &amp;H1000 + 96 = &amp;H1060, one above LVM_GETCOLUMN (&amp;H105F), so the
    ''' two stay adjacent.
    ''' </summary>
    Private Const LVM_SETCOLUMN As Integer = LVM_FIRST + 96
    ''' <summary>
    ''' LVCF_ORDER and LVCF_WIDTH are mask bits for LV_COLUMN that mark which members the call reads
    ''' or writes. They can be combined, e.g. &amp;H20 Or &amp;H2 = &amp;H22 to handle both order
    ''' and width.
    ''' </summary>
    Private Const LVCF_ORDER As Integer = &H20
    Private Const LVCF_WIDTH As Integer = &H2
    ''' <summary>
    ''' LVM_SETCOLUMNWIDTH is &amp;H1000 + 30 = &amp;H101E. Passing LVSCW_AUTOSIZE (-1) as the width
    ''' asks the list view to size the column to its contents.
    ''' </summary>
    Private Const LVM_SETCOLUMNWIDTH As Integer = (LVM_FIRST + 30)
    Private Const LVSCW_AUTOSIZE As Integer = (-1)

    ''' <summary>
    ''' Passes LV_COLUMN ByRef, so the structure's address goes to the window and a get-column
    ''' message can write results back into the caller's variable.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByRef lParam As LV_COLUMN) As Boolean

    ''' <summary>
    ''' Same entry point as above, but with a ByRef Integer lParam. Declaring it under a different
    ''' name avoids clashing with the LV_COLUMN overload.
    ''' </summary>
    Private Declare Function _
        SendMessageColumnAutoSize Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Boolean

    ''' <summary>
    ''' Returns the message result as Integer rather than Boolean, so a numeric value can be read
    ''' back. The ByRef Integer lParam lets the window write into the caller's variable.
    ''' </summary>
    Private Declare Function SendMessageColPos Lib "user32" _
      Alias "SendMessageA" _
      (ByVal hWnd As IntPtr, _
      ByVal wMsg As Integer, _
      ByVal wParam As Integer, _
      ByRef lParam As Integer) _
      As Integer

    ''' <summary>
    ''' SB_HORZ and SB_VERT pick which scroll bar GetScrollInfo reports on: 0 for horizontal, 1 for
    ''' vertical.
    ''' </summary>
    Private Const SB_HORZ As Integer = 0
    Private Const SB_VERT As Integer = 1

    Private Const SIF_RANGE As Integer = &H1
    Private Const SIF_PAGE As Integer = &H2
    Private Const SIF_POS As Integer = &H4
    Private Const SIF_TRACKPOS As Integer = &H10
    ''' <summary>
    ''' Combines every flag: &amp;H1 Or &amp;H2 Or &amp;H4 Or &amp;H10 = &amp;H17, so one call
    ''' returns range, page size, position and track position together.
    ''' </summary>
    Private Const SIF_ALL As Integer = (SIF_RANGE Or SIF_PAGE Or SIF_POS _
       Or SIF_TRACKPOS)

    ''' <summary>
    ''' Win32 requires the SCROLLINFO size and mask members to be set before the call. The structure
    ''' is filled in place and a zero return means failure.
    ''' </summary>
    Private Declare Function GetScrollInfo Lib "user32" (ByVal hWnd As IntPtr, ByVal n As Integer, ByRef lpScrollInfo As SCROLLINFO) As Integer

    ''' <summary>
    ''' Searches the children of hWnd1 that come after hWnd2 (0 starts at the first child) for a
    ''' class name and window text. A Nothing string matches any value. Returns IntPtr.Zero when
    ''' nothing is found.
    ''' </summary>
    Private Declare Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" (ByVal hWnd1 As IntPtr, ByVal hWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As IntPtr

    ''' <summary>
    ''' Shares the name SendMessage with the Declare above but takes a String lParam, so VB picks
    ''' the overload from the argument type. CharSet.Auto marshals the string as Unicode on Windows
    ''' NT-based systems.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As String) As IntPtr
    End Function

#End Region

#Region "Dichiarazioni variabili generali private/pubbliche."

    ''' <summary>
    ''' _AAATestCampiRicerca è visibile ed utilizzabile solo durante il DESIGN della form.
    ''' In questo caso sarà possibile testare l'inserimento di una condizione di ricerca
    ''' e la visualizzazione di colonne anche in assenza del Database.
    ''' Ricordarsi di impostare la variabile a FALSE prima di compilare!!!!!!!!!!!!!
    ''' </summary>
    Private _AAATestCampiRicerca As Boolean

    ''' <summary>
    ''' The plain table name and the _Visualization names are kept apart, as are _tableInfo and
    ''' _tableInfo_Visualization, so the searched table and the displayed table can differ.
    ''' </summary>
    Private _tableName As String
    Private _tableName_Visualization As String
    Private _tableName_Visualization_ColumnsUnchecked As String

    Private _dataBaseUse As String 'Database dove andiamo a lavorare, se OleDb o SQL....



    'Stringa di connessione
    Private _database As FdDatabase

    Private _dataset As DataSet
    Private _dataset_Visualization As DataSet

    Private _recordEditorForm As FdEditorBaseForm 'Riferimento alla form da aprire nel caso di edit selezionato
    Private _recordEditorFormFullTypeName As String 'Path completo della classe
    Private _config As FdSearchConfiguration 'Informazioni sulla configurazione applicata

    'Modalità di apertura della recordeditorform
    Private _recordEditorFormOpenMode As FdEditorBaseForm.OpenMode

    Private _allowNew As Boolean
    Private _allowSettingsChange As Boolean
    Private _allowDuplicate As Boolean
    Private _allowModify As Boolean
    Private _allowDelete As Boolean
    Private _allowVisualize As Boolean
    Private _allowVisualizeWithoutToolButton As Boolean
    Private _allowVisualizeDataFromDatabase As Boolean

    ''' <summary>
    ''' Works together with the public FdCriteriaHasBeenModifiedAfterSearch flag declared further
    ''' down.
    ''' </summary>
    Private _disableModifyIfCriteriaHasBeenModifiedAfterSearch As Boolean

    Private _allowSelectAll As Boolean
    Private _allowShowFields As Boolean
  Private _fieldsSearchSensitive As Boolean
  Private _selectLastRecordModified As Boolean
    Private _editorFormAggiornaCheckBoxChecked As Boolean
  Private _editorFormAggiornaCheckBoxEnabled As Boolean
  Private _editorFormAggiornaCheckBoxVisible As Boolean
  Private _editorFormConfirmCommit As Boolean
  Private _doubleClickShortCutModify As Boolean

  Private _allowSearch As Boolean
    Private _allowExport As Boolean
    Private _allowCustomAction As Boolean

    Private _allowColumnsSelection As Boolean
    Private _allowFieldsSelection As Boolean
    Private _allowSortSelection As Boolean
    Private _allowColumnsHeaderClickable As Boolean
    Private _lastRowIntoView As Boolean

    Private _allowQueryMaxSelection As Boolean
    ''' <summary>
    ''' An Integer with no initializer, so it is 0 until set.
    ''' </summary>
    Private _maxSelectionEnforce As Integer


    Private _allowRefreshAutomatic As Boolean

    Private _allowFontSelection As Boolean
    Private _allowSaveOnExit As Boolean
    Private _allowFindOnStart As Boolean
    Private _allowSetExportInfo As Boolean

    Private _showCancelButton As Boolean
    Private _showConfirmButton As Boolean

    ''' <summary>
    ''' Nothing until assigned, so any code that reads it must handle a missing array as well as an
    ''' empty one.
    ''' </summary>
    Private _columnsToShowAtFirstVisualization() As String 'Colonne specifiche da visualizzare al primo ingresso
    Private _showAllColumnsAtFirstVisualization As Boolean 'Visualizza tutte le colonne al primo ingresso
  Private _showAllColumnsAtFirstVisualizationAdaptedInWidth As Boolean
  Private _showAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader As Boolean
  Private _showAllColumnsAlways As Boolean

  Private _showWaitOnSearch As Boolean

    Private _showTouchKeyboardOnSearchFields As Boolean

    Private _useItemStyleForSubItems As Boolean

    Private _testoInAltoADestraTesto As String
    Private _testoInAltoADestraColore As Color
    Private _testoInAltoADestraColoreBack As Color
    Private _testoInAltoADestraFont As Font

    Private _removeFocusOnListviewAfterSearch As Boolean

    Private _singleRecordAutoModified As Boolean

    Private _booleanTrueValue As String
    Private _booleanFalseValue As String

    Private _showClearFieldsButton As Boolean
    Private _showInfoPanel As Boolean
    Private _showExportButton As Boolean
    Private _showToolBar As Boolean

    Private _customActionText As String
    Private _customActionToolTipText As String

    Private _allowHistoryVisualization As Boolean
    Private _isHistoryVisualizationEnabled As Boolean
    Private _allowShowSQLCommand As Boolean
    Private _allowSumColumns As Boolean

    Private _sqlFilter As String
    Private _sqlSort As String
    Private _sqlSortOverridable As Boolean
    Private _sqlSortBefore As String
    Private _sqlSortBeforeOverridable As Boolean

    Private _cancelButtonText As String
    Private _queryCommandText As String
    Private _cancelButtonTextToolTip As String
    Private _confirmButtonText As String
    Private _confirmButtonTextToolTip As String
    Private _createButtonText As String
    Private _createButtonToolTipText As String
    Private _modifyButtonText As String
    Private _modifyButtonTooltipText As String
    Private _visualizeButtonText As String
    Private _visualizeButtonTooltipText As String
    Private _duplicateButtonText As String
    Private _duplicateButtonTooltipText As String
    Private _deleteButtonText As String
    Private _deleteButtonTooltipText As String
    Private _searchButtonText As String
    Private _searchButtonTooltipText As String
    Private _clearFieldsButtonText As String
    Private _clearFieldsButtonTooltipText As String
    Private _settingsButtonText As String
    Private _settingsButtonTooltipText As String
    Private _exportButtonText As String
    Private _exportButtonTooltipText As String

    Private _campiDiCalcolo As String

    Private _colorBackgroundControl As Color
    Private _colorBackground As Color
    Private _color1Background As Color
    Private _color2Background As Color
    Private _color1Foreground As Color
    Private _color2Foreground As Color

    ''' <summary>
    ''' Public, so code outside the class can read or reset it.
    ''' </summary>
    Public FdCriteriaHasBeenModifiedAfterSearch As Boolean

    Private _hasErrors As Boolean

    Private _forcePerformSearchOnLoad As Boolean

    Private _enableCancelButtonOnEscape As Boolean
    Private _enableAcceptButtonOnEnter As Boolean


    ''' <summary>
    ''' Definizione di retro-compatibilità per il corretto funzionamento del FrameSearchControl.
    ''' Deve rimanere true sino a che tutti i control non verranno modificati.
    ''' </summary>
    Private _tableInfoAccessCompatibility As Boolean

    ''' <summary>
    ''' A separate flag from _tableInfoAccessCompatibility, so the two compatibility modes can be
    ''' set independently.
    ''' </summary>
    Private _tableInfoSQLBaseCompatibility As Boolean

    Private _historyManagedTablesNames As String()


    ''' <summary>
    ''' Funziona solo con database SQL base
    ''' </summary>
    Private _ambiguousDBColumns As Common.Base.FdAmbiguousDBColumnsStructure()
    ''' <summary>
    ''' Funziona solo con database SQL base
    ''' </summary>
    Private _historyChangedNameColumns As Common.Base.FdAmbiguousDBColumnsStructure()
    ''' <summary>
    ''' Colonne assenti sul database da mostrare con "NT" nel controllo
    ''' </summary>
    Private _absentOnDBColumns As String()

    Private _sortColumnsOnVisibleListview As Boolean

    Private _reportForm As Object

    Private _showNumberOfRows As Boolean

    Private _tooltipEnabled As Boolean

    Private _selectAllRowsAfterSearch As Boolean

    Private _overrideAutoModifyOnSingleRecord As Boolean

    Private _allowQueryWithoutFilters As Boolean

    Private _fieldPanelForceHide As Boolean

    Private _fieldsOnFilterCreationIgnore As Boolean

    Private _allowEnterAsSearch As Boolean
    Private _searchClearOnFieldSearchEdit As Boolean

    ''' <summary>
    ''' Both Integers start at 0 when not set.
    ''' </summary>
    Private _setRowsHeight As Integer

    Private _setQueryCommandTimeout As Integer

    Private _dateCharacterDelimiterOnSearch As String
    Private _dateFormatOnDatabase As String
    Private _dateTimeFormatOnDatabase As String
    Private _getSortColumns As String
    Private _raiseSelectionEventsOnMultiselect As Boolean
    ''' <summary>
    ''' A DataTable reference that stays Nothing until a result is stored.
    ''' </summary>
    Private _searchResults As DataTable

    Private _queryCommandTextStopMessageWithNoWhere1Equals1 As Boolean
    ''' <summary>
    ''' The name is used exactly as declared. Like every Boolean here it starts as False.
    ''' </summary>
    Private _nonEseguireIlSortSullaTabellaInMemoriaACausaDellaPresenzaNellaClausolaORDERBYDiColonneComplesse As Boolean


#End Region

#Region "Dichiarazioni variabili private."

    Private _tableInfo As FdTableInfo
    Private _tableInfo_Visualization As FdTableInfo

    Private _query As FdQuery

    Private _columnTranslator As ColumnHeaderTranslator

    ''' <summary>
    ''' _recursion, _loaded and _forceLoadAfterReset are instance Booleans, so each control tracks
    ''' its own state.
    ''' </summary>
    Private _recursion As Boolean
    Private _loaded As Boolean
    Private _forceLoadAfterReset As Boolean

    ''' <summary>
    ''' Friend, so any code in the same assembly can set it, not only this class.
    ''' </summary>
    Friend FdClearFieldsOnControlClear As Boolean

    ''' <summary>
    ''' Row and column indices start at 0, which is also a valid list view index, so 0 alone cannot
    ''' mean "no row yet". The matching name strings start as Nothing.
    ''' </summary>
    Private _ultimaRigaMouseMove As Integer
    Private _ultimaRigaMouseDown As Integer
    Private _ultimaColonnaMouseMove As Integer
    Private _ultimaColonnaMouseDown As Integer
    Private _ultimoNomeColonnaMouseMove As String
    Private _ultimoNomeColonnaMouseDown As String

    Private _fieldsSuggestions As FdFieldsSuggestionParameter()

  ''' <summary>
  ''' Nothing until a wait dialog is created.
  ''' </summary>
  Private _waitdialog As FdWaitDialog

    Private _showAllColumnsAtStart As Boolean

    ''' <summary>
    ''' Instance flag, so concurrent controls do not block each other's searches.
    ''' </summary>
    Private _searchInEsecuzione As Boolean

    Private _maxRowsGestite As Integer

    Private _tableCheckOnModifyBefore As DataTable

    Private traduzioneEseguita As Boolean

    ''' <summary>
    ''' Win32 window class names that can be passed as the class argument of FindWindowEx.
    ''' "RICHEDIT50W" is the rich edit class and "Edit" the standard edit box.
    ''' </summary>
    Private Const RICH_EDIT_CLASS As String = "RICHEDIT50W"
    Private Const EDIT_CLASS As String = "Edit"

    ''' <summary>
    ''' Standard Win32 values: WM_PASTE is &amp;H302 (770), WM_KEYDOWN is &amp;H100 (256), and
    ''' VK_BACK (&amp;H8) is the Backspace virtual-key code, used as wParam with WM_KEYDOWN.
    ''' </summary>
    Private Const WM_PASTE As Integer = 770
    Private Const WM_KEYDOWN As Integer = 256
    Private Const VK_BACK As Integer = &H8

    ''' <summary>
    ''' Previous tooltip row, column and text. The integers start at 0 and the text at Nothing.
    ''' </summary>
    Private _tooltipRigaPrecedente As Integer
    Private _tooltipColonnaPrecedente As Integer
    Private _tooltipTestoPrecedente As String

    Private posizioneScrollOrizzontale As Integer

    Private _MDIClosedEditorForm As Boolean
    Private _MDIEditorUltimarigaSelezionata As Integer

    ''' <summary>
    ''' An ImageList reference, Nothing until created.
    ''' </summary>
    Private _imageListFittiziaPerSetRowHeight As ImageList
    ''' <summary>
    ''' The counter starts at 0 and the text at Nothing.
    ''' </summary>
    Private _erroreCheckAvanti As String
    Private _erroreCheckAvantiConta As Integer

    Private _eseguitoPrimoSortSuColumnHeader As Boolean

    Private _visualizzaLabelInterruzioneSearchTesto As String
    ''' <summary>
    ''' Previous connection string and table name. Both are Nothing until first assigned, so an
    ''' equality check against them fails on first use.
    ''' </summary>
    Private _prevDatabaseConnectionString As String
    Private _prevTablename As String
    Private _giaControllato As Boolean
    ''' <summary>
    ''' IntPtr.Zero until a handle is stored; Win32 calls given a zero handle do not target the list
    ''' view.
    ''' </summary>
    Private _numeroDellHandleDelListView As IntPtr
    ''' <summary>
    ''' A Point with no initializer starts at (0, 0).
    ''' </summary>
    Private _posizioneDelMouseAllaFineDiCerca As Point
    Private _larghezzaDelleColonneDelListview_MisurazioneAttivata As Boolean
    Private _executedFirstConfigurationSetColumnsAtFirstVisualization As Boolean

    'Drag&Drop

    Public Event FdDragDrop As FdDragDropEventHandler
    ''' <summary>
    ''' Drag-and-drop events follow the same pattern as the events above: one delegate type each,
    ''' and nothing happens when no handler is attached.
    ''' </summary>
    Public Event FdDragEnter As FdDragEnterEventHandler
    Public Event FdDragLeave As FdDragLeaveEventHandler
    Public Event FdDragOver As FdDragOverEventHandler
    Public Event FdDragItem As FdDragItemEventHandler

#End Region








End Class
