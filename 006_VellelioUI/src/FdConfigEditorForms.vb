''' <summary>
''' The list edited by the three search-layout editors (FdColumnConfigEditorForm,
''' FdFieldConfigEditorForm, FdSortConfigEditorForm): one row per entry of the configuration
''' collection with its order, name, caption and Checked flag, shown in the editor's grid
''' (FdConfigEditorBaseForm.dgrMain through dvwMain). On OK the order and the flags go back to the
''' entries.
''' </summary>
Friend Class FdConfigEditorTable

    Private _table As New DataTable("Config")
    Private _entries As New List(Of FdSearchConfiguration.ConfigBase)

    Public Sub New(ByVal collection As FdSearchConfiguration.ConfigBaseCollection)
        _table.Columns.Add("Index", GetType(Integer))
        _table.Columns.Add("Checked", GetType(Boolean))
        _table.Columns.Add("Text", GetType(String))
        _table.Columns.Add("ColumnName", GetType(String))
        If collection Is Nothing Then Exit Sub
        For i As Integer = 0 To collection.Count - 1
            Dim entry As FdSearchConfiguration.ConfigBase = collection.Item(i)
            _entries.Add(entry)
            _table.Rows.Add(i, entry.Checked, entry.Text, entry.ColumnName)
        Next
    End Sub

    Public ReadOnly Property Table() As DataTable
        Get
            Return _table
        End Get
    End Property

    ''' <summary>Binds the table to the editor's grid, in list order.</summary>
    Public Sub Bind(ByVal form As FdConfigEditorBaseForm, ByVal showColumnName As Boolean)
        ' The grid lets go of the view while it changes table: Mono's bound grid moves to the new rows
        ' before it has them, its CurrentCell setter fails halfway (the error is swallowed) and it then
        ' ignores every change of cell, so no click or key reached a check box.
        form.dgrMain.DataSource = Nothing
        form.dvwMain.Table = _table
        form.dvwMain.Sort = "Index"
        form.dvwMain.AllowNew = False
        form.dvwMain.AllowDelete = False
        _table.Columns("Index").ReadOnly = False
        If Not showColumnName Then _table.Columns("ColumnName").ColumnMapping = MappingType.Hidden
        form.dgrMain.DataSource = form.dvwMain
        ' Checked is shown or not: a check box of two states (the grid's default has a third, null).
        form.dgrMain.TableStyles.Add(New DataGridTableStyle With {.MappingName = _table.TableName, .AllowSorting = False, .RowHeadersVisible = False})
        DirectCast(form.dgrMain.TableStyles(0).GridColumnStyles("Checked"), DataGridBoolColumn).AllowNull = False
        ' Mono's check box column paints the first row from its edit state until a cell of it is edited.
        If _table.Rows.Count > 0 Then form.dgrMain.CurrentCell = New DataGridCell(0, 1)
    End Sub

    ''' <summary>Swaps the current row with the one above (-1) or below (+1).</summary>
    Public Sub Move(ByVal form As FdConfigEditorBaseForm, ByVal direction As Integer)
        Dim current As DataRowView = form.dgrMain.FdGetDataRowViewBind()
        If current Is Nothing Then Exit Sub
        Dim position As Integer = CInt(current("Index"))
        Dim other() As DataRow = _table.Select("Index = " & (position + direction).ToString)
        If other.Length = 0 Then Exit Sub
        other(0)("Index") = position
        current.Row("Index") = position + direction
        form.dgrMain.CurrentRowIndex = position + direction
    End Sub

    ''' <summary>
    ''' The entries in the new order, with their Checked flags (and Index) as edited.
    ''' </summary>
    Public Sub WriteBack(ByVal collection As FdSearchConfiguration.ConfigBaseCollection)
        collection.Clear()
        For Each row As DataRow In _table.Select("", "Index")
            Dim entry As FdSearchConfiguration.ConfigBase = _entries(_table.Rows.IndexOf(row))
            entry.Checked = CBool(row("Checked"))
            entry.Index = collection.Count
            collection.Add(entry)
        Next
    End Sub

End Class

''' <summary>Columns of the search list: which are shown and in what order.</summary>
Public Class FdColumnConfigEditorForm
    Inherits FdConfigEditorBaseForm

    Private _collection As FdSearchConfiguration.ConfigBaseCollection
    Private _editor As FdConfigEditorTable
    Private _showAllColumnsAlways As Boolean = False

    Public Overrides Property FdCollection() As FdSearchConfiguration.ConfigBaseCollection
        Get
            Return _collection
        End Get
        Set(ByVal value As FdSearchConfiguration.ConfigBaseCollection)
            _collection = value
        End Set
    End Property

    ''' <summary>All columns stay shown: only their order can change.</summary>
    Public Property FdShowAllColumnsAlways() As Boolean
        Get
            Return _showAllColumnsAlways
        End Get
        Set(ByVal value As Boolean)
            _showAllColumnsAlways = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Text = Shortcut.Traduci("Colonne visualizzate")
        _editor = New FdConfigEditorTable(_collection)
        If _showAllColumnsAlways Then _editor.Table.Columns("Checked").ReadOnly = True
        _editor.Bind(Me, FdShowRealColumnNameColumn)
    End Sub

    Protected Overrides Sub FdOnMoveItemUp(ByVal e As System.EventArgs)
        _editor.Move(Me, -1)
    End Sub

    Protected Overrides Sub FdOnMoveItemDown(ByVal e As System.EventArgs)
        _editor.Move(Me, 1)
    End Sub

    Public Overrides Sub FdOnButtonOkClick(ByVal e As System.EventArgs)
        If _collection IsNot Nothing Then _editor.WriteBack(_collection)
        MyBase.FdOnButtonOkClick(e)
    End Sub

