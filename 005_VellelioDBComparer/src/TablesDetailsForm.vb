' Shows one table, looked up by the same name in a source and a destination SQL Server database,
' side by side, and lets the user bring the destination in line with the source through SQL-DMO.
' Load connects both servers, resolves both tables and calls AdRefresh. AdRefresh reloads the
' destination table, reruns IsTableEqual so this table's rows in the shared AdChangesList are
' rewritten, and fills only the tab currently shown. Each action alters the destination and then
' calls AdRefresh: copying or deleting columns, editing one in the grid, setting or dropping the
' primary key, and copying or dropping keys, indexes, checks and triggers. The colours and enabled
' buttons therefore follow the latest comparison. The nested AdColumnMember wraps one column for a
' PropertyGrid and raises an event after each edit so the form can refresh.
Imports System.ComponentModel
Imports Vellelio.WinForm.Language

Friend Class TablesDetailsForm

    ''' <summary>
    ''' Comparison result set from outside through DatasetChanges. Its TableColumns, TablePKeys,
    ''' TableUKeys, TableIndexes, TableChecks and TableTriggers rows, found by table name and
    ''' element name, decide colours, menu items and which elements the action buttons act on.
    ''' IsTableEqual rewrites its _Tables row.
    ''' </summary>
    Private dstChanges As AdChangesList
    Private _sourceDAInfo As DataAccessInfo
    Private _destinationDAInfo As DataAccessInfo
    Private _tableName As String
    ''' <summary>
    ''' The menu text doubles as state: cmnDestination_Popup sets mniPrimaryKey.Text to one of these
    ''' two constants, and mniPrimaryKey_Click compares the text with PKSetText to decide whether a
    ''' new key is created after the old one is dropped.
    ''' </summary>
    Private Const PKSetText As String = "Imposta PK"
    Private Const PKRemoveText As String = "Rimuovi PK"
    Private _tblSource As SQLDMO.Table2
    Private _tblDestination As SQLDMO.Table2
    ''' <summary>
    ''' False until Load has finished its first AdRefresh, so the SelectedIndexChanged handlers of
    ''' the two lists and of the tab control ignore events raised while the form is being filled.
    ''' </summary>
    Private _initTerminate As Boolean

    ''' <summary>
    ''' Both database objects are kept so AdRefresh can refresh the destination's Tables collection,
    ''' and so the copy actions can run scripts against the destination with ExecuteImmediate.
    ''' </summary>
    Private _dbDestination As SQLDMO.Database2
    Private _dbSource As SQLDMO.Database2

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DatasetChanges, SourceDAInfo, DestinationDAInfo and TableName must all be set before the
    ''' form is shown, since Load reads every one of them.
    ''' </summary>
    Public Property DatasetChanges() As AdChangesList
        Get
            Return dstChanges
        End Get
        Set(ByVal Value As AdChangesList)
            dstChanges = Value
        End Set
    End Property

    Friend Property SourceDAInfo() As DataAccessInfo
        Get
            Return _sourceDAInfo
        End Get
        Set(ByVal Value As DataAccessInfo)
            _sourceDAInfo = Value
        End Set
    End Property

    Friend Property DestinationDAInfo() As DataAccessInfo
        Get
            Return _destinationDAInfo
        End Get
        Set(ByVal Value As DataAccessInfo)
            _destinationDAInfo = Value
        End Set
    End Property

    Public Property TableName() As String
        Get
            Return _tableName
        End Get
        Set(ByVal Value As String)
            _tableName = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared WithEvents so an edit made through the destination property grid raises
    ''' CurrentColumnChanged into this form. It is disposed and replaced each time the destination
    ''' selection changes.
    ''' </summary>
    Private WithEvents _destinationSelectedCol As AdColumnMember

    Private Sub AdTablesDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _initTerminate = False
        ' Both servers are connected before any lookup. The same _tableName is then used to
        ' resolve the table in each database.
        Connection.ConnectServers(_sourceDAInfo, _destinationDAInfo)
        Me._dbDestination = Connection.GetDatabaseByName(_destinationDAInfo.Server, _destinationDAInfo.Info.DatabaseName)
        _dbSource = Connection.GetDatabaseByName(_sourceDAInfo.Server, _sourceDAInfo.Info.DatabaseName)
        _tblSource = _dbSource.Tables.Item(_tableName)
        _tblDestination = _dbDestination.Tables.Item(_tableName)
        Me.Text = "Informazioni tabella - " & _tblDestination.Name
        AdRefresh()
        ' Set only after the first fill, so selection events raised while the lists are filled do
        ' not build property-grid wrappers.
        _initTerminate = True
    End Sub

    ''' <summary>
    ''' Rebuilds one column list from a table and keeps the user's selection across the rebuild. The
    ''' selected names are saved first, the list is cleared and refilled, and then each item whose
    ''' name is still present is selected again. For example, with Id and Code selected, dropping
    ''' Code leaves only Id selected after the refresh.
    ''' </summary>
    Private Sub AdFillListView(ByVal list As ListView, ByVal tbl As SQLDMO.Table2)

        Dim selectedCols() As String = Nothing
        If list.SelectedItems.Count > 0 Then
            ReDim selectedCols(list.SelectedItems.Count - 1)
            For i As Integer = 0 To list.SelectedItems.Count - 1
                selectedCols(i) = list.SelectedItems(i).Text
            Next
        End If

        list.BeginUpdate()
        list.Items.Clear()

        For Each col As SQLDMO.Column2 In tbl.Columns
            Dim changeRow As AdChangesList.TableColumnsRow
            changeRow = dstChanges.TableColumns.FindByTableNameName(_tableName, col.Name)
            Dim arColData() As String
            Dim dtLvItem As ListViewItem
            ' Primary key columns get image index 0 from the list's image list; other columns get
            ' no image.
            If col.InPrimaryKey Then
                arColData = New String() {col.Name, col.ID.ToString, col.Datatype, col.Length.ToString}
                dtLvItem = New ListViewItem(arColData, 0)
            Else
                arColData = New String() {col.Name, col.ID.ToString, col.Datatype, col.Length.ToString}
                dtLvItem = New ListViewItem(arColData)
            End If
            ' The datatype is appended after the four values already in the item, so each row
            ' carries five columns of text.
            dtLvItem.SubItems.Add(col.Datatype)
            ' A column with no change row for this table is drawn in the normal text colour; Added
            ' is red, Removed green and Modified blue. The popups treat Added as a column that can
            ' be copied from the source and Removed as one that can be deleted from the
            ' destination.
            If changeRow Is Nothing Then
                dtLvItem.ForeColor = SystemColors.ControlText
            Else
                If changeRow.DiffType = Comparer.ChangeType.Added Then
                    dtLvItem.ForeColor = Color.Red
                ElseIf changeRow.DiffType = Comparer.ChangeType.Removed Then
                    dtLvItem.ForeColor = Color.Green
                ElseIf changeRow.DiffType = Comparer.ChangeType.Modified Then
                    dtLvItem.ForeColor = Color.Blue
                End If
            End If

            list.Items.Add(dtLvItem)

        Next
        list.EndUpdate()

        ' Matching uses Array.IndexOf on the exact item text, so a column whose name changed is
        ' not selected again.
        If Not selectedCols Is Nothing Then
            For Each lvi As ListViewItem In list.Items
                If Array.IndexOf(Of String)(selectedCols, lvi.Text) >= 0 Then
                    lvi.Selected = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds a detached column that mirrors colSource. It walks the SQL-DMO Properties collection
    ''' by 1-based index and copies each value that is readable on the source and writable on the
    ''' new column, using the same index on both Column2 objects. A COMException on a single
    ''' property is swallowed, so the remaining properties are still copied.
    ''' </summary>
    Private Function AdCloneColumn(ByVal colSource As SQLDMO.Column2) As SQLDMO.Column2

        Dim newCol As SQLDMO.Column2 = New SQLDMO.Column2Class()
        For i As Integer = 1 To colSource.Properties.Count
            If colSource.Properties.Item(i).Get Then
                If newCol.Properties.Item(i).Set Then
                    Try
                        newCol.Properties.Item(i).Value = colSource.Properties.Item(i).Value
                    Catch ex As System.Runtime.InteropServices.COMException
                        ' ok, no probs
                    End Try
                End If
            End If
        Next
        Return newCol
    End Function

    ''' <summary>
    ''' Returns the ID of the last entry of the 1-based Columns collection; for a table with 5
    ''' columns it reads Item(5).ID.
    ''' </summary>
    Private Function AdGetMaxTableID(ByVal table As SQLDMO.Table2) As Integer
        Return table.Columns.Item(table.Columns.Count).ID
    End Function

    ''' <summary>
    ''' Central reload, run after Load, after every action and on every tab switch.
    ''' </summary>
    Private Sub AdRefresh()
        tbcAlignTable.Refresh()
        Me.Cursor = Cursors.WaitCursor
        ' The collection is refreshed and the table object fetched again, so changes made through
        ' SQL-DMO or ExecuteImmediate are seen. Only the destination is reloaded, because every
        ' action in this form writes to the destination.
        _dbDestination.Tables.Refresh(True)
        ' fix per aggiornamento dello schema della tabella
        _tblDestination = _dbDestination.Tables.Item(_tableName)
        ' Passing True for refreshRelatedObj and saveIncoherence makes the comparison carry on
        ' past the first difference and write its findings for this table into dstChanges. The
        ' lists and buttons below read those rows.
        IsTableEqual(_tblSource, Me._tblDestination, Me.dstChanges, True, True)
        ' dstChanges holds the rows of every compared table (a table only in one database has a row
        ' for each of its columns): only this table's column rows hold back its other tabs.
        Dim columnsAligned As Boolean = dstChanges.TableColumns.Select("TableName = '" & _tableName.Replace("'", "''") & "'").Length = 0
        ' Only the visible tab is filled. The others are filled when
        ' tbcAlignTable_SelectedIndexChanged calls this method after the user switches to them.
        If tbcAlignTable.SelectedTab Is tbpColumns Then

            AdFillListView(lsvTableSource, Me._tblSource)
            AdFillListView(lsvTableDestination, Me._tblDestination)
        ElseIf tbcAlignTable.SelectedTab Is tbpIndexes Then
            ' --------------------------------------------------------
            'fill lv Indexes ;)
            ' -------------------------------------------------------

            Dim ignoreKeysDestination() As Comparer.ChangeType = New Comparer.ChangeType() {Comparer.ChangeType.Removed}
            Dim ignoreKeysSource() As Comparer.ChangeType = New Comparer.ChangeType() {Comparer.ChangeType.Added}
            ' The source-side control receives Removed as the type to ignore and the
            ' destination-side control receives Added; checks and triggers below use the same
            ' pairing.
            AdFillIndexes(cntIndexesSource, Me._tblSource, ignoreKeysDestination)
            AdFillIndexes(cntIndexesDestination, Me._tblDestination, ignoreKeysSource)
            ' Copying or deleting keys, checks and triggers stays disabled while any column
            ' difference row of this table exists, so its columns have to be aligned first.
            cntIndexesSource.AdIsActionEnabled = columnsAligned
            cntIndexesDestination.AdIsActionEnabled = columnsAligned
        ElseIf tbcAlignTable.SelectedTab Is tbpCheck Then
            Dim ignoreCheckSource() As Comparer.ChangeType = New Comparer.ChangeType() {Comparer.ChangeType.Removed}
            Dim ignoreCheckDestination() As Comparer.ChangeType = New Comparer.ChangeType() {Comparer.ChangeType.Added}
            AdFillChecks(cntCheckSource, Me._tblSource, ignoreCheckSource)
            AdFillChecks(cntCheckDestination, Me._tblDestination, ignoreCheckDestination)
            cntCheckSource.AdIsActionEnabled = columnsAligned
            cntCheckDestination.AdIsActionEnabled = columnsAligned
        ElseIf tbcAlignTable.SelectedTab Is tbpTriggers Then

            Dim ignoreTrgSource() As Comparer.ChangeType = New Comparer.ChangeType() {Comparer.ChangeType.Removed}
            Dim ignoreTrgDestination() As Comparer.ChangeType = New Comparer.ChangeType() {Comparer.ChangeType.Added}
            AdFillTriggers(cntTriggersSource, Me._tblSource, ignoreTrgSource)
            AdFillTriggers(cntTriggersDestination, Me._tblDestination, ignoreTrgDestination)
            cntTriggersSource.AdIsActionEnabled = columnsAligned
            cntTriggersDestination.AdIsActionEnabled = columnsAligned
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills one side's index tab with two calls into the same control. The first passes the
    ''' table's primary keys with the TablePKeys rows and True as the last argument; the second
    ''' passes its indexes with the TableIndexes rows and False. When a Hashtable is empty, the
    ''' array gets upper bound -1, which in VB is a zero-length array.
    ''' </summary>
    Private Sub AdFillIndexes(ByVal cnt As TableElementListControl, ByVal table As SQLDMO.Table2, ByVal ignoreDiffType() As Comparer.ChangeType)

        Dim keys As Hashtable
        keys = Comparer.GetKeys(table, Comparer.KeyType.Primary, True)
        Dim arKeys(keys.Keys.Count - 1) As String
        keys.Keys.CopyTo(arKeys, 0)
        cnt.AdFill(table.Name, arKeys, dstChanges.TablePKeys, ignoreDiffType, True)
        keys = Comparer.GetIndexes(table, True)
        ReDim arKeys(keys.Keys.Count - 1)
        keys.Keys.CopyTo(arKeys, 0)
        cnt.AdFill(table.Name, arKeys, dstChanges.TableIndexes, ignoreDiffType, False)
    End Sub

    ''' <summary>
    ''' Same pattern for check constraints: the names from Comparer.GetChecks go to the control
    ''' together with the TableChecks rows of dstChanges, in a single call with True.
    ''' </summary>
    Private Sub AdFillChecks(ByVal cnt As TableElementListControl, ByVal table As SQLDMO.Table2, ByVal ignoreDiffType() As Comparer.ChangeType)

        Dim chk As Hashtable = Comparer.GetChecks(table, True)
        Dim arChecks(chk.Keys.Count - 1) As String
        chk.Keys.CopyTo(arChecks, 0)
        cnt.AdFill(table.Name, arChecks, Me.dstChanges.TableChecks, ignoreDiffType, True)

    End Sub

    ''' <summary>
    ''' Same single-call pattern for triggers, using the TableTriggers rows.
    ''' </summary>
    Private Sub AdFillTriggers(ByVal cnt As TableElementListControl, ByVal table As SQLDMO.Table2, ByVal ignoreDiffType() As Comparer.ChangeType)

        Dim trg As Hashtable = Comparer.GetTriggers(table, True)
        Dim arTrg(trg.Keys.Count - 1) As String
        trg.Keys.CopyTo(arTrg, 0)
        cnt.AdFill(table.Name, arTrg, Me.dstChanges.TableTriggers, ignoreDiffType, True)

    End Sub

    ''' <summary>
    ''' Shows the single selected source column in pgrSource through an AdColumnMember built with
    ''' canModify False, so every setter of that wrapper ignores grid edits. When zero or several
    ''' columns are selected, the grid is cleared.
    ''' </summary>
    Private Sub lsvTableSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTableSource.SelectedIndexChanged

        If _initTerminate Then
            If lsvTableSource.SelectedItems.Count = 1 Then
                Dim col As SQLDMO.Column2
                col = _tblSource.Columns.Item(lsvTableSource.SelectedItems(0).Text)
                Dim tblInfo As AdColumnMember
                tblInfo = New AdColumnMember(Me._dbSource, _tblSource, col, False)
                lblPropertiesSource.Text = String.Format("Proprietà - ({0})", col.Name)
                pgrSource.SelectedObject = tblInfo
            Else
                lblPropertiesSource.Text = "Proprietà"
                pgrSource.SelectedObject = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' The previous destination wrapper is disposed and detached before a new one is built, so only
    ''' one AdColumnMember is wired to CurrentColumnChanged at a time. A single selection gets an
    ''' editable wrapper; with zero or several selected, the grid stays as cleared above and only
    ''' the label is reset.
    ''' </summary>
    Private Sub lsvTableDestination_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTableDestination.SelectedIndexChanged

        If _initTerminate Then
            If Not _destinationSelectedCol Is Nothing Then
                _destinationSelectedCol.Dispose()
                _destinationSelectedCol = Nothing
                pgrDestination.SelectedObject = Nothing
            End If
            If lsvTableDestination.SelectedItems.Count = 1 Then
                Dim col As SQLDMO.Column2
                col = _tblDestination.Columns.Item(lsvTableDestination.SelectedItems(0).Text)
                _destinationSelectedCol = New AdColumnMember(_dbDestination, Me._tblDestination, col, True)
                lblPropertiesDestination.Text = String.Format("Proprietà - ({0})", col.Name)
                pgrDestination.SelectedObject = _destinationSelectedCol

            Else
                lblPropertiesDestination.Text = "Proprietà"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Decides what the destination context menu offers for the current selection. Delete starts
    ''' visible and is hidden as soon as one selected column lacks a Removed change row. The key
    ''' item shows the remove text only when the first selected column is in the primary key and
    ''' every other selected column matches it. A mix, for example Id in the key and Name not, gives
    ''' the set text, so clicking rebuilds the key over all selected columns.
    ''' </summary>
    Private Sub cmnDestination_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnDestination.Popup
        If lsvTableDestination.SelectedItems.Count > 0 Then
            mniDelete.Visible = True
            mniPrimaryKey.Visible = True
            Dim colPK As SQLDMO.Column2 = Nothing
            Dim col As SQLDMO.Column2
            Dim i As Integer
            For i = 0 To lsvTableDestination.SelectedItems.Count - 1
                Dim changeRow As AdChangesList.TableColumnsRow
                changeRow = dstChanges.TableColumns.FindByTableNameName(_tableName, lsvTableDestination.SelectedItems(i).Text)
                ' Solo se sono gia` FALSE non posso modificare il valore della visible
                If mniDelete.Visible = True AndAlso (changeRow Is Nothing OrElse changeRow.DiffType <> Comparer.ChangeType.Removed) Then
                    mniDelete.Visible = False
                End If
                col = _tblDestination.Columns.Item(lsvTableDestination.SelectedItems(i).Text)
                ' colPK holds the first selected column as the reference against which the
                ' InPrimaryKey of the others is compared.
                If colPK Is Nothing Then
                    If col.InPrimaryKey Then
                        mniPrimaryKey.Text = PKRemoveText
                    Else
                        mniPrimaryKey.Text = PKSetText
                    End If
                    colPK = col
                Else
                    If col.InPrimaryKey <> colPK.InPrimaryKey Then
                        mniPrimaryKey.Text = PKSetText
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copy is shown only when every selected column has a change row with DiffType Added. The first
    ''' column that fails this hides the item and ends the loop.
    ''' </summary>
    Private Sub cmnSource_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnSource.Popup
        If lsvTableSource.SelectedItems.Count > 0 Then
            For i As Integer = 0 To lsvTableSource.SelectedItems.Count - 1
                Dim changeRow As AdChangesList.TableColumnsRow
                changeRow = dstChanges.TableColumns.FindByTableNameName(_tableName, lsvTableSource.SelectedItems(i).Text)
                If Not changeRow Is Nothing AndAlso changeRow.DiffType = Comparer.ChangeType.Added Then
                    mniCopy.Visible = True
                Else
                    mniCopy.Visible = False
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Drops each selected destination column, each one in its own BeginAlter/DoAlterWithNoCheck
    ''' pair. The popup shows Delete only when every selected column has a Removed row, so a change
    ''' row is expected for each name.
    ''' </summary>
    Private Sub mniDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniDelete.Click
        If lsvTableDestination.SelectedItems.Count > 0 Then
            For i As Integer = 0 To lsvTableDestination.SelectedItems.Count - 1
                Dim changeRow As AdChangesList.TableColumnsRow
                changeRow = dstChanges.TableColumns.FindByTableNameName(_tableName, lsvTableDestination.SelectedItems(i).Text)
                Me._tblDestination.BeginAlter()
                Me._tblDestination.Columns.Item(changeRow.Name).Remove()
                Me._tblDestination.DoAlterWithNoCheck()
            Next
        End If
        AdRefresh()
    End Sub

    ''' <summary>
    ''' Drops every existing primary key of the destination table. Then, when the menu text is
    ''' PKSetText, it adds a clustered primary key named PK_ plus the table name over the selected
    ''' columns, in selection order. For table Orders with Id and Line selected, it creates
    ''' PK_Orders on (Id, Line). With PKRemoveText, only the drop happens.
    ''' </summary>
    Private Sub mniPrimaryKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniPrimaryKey.Click
        Dim pk As Hashtable
        pk = Comparer.GetKeys(Me._tblDestination, Comparer.KeyType.Primary, False)
        Try
            If pk.Count > 0 Then
                For Each chiave As String In pk.Keys
                    Me._tblDestination.Keys.Remove(chiave)
                Next
                ' The Keys collection is refreshed after the removals, so it matches the server
                ' before a new key is added.
                Me._tblDestination.Keys.Refresh(True)
            End If
            If mniPrimaryKey.Text = PKSetText Then
                Dim newPK As SQLDMO.Key
                newPK = New SQLDMO.Key
                newPK.Type = SQLDMO.SQLDMO_KEY_TYPE.SQLDMOKey_Primary
                newPK.Clustered = True
                newPK.Name = "PK_" & Me._tblDestination.Name

                For i As Integer = 0 To lsvTableDestination.SelectedItems.Count - 1
                    newPK.KeyColumns.Add(Me.lsvTableDestination.SelectedItems(i).Text)
                Next
                Me._tblDestination.Keys.Add(newPK)
            End If
        Catch ex As System.Runtime.InteropServices.COMException
            FdMsgBox.Exclamation(ex.Message)
        End Try
        AdRefresh()
    End Sub

    ''' <summary>
    ''' Copies the selected source columns into the destination in one BeginAlter/DoAlterWithNoCheck
    ''' batch, each as a clone made by AdCloneColumn. The popup shows Copy only when every selected
    ''' column has an Added change row, so changeRow is expected to be found.
    ''' </summary>
    Private Sub mniCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniCopy.Click
        If lsvTableSource.SelectedItems.Count > 0 Then
            Me._tblDestination.BeginAlter()
            Dim updateNullabilityCols As New ArrayList

            For i As Integer = 0 To lsvTableSource.SelectedItems.Count - 1
                Dim changeRow As AdChangesList.TableColumnsRow
                changeRow = dstChanges.TableColumns.FindByTableNameName(_tableName, lsvTableSource.SelectedItems(i).Text)
                Dim sourceColumn As SQLDMO.Column2
                Dim newColumn As SQLDMO.Column2
                sourceColumn = Me._tblSource.Columns.Item(changeRow.Name)
                newColumn = AdCloneColumn(sourceColumn)
                ' A NOT NULL column is added as nullable first, since SQL Server rejects adding a
                ' NOT NULL column without a default to a table that already holds rows. Its name
                ' is kept so nullability can be set back once the alter is done.
                If Not newColumn.AllowNulls Then
                    newColumn.AllowNulls = True
                    updateNullabilityCols.Add(newColumn.Name)
                End If
                Me._tblDestination.Columns.Add(newColumn)
            Next
            Me._tblDestination.DoAlterWithNoCheck()
            ' The table is fetched again after the alter, so the newly added columns can be found
            ' by name for the nullability change.
            _dbDestination.Tables.Refresh(True)
            ' fix per aggiornamento dello schema della tabella
            _tblDestination = _dbDestination.Tables.Item(_tableName)
            If updateNullabilityCols.Count > 0 Then
                For Each cName As String In updateNullabilityCols
                    Me._tblDestination.Columns.Item(cName).AllowNulls = False
                Next
            End If
        End If
        AdRefresh()
    End Sub

    ''' <summary>
    ''' Compares the table-level settings of tbl1 and tbl2 (ANSI nulls, full-text catalog and
    ''' full-text index), then their related objects through Comparer.CheckTableReletedObj, which
    ''' receives dstChanges and the same flags. With saveIncoherence False, it returns False at the
    ''' first difference. With True, it goes on and replaces the table's row in dstChanges._Tables
    ''' with one marked Modified that carries tbl2.Rows.
    ''' </summary>
    Private Function IsTableEqual(ByVal tbl1 As SQLDMO.Table2, ByVal tbl2 As SQLDMO.Table2, ByVal dstChanges As AdChangesList, ByVal refreshRelatedObj As Boolean, ByVal saveIncoherence As Boolean) As Boolean
        Dim ok As Boolean = True
        ' The new row is keyed by the lower-case name, while the row to delete is looked up by the
        ' name as it stands.
        Dim key As String = tbl1.Name.ToLower()

        If tbl1.AnsiNullsStatus <> tbl2.AnsiNullsStatus OrElse tbl1.FullTextCatalogName <> tbl2.FullTextCatalogName OrElse tbl1.FullTextIndex <> tbl2.FullTextIndex Then

            ok = False
            If Not saveIncoherence Then
                Return False
            End If

            ' Fix 19-01-2006: aggiunta la gestione del full text
            Dim deletedRow As AdChangesList._TablesRow
            deletedRow = dstChanges._Tables.FindByName(tbl1.Name)
            ' The old row is deleted and the deletion accepted before the new row is added, so the
            ' name is not held by two rows at once.
            deletedRow.Delete()
            dstChanges._Tables.AcceptChanges()
            dstChanges._Tables.Add_TablesRow(key, Comparer.ChangeType.Modified, _
                                   tbl2.Rows)
        End If

        ' CheckTableReletedObj runs on every call that reaches this point, so related-object rows
        ' are written even when the first test already failed. The ok term only stops the _Tables
        ' row from being replaced a second time.
        If Not Comparer.CheckTableReletedObj(tbl1, tbl2, dstChanges, refreshRelatedObj, saveIncoherence) AndAlso ok Then
            ok = False
            If Not saveIncoherence Then
                Return False
            End If
            Dim deletedRow As AdChangesList._TablesRow
            deletedRow = dstChanges._Tables.FindByName(tbl1.Name)
            deletedRow.Delete()
            dstChanges._Tables.AcceptChanges()
            dstChanges._Tables.Add_TablesRow(key, Comparer.ChangeType.Modified, _
                            tbl2.Rows)

        End If

        Return ok
    End Function

    ''' <summary>
    ''' Every edit made through the destination property grid ends here, whether or not it
    ''' succeeded. The comparison and the lists are rebuilt, and focus returns to the destination
    ''' list.
    ''' </summary>
    Private Sub _destinationSelectedCol_CurrentColumnChanged(ByVal e As System.EventArgs) Handles _destinationSelectedCol.CurrentColumnChanged
        Me.AdRefresh()
        lsvTableDestination.Focus()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        AdRefresh()
    End Sub

    Private Sub tbcAlignTable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcAlignTable.SelectedIndexChanged
        If _initTerminate Then
            AdRefresh()
        End If
    End Sub

    ''' <summary>
    ''' Drops each selected destination element that has a change row for this table, trying primary
    ''' keys, then unique keys, then indexes. Keys are removed through Keys and indexes through
    ''' Indexes. A name with no row in any of the three is skipped. Each failure is reported without
    ''' stopping the loop.
    ''' </summary>
    Private Sub cntIndexesDestination_ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntIndexesDestination.ActionButton_Click

        For Each key As String In cntIndexesDestination.AdSelectedItems
            Try
                If Not dstChanges.TablePKeys.FindByTableNameName(_tableName, key) Is Nothing Then
                    ' can be a primary key
                    _tblDestination.Keys.Remove(key)
                ElseIf Not Me.dstChanges.TableUKeys.FindByTableNameName(_tableName, key) Is Nothing Then
                    ' can be a unique key
                    _tblDestination.Keys.Remove(key)
                ElseIf Not Me.dstChanges.TableIndexes.FindByTableNameName(_tableName, key) Is Nothing Then
                    ' can be an index
                    _tblDestination.Indexes.Remove(key)
                End If
            Catch err As System.Runtime.InteropServices.COMException
                FdMsgBox.Exclamation(err.Message)
            End Try
        Next
        AdRefresh()

    End Sub

    ''' <summary>
    ''' Copies each selected source element by scripting it from the source table and running the
    ''' script on the destination database. A Modified element is first dropped from the destination
    ''' so the script does not meet an existing object of the same name. Lookup order is primary
    ''' keys, then unique keys, then indexes, and each failure is reported without stopping the
    ''' loop.
    ''' </summary>
    Private Sub cntIndexesSource_ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntIndexesSource.ActionButton_Click

        For Each key As String In cntIndexesSource.AdSelectedItems
            Try
                Dim row As DataRow
                Dim sql As String
                row = dstChanges.TablePKeys.FindByTableNameName(_tableName, key)
                If Not row Is Nothing Then
                    ' can be a primary key
                    If CType(row("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then
                        _tblDestination.Keys.Remove(key)
                        _tblDestination.Keys.Refresh()
                    End If
                    ' copy from source
                    sql = CType(_tblSource.Keys.Item(key), SQLDMO.Key).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default)
                    _dbDestination.ExecuteImmediate(sql, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default)
                    ' reload the target primary key collection to avoid duplication
                    _tblDestination.Keys.Refresh()

                Else
                    row = dstChanges.TableUKeys.FindByTableNameName(_tableName, key)
                    If Not row Is Nothing Then

                        ' can be a unique key
                        If CType(row("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then

                            _tblDestination.Keys.Remove(key)
                            _tblDestination.Keys.Refresh()

                        End If
                        ' copy from source
                        sql = CType(_tblSource.Keys.Item(key), SQLDMO.Key).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default)
                        _dbDestination.ExecuteImmediate(sql, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default)
                        ' reload the target primary key collection to avoid duplication
                        _tblDestination.Keys.Refresh()
                    Else
                        row = dstChanges.TableIndexes.FindByTableNameName(_tableName, key)
                        If Not row Is Nothing Then
                            ' can be a index
                            If CType(row("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then

                                _tblDestination.Indexes.Remove(key)
                                _tblDestination.Indexes.Refresh()

                            End If
                            ' copy from source
                            sql = _tblSource.Indexes.Item(key).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default)
                            _dbDestination.ExecuteImmediate(sql, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default)
                            _tblDestination.Indexes.Refresh()
                        End If
                    End If
                End If
            Catch err As System.Runtime.InteropServices.COMException
                FdMsgBox.Exclamation(err.Message)
            End Try
        Next
        AdRefresh()

    End Sub

    ''' <summary>
    ''' Drops each selected destination check that has a change row for this table. Names without a
    ''' row are left alone, and failures are reported one by one.
    ''' </summary>
    Private Sub cntCheckDestination_ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntCheckDestination.ActionButton_Click

        For Each key As String In cntCheckDestination.AdSelectedItems
            Try
                If Not dstChanges.TableChecks.FindByTableNameName(_tableName, key) Is Nothing Then
                    ' can be a check constraint
                    _tblDestination.Checks.Remove(key)

                End If

            Catch err As System.Runtime.InteropServices.COMException
                FdMsgBox.Exclamation(err.Message)
            End Try
        Next
        AdRefresh()
    End Sub

    ''' <summary>
    ''' Same copy flow as for keys: a Modified check is removed from the destination first, then the
    ''' source check's script runs on the destination database and the collection is refreshed.
    ''' </summary>
    Private Sub cntCheckSource_ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntCheckSource.ActionButton_Click
        For Each key As String In cntCheckSource.AdSelectedItems
            Try
                Dim row As DataRow
                Dim sql As String
                row = dstChanges.TableChecks.FindByTableNameName(_tableName, key)
                If Not row Is Nothing Then
                    ' can be a check constraint
                    If CType(row("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then
                        _tblDestination.Checks.Remove(key)
                        _tblDestination.Checks.Refresh()
                    End If
                    ' copy from source
                    sql = CType(_tblSource.Checks.Item(key), SQLDMO.Check).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default)
                    _dbDestination.ExecuteImmediate(sql, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default)
                    ' reload the target check collection to avoid duplication
                    _tblDestination.Checks.Refresh()

                End If
            Catch err As System.Runtime.InteropServices.COMException
                FdMsgBox.Exclamation(err.Message)
            End Try
        Next
        AdRefresh()
    End Sub

    ''' <summary>
    ''' Drops each selected destination trigger that has a change row for this table, reporting each
    ''' failure and going on with the next name.
    ''' </summary>
    Private Sub cntTriggersDestination_ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTriggersDestination.ActionButton_Click
        For Each key As String In cntTriggersDestination.AdSelectedItems
            Try
                If Not dstChanges.TableTriggers.FindByTableNameName(_tableName, key) Is Nothing Then
                    ' can be a trigger
                    _tblDestination.Triggers.Remove(key)

                End If

            Catch err As System.Runtime.InteropServices.COMException
                FdMsgBox.Exclamation(err.Message)
            End Try
        Next
        AdRefresh()

    End Sub

    ''' <summary>
    ''' Same copy flow for triggers: a Modified trigger is removed first, then the source trigger's
    ''' script runs on the destination database and the Triggers collection is refreshed.
    ''' </summary>
    Private Sub cntTriggersSource_ActionButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntTriggersSource.ActionButton_Click
        For Each key As String In cntTriggersSource.AdSelectedItems
            Try
                Dim row As DataRow
                Dim sql As String
                row = dstChanges.TableTriggers.FindByTableNameName(_tableName, key)
                If Not row Is Nothing Then
                    ' can be a trigger
                    If CType(row("DiffType"), Comparer.ChangeType) = Comparer.ChangeType.Modified Then
                        _tblDestination.Triggers.Remove(key)
                        _tblDestination.Triggers.Refresh()
                    End If
                    ' copy from source
                    sql = _tblSource.Triggers.Item(key).Script(SQLDMO.SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default)
                    _dbDestination.ExecuteImmediate(sql, SQLDMO.SQLDMO_EXEC_TYPE.SQLDMOExec_Default)
                    ' reload the target trigger collection to avoid duplication
                    _tblDestination.Triggers.Refresh()

                End If
            Catch err As System.Runtime.InteropServices.COMException
                FdMsgBox.Exclamation(err.Message)
            End Try
        Next
        AdRefresh()

    End Sub

    ' Sync the splitters
    Private Sub HSplitterSource_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles HSplitterSource.SplitterMoved
        HSplitterDestination.Top = HSplitterSource.Top
    End Sub

    Private Sub HSplitterDestination_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles HSplitterDestination.SplitterMoved
        HSplitterSource.Top = HSplitterDestination.Top
    End Sub

    ''' <summary>
    ''' Wraps one SQL-DMO column for display in a PropertyGrid. Getters read straight from the
    ''' column. Each setter acts only when _canModify is True and the value differs, applies the
    ''' change to the column, shows any COMException, and raises CurrentColumnChanged in Finally, so
    ''' the owner refreshes whether or not the change succeeded. Length, AllowNull, NumericPrecision
    ''' and NumericScale also consult the system datatype in _type.
    ''' </summary>
    Public Class AdColumnMember
        Implements IDisposable

        Private _isDisposed As Boolean = False
        Private _linkedColumn As SQLDMO.Column2
        Private _parentTable As SQLDMO.Table2
        Private _canModify As Boolean = True
        Private _db As SQLDMO.Database2


        ''' <summary>
        ''' The event passes only EventArgs, with no sender, so the form ties it to the instance it
        ''' holds in a WithEvents field.
        ''' </summary>
        Public Delegate Sub CurrentColumnChangedEventHandler(ByVal e As EventArgs)
        Public Event CurrentColumnChanged As CurrentColumnChangedEventHandler
        Private _type As SQLDMO.SystemDatatype2
        Public Sub New(ByVal database As SQLDMO.Database2, ByVal tbl As SQLDMO.Table2, _
                        ByVal linkedColumn As SQLDMO.Column2, Optional ByVal canModify As Boolean = True)
            _linkedColumn = linkedColumn
            _db = database
            ' The type is looked up by the column's base type name (PhysicalDatatype, which for a
            ' user-defined type names its system type) in the database's SystemDatatypes, and it
            ' decides which setters may act.
            _type = DirectCast(_db.SystemDatatypes.Item(_linkedColumn.PhysicalDatatype), SQLDMO.SystemDatatype2)
            _canModify = canModify
        End Sub

        Private Sub OnCurrenColumnChanged()
            RaiseEvent CurrentColumnChanged(New EventArgs)
        End Sub

        Public Property Name() As String
            Get
                Return _linkedColumn.Name
            End Get
            Set(ByVal value As String)
                If _canModify Then
                    If _linkedColumn.Name <> value Then
                        Try
                            _linkedColumn.Name = value
                        Catch ex As System.Runtime.InteropServices.COMException
                            FdMsgBox.Exclamation(ex.Message)
                        Finally
                            OnCurrenColumnChanged()
                        End Try
                    End If
                End If
            End Set
        End Property

        Public ReadOnly Property DataType() As String
            Get
                Return _linkedColumn.Datatype
            End Get
        End Property

        Public Property Length() As Integer
            Get
                Return _linkedColumn.Length
            End Get
            Set(ByVal value As Integer)
                If _canModify Then
                    ' Fix 13-01-2006: se il campo e` BOOL ecc... non si puo`
                    ' modificare la lunghezza ed un tentativo di farlo genera
                    ' un errore
                    If _type.AllowLength Then
                        If _linkedColumn.Length <> value Then
                            Try
                                ' Numeric types keep their current precision and scale while the
                                ' length changes; every other type passes -1 for both.
                                If _type.IsNumeric Then
                                    _linkedColumn.AlterDataType(_linkedColumn.Datatype, value, _linkedColumn.NumericPrecision, _linkedColumn.NumericScale)
                                Else
                                    _linkedColumn.AlterDataType(_linkedColumn.Datatype, value, -1, -1)
                                End If
                            Catch ex As System.Runtime.InteropServices.COMException
                                FdMsgBox.Exclamation(ex.Message)
                            Finally
                                OnCurrenColumnChanged()
                            End Try
                        End If
                    End If
                End If
            End Set
        End Property
        ''' <summary>
        ''' DefaultValue(False) lets the PropertyGrid show True in bold and offer Reset back to
        ''' False.
        ''' </summary>
        <DefaultValue(False)> _
        Public Property AllowNull() As Boolean
            Get
                Return _linkedColumn.AllowNulls
            End Get
            Set(ByVal value As Boolean)
                ' Nullability can change only when the system type allows nulls, besides the usual
                ' edit and change checks.
                If _canModify AndAlso _
                   _type.AllowNulls AndAlso _
                   _linkedColumn.AllowNulls <> value Then
                    Try
                        _linkedColumn.AllowNulls = value
                    Catch ex As System.Runtime.InteropServices.COMException
                        FdMsgBox.Exclamation(ex.Message)
                    Finally
                        OnCurrenColumnChanged()
                    End Try
                End If
            End Set
        End Property

        ''' <summary>
        ''' The default is read and written as the text of the column's DRI default.
        ''' </summary>
        Public Property DefaultValue() As String
            Get
                Return _linkedColumn.DRIDefault.Text
            End Get
            Set(ByVal value As String)
                If _canModify Then
                    If _linkedColumn.DRIDefault.Text <> value Then
                        Try
                            _linkedColumn.DRIDefault.Text = value
                        Catch ex As System.Runtime.InteropServices.COMException
                            FdMsgBox.Exclamation(ex.Message)
                        Finally
                            OnCurrenColumnChanged()
                        End Try
                    End If
                End If
            End Set
        End Property

        Public Property NumericPrecision() As Integer
            Get
                Return _linkedColumn.NumericPrecision
            End Get
            Set(ByVal value As Integer)

                If _canModify AndAlso
                    _type.IsNumeric AndAlso
                    _linkedColumn.NumericPrecision <> value Then

                    Try
                        ' Length is passed as -1 and the current scale is kept, so only the
                        ' precision changes. NumericScale below does the mirror image and keeps
                        ' the precision.
                        _linkedColumn.AlterDataType(_linkedColumn.Datatype, -1, value, _linkedColumn.NumericScale)
                    Catch ex As System.Runtime.InteropServices.COMException
                        FdMsgBox.Exclamation(ex.Message)
                    Finally
                        OnCurrenColumnChanged()
                    End Try

                End If
            End Set
        End Property

        Public Property NumericScale() As Integer
            Get
                Return _linkedColumn.NumericScale
            End Get
            Set(ByVal value As Integer)
                ' Fix 15-09-2005:
                ' il problema che impediva di editare precisione e scala era
                ' dovuto dal NumericPrecision. Che se restituiva nothing (null)
                ' un tentativo di comparazione con un valore fallisce senza
                ' errori. Per cui faceva fallire questa maletudine.
                If _canModify AndAlso
                    _type.IsNumeric AndAlso
                    _linkedColumn.NumericScale <> value Then

                    Try
                        _linkedColumn.AlterDataType(_linkedColumn.Datatype, -1, _linkedColumn.NumericPrecision, value)
                    Catch ex As System.Runtime.InteropServices.COMException
                        FdMsgBox.Exclamation(ex.Message)
                    Finally
                        OnCurrenColumnChanged()
                    End Try

                End If
            End Set
        End Property

        ''' <summary>
        ''' Read from the system datatype, not from the column.
        ''' </summary>
        Public ReadOnly Property IsVariableLength() As Boolean
            Get
                Return _type.IsVariableLength
            End Get
        End Property
        Public ReadOnly Property Identity() As Boolean
            Get
                Return _linkedColumn.Identity
            End Get

        End Property
        Public ReadOnly Property IdentitySeed() As Integer
            Get
                Return _linkedColumn.IdentitySeed
            End Get

        End Property
        Public ReadOnly Property IdentityIncrement() As Integer
            Get
                Return _linkedColumn.IdentityIncrement
            End Get

        End Property
        Public ReadOnly Property ComputedText() As String
            Get
                Return _linkedColumn.ComputedText
            End Get

        End Property
        Public ReadOnly Property Collation() As String
            Get
                Return _linkedColumn.Collation
            End Get

        End Property


        ''' <summary>
        ''' The finalizer is suppressed once the references have been dropped.
        ''' </summary>
        Public Sub Dispose() Implements System.IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub


        ' Protected implementation of Dispose pattern.
        Protected Sub Dispose(ByVal disposing As Boolean)

            ' Only clears the table and column references and marks the wrapper disposed. A second
            ' call does nothing, and the SQL-DMO objects themselves are not released here.
            If disposing Then
                If Not _isDisposed Then
                    _parentTable = Nothing
                    _linkedColumn = Nothing

                    _isDisposed = True
                End If
            End If
        End Sub


    End Class

End Class
