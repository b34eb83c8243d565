' Shows the differences between a source and a destination SQL Server database and lets the user
' align selected objects through SQL-DMO. The caller fills DatasetChanges,
' DatasetCompareObjectList and both DataAccessInfo properties before the form loads.
' AdRefreshVisualization rebuilds the tab strip from the change tables and fills the list of the
' first tab. The align buttons drop and/or script objects between the two databases and log each
' step through lgdInfo. They record touched names in _listObjsToRefreshOnTab, then
' AdRefreshCurrentTab optionally re-compares and redraws.
Imports Vellelio.Library
Public Class ChangesForm

#Region " Variables declaration "
    Private _tableChangeType As Comparer.ChangeType
    Private dstChanges As AdChangesList
    Private dstCompareObjectList As AdCompareObjectList

    Private _sourceDAInfo As DataAccessInfo
    Private _destDAInfo As DataAccessInfo

    ''' <summary>
    ''' While False, tab selection events are ignored, so AdRefreshVisualization can clear and
    ''' re-add tab pages without tbcAlign_SelectedIndexChanged refilling lists midway; it is set
    ''' True only after the first list is filled.
    ''' </summary>
    Private _isManualSelection As Boolean
    ''' <summary>
    ''' Names of objects acted on since the last re-compare. The fill methods show False in the flag
    ''' column for these names and True for all others; the list is emptied whenever a fresh
    ''' comparison replaces the change data.
    ''' </summary>
    Private _listObjsToRefreshOnTab As Specialized.StringCollection

    Private _isDatabaseIdentical As Boolean = False
    ''' <summary>
    ''' Set by the Refresh button right after a full CompareDatabases, so AdRefreshVisualization
    ''' does not run a second full comparison when no tab has changes; cleared as soon as a tab is
    ''' shown.
    ''' </summary>
    Private _fromGlobalCompare As Boolean
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New()
        '
        ' Required by the Windows Form Designer
        '
        InitializeComponent()

    End Sub
#End Region

#Region " Property "
    Public Property DatasetChanges() As AdChangesList
        Get
            Return dstChanges
        End Get
        Set(ByVal Value As AdChangesList)
            dstChanges = Value
        End Set
    End Property
    Public Property DatasetCompareObjectList() As AdCompareObjectList
        Get
            Return dstCompareObjectList
        End Get
        Set(ByVal Value As AdCompareObjectList)
            dstCompareObjectList = Value
        End Set
    End Property
    Public Property SourceDAInfo() As DataAccessInfo
        Get
            Return _sourceDAInfo
        End Get
        Set(ByVal Value As DataAccessInfo)
            _sourceDAInfo = Value
        End Set
    End Property
    Public Property DestinationDAInfo() As DataAccessInfo
        Get
            Return _destDAInfo
        End Get
        Set(ByVal Value As DataAccessInfo)
            _destDAInfo = Value
        End Set
    End Property
    ''' <summary>
    ''' Becomes True when AdRefreshVisualization finds no differences to show; nothing in this form
    ''' sets it back to False.
    ''' </summary>
    Public ReadOnly Property IsDatabaseIdentical() As Boolean
        Get
            Return _isDatabaseIdentical
        End Get
    End Property
#End Region

#Region " Form Load "
    ''' <summary>
    ''' Requires SourceDAInfo, DestinationDAInfo and DatasetChanges to be assigned before the form
    ''' is shown, since every line below reads them. Each label control gets the database and server
    ''' name appended to its designer text, so for source "Sales" on server "SRV1" an added-object
    ''' label ends with "DB source [Sales - Server: SRV1]".
    ''' </summary>
    Private Sub AdAlignTblForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cmp As LabelControl 'this is only a reference
        cmp = Me.cmpRAdded
        cmp.Description = cmp.Description & "DB source [" & _sourceDAInfo.Info.DatabaseName & " - Server: " & _sourceDAInfo.Info.ServerName & "]"
        cmp = Me.cmpRRemoved
        cmp.Description = cmp.Description & "DB destination [" & _destDAInfo.Info.DatabaseName & " - Server: " & _destDAInfo.Info.ServerName & "]"

        cmp = Me.cmpVAdded
        cmp.Description = cmp.Description & "DB source [" & _sourceDAInfo.Info.DatabaseName & " - Server: " & _sourceDAInfo.Info.ServerName & "]"
        cmp = Me.cmpVRemoved
        cmp.Description = cmp.Description & "DB destination [" & _destDAInfo.Info.DatabaseName & " - Server: " & _destDAInfo.Info.ServerName & "]"

        cmp = Me.cmpPAdded
        cmp.Description = cmp.Description & "DB source [" & _sourceDAInfo.Info.DatabaseName & " - Server: " & _sourceDAInfo.Info.ServerName & "]"
        cmp = Me.cmpPRemoved
        cmp.Description = cmp.Description & "DB destination [" & _destDAInfo.Info.DatabaseName & " - Server: " & _destDAInfo.Info.ServerName & "]"

        cmp = Me.cmpFAdded
        cmp.Description = cmp.Description & "Database source [" & _sourceDAInfo.Info.DatabaseName & " - Server: " & _sourceDAInfo.Info.ServerName & "]"
        cmp = Me.cmpFRemoved
        cmp.Description = cmp.Description & "Database destination [" & _destDAInfo.Info.DatabaseName & " - Server: " & _destDAInfo.Info.ServerName & "]"

        ' The &= keeps the designer caption as a prefix and appends the name after it.
        Me.lblDatabaseDestination.Text &= _destDAInfo.Info.DatabaseName
        Me.lblDatabaseSource.Text &= _sourceDAInfo.Info.DatabaseName
        Me.lblServerDestination.Text &= _destDAInfo.Info.ServerName
        Me.lblServerSource.Text &= _sourceDAInfo.Info.ServerName

        ' Must exist before AdRefreshVisualization, because both fill methods query it for every
        ' row.
        _listObjsToRefreshOnTab = New Specialized.StringCollection()

        Me.AdRefreshVisualization()
    End Sub
#End Region

#Region " Pulsante copia (da sorgente a destinazione)"
    ''' <summary>
    ''' Source-list copy; the current tab is refreshed only when at least one table was selected,
    ''' since AdAlignTables returns 0 after its warning.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        If Me.AdAlignTables(Me.lsvTablesSource) > 0 Then
            Me.AdRefreshCurrentTab()
        End If
    End Sub
