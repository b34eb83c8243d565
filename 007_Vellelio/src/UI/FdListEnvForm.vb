' A list form for one DataSet table. It loads the table through the cmpSqlQueryMain query, shows
' the rows in lsvMain, and lets the user add, edit, duplicate or delete rows through a modal row
' form whose type is set as a property. Toolbar buttons forward to the context menu items, so both
' take the same handler path. Add, edit and duplicate each build a fresh row form, show it, commit
' on OK and refresh one list item, while delete reloads everything if the commit fails.
' Throughout, the code treats a list item's index as the index of its row in the bound table.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports Vellelio.ComponentModel
Imports Vellelio.Data
Imports Vellelio.UI.Design

Namespace UI
Public Class FdListEnvForm
    Inherits FdDatabaseEnvForm
    Implements IFdListEnvForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Prop DataSource "

    <RefreshProperties(RefreshProperties.Repaint)> _
    <Description("DataSet origine dati.")> _
    <FdCategory()> _
    <TypeConverter("System.Windows.Forms.Design.DataSourceConverter,System.Design")> _
    Public Property DataSource() As DataSet Implements IFdDataTableSource.DataSource
        Get
            Return _FdDataSource
        End Get
        Set(ByVal Value As DataSet)
            _FdDataSource = Value
        End Set
    End Property

    ''' <summary>
    ''' Read by binding, loading, committing and row form creation. OnLoad rejects Nothing outside
    ''' design mode.
    ''' </summary>
    Private _FdDataSource As DataSet

#End Region

#Region " Prop DataMember "

    <Description("Nome tabella origine dati.")> _
    <FdCategory()> _
    <Editor("System.Windows.Forms.Design.DataMemberListEditor,System.Design", GetType(UITypeEditor))> _
    Public Property DataMember() As String Implements IFdDataTableSource.DataMember
        Get
            Return _FdDataMember
        End Get
        Set(ByVal Value As String)
            _FdDataMember = Value
        End Set
    End Property

    ''' <summary>
    ''' OnLoad rejects both Nothing and an empty name, since VB string equality treats Nothing as
    ''' equal to String.Empty.
    ''' </summary>
    Private _FdDataMember As String

#End Region

#Region " Metod FdGetDataTableBind "

    Protected Function FdGetDataTableBind() As DataTable

        ' Looks the table up by name on every call, with no caching, so changing DataSource or
        ' DataMember takes effect at once.
        Return _FdDataSource.Tables(_FdDataMember)

    End Function

    ''' <summary>
    ''' The interface member forwards to the protected method, so interface callers and subclasses
    ''' resolve the same table.
    ''' </summary>
    Private Function IFdDataTableSource_FdGetDataTableBind() As DataTable Implements IFdDataTableSource.FdGetDataTableBind

        Return FdGetDataTableBind()

    End Function

#End Region

#Region " Metod FdGetDataTableBindingContext "

    Protected Function FdGetDataTableBindingContext() As BindingManagerBase

        ' Asks the form's BindingContext for the manager of this DataSource/DataMember pair, so
        ' callers share the form's current-position state for that table.
        Return Me.BindingContext(_FdDataSource, _FdDataMember)

    End Function

    Private Function IFdDataTableSource_FdGetDataTableBindingContext() As BindingManagerBase Implements IFdDataTableSource.FdGetDataTableBindingContext

        Return FdGetDataTableBindingContext()

    End Function

#End Region

#Region " Prop FdButtonChiudi "

    <Browsable(False)> _
    Public ReadOnly Property FdButtonChiudi() As FdButton

        Get
            Return btnChiudi
        End Get

    End Property

#End Region

