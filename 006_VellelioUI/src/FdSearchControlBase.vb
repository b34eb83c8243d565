' Base user control for one search field. It stores the table, column and database that derived
' controls work on, and keeps a description label in step with Text. Derived classes override
' FdGetSQLFilter, FdClear, FdUpdateUI and FdSetFocus. The base calls FdUpdateUI on the first Load
' and on each later resize once a window handle exists, and calls FdSetFocus when the control gets
' focus. FdChooseValue lists the column's distinct values with their counts in a read-only search
' form and copies the chosen value into a given control.
Imports System.ComponentModel

Imports Vellelio.Data


Partial Public Class FdSearchControlBase
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    <Browsable(True)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Visible)> _
    Public Overloads Property Text() As String

        Get
            Return MyBase.Text
        End Get

        Set(ByVal value As String)
            MyBase.Text = value
            If Not lblDescription Is Nothing Then
                lblDescription.Text = value
            End If
        End Set

    End Property


    <Category("Vellelio")> _
    <Description("Il nome della tabella su cui lavorare")> _
    Public Property FdTableName() As String

        Get
            Return _tableName
        End Get

        Set(ByVal value As String)
            _tableName = value
        End Set

    End Property


    <Category("Vellelio")> _
    <Description("Il database su cui lavorare")> _
    Public Property FdDatabase() As FdDatabase

        Get
            ' In design mode the getter returns Nothing and the setter ignores the value, so the
            ' designer never holds a live database.
            If Not DesignMode Then
                Return _database
            End If

            Return Nothing
        End Get

        Set(ByVal value As FdDatabase)
            If Not DesignMode Then
                _database = value
            End If
        End Set

    End Property

    <Browsable(False)> _
    Public Property FdColumnName() As String

        Get
            Return _columnName
        End Get

        Set(ByVal value As String)
            _columnName = value
        End Set

    End Property

    <Browsable(False)> _
    Public Property FdColumnText() As String

        Get
            Return _columnText
        End Get

        Set(ByVal value As String)
            _columnText = value
        End Set

    End Property

    <Browsable(False)> _
    Public Property FdCanClear() As Boolean

        Get
            Return _canClear
        End Get

        Set(ByVal value As Boolean)
            _canClear = value
        End Set

    End Property

    <Browsable(False)> _
    Public Property FdCurrentFilter() As ControlFilter

        Get
            ' In design mode the Get ends without a Return, so it yields the enum default, CF_NONE
            ' (0).
            If Not DesignMode Then
                Return _filter
            End If
        End Get

        Set(ByVal value As ControlFilter)
            If Not DesignMode Then
                _filter = value
            End If
        End Set

    End Property

    Public Property FdShowTime() As Boolean

        Get
            Return _showTime
        End Get

        Set(ByVal value As Boolean)
            _showTime = value
        End Set

    End Property

    Public FdFormatoDellaDataPerQuerySulDatabase As String
    Public FdFormatoDellaDataOraPerQuerySulDatabase As String
    Public FdDateCharacterDelimiterOnSearch As String

    Private Sub FdDecimalSearchControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Static keeps its value between calls on this instance. FdUpdateUI therefore runs only on
        ' the first Load, even if Load is raised again.
        Static FdInhibitLoad As Boolean = False
        If Not DesignMode Then
            If Not FdInhibitLoad Then
                FdUpdateUI(sender)
                FdInhibitLoad = True
            End If
        End If
    End Sub

    Public Overridable Function FdGetSQLFilter() As String
        Return String.Empty
    End Function

    Public Overridable Sub FdClear()

    End Sub

    Protected Overridable Sub FdUpdateUI(ByVal sender As Object)
        ' The label takes 17% of the control's width. For example, a width of 400 gives a label
        ' width of 68.
        lblDescription.Width = Width * 0.17
    End Sub

    Protected Overridable Sub FdSetFocus()

    End Sub

    Private Sub FdSearchControlBase_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If Not DesignMode Then
            ' Resize can fire before the handle exists. Layout is skipped then and left to the
            ' first Load.
            If Not IsHandleCreated Then
                Return
            End If

            FdUpdateUI(sender)
        End If
    End Sub

    Private Sub FdSearchControlBase_SetFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.GotFocus
        If Not DesignMode Then
            FdSetFocus()
        End If
    End Sub

    Protected Sub FdChooseValue(ByVal ctrl As Control)

        ' Returns silently with no database or no table name. A Nothing table name also matches,
        ' because VB compares Nothing equal to String.Empty.
        If FdDatabase Is Nothing OrElse FdTableName = String.Empty Then
            Exit Sub
        End If

        Dim WC As New WaitClass

        WC.Show(Nothing, "", "", False, False)

        Dim dr As Data.FdQuery = Nothing

        Try

            dr = New Data.FdQuery(FdDatabase, 30)

            ' Grouping on the column yields one row per distinct value, with its row count in
            ' __Quanti.
            dr.CommandText = "SELECT COUNT(*) AS __Quanti, " & FdColumnName
            dr.CommandText &= " FROM " & FdTableName
            dr.CommandText &= " GROUP BY " & FdColumnName

            dr.Execute()

            ' This early exit bypasses the WC.Close at the end, so the wait window is closed here.
            ' Finally still disposes dr.
            If dr.Count = 0 Then
                WC.Close()
                Exit Sub
            End If

            dr.Table.TableName = FdTableName

            Dim Fm As New FdSearchForm
            Dim SCfg As New FdSearchConfiguration
            Dim ds As New DataSet

            ds.Merge(dr.Table)

            SCfg.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig("__Quanti", 100))
            SCfg.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig(FdColumnName, 600))

            SCfg.ColumnConfigs(0).Text = "Numero di record"
            SCfg.ColumnConfigs(1).Text = FdColumnText

            SCfg.MaxRecords = -1000

            Fm.FdTableName = FdTableName
            ' The form gets no database, only the merged DataSet, so it works on these in-memory
            ' rows. Editing, searching and settings are turned off, and confirmation happens by
            ' double-click.
            Fm.FdDatabase = Nothing
            Fm.FdDataset = ds
            Fm.FdConfiguration = SCfg
            Fm.FdAllowDelete = False
            Fm.FdAllowDuplicate = False
            Fm.FdAllowModify = False
            Fm.FdAllowNew = False
            Fm.FdConfirmOnDoubleClick = True
            Fm.FdSQLFilter = ""
            Fm.FdAllowSettingsChange = False
            Fm.FdAllowSearch = False
            Fm.FdAllowSaveOnExit = False
            Fm.FdAllowMultiSelect = False
            Fm.FdShowConfirmButton = False
            Fm.FdShowCancelButton = True
            Fm.FdCancelButtonText = "Chiudi"
            Fm.FdShowStatusBar = False
            Fm.FdShowClearFieldsButton = False
            Fm.FdForcePerformSearchOnLoad = True
            Fm.WindowState = FormWindowState.Maximized

            ' On OK, the value under FdColumnName from Fm(0) is written into ctrl.Text. Cancelling
            ' leaves ctrl unchanged.
            If Fm.ShowDialog(Parent) = Windows.Forms.DialogResult.OK Then
                ctrl.Text = Fm(0)(FdColumnName).ToString
            End If

            ds.Dispose()
            ds = Nothing
            SCfg = Nothing
            If Not (Fm Is Nothing OrElse Fm.IsDisposed) Then
                Fm.Dispose()
                Fm = Nothing
            End If

        Catch ex As Exception
            ' Any failure in the block, including the query, ends here with a translated warning.
            ' Because the exception is swallowed, the WC.Close after the Try still runs.
            Vellelio.MsgBox_Fatto.Warning(Nothing, Traduci("L'origine dei dati non è una fonte diretta da 'Database' questa funzione non è abilitata"), False)
        Finally

            If dr IsNot Nothing Then
                dr.Dispose()
            End If
            dr = Nothing

        End Try

        WC.Close()

    End Sub

    ''' <summary>
    ''' Friend hooks that do nothing here and are meant for derived controls to override.
    ''' </summary>
    Friend Overridable Sub AttualizzaSuggerimenti(ByVal testo As String)

    End Sub

    Friend Overridable Sub MemorizzaSuggerimenti()

    End Sub

    Protected Overridable Sub FdClearLinkedSearchControl()

        ' With a linked FdSearchControl, its result list is emptied when
        ' FdSearchClearOnFieldSearchEdit is set. In every case it is flagged as having criteria
        ' changed after its last search.
        If FdLinkedSearchControl IsNot Nothing Then

            If FdLinkedSearchControl.FdSearchClearOnFieldSearchEdit Then
                FdLinkedSearchControl.lsvSearchResults.Items.Clear()
            End If

            FdLinkedSearchControl.FdCriteriaHasBeenModifiedAfterSearch = True
        End If

    End Sub

    Friend FdLinkedSearchControl As FdSearchControl

    ''' <summary>
    ''' Filter modes a derived control can keep in _filter and _filter2. CF_NONE is 0 and the rest
    ''' count up in declared order.
    ''' </summary>
    Public Enum ControlFilter
        CF_NONE = 0
        CF_FROM
        CF_TO
        CF_BETWEEN
        CF_CONTAINS
        CF_NOT_CONTAINS
        CF_NOT_CONTAINS_WithNULL
        CF_BEGIN
        CF_NOT_BEGIN
        CF_NOT_BEGIN_WithNULL
        CF_ALL
        CF_EQUAL
        CF_NOT_EQUAL
        CF_NOT_EQUAL_WithNULL
        CF_IS_NULL
        CF_IS_NOT_NULL
    End Enum

    Private _tableName As String
    Private _database As FdDatabase
    Private _columnName As String
    Private _columnText As String
    Private _canClear As Boolean
    Private _showTime As Boolean
    ''' <summary>
    ''' Both filters start as CF_NONE, the same value FdCurrentFilter reports in design mode.
    ''' </summary>
    Protected _filter As ControlFilter = ControlFilter.CF_NONE
    Protected _filter2 As ControlFilter = ControlFilter.CF_NONE

    Public FdSequenza As Integer
    Public FdQuanti As Integer

    Public FdValoriDaSuggerire() As String
    Public FdTestoDaSalvareInXML As String
    Public FdDontSaveSearchFieldContents As Boolean

End Class