#End Region

#Region " Pulsante Allinea (da destinazione a sorgente)"
    ''' <summary>
    ''' Same as the copy button but for the destination list, where AdAlignTables drops tables or
    ''' drops and recreates modified empty ones.
    ''' </summary>
    Private Sub btnAlignDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignDestination.Click
        If Me.AdAlignTables(Me.lsvTablesDestination) > 0 Then
            Me.AdRefreshCurrentTab()
        End If
    End Sub
#End Region

#Region " Pulsante Allinea (tabs diversi dalle tabelle) "
    ''' <summary>
    ''' Dispatches to the align routine of whichever non-table tab is visible; the Tables tab hides
    ''' this button, so it has no branch here.
    ''' </summary>
    Private Sub btnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAction.Click
        Dim actionCount As Integer = 0
        If Me.tbcAlign.SelectedTab Is Me.tbpFunctions Then
            actionCount = Me.AdAlignFunctions()
        ElseIf Me.tbcAlign.SelectedTab Is Me.tbpProcedures Then
            actionCount = Me.AdAlignProcedures()
        ElseIf Me.tbcAlign.SelectedTab Is Me.tbpRelations Then
            actionCount = Me.AdAlignRelations()
        ElseIf Me.tbcAlign.SelectedTab Is Me.tbpViews Then
            actionCount = Me.AdAlignViews()
        End If

        If actionCount > 0 Then
            Me.AdRefreshCurrentTab()
        End If
    End Sub
#End Region

#Region " Change selected tab "

    ''' <summary>
    ''' Refills the list of the newly chosen tab from the current change data. The Action button is
    ''' hidden on the Tables tab, which has its own Copy and Align buttons.
    ''' </summary>
    Private Sub tbcAlign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcAlign.SelectedIndexChanged
        If _isManualSelection Then
            Me.btnAction.Visible = True
            If Me.tbcAlign.SelectedTab Is Me.tbpFunctions Then
                Me.AdFillGenericListView(Me.lsvFunctions, Me.dstChanges.Functions)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpProcedures Then
                Me.AdFillGenericListView(Me.lsvProcedures, Me.dstChanges.Procedures)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpTables Then
                Me.AdFillTablesListView(Me.dstChanges._Tables)
                Me.btnAction.Visible = False
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpRelations Then
                Me.AdFillGenericListView(Me.lsvRelations, Me.dstChanges.TableFKeys)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpViews Then
                Me.AdFillGenericListView(Me.lsvViews, Me.dstChanges.Views)
            End If
            ' SelectedIndex is -1 when the tab control has no pages, so these buttons are disabled
            ' once every difference has been aligned away.
            Me.btnAction.Enabled = (Me.tbcAlign.SelectedIndex >= 0)
            Me.btnAlignDestination.Enabled = (Me.tbcAlign.SelectedIndex >= 0)
            Me.btnCopy.Enabled = (Me.tbcAlign.SelectedIndex >= 0)
            Me.btnDetail.Enabled = (Me.tbcAlign.SelectedIndex >= 0)

            ' Detail stays hidden until a modified table is picked in the destination list.
            Me.btnDetail.Visible = False
        End If
    End Sub
#End Region

#Region " Pulsante refresh "
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Runs a full comparison into the same datasets, so every tab is rebuilt from scratch and
        ' the per-tab touched list no longer applies.
        Comparer.CompareDatabases(_sourceDAInfo, _destDAInfo, dstChanges, dstCompareObjectList, True, False)
        _listObjsToRefreshOnTab.Clear()
        _fromGlobalCompare = True
        Me.AdRefreshVisualization()

    End Sub
#End Region

#Region " Pulsante lista allineamenti da fare"
    Private Sub btnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewReport.Click
        Me.lgdInfo.FdShowDialog(Me)
    End Sub
#End Region

#Region " Column click "

    ''' <summary>
    ''' A header click on any of the object lists inverts the selection of every item in that list,
    ''' which gives a quick select-all or select-none.
    ''' </summary>
    Private Sub list_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
        Handles lsvTablesSource.ColumnClick, lsvFunctions.ColumnClick, lsvProcedures.ColumnClick, lsvRelations.ColumnClick, _
        lsvTablesDestination.ColumnClick, lsvViews.ColumnClick

        Dim senderList As ListView = CType(sender, ListView)
        ' Reverse the current selected state.
        Dim lvi As ListViewItem
        For Each lvi In senderList.Items
            lvi.Selected = Not lvi.Selected
        Next

    End Sub
#End Region