#Region " Exec btnChiudi_Click "

    Protected Overridable Sub FdButtonChiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChiudi.Click

        FdClose(True)

    End Sub

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Prop FdRowModalFormType "

    <Description("Tipo della RowModalForm da visualizzare.")> _
    <Editor(GetType(FdEditorTypeRowModalForm), GetType(UITypeEditor))> _
    <FdCategory()> _
    Public Property FdRowModalFormType() As Type Implements IFdListEnvForm.FdRowModalFormType

        Get
            Return _FdRowModalFormType
        End Get

        Set(ByVal Value As Type)
            ' The value is stored before the check, so assigning Nothing leaves the field Nothing
            ' and then throws.
            _FdRowModalFormType = Value
            If Value Is Nothing Then
                Throw New NullReferenceException("La proprietà FdDataRowFormType del componente FdSearchDialog non accetta valori nulli.")
            End If
        End Set

    End Property

    Private _FdRowModalFormType As Type

#End Region

#Region " Prop FdDataRowForm "

    Protected ReadOnly Property FdRowModalForm() As FdRowModalForm
        Get
            Return _FdRowModalForm
        End Get
    End Property

    Private _FdRowModalForm As FdRowModalForm

#End Region

#Region " Metod FdCreateRowModalForm "

    ''' <summary>
    ''' Overridable so subclasses can prepare the row form differently.
    ''' </summary>
    Protected Overridable Sub FdCreateRowModalForm()

        ' Disposes any previous instance first, so at most one row form is held at a time.
        If _FdRowModalForm IsNot Nothing Then _FdRowModalForm.Dispose()
        ' Activator.CreateInstance needs a public parameterless constructor, and the cast throws
        ' if the type does not derive from FdRowModalForm.
        _FdRowModalForm = CType(Activator.CreateInstance(_FdRowModalFormType), FdRowModalForm)
        _FdRowModalForm.FdDataSet = _FdDataSource

    End Sub

    Private Sub IFdListEnvForm_FdCreateRowModalForm() Implements IFdListEnvForm.FdCreateRowModalForm

        FdCreateRowModalForm()

    End Sub

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Prop FdRefreshOnLoad "

    <FdCategory()> _
    <Editor(GetType(FdEditorString), GetType(UITypeEditor))> _
    <DefaultValue(True)> _
    <Description("Esecuzione refresh durante il load della form.")> _
    Public Property FdRefreshOnLoad() As Boolean
        Get
            Return _FdRefreshOnLoad
        End Get
        Set(ByVal Value As Boolean)
            _FdRefreshOnLoad = Value
        End Set
    End Property

#End Region

#Region " Exec OnLoad "

    ''' <summary>
    ''' The initial value True matches the DefaultValue attribute, so the designer treats True as
    ''' the unchanged state.
    ''' </summary>
    Private _FdRefreshOnLoad As Boolean = True

    ' Override OnLoad.
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        'Verifica che sia stato fissato il dataset.
        If Not Me.DesignMode Then
            If _FdDataSource Is Nothing Then
                Throw New ApplicationException("La proprietà " & "DataSource non è stata impostata.")
            End If
            'Verifica che sia stato fissato la tabella.
            If _FdDataMember = String.Empty Then
                Throw New ApplicationException("La proprietà " & "DataMember non è stata impostata.")
            End If
            'Verifica che sia stato fissato il row modal form.
            If _FdRowModalFormType Is Nothing Then
                Throw New ApplicationException("La proprietà FdRowModalFormType non è stata impostata.")
            End If
        End If

        'Richiama l'eventuale codice della classe di base.
        MyBase.OnLoad(e)

        'Esegue refresh se prevista la proprietà.
        If Not Me.DesignMode AndAlso _FdRefreshOnLoad Then Me.FdPerformToolBarButtonRefreshClick()

        'Aggiorna associazione a bottoni con contextMenu.
        If Not Me.DesignMode Then
            ' The toolbar tooltips take their text from the menu items, so renaming a menu item
            ' also renames its toolbar hint.
            Me.tbbNew.ToolTipText = Me.mniListViewNew.Text
            Me.tbbProperty.ToolTipText = Me.mniListViewProperty.Text
            Me.tbbDuplicate.ToolTipText = Me.mniListViewDuplicate.Text
            Me.tbbDelete.ToolTipText = Me.mniListViewDelete.Text
        End If

    End Sub

#End Region

#Region " Prop FdListViewContextMenuItemNew "

    <Browsable(False)> _
    Public ReadOnly Property FdListViewContextMenuItemNew() As MenuItem
        Get
            Return mniListViewNew
        End Get
    End Property

#End Region

#Region " Metod mniListViewNew_Click "

    Private Sub mniListViewNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniListViewNew.Click

        FdCreateRowModalForm()
        ' NewRow gives a row with the table's schema that is not yet in Rows. The row form
        ' receives it with the Add action.
        _FdRowModalForm.FdRow = Me.FdGetDataTableBind.NewRow()
        _FdRowModalForm.FdRowAction = IFdRowModalForm.FdRowActions.Add

        If _FdRowModalForm.ShowDialog(Me) = DialogResult.OK Then
            ' FdAddItem appends a list item, and FdRefreshListViewMainItem reads the table row at
            ' that item's index. The committed row must therefore sit at the same position as the
            ' new item.
            If FdCommit() Then FdRefreshListViewMainItem(lsvMain.FdAddItem())
        End If

    End Sub

#End Region

#Region " Prop FdListViewContextMenuItemProperty "

    <Browsable(False)> _
    Public ReadOnly Property FdListViewContextMenuItemProperty() As MenuItem
        Get
            Return mniListViewProperty
        End Get
    End Property

#End Region

#Region " Metod mniListViewProperty_Click "

    Private Sub mniListViewProperty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniListViewProperty.Click

        FdCreateRowModalForm()
        ' SelectedIndices(0) is used directly as the row index. This relies on list order matching
        ' table order and on at least one selected item. FdListViewMain_SelectedIndexChanged
        ' enables this item only for exactly one selection.
        _FdRowModalForm.FdRow = FdGetDataTableBind.Rows(lsvMain.SelectedIndices(0))
        _FdRowModalForm.FdRowAction = IFdRowModalForm.FdRowActions.Update

        If _FdRowModalForm.ShowDialog(Me) = DialogResult.OK Then
            If FdCommit() Then FdRefreshListViewMainItem(lsvMain.SelectedItems(0))
        End If

    End Sub

#End Region

#Region " Prop FdListViewContextMenuItemDuplicate "

    <Browsable(False)> _
    Public ReadOnly Property FdListViewContextMenuItemDuplicate() As MenuItem
        Get
            Return mniListViewDuplicate
        End Get
    End Property

#End Region

#Region " Metod mniListViewDuplicate_Click "

    Private Sub mniListViewDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniListViewDuplicate.Click

        FdCreateRowModalForm()
        ' The selected row is passed unchanged with the Duplicate action. On OK a new list item is
        ' appended, just as for New.
        _FdRowModalForm.FdRow = FdGetDataTableBind.Rows(lsvMain.SelectedIndices(0))
        _FdRowModalForm.FdRowAction = IFdRowModalForm.FdRowActions.Duplicate

        If _FdRowModalForm.ShowDialog(Me) = DialogResult.OK Then
            If FdCommit() Then FdRefreshListViewMainItem(lsvMain.FdAddItem())
        End If

    End Sub

#End Region

#Region " Prop FdListViewContextMenuItemDelete "

    <Browsable(False)> _
    Public ReadOnly Property FdListViewContextMenuItemDelete() As MenuItem
        Get
            Return mniListViewDelete
        End Get
    End Property

#End Region

#Region " Metod mniListViewDelete_Click "

    Private Sub mniListViewDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniListViewDelete.Click

        'Richiede conferma.
        Dim msg As String = String.Format("Confermi l'eliminazione dei {0} record selezionati.", lsvMain.SelectedItems.Count)
        If FdMsgBox.Question(msg) = DialogResult.Yes Then
            ' i counts the rows already deleted, to make up for list items shifting while table
            ' rows stay in place.
            Dim i As Integer
            While lsvMain.SelectedIndices.Count > 0
                ' DataRow.Delete on a loaded row only marks it Deleted and keeps it in Rows, while
                ' Remove shifts the later list items down. Example with selected items 2 and 5:
                ' first pass, i=0, deletes row 2. Item 5 then moves to index 4, so the second
                ' pass, i=1, deletes row 4+1=5.
                FdGetDataTableBind.Rows(lsvMain.SelectedIndices(0) + i).Delete()
                lsvMain.SelectedItems(0).Remove()
                i = i + 1
            End While
            ' A failed commit reloads from the database, so the list and table match stored data
            ' again.
            If Not FdCommit() Then FdPerformToolBarButtonRefreshClick()
        End If

    End Sub

#End Region

#Region " Exec FdToolBarMain_ButtonClick "

    ''' <summary>
    ''' Each button is routed through PerformClick on its menu item, so toolbar and context menu
    ''' share one handler for every action.
    ''' </summary>
    Protected Overridable Sub FdToolBarMain_ButtonClick( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs _
    ) Handles tlbMain.ButtonClick

        'Verifica input.
        If Not FdCheck(e.Button) Then Exit Sub

        'Gestisce i casi.
        If e.Button Is tbbNew Then
            mniListViewNew.PerformClick()
        ElseIf e.Button Is tbbProperty Then
            mniListViewProperty.PerformClick()
        ElseIf e.Button Is tbbDelete Then
            mniListViewDelete.PerformClick()
        ElseIf e.Button Is tbbDuplicate Then
            mniListViewDuplicate.PerformClick()
        ElseIf e.Button Is tbbRefresh Then
            FdPerformToolBarButtonRefreshClick()
        End If

    End Sub

#End Region

#Region " Prop FdToolBarButtonNew "

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonNew() As ToolBarButton
        Get
            Return tbbNew
        End Get
    End Property

#End Region

#Region " Prop FdToolBarButtonProperty "

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonProperty() As ToolBarButton
        Get
            Return tbbProperty
        End Get
    End Property

#End Region

#Region " Prop FdToolBarButtonRefresh "

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonRefresh() As ToolBarButton
        Get
            Return tbbRefresh
        End Get
    End Property

#End Region

#Region " Metod FdPerformToolBarButtonRefreshClick "

    Protected Overridable Sub FdPerformToolBarButtonRefreshClick()

        ' Passes the bound table itself as sender, which is the object FdDataLoad compares against
        ' to decide whether to run the main query.
        Me.FdDataLoad(FdGetDataTableBind)
        ' After loading, rebuilds the list view from the table, then clears the status message.
        lsvMain.FdFill(FdGetDataTableBind())
        stpMainMessage.Text = String.Empty

    End Sub

#End Region

#Region " Prop FdToolBarButtonDelete "

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonDelete() As ToolBarButton
        Get
            Return tbbDelete
        End Get
    End Property

#End Region

#Region " Prop FdToolBarButtonDuplicate "

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonDuplicate() As ToolBarButton
        Get
            Return tbbDuplicate
        End Get
    End Property

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Metod FdDataLoad "

    ''' <summary>
    ''' The sender decides which load to run. Only the bound table, checked by reference, triggers
    ''' the main query. An override can handle other senders and call the base method for this one.
    ''' </summary>
    Protected Overridable Sub FdDataLoad(ByVal sender As Object)

        Dim dt As DataTable = FdGetDataTableBind()

        If sender Is FdGetDataTableBind() Then
            ' The database is set before FdCommands, so command text updates see the current
            ' connection target.
            cmpSqlQueryMain.FdQuery.Database = Me.FdDataBase
            FdCommands(cmpSqlQueryMain.FdQuery)
            stpMainMessage.Text = "Selezione dati."
            cmpSqlQueryMain.FdQuery.Execute()
            ' FormatNumber with zero decimals shows the record count as a whole number using the
            ' current culture's grouping, for example 1234 as 1,234 in English cultures.
            stpMainMessage.Text = "Caricamento dati in tabella " &
                "(" & FormatNumber(cmpSqlQueryMain.FdQuery.Count, 0) & " record)."
            ' Clears the existing rows before exporting the query result, so a reload replaces the
            ' contents instead of appending to them.
            dt.Clear()
            cmpSqlQueryMain.FdQuery.Export(FdGetDataTableBind())
        End If

    End Sub

    Private Sub IFdDataLoad_FdDataLoad(ByVal sender As Object) Implements IFdDataLoad.FdDataLoad

        FdDataLoad(sender)

    End Sub

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Metod FdCommands "

    ''' <summary>
    ''' Only the main query gets its command text rebuilt here. Overrides can prepare other commands
    ''' before they execute.
    ''' </summary>
    Protected Overridable Sub FdCommands(ByVal sender As FdCommand)

        If sender Is cmpSqlQueryMain.FdQuery Then
            Me.cmpSqlQueryMain.FdUpdateCommandText()
        End If

    End Sub

    Private Sub IFdCommand_FdCommands(ByVal sender As FdCommand) Implements IFdCommand.FdCommands

        FdCommands(sender)

    End Sub

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Metod FdCommit "

    Protected Overridable Function FdCommit() As Boolean

        ' Both the add/edit/duplicate handlers and the delete handler act on this result. False
        ' skips the item refresh after add/edit/duplicate, and it triggers a full reload after
        ' delete.
        Return FdDataCommit(FdGetDataTableBind)

    End Function

#End Region

End Class

Partial Public Class FdListEnvForm
#Region " Exec lsvMain_SelectedItemChanged "

    Protected Overridable Sub FdListViewMain_SelectedIndexChanged( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles lsvMain.SelectedIndexChanged

        'Caso select singola o multipla.
        mniListViewProperty.Enabled = lsvMain.SelectedItems.Count = 1
        mniListViewDuplicate.Enabled = lsvMain.SelectedItems.Count = 1
        mniListViewDelete.Enabled = lsvMain.SelectedItems.Count >= 1

        ' The toolbar buttons copy the menu items' enabled state, so both stay in step.
        tbbProperty.Enabled = mniListViewProperty.Enabled
        tbbDuplicate.Enabled = mniListViewDuplicate.Enabled
        tbbDelete.Enabled = mniListViewDelete.Enabled

    End Sub

#End Region

#Region " Exec lsvMain_DoubleClick "

    Protected Overridable Sub FdListViewMain_DoubleClick( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles lsvMain.DoubleClick

        ' A double click runs the same path as the Property menu item.
        mniListViewProperty.PerformClick()

    End Sub

#End Region

#Region " Evnt lsvMain_FdFilled "

    ''' <summary>
    ''' An empty overridable hook, called when lsvMain raises FdFilled.
    ''' </summary>
    Protected Overridable Sub FdListViewMain_FdFilled( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles lsvMain.FdFilled

    End Sub

#End Region

#Region " Evnt lsvMain_FdFillStopped "

    ''' <summary>
    ''' An empty overridable hook, called when lsvMain raises FdFillStopped.
    ''' </summary>
    Protected Overridable Sub FdListViewMain_FdFillStopped(ByVal sender As Object, ByVal e As EventArgs) Handles lsvMain.FdFillStopped

    End Sub

#End Region

#Region " Evnt lsvMain_FdItemFilled "

    ''' <summary>
    ''' An empty hook. It runs both when lsvMain raises FdItemFilled and when
    ''' FdRefreshListViewMainItem calls it directly, so per-item customisation also applies after a
    ''' single-item refresh.
    ''' </summary>
    Protected Overridable Sub FdListViewMain_FdItemFilled(ByVal sender As Object, ByVal e As FdListViewItemFilledEventArgs) Handles lsvMain.FdItemFilled

    End Sub

#End Region

#Region " Method FdRefreshListViewMainItem "

    Protected Sub FdRefreshListViewMainItem(ByVal item As ListViewItem)

        ' Uses the item's list index as its row index in the bound table.
        Dim dr As DataRow = FdGetDataTableBind.Rows(item.Index)
        FdListView.FdFillItem(item, dr)
        ' Calls the item-filled hook by hand, because this single-item refill does not go through
        ' lsvMain's own fill.
        FdListViewMain_FdItemFilled(lsvMain, New FdListViewItemFilledEventArgs(item, dr))

    End Sub

#End Region

End Class
End Namespace