End Class

''' <summary>
''' Search fields of the filter panel: which are shown, their order, the panel's height and
''' separators.
''' </summary>
Public Class FdFieldConfigEditorForm
    Inherits FdConfigEditorBaseForm

    Private _collection As FdSearchConfiguration.ConfigBaseCollection
    Private _editor As FdConfigEditorTable

    ''' <summary>Computed columns of the search (they have no search field of their own).</summary>
    Public campiDiCalcolo As String
    ''' <summary>Columns of the layout that the database table no longer has.</summary>
    Public absentOnDBColumns As String()

    Public WithEvents txtPercentuale As FdIntegerBoxExt
    Public WithEvents chkRigheDiSeparazione As FdCheckBoxExt
    Public WithEvents chkFuocoSulPrimoCampo As FdCheckBoxExt
    Private lblPercentuale As FdLabelExt

    Public Sub New()
        MyBase.New()
        lblPercentuale = New FdLabelExt With {.Text = "Altezza massima del pannello (%)", .Location = New Point(8, 8), .Size = New Size(190, 18)}
        txtPercentuale = New FdIntegerBoxExt With {.Location = New Point(200, 6), .Size = New Size(50, 20)}
        chkRigheDiSeparazione = New FdCheckBoxExt With {.Text = "Righe di separazione", .Location = New Point(270, 6), .Size = New Size(160, 20)}
        chkFuocoSulPrimoCampo = New FdCheckBoxExt With {.Text = "Fuoco sul primo campo", .Location = New Point(440, 6), .Size = New Size(170, 20)}
        pnlSettings.Controls.AddRange(New Control() {lblPercentuale, txtPercentuale, chkRigheDiSeparazione, chkFuocoSulPrimoCampo})
    End Sub

    Public Overrides Property FdCollection() As FdSearchConfiguration.ConfigBaseCollection
        Get
            Return _collection
        End Get
        Set(ByVal value As FdSearchConfiguration.ConfigBaseCollection)
            _collection = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Text = Shortcut.Traduci("Campi di ricerca")
        _editor = New FdConfigEditorTable(_collection)
        _editor.Bind(Me, FdShowRealColumnNameColumn)
    End Sub

    Protected Overrides Sub FdOnMoveItemUp(ByVal e As System.EventArgs)
        _editor.Move(Me, -1)
    End Sub

    Protected Overrides Sub FdOnMoveItemDown(ByVal e As System.EventArgs)
        _editor.Move(Me, 1)
    End Sub

    Public Overrides Sub FdOnButtonOkClick(ByVal e As System.EventArgs)
        If _collection IsNot Nothing Then _editor.WriteBack(_collection)
        MyBase.FdOnButtonOkClick(e)
    End Sub

End Class

''' <summary>Sort of the search: the columns it sorts by and in what order.</summary>
Public Class FdSortConfigEditorForm
    Inherits FdConfigEditorBaseForm

    Private _collection As FdSearchConfiguration.ConfigBaseCollection
    Private _editor As FdConfigEditorTable

    ''' <summary>Columns of the layout that the database table no longer has.</summary>
    Public absentOnDBColumns As String()

    Public Overrides Property FdCollection() As FdSearchConfiguration.ConfigBaseCollection
        Get
            Return _collection
        End Get
        Set(ByVal value As FdSearchConfiguration.ConfigBaseCollection)
            _collection = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Text = Shortcut.Traduci("Ordinamento")
        _editor = New FdConfigEditorTable(_collection)
        _editor.Bind(Me, FdShowRealColumnNameColumn)
    End Sub

    Protected Overrides Sub FdOnMoveItemUp(ByVal e As System.EventArgs)
        _editor.Move(Me, -1)
    End Sub

    Protected Overrides Sub FdOnMoveItemDown(ByVal e As System.EventArgs)
        _editor.Move(Me, 1)
    End Sub

    Public Overrides Sub FdOnButtonOkClick(ByVal e As System.EventArgs)
        If _collection IsNot Nothing Then _editor.WriteBack(_collection)
        MyBase.FdOnButtonOkClick(e)
    End Sub

End Class