#Region " Fill Tables ListView "

    ''' <summary>
    ''' Fills the two table lists side by side. Rows typed AddedInChildComparer go only to the
    ''' source list as name and flag. Rows typed RemovedInChildComparer go only to the destination
    ''' list, which also has a row-count column. Modified rows appear in both, drawn in blue.
    ''' </summary>
    Private Sub AdFillTablesListView(ByVal table As DataTable)
        Dim destItem, sourceItem As ListViewItem
        Dim rec As AdChangesList._TablesRow
        Dim itemColor As System.Drawing.Color
        Dim isInListObjectsToRefresh As Boolean

        Me.lsvTablesSource.BeginUpdate()
        Me.lsvTablesDestination.BeginUpdate()
        Me.lsvTablesSource.Items.Clear()
        Me.lsvTablesDestination.Items.Clear()

        For Each rec In table.Rows
            destItem = Nothing
            sourceItem = Nothing
            isInListObjectsToRefresh = False

            ' Tables whose only difference is in their relations are left out here; those
            ' differences are handled on the Relations tab.
            If Not Comparer.AdIsOnlyRelationChanged(rec, Me.dstChanges) Then
                ' True when the name is not in the touched list, so the second column reads False
                ' only for tables aligned since the last re-compare.
                isInListObjectsToRefresh = (Me._listObjsToRefreshOnTab.IndexOf(rec("Name")) = -1)
                If CType(rec("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.AddedInChildComparer Then
                    Me.lsvTablesSource.Items.Add(New ListViewItem(New String() {CType(rec("Name"), String), isInListObjectsToRefresh.ToString}))
                ElseIf CType(rec("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.RemovedInChildComparer Then
                    Me.lsvTablesDestination.Items.Add(New ListViewItem(New String() {CType(rec("Name"), String), CType(rec("Rows"), String), isInListObjectsToRefresh.ToString}))
                ElseIf CType(rec("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then
                    itemColor = Drawing.Color.Blue
                    sourceItem = New ListViewItem(New String() {CType(rec("Name"), String), isInListObjectsToRefresh.ToString})
                    sourceItem.UseItemStyleForSubItems = True
                    sourceItem.ForeColor = itemColor
                    Me.lsvTablesSource.Items.Add(sourceItem)

                    destItem = New ListViewItem(New String() {CType(rec("Name"), String), CType(rec("Rows"), String), isInListObjectsToRefresh.ToString})
                    destItem.UseItemStyleForSubItems = True
                    destItem.ForeColor = itemColor
                    Me.lsvTablesDestination.Items.Add(destItem)
                End If
            End If

        Next
        Me.lsvTablesSource.EndUpdate()
        Me.lsvTablesDestination.EndUpdate()

    End Sub
#End Region

#Region " Fill Generic ListView "
    ''' <summary>
    ''' Shared by the Functions, Procedures, Relations and Views tabs: each row becomes an item of
    ''' name plus touched flag, coloured by DiffType, red for AddedInChildComparer, green for
    ''' RemovedInChildComparer and blue for Modified.
    ''' </summary>
    Private Sub AdFillGenericListView(ByVal list As ListView, ByVal table As DataTable)
        Dim item As ListViewItem
        Dim rec As DataRow
        Dim itemColor As System.Drawing.Color
        Dim isInListObjectsToRefresh As Boolean

        list.BeginUpdate()
        list.Items.Clear()

        For Each rec In table.Rows
            item = Nothing
            isInListObjectsToRefresh = False
            isInListObjectsToRefresh = (Me._listObjsToRefreshOnTab.IndexOf(rec("Name")) = -1)
            item = New ListViewItem(New String() {CType(rec("Name"), String), isInListObjectsToRefresh.ToString})
            If CType(rec("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.AddedInChildComparer Then
                itemColor = Drawing.Color.Red
            ElseIf CType(rec("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.RemovedInChildComparer Then
                itemColor = Drawing.Color.Green
            ElseIf CType(rec("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then
                itemColor = Drawing.Color.Blue
            End If
            item.UseItemStyleForSubItems = True
            item.ForeColor = itemColor
            list.Items.Add(item)
        Next
        list.EndUpdate()
        ' The first item is selected and immediately deselected, so the list ends up with no
        ' selection after a refill.
        If list.Items.Count > 0 Then
            list.Items(0).Selected = True
            list.Items(0).Selected = False
        End If
    End Sub
#End Region

#Region " Align Function "
    ''' <summary>
    ''' For each selected function, Removed or Modified rows drop the function in the destination,
    ''' and Added or Modified rows script it from the source and run that script on the destination.
    ''' A Modified function is therefore dropped and recreated. Returns the number of selected
    ''' items, not the number of successful operations.
    ''' </summary>
    Private Function AdAlignFunctions() As Integer
        Dim lvi As ListViewItem
        Dim funcRow As AdChangesList.FunctionsRow
        Dim success As Boolean = False
        If (Me.lsvFunctions.SelectedItems.Count = 0) Then
            FdMsgBox.Information("You must select some functions.")
            Return 0
        End If
        ' Both servers are connected before the database objects are fetched; every align routine
        ' repeats this step, so none of them depends on an earlier call.
        Connection.ConnectServers(_sourceDAInfo, _destDAInfo)
        Dim destDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)
        Dim sourceDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
        Dim sb As New System.Text.StringBuilder
        Dim scriptFunction As New System.Text.StringBuilder
        Me.lgdInfo.FdAddLine("")
        Me.lgdInfo.FdAddLine("ALIGN USER DEFINED FUNCTIONS")
        Me.lgdInfo.FdAddLine("")
        For Each lvi In Me.lsvFunctions.SelectedItems
            funcRow = Me.dstChanges.Functions.FindByName(lvi.Text)
            Me._listObjsToRefreshOnTab.Add(funcRow.Name)

            sb.Remove(0, sb.Length)
            sb.Append(" Object type: FUNCTION ")
            sb.Append(" - Name: " & funcRow.Name.ToUpper)

            ' Only COMException is caught, so a failing drop is logged and the loop goes on, while
            ' any other exception ends the whole operation.
            If funcRow.DiffType = Comparer.ChangeType.RemovedInChildComparer OrElse funcRow.DiffType = Comparer.ChangeType.Modified Then
                Try
                    destDb.UserDefinedFunctions.Item(funcRow.Name).Remove()
                    success = True
                    sb.Append(" - Action: DELETED")
                    sb.Append(vbCrLf)
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: DELATE FAILED!!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                    sb.Append(vbCrLf)
                End Try
            End If

            If funcRow.DiffType = Comparer.ChangeType.AddedInChildComparer OrElse funcRow.DiffType = Comparer.ChangeType.Modified Then
                ' The destination collection is reloaded after the drop, so the creation that
                ' follows works against the current server state; if the drop failed, creation is
                ' still attempted and its error is logged.
                If funcRow.DiffType = Comparer.ChangeType.Modified Then
                    destDb.UserDefinedFunctions.Refresh(True)
                End If

                Try
                    scriptFunction.Remove(0, scriptFunction.Length)
                    ' The CREATE text always comes from the source database, which makes the
                    ' destination match the source.
                    scriptFunction.Append(sourceDb.UserDefinedFunctions.Item(funcRow.Name).Script())
                    destDb.ExecuteImmediate(scriptFunction.ToString, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default, System.Reflection.Missing.Value)
                    sb.Append(" - Action: CREATED")
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: CREATION FAILED !!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                End Try
            End If
            Me.lgdInfo.FdAddLine(sb.ToString)
        Next

        Return Me.lsvFunctions.SelectedItems.Count

    End Function
#End Region

#Region " Align Stored Procedure "
    ''' <summary>
    ''' Same drop-then-create sequence as AdAlignFunctions, applied to stored procedures: Removed
    ''' drops, Added creates from the source script, and Modified does both. Returns the selected
    ''' item count.
    ''' </summary>
    Private Function AdAlignProcedures() As Integer
        Dim lvi As ListViewItem
        Dim procedureRow As AdChangesList.ProceduresRow
        Dim success As Boolean = False
        If (Me.lsvProcedures.SelectedItems.Count = 0) Then
            FdMsgBox.Information("You must select some stored procedures.")

            Return 0
        End If
        Connection.ConnectServers(_sourceDAInfo, _destDAInfo)
        Dim destDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)
        Dim sourceDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
        Dim sb As New System.Text.StringBuilder
        Dim scriptFunction As New System.Text.StringBuilder
        Me.lgdInfo.FdAddLine("")
        Me.lgdInfo.FdAddLine("ALIGN STORED PROCEDURE")
        Me.lgdInfo.FdAddLine("")
        For Each lvi In Me.lsvProcedures.SelectedItems
            procedureRow = Me.dstChanges.Procedures.FindByName(lvi.Text)
            Me._listObjsToRefreshOnTab.Add(procedureRow.Name)

            sb.Remove(0, sb.Length)
            sb.Append(" Object Type: STORED PROCEDURE ")
            sb.Append(" - Name: " & procedureRow.Name.ToUpper)

            If procedureRow.DiffType = Comparer.ChangeType.RemovedInChildComparer OrElse procedureRow.DiffType = Comparer.ChangeType.Modified Then
                Try
                    destDb.StoredProcedures.Item(procedureRow.Name).Remove()
                    success = True
                    sb.Append(" - Action: DELETED")
                    sb.Append(vbCrLf)
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: DELATE FAILED!!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                    sb.Append(vbCrLf)
                End Try
            End If

            ' As with functions, a Modified procedure is recreated even when the drop above
            ' failed, and the failure of the create is logged next to the earlier error.
            If procedureRow.DiffType = Comparer.ChangeType.AddedInChildComparer OrElse procedureRow.DiffType = Comparer.ChangeType.Modified Then
                If procedureRow.DiffType = Comparer.ChangeType.Modified Then
                    destDb.StoredProcedures.Refresh(True)
                End If

                Try
                    scriptFunction.Remove(0, scriptFunction.Length)
                    scriptFunction.Append(sourceDb.StoredProcedures.Item(procedureRow.Name).Script())
                    destDb.ExecuteImmediate(scriptFunction.ToString, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default, System.Reflection.Missing.Value)
                    sb.Append(" - Action: CREATED")
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: CREATION FAILED !!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                End Try
            End If
            Me.lgdInfo.FdAddLine(sb.ToString)
        Next

        Return Me.lsvProcedures.SelectedItems.Count
    End Function
#End Region

#Region " Align Tables (from source to destination or reverse) "
    ''' =========================================================
    ''' <summary>
    ''' Allineamento delle tabelle: se da destinazione allora vengono cancellate 
    ''' e quindi aggiunte, altrimenti semplicemente aggiunte, ma senza righe.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' =========================================================
    Private Function AdAlignTables(ByVal list As ListView) As Integer
        ' Returns the number of selected items. For the source list only rows typed
        ' AddedInChildComparer do anything. For the destination list, removed tables are dropped
        ' and modified tables are dropped and recreated, but only when their recorded row count is
        ' 0; a modified table that holds rows is skipped without a log line.
        Dim lvi As ListViewItem
        Dim rec As AdChangesList._TablesRow
        If (list.SelectedItems.Count = 0) Then
            FdMsgBox.Information("You must select some tables.")
            Return 0
        End If
        ' The log header depends on which list the call came from.
        If list Is Me.lsvTablesSource Then
            Me.lgdInfo.FdAddLine("")
            Me.lgdInfo.FdAddLine("COPY TABLE SOURCE ON DESTINATION")
            Me.lgdInfo.FdAddLine("")
        Else
            Me.lgdInfo.FdAddLine("")
            Me.lgdInfo.FdAddLine("ALIGN TABLES (WITHOUT ROWS) WITH SOURCE")
            Me.lgdInfo.FdAddLine("")
        End If
        For Each lvi In list.SelectedItems
            rec = Me.dstChanges._Tables.FindByName(lvi.Text)
            Me._listObjsToRefreshOnTab.Add(rec.Name)
            If rec.DiffType = Comparer.ChangeType.AddedInChildComparer Then
                AdAddTables(rec)
            ElseIf rec.DiffType = Comparer.ChangeType.RemovedInChildComparer Then
                AdRemoveTables(rec)
            ElseIf rec.DiffType = Comparer.ChangeType.Modified AndAlso list Is Me.lsvTablesDestination Then
                If rec.Rows = 0 Then
                    AdRemoveTables(rec)
                    '-- Questo refresh è necessario
                    '-- perchè i ID di oggetti potrebbero 
                    '-- essere modificati dopo l'eliminazione della tabella
                    Me._destDAInfo.Server.Databases.Item(Me._destDAInfo.Info.DatabaseName).Tables.Refresh()
                    AdAddTables(rec)
                End If
            End If

        Next

        ' Counts selections, not successes, so the caller refreshes even when every table was
        ' skipped.
        Return list.SelectedItems.Count
    End Function
#End Region

#Region " Remove Tables "
#Region " Remove Method "
    ''' <summary>
    ''' Drops one destination table when its DiffType is RemovedInChildComparer or Modified. The
    ''' live row count is checked first, so a table that still holds data is never dropped. Foreign
    ''' keys and dependent views are cleared before the drop. For any other DiffType only an empty
    ''' log line is written.
    ''' </summary>
    Private Sub AdRemoveTables(ByVal row As AdChangesList._TablesRow)
        Dim success As Boolean = False
        Connection.ConnectServers(_sourceDAInfo, _destDAInfo)
        Dim destDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)
        Dim sb As New System.Text.StringBuilder
        If row.DiffType = Comparer.ChangeType.RemovedInChildComparer OrElse row.DiffType = Comparer.ChangeType.Modified Then
            sb.Remove(0, sb.Length)
            sb.Append(" Object Type: TABLE ")
            sb.Append(" - Name: " & row.Name.ToUpper)

            Try
                Dim table As SQLDMO.Table2
                table = destDb.Tables.Item(row.Name)

                ' This reads the current destination row count from the server, independently of
                ' the count stored in the change row.
                If table.Rows > 0 Then
                    sb.Append(" -  Action: DELETE FAILS BECAUSE TABLE HAS ROWS")
                Else
                    ' Views and foreign keys that refer to the table, or that the table holds, are
                    ' removed first so the drop is not refused for them.
                    AdRemoveDependency(destDb, table)
                    destDb.Tables.Item(row.Name).Remove()
                    success = True
                    sb.Append(" - Action: DELETED")
                    sb.Append(vbCrLf)
                End If

            Catch ex As System.Runtime.InteropServices.COMException
                sb.Append(" - Action: DELETE FAILS!!!")
                sb.Append(vbCrLf & " Error description: " & ex.Message)
                sb.Append(vbCrLf)
            End Try
        End If
        Me.lgdInfo.FdAddLine(sb.ToString)
    End Sub
#End Region

#Region " Remove Dependency methods "
    ''' <summary>
    ''' Clears what ties a table to others before it is dropped. The first pass walks the objects
    ''' one level below it: rows whose type column is 4 are looked up and removed as views, and for
    ''' rows of type 8 every foreign key in that table referencing this one is dropped. The second
    ''' pass walks the tables it depends on and drops this table's own foreign keys to them.
    ''' </summary>
    Private Sub AdRemoveDependency(ByVal db As SQLDMO.Database2, ByVal table As SQLDMO.Table2)
        ' QueryResults rows and columns are 1-based, hence the counter starting at 1 and running
        ' up to Rows inclusive; column 1 holds the object type and column 2 the name.
        Dim objects As SQLDMO.QueryResults2 = table.EnumDependencies(SQLDMO.SQLDMO_DEPENDENCY_TYPE.SQLDMODep_Children Or SQLDMO.SQLDMO_DEPENDENCY_TYPE.SQLDMODep_FirstLevelOnly)
        Dim i As Integer = 1
        Dim row As Integer = objects.Rows
        Dim table2 As SQLDMO.Table2

        While (i <= row)
            If (objects.GetColumnDouble(i, 1) = 4) Then
                db.Views.Item(Common.GetStringFromQueryResultField(objects, i, 2)).Remove()
            ElseIf objects.GetColumnDouble(i, 1) = 8 Then
                table2 = db.Tables.Item(Common.GetStringFromQueryResultField(objects, i, 2))
                Dim keys As Hashtable = Comparer.GetKeys(table2, Comparer.KeyType.Foreign, False)
                Dim key1 As SQLDMO.Key
                For Each keyName As String In keys.Keys
                    key1 = DirectCast(keys(keyName), SQLDMO.Key)
                    ' The comparison ignores case and assumes the dbo owner: for table Orders it
                    ' matches "[dbo].[Orders]" and also "[DBO].[orders]", but not a key pointing
                    ' to a table of another owner.
                    If (String.Compare(key1.ReferencedTable, "[dbo].[" & table.Name & "]", True) = 0) Then
                        table2.Keys.Item(key1.Name).Remove()
                    End If
                Next
            End If
            i = i + 1
        End While

        objects = table.EnumDependencies(SQLDMO.SQLDMO_DEPENDENCY_TYPE.SQLDMODep_Parents Or SQLDMO.SQLDMO_DEPENDENCY_TYPE.SQLDMODep_FirstLevelOnly)
        i = 1
        row = objects.Rows
        While (i <= row)
            If (objects.GetColumnDouble(i, 1) = 8) Then
                ' The keys of this table are re-read for every parent row, and only the keys
                ' pointing at that row's table are dropped.
                Dim keys As Hashtable = Comparer.GetKeys(table, Comparer.KeyType.Foreign, False)
                Dim key1 As SQLDMO.Key
                For Each keyName As String In keys.Keys
                    key1 = DirectCast(keys(keyName), SQLDMO.Key)
                    If (String.Compare(key1.ReferencedTable, "[dbo].[" & Common.GetStringFromQueryResultField(objects, i, 2) & "]", True) = 0) Then
                        table.Keys.Item(key1.Name).Remove()
                    End If
                Next
            End If
            i = i + 1
        End While

        ' Reloaded so that later lookups by name in these collections do not find the objects just
        ' removed.
        db.Views.Refresh(True)
        db.Tables.Refresh(True)
    End Sub
#End Region
#End Region

#Region " Add Tables "
    ''' <summary>
    ''' Creates one table in the destination from the source definition when its DiffType is
    ''' AddedInChildComparer or Modified. The script includes triggers, indexes, checks, defaults,
    ''' primary and unique keys; foreign keys are not part of it, so relations have to be aligned on
    ''' their own tab.
    ''' </summary>
    Private Sub AdAddTables(ByVal row As AdChangesList._TablesRow)
        Dim success As Boolean = False
        Connection.ConnectServers(_sourceDAInfo, _destDAInfo)
        Dim destDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)
        Dim sourceDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
        Dim sb As New System.Text.StringBuilder
        Dim sbScriptTable As New System.Text.StringBuilder

        If row.DiffType = Comparer.ChangeType.AddedInChildComparer OrElse row.DiffType = Comparer.ChangeType.Modified Then
            sb.Remove(0, sb.Length)
            sb.Append(" Object Type: TABLE ")
            sb.Append(" - Nome: " & row.Name.ToUpper)
            Try
                sbScriptTable.Remove(0, sbScriptTable.Length)
                sbScriptTable.Append(sourceDb.Tables.Item(row.Name).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Checks Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Defaults Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_PrimaryKey Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_UniqueKeys))
                ' The generated script writes max-length columns with a length of -1. These
                ' replacements turn, for example, "[nvarchar] (-1)" into "[nvarchar] (max)" so the
                ' destination server accepts the CREATE TABLE.
                Dim strSp As String = sbScriptTable.ToString.Replace("[varchar] (-1)", "[varchar] (max)")
                strSp = strSp.Replace("[nvarchar] (-1)", "[nvarchar] (max)")
                strSp = strSp.Replace("[varbinary] (-1)", "[varbinary] (max)")
                destDb.ExecuteImmediate(strSp, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default, System.Reflection.Missing.Value)
                sb.Append(" - Action: CREATED")
            Catch ex As System.Runtime.InteropServices.COMException
                sb.Append(" - Action: CREATION FAILED!!!")
                sb.Append(vbCrLf & " Error description: " & ex.Message)
            End Try
        End If
        Me.lgdInfo.FdAddLine(sb.ToString)
    End Sub
#End Region

#Region " Align Relations "
    ''' <summary>
    ''' Drops and/or recreates the selected foreign keys on the destination table named in each
    ''' change row, scripting new keys from the same table in the source. Returns the number of
    ''' selected items.
    ''' </summary>
    Private Function AdAlignRelations() As Integer
        Dim lvi As ListViewItem
        Dim rec As AdChangesList.TableFKeysRow
        Dim success As Boolean = False

        If (lsvRelations.SelectedItems.Count = 0) Then
            FdMsgBox.Information("You must select some relations.")
            Return 0
        End If
        Connection.ConnectServers(_sourceDAInfo, _destDAInfo)
        Dim destDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)
        Dim sourceDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
        Dim sb As New System.Text.StringBuilder
        Dim scriptFunction As New System.Text.StringBuilder
        Me.lgdInfo.FdAddLine("")
        Me.lgdInfo.FdAddLine("ALIGN RELATIONS ")
        Me.lgdInfo.FdAddLine("")
        For Each lvi In lsvRelations.SelectedItems
            ' Rows are found through a filter expression, with single quotes doubled so a name
            ' like O'Key becomes 'O''Key' and does not break the filter; the first match is taken.
            rec = CType(Me.dstChanges.TableFKeys.Select("name ='" & lvi.Text.Replace("'", "''") & "'")(0), AdChangesList.TableFKeysRow)
            Me._listObjsToRefreshOnTab.Add(rec.Name)

            sb.Remove(0, sb.Length)
            sb.Append(" Object Type: RELATION ")
            sb.Append(" - Name: " & rec.Name.ToUpper)

            If rec.DiffType = Comparer.ChangeType.RemovedInChildComparer OrElse rec.DiffType = Comparer.ChangeType.Modified Then
                Try
                    Dim tbl As SQLDMO.Table2 = destDb.Tables.Item(rec.TableName)
                    tbl.Keys.Item(rec.Name).Remove()
                    If rec.DiffType = Comparer.ChangeType.Modified Then
                        ' Reloads the key collection after a Modified key is dropped, before the
                        ' same key is scripted in again below.
                        tbl.Keys.Refresh(True)
                    End If
                    success = True
                    sb.Append(" - Action: DELETED")
                    sb.Append(vbCrLf)
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: DELATE FAILED!!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                    sb.Append(vbCrLf)
                End Try
            End If

            If rec.DiffType = Comparer.ChangeType.AddedInChildComparer OrElse rec.DiffType = Comparer.ChangeType.Modified Then
                Try
                    ' The key script is taken from the source table with the same name, so it
                    ' recreates the relation exactly as the source defines it.
                    Dim tbl As SQLDMO.Table2 = sourceDb.Tables.Item(rec.TableName)
                    scriptFunction.Remove(0, scriptFunction.Length)
                    scriptFunction.Append(tbl.Keys.Item(rec.Name).Script())
                    destDb.ExecuteImmediate(scriptFunction.ToString, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default, System.Reflection.Missing.Value)
                    sb.Append(" - Action: CREATED")
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: CREATION FAILED !!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                End Try
            End If
            Me.lgdInfo.FdAddLine(sb.ToString)
        Next

        Return Me.lsvRelations.SelectedItems.Count
    End Function
#End Region

#Region " Align Views "
    ''' <summary>
    ''' Same drop-then-create sequence for views; the source script also carries the view's
    ''' triggers, indexes and all declarative constraints. Returns the selected item count.
    ''' </summary>
    Private Function AdAlignViews() As Integer
        Dim lvi As ListViewItem
        Dim rec As AdChangesList.ViewsRow
        Dim success As Boolean = False
        If (lsvViews.SelectedItems.Count = 0) Then
            FdMsgBox.Information("You must select some views.")
            Return 0
        End If
        Connection.ConnectServers(_sourceDAInfo, _destDAInfo)
        Dim destDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)
        Dim sourceDb As SQLDMO.Database2 = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
        Dim sb As New System.Text.StringBuilder
        Dim scriptFunction As New System.Text.StringBuilder
        Me.lgdInfo.FdAddLine("")
        Me.lgdInfo.FdAddLine("ALIGN VIEWS")
        Me.lgdInfo.FdAddLine("")
        For Each lvi In Me.lsvViews.SelectedItems
            rec = Me.dstChanges.Views.FindByName(lvi.Text)
            Me._listObjsToRefreshOnTab.Add(rec.Name)

            sb.Remove(0, sb.Length)
            sb.Append(" Object Type: VIEW ")
            sb.Append(" - Name: " & rec.Name.ToUpper)

            If rec.DiffType = Comparer.ChangeType.RemovedInChildComparer OrElse rec.DiffType = Comparer.ChangeType.Modified Then
                Try
                    destDb.Views.Item(rec.Name).Remove()
                    success = True
                    sb.Append(" - Action: DELETED")
                    sb.Append(vbCrLf)
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: DELATE FAILED!!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                    sb.Append(vbCrLf)
                End Try
            End If

            If rec.DiffType = Comparer.ChangeType.AddedInChildComparer OrElse rec.DiffType = Comparer.ChangeType.Modified Then
                ' The views collection is reloaded after the drop so the destination reflects the
                ' removal before the view is created again.
                If rec.DiffType = Comparer.ChangeType.Modified Then
                    destDb.Views.Refresh(True)
                End If

                Try
                    scriptFunction.Remove(0, scriptFunction.Length)
                    scriptFunction.Append(sourceDb.Views.Item(rec.Name).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes Or SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_All))
                    destDb.ExecuteImmediate(scriptFunction.ToString, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default, System.Reflection.Missing.Value)
                    sb.Append(" - Action: CREATED")
                Catch ex As System.Runtime.InteropServices.COMException
                    sb.Append(" - Action: CREATION FAILED !!!")
                    sb.Append(vbCrLf & " Error description: " & ex.Message)
                End Try
            End If
            Me.lgdInfo.FdAddLine(sb.ToString)
        Next

        Return Me.lsvViews.SelectedItems.Count
    End Function
#End Region

#Region " Refresh current tablist "
    ''' <summary>
    ''' When auto-refresh is checked, it re-compares only the kind of object on the visible tab and
    ''' empties the touched list, since the fresh data replaces those marks. The tabs are always
    ''' redrawn, so with auto-refresh off the lists keep their old rows and the touched flags stay
    ''' visible.
    ''' </summary>
    Private Sub AdRefreshCurrentTab()
        If Me.chkAutoRefresh.Checked Then
            Dim oldCursor As Cursor = Me.Cursor
            Me.Cursor = Cursors.WaitCursor

            Me._listObjsToRefreshOnTab.Clear()

            Dim sourceDb, destDb As SQLDMO.Database2
            sourceDb = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
            destDb = Connection.GetDatabaseByName(_destDAInfo.Server, _destDAInfo.Info.DatabaseName)

            ' Each Comparer call writes into the shared dstChanges and dstCompareObjectList, which
            ' the redraw below reads.
            If Me.tbcAlign.SelectedTab Is Me.tbpFunctions Then
                Comparer.CompareDBFunctions(sourceDb, destDb, Me.dstChanges, Me.dstCompareObjectList, True, True, False)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpProcedures Then
                Comparer.CompareProcedures(sourceDb, destDb, Me.dstChanges, Me.dstCompareObjectList, True, True, False)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpTables Then
                Comparer.CompareTables(sourceDb, destDb, Me.dstChanges, Me.dstCompareObjectList, True, True, False)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpRelations Then
                ' The Relations tab is refreshed with CompareTables, the same call used for the
                ' Tables tab.
                Comparer.CompareTables(sourceDb, destDb, Me.dstChanges, Me.dstCompareObjectList, True, True, False)
            ElseIf Me.tbcAlign.SelectedTab Is Me.tbpViews Then
                Comparer.CompareViewes(sourceDb, destDb, Me.dstChanges, Me.dstCompareObjectList, True, True, False)
            End If

            Me.Cursor = oldCursor
        End If
        Me.AdRefreshVisualization()
    End Sub
#End Region

#Region " Refresh visualization grid "
    ''' <summary>
    ''' Adds a tab for each non-empty change table in the fixed order Functions, Procedures, Tables,
    ''' Relations, Views. It fills only the list of the first tab added; the others are filled when
    ''' the user switches to them. If no tab is added, it may run one full comparison and try again
    ''' before reporting identical databases.
    ''' </summary>
    Private Sub AdRefreshVisualization()
        Dim complexTable As DataTable = Nothing
        Dim simpleTable As ListView = Nothing
        Dim oldCursor As Cursor = Me.Cursor
        ' Static, so its value persists between calls on this form; it makes sure the fallback
        ' full comparison below runs at most once per empty result.
        Static comparedFromCode As Boolean
        Me.Cursor = Cursors.WaitCursor

        Me._isManualSelection = False
        Me.tbcAlign.TabPages.Clear()

        ' The first non-empty kind decides which table and list get filled. For example, with no
        ' function changes but some procedure changes, Procedures becomes both the first tab and
        ' the list filled here.
        If Me.dstChanges.Functions.Count <> 0 Then
            complexTable = Me.dstChanges.Functions
            simpleTable = Me.lsvFunctions
            Me.tbcAlign.TabPages.Add(Me.tbpFunctions)
        End If

        If Me.dstChanges.Procedures.Count <> 0 Then
            If Me.tbcAlign.TabPages.Count = 0 Then
                complexTable = Me.dstChanges.Procedures
                simpleTable = Me.lsvProcedures
            End If
            Me.tbcAlign.TabPages.Add(Me.tbpProcedures)
        End If

        ' The Tables tab is added only if at least one table row is not a relation-only change;
        ' the loop exits at the first such row. If every row is relation-only, the tab is left
        ' out.
        If Me.dstChanges._Tables.Count <> 0 Then
            Dim foundOnlyRelationChanged As Boolean = False
            Dim rec As AdChangesList._TablesRow
            For Each rec In Me.dstChanges._Tables.Rows
                If Comparer.AdIsOnlyRelationChanged(rec, Me.dstChanges) Then
                    foundOnlyRelationChanged = True
                Else
                    foundOnlyRelationChanged = False
                    Exit For
                End If
            Next
            If Not foundOnlyRelationChanged Then
                If Me.tbcAlign.TabPages.Count = 0 Then
                    complexTable = Me.dstChanges._Tables
                End If
                Me.tbcAlign.TabPages.Add(Me.tbpTables)
            End If
        End If

        If Me.dstChanges.TableFKeys.Count <> 0 Then
            If Me.tbcAlign.TabPages.Count = 0 Then
                complexTable = Me.dstChanges.TableFKeys
                simpleTable = Me.lsvRelations
            End If
            Me.tbcAlign.TabPages.Add(Me.tbpRelations)
        End If

        If Me.dstChanges.Views.Count <> 0 Then
            If Me.tbcAlign.TabPages.Count = 0 Then
                complexTable = Me.dstChanges.Views
                simpleTable = Me.lsvViews
            End If
            Me.tbcAlign.TabPages.Add(Me.tbpViews)
        End If

        If Me.tbcAlign.TabPages.Count > 0 Then
            ' The Tables tab uses its own two-list fill and hides the Action and Detail buttons,
            ' while other tabs use the single list chosen above.
            If Me.tbcAlign.TabPages(0) Is Me.tbpTables Then
                Me.AdFillTablesListView(complexTable)
                Me.btnAction.Visible = False
                Me.btnDetail.Visible = False
            Else
                Me.AdFillGenericListView(simpleTable, complexTable)
                Me.btnAction.Visible = True
                Me.btnAction.Enabled = True
            End If
            Me._isManualSelection = True
            ' Once something is shown, a later empty result may again trigger the automatic full
            ' comparison.
            Me._fromGlobalCompare = False

        ElseIf Not Me._fromGlobalCompare AndAlso Not comparedFromCode AndAlso Comparer.CompareDatabases(Me._sourceDAInfo, _
                                                Me._destDAInfo, dstChanges, dstCompareObjectList, True, False) = 1 Then
            ' Trace: the first empty pass with no recent global compare finds CompareDatabases
            ' returning 1, sets this flag and recurses. If that second pass is still empty, the
            ' flag makes it fall to the branch below, which resets it and reports identical
            ' databases.
            comparedFromCode = True
            Me.AdRefreshVisualization()
        Else
            comparedFromCode = False
            FdMsgBox.Information("Databases are identical.")
            Me._isDatabaseIdentical = True
        End If

        Me.Cursor = oldCursor
    End Sub
#End Region

#Region " Detail Functions "

    ''' <summary>
    ''' Opens the detail dialog for the first selected destination table, which the Detail button is
    ''' only shown for when that table is Modified. The table is marked as touched, and the current
    ''' tab is refreshed behind a wait dialog after the detail form closes.
    ''' </summary>
    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        Dim tblDForm As New TablesDetailsForm
        ' Requires a selected item in the destination list; the Detail button is made visible only
        ' from that list's selection handler.
        Dim tableName As String = Me.lsvTablesDestination.SelectedItems(0).Text
        tblDForm.DatasetChanges = Me.dstChanges
        tblDForm.SourceDAInfo = Me._sourceDAInfo
        tblDForm.DestinationDAInfo = Me._destDAInfo
        tblDForm.TableName = tableName
        Me._listObjsToRefreshOnTab.Add(tableName)
        tblDForm.ShowDialog(Me)
        tblDForm.Dispose()

        Dim _form As New Vellelio.UI.FdWaitDialog
        _form.FdShowButtonAbort = False
        _form.FdShowProgressBar = False
        _form.FdMessage = "Attendere... Aggiornamento in corso."
        _form.FdShow(Me)
        Me.AdRefreshCurrentTab()
        _form.FdClose()
    End Sub


    ''' <summary>
    ''' The Detail button appears only for tables changed in both databases; added or removed tables
    ''' have nothing to compare in detail.
    ''' </summary>
    Private Sub lsvTablesDestination_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTablesDestination.SelectedIndexChanged
        If Me.lsvTablesDestination.SelectedItems.Count > 0 Then
            Dim row As AdChangesList._TablesRow = Me.dstChanges._Tables.FindByName(Me.lsvTablesDestination.SelectedItems(0).Text)
            Me.btnDetail.Visible = (row.DiffType = Comparer.ChangeType.Modified)
        End If
    End Sub

    ''' <summary>
    ''' Picking a table in the source list always hides Detail, because details are reached from the
    ''' destination side.
    ''' </summary>
    Private Sub lsvTablesSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTablesSource.SelectedIndexChanged
        Me.btnDetail.Visible = False
    End Sub
#End Region

#Region " Generate Script "
    ''' <summary>
    ''' Passes both connections and the current change data to ScriptClass.Generate, so the script
    ''' reflects the last comparison rather than any later server state.
    ''' </summary>
    Private Sub btnGenerateScripts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateScripts.Click
        ScriptClass.Generate(Me._sourceDAInfo, Me._destDAInfo, Me.dstChanges, Me.DatasetCompareObjectList)
    End Sub

#End Region

End Class
