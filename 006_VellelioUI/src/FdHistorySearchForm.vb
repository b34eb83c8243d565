' Shows the saved history of one data row. It loads the table named after the original table plus
' "__Storico", keeps only the versions whose primary-key values match the source row, sorts them
' newest first and colours the cells that changed between versions. Callers must set
' FdOriginalTable, FdSourceRow and FdDatabase before the form loads, because Load reads all three
' to build the key filter. Before each search, FdSearchBegin rebuilds the SQL filter, and after it
' FdSearchEnd colours the results. The search control's column layout is read from saved settings
' on load and written back on close.
Option Explicit On
Option Strict On

Public Class FdHistorySearchForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Built once in Load from the primary-key values. FdSearchBegin copies it back into the search
    ''' filter on every search made without "view all".
    ''' </summary>
    Private _filterKeys As New System.Text.StringBuilder

    Private _originalTable As DataTable
    Private _sourceRow As DataRow
    Private _database As Vellelio.Data.FdDatabase
    ''' <summary>
    ''' Context key under which the search layout is read on load and saved on close.
    ''' </summary>
    Private _context As String = "__Storico"
    Private _historyTableName As String
    ''' <summary>
    ''' Set to 0 in single-record mode; in "view all" mode it is the index of the result matching
    ''' the source row.
    ''' </summary>
    Private _indexOriginal As Integer


    Sub New()
        ' ---------------------------------- 
        '
        '   Inizializzo Componenti
        '
        ' ---------------------------------- 

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Public WriteOnly Property FdOriginalTable() As DataTable
        Set(ByVal Value As DataTable)
            _originalTable = Value
            ' Derives the history table name, so a table "Orders" gives "Orders__Storico". The
            ' value must not be Nothing.
            _historyTableName = _originalTable.TableName & "__Storico"
        End Set
    End Property

    Public WriteOnly Property FdSourceRow() As DataRow
        Set(ByVal Value As DataRow)
            _sourceRow = Value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property FdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal Value As Vellelio.Data.FdDatabase)
            _database = Value
        End Set
    End Property

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        ' Closes with Cancel so the caller can tell the dialog was dismissed.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
        ' In single-record mode the first row is highlighted as the current version. With the
        ' descending date sort set in Load, that row is the most recent one. Each later row is
        ' compared cell by cell with the row above it.
        If Not chkViewAll.Checked Then
            Dim lvi, lviPrecedente As ListViewItem
            lvi = Nothing
            _indexOriginal = 0
            For i As Integer = 0 To cntSearch.lsvSearchResults.Items.Count - 1
                If i = 0 Then
                    lvi = cntSearch.lsvSearchResults.Items.Item(i)
                    lvi.UseItemStyleForSubItems = True
                    lvi.BackColor = txtColorCurrentRow.BackColor
                Else
                    lviPrecedente = cntSearch.lsvSearchResults.Items.Item(i - 1)
                    lvi = cntSearch.lsvSearchResults.Items.Item(i)
                    ' Must be False, otherwise the colours set on single cells are not shown.
                    lvi.UseItemStyleForSubItems = False
                    For x As Integer = 0 To cntSearch.lsvSearchResults.Columns.Count - 1
                        ' Columns whose header starts with "__Storico" (in any case) or with
                        ' "rowguid" are skipped. They differ between versions without being real
                        ' changes to the data.
                        If Not (cntSearch.lsvSearchResults.Columns.Item(x).Text.ToLower.StartsWith("__Storico".ToLower) OrElse
                             cntSearch.lsvSearchResults.Columns.Item(x).Text.StartsWith("rowguid")) Then
                            If (lvi.SubItems(x).Text <> lviPrecedente.SubItems(x).Text) Then
                                lvi.SubItems(x).BackColor = txtColorModified.BackColor
                            End If
                        End If
                    Next
                End If
            Next
        Else
            ' In "view all" mode the list holds other records too. The first row whose key values
            ' match the source row as text is highlighted, and the loop stops there.
            For i As Integer = 0 To cntSearch.lsvSearchResults.Items.Count - 1
                Dim dr As DataRow = CType(cntSearch.lsvSearchResults.Items.Item(i).Tag, DataRow)
                Dim trovato As Boolean = True
                For Each DataColumn As DataColumn In _originalTable.PrimaryKey
                    If dr.Item(DataColumn.ColumnName).ToString <> _sourceRow.Item(DataColumn.ColumnName).ToString Then
                        trovato = False
                        Exit For
                    End If
                Next
                If trovato Then
                    _indexOriginal = i
                    cntSearch.lsvSearchResults.Items.Item(i).UseItemStyleForSubItems = True
                    cntSearch.lsvSearchResults.Items.Item(i).BackColor = txtColorCurrentRow.BackColor
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub FdHistorySearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode Then Exit Sub
        Try
            ' Default lower bound of one year ago; FdSearchBegin adds it to every search.
            Me.dtpRecordDal.FdValue = Today.AddYears(-1)
            cntSearch.FdDatabase = _database
            Dim ds As DataSet = Common.Base.GetDataSetWithSingleTable(_database, _historyTableName, False, False)
            cntSearch.FdDataset = ds

            ' la tabella e' senza chiave
            cntSearch.FdTableName = _historyTableName
            ' Builds "col=value" terms joined with AND. For example, integer keys Id=5 and Year=2
            ' give "Id=5 AND Year=2". Numeric values go in unquoted; all other types are quoted
            ' through TraApici.
            For Each DataColumn As DataColumn In _originalTable.PrimaryKey
                If _filterKeys.Length <> 0 Then
                    _filterKeys.Append(" AND ")
                End If
                _filterKeys.Append(DataColumn.ColumnName)
                _filterKeys.Append("=")
                If DataColumn.DataType Is GetType(Decimal) OrElse
                    DataColumn.DataType Is GetType(Integer) OrElse
                    DataColumn.DataType Is GetType(Short) OrElse
                    DataColumn.DataType Is GetType(Single) OrElse
                    DataColumn.DataType Is GetType(Int64) OrElse
                    DataColumn.DataType Is GetType(Double) Then
                    _filterKeys.Append(_sourceRow.Item(DataColumn.ColumnName).ToString)
                ElseIf DataColumn.DataType Is GetType(DateTime) OrElse
                    DataColumn.DataType Is GetType(Date) Then
                    ' Every period in the date text becomes a colon, so a time written as
                    ' "10.30.00" becomes "10:30:00".
                    _filterKeys.Append(Vellelio.Shortcut.TraApici(_sourceRow.Item(DataColumn.ColumnName).ToString, "'", "'", True).Replace(".", ":"))
                Else
                    _filterKeys.Append(Vellelio.Shortcut.TraApici(_sourceRow.Item(DataColumn.ColumnName).ToString, "'", "'", True))
                End If
            Next
            cntSearch.FdSQLFilter = _filterKeys.ToString
            cntSearch.FdSQLSort = "__StoricoData DESC"
            cntSearch.FdEnableCancelButtonOnEscape = True
            cntSearch.FdEnableAcceptButtonOnEnter = True
            cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True
            ' Restores this table's saved layout for the history context.
            cntSearch.FdConfiguration = Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

            cntSearch.Visible = True
        Catch ex As Exception
            ' Errori ignorati volutamente.
        End Try
    End Sub

    Private Sub FdHistorySearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Refreshes the control's configuration first, so the layout saved next is the one on
        ' screen.
        cntSearch.FdUpdateConfiguration()
        Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
    End Sub

    ''' <summary>
    ''' Enter and Escape go to the search control's confirm and cancel actions when those are
    ''' enabled. Any other key gets the default handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Not (Me.DesignMode) Then
            If keyData = Keys.Escape Then
                If cntSearch.FdEnableCancelButtonOnEscape Then
                    cntSearch.FdPerformCancelClick()
                    Return True
                End If
            ElseIf keyData = Keys.Enter Then
                If cntSearch.FdEnableAcceptButtonOnEnter Then
                    cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub cntSearch_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchBegin
        If chkViewAll.Checked Then
            ' "View all" is refused when the filter the control builds equals the one already set,
            ' so at least one user filter is required. Otherwise the key filter is cleared so the
            ' search is not limited to this record.
            If cntSearch.FdGetSQLFilter("", False, False) = cntSearch.FdSQLFilter Then
                Vellelio.MsgBox_Fatto.Information(Me, Vellelio.Shortcut.Traduci("Scegliendo tutti i record è obbligatorio almeno un filtro"))
                cntSearch.FdSearchAbort = True
                Exit Sub
            Else
                cntSearch.FdSQLFilter = String.Empty
            End If
        Else
            ' Restores the key filter, which an earlier "view all" search may have cleared.
            cntSearch.FdSQLFilter = Me._filterKeys.ToString
        End If
        ' Adds the date lower bound to whatever filter is in place, so "Id=5" becomes "Id=5 AND
        ' __StoricoData >= " followed by the quoted date.
        If dtpRecordDal.Text <> "" Then
            If cntSearch.FdSQLFilter = "" Then
                cntSearch.FdSQLFilter = String.Concat(" __StoricoData >= ", Vellelio.Configuration.Env.SQLDateTimeToStringTraApici(dtpRecordDal.FdValue))
            Else
                cntSearch.FdSQLFilter &= String.Concat(" AND __StoricoData >= ", Vellelio.Configuration.Env.SQLDateTimeToStringTraApici(dtpRecordDal.FdValue))
            End If
        End If

    End Sub

End Class
