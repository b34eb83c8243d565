Imports System.ComponentModel
Imports Vellelio.Data

''' <summary>
''' Base of the forms that edit one record of a search (FdSearchControl opens them by type name,
''' FdRecordEditorFormFullTypeName). The search control hands over the table name, database,
''' dataset, the listed rows (FdRows) with the current index and the mode; the form shows the row
''' through the hooks its subclass overrides (FdFromRowToVideo, FdFromVideoToRow, FdCheckFields,
''' FdCommitChanges...) and commits it on OK.
''' Mode: CreateNewRecord (a new row of FdDataset.Tables(FdTableName), with the defaults of
''' FdSetDefaults), DuplicateRecord (a new row with the values of FdRows(0)), ModifyExistingRecord
''' and VisualizeRecord (FdRows(FdCurrentElementIndex), browsed with the navigation bar).
''' </summary>
Public Class FdEditorBaseForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' How FdSearchControl shows the editor: Modal (ShowDialog; its own close button is turned
    ''' off), SDI (a form of its own) or MDI (a child of the MDI shell).
    ''' </summary>
    Public Enum OpenMode
        Modal
        SDI
        MDI
        ' Further names of Modal that 003's and 012's designers and managers set.
        Normal = Modal
        View = Modal
        None = Modal
        Anagrafico = Modal
        New_Record = Modal
        Query = Modal
    End Enum

    ''' <summary>
    ''' What the editor does with the record.
    ''' </summary>
    Public Enum Mode
        CreateNewRecord
        ModifyExistingRecord
        DuplicateRecord
        VisualizeRecord
        ' Further names that 002's and 003's editors read (each file keeps its own three).
        Insert = CreateNewRecord
        Addnew = CreateNewRecord
        Modify = ModifyExistingRecord
        Update = ModifyExistingRecord
        Duplicate = DuplicateRecord
        Copy = DuplicateRecord
    End Enum

    Public Event FdRecursion(ByVal sender As Object, ByVal e As FdRecursionEventArgs)

    Private _mode As Mode = Mode.ModifyExistingRecord
    Private _tableName As String
    Private _database As FdDatabase
    Private _dataset As DataSet
    Private _rows() As DataRow
    Private _currentElementIndex As Integer = 0
    Private _workingRow As DataRow
    Private _ownerControl As FdSearchControl
    Private _confirmCommit As Boolean = True
    Private _alertOnCancelNewRecord As Boolean = False
    Private _alertOnCancelModifiedRecord As Boolean = False
    Private _hasErrors As Boolean = False
    Private _aggiornaVisible As Boolean = True
    Private _confermaVisible As Boolean = True
    Private _ricorsivoVisible As Boolean = True
    ''' <summary>Values of the working row as shown, to tell whether the user changed them.</summary>
    Private _shownValues() As Object
    Private _loaded As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Proprieta' "

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdMode() As Mode
        Get
            Return _mode
        End Get
        Set(ByVal value As Mode)
            _mode = value
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdTableName() As String
        Get
            Return _tableName
        End Get
        Set(ByVal value As String)
            _tableName = value
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdDatabase() As FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal value As FdDatabase)
            _database = value
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdDataset() As DataSet
        Get
            Return _dataset
        End Get
        Set(ByVal value As DataSet)
            _dataset = value
        End Set
    End Property

    ''' <summary>
    ''' The rows of the search list (modify, visualize) or the selected rows (duplicate).
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdRows() As DataRow()
        Get
            Return _rows
        End Get
        Set(ByVal value As DataRow())
            _rows = value
        End Set
    End Property

    ''' <summary>
    ''' Index in FdRows of the row shown, the same as its index in the owner's list.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdCurrentElementIndex() As Integer
        Get
            Return _currentElementIndex
        End Get
        Set(ByVal value As Integer)
            _currentElementIndex = value
        End Set
    End Property

    ''' <summary>
    ''' The row being edited: a row of FdRows, or the new row (detached until OK).
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdWorkingRow() As DataRow
        Get
            Return _workingRow
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property FdOwnerControl() As FdSearchControl
        Get
            Return _ownerControl
        End Get
    End Property

    ''' <summary>Ask for confirmation before the commit.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdConfirmCommit() As Boolean
        Get
            Return _confirmCommit
        End Get
        Set(ByVal value As Boolean)
            _confirmCommit = value
        End Set
    End Property

    ''' <summary>
    ''' State of the "Caricamento ricorsivo" check box: after a new record is confirmed the owner
    ''' opens the editor again for the next one (FdSearchControl.FdNew).
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdCaricamentoRicorsivoChecked() As Boolean
        Get
            Return chkCaricamentoRicorsivo.Checked
        End Get
        Set(ByVal value As Boolean)
            chkCaricamentoRicorsivo.Checked = value
        End Set
    End Property

    ''' <summary>Ask before a new record with changes is abandoned.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdAlertOnCancelNewRecord() As Boolean
        Get
            Return _alertOnCancelNewRecord
        End Get
        Set(ByVal value As Boolean)
            _alertOnCancelNewRecord = value
        End Set
    End Property

    ''' <summary>Ask before the changes to an existing record are abandoned.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property FdAlertOnCancelModifiedRecord() As Boolean
        Get
            Return _alertOnCancelModifiedRecord
        End Get
        Set(ByVal value As Boolean)
            _alertOnCancelModifiedRecord = value
        End Set
    End Property

    ''' <summary>
    ''' True when the record could not be loaded (no table, no row): OK is disabled. Subclasses
    ''' override it to disable their own panels too.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Protected Overridable Property FdHasErrors() As Boolean
        Get
            Return _hasErrors
        End Get
        Set(ByVal value As Boolean)
            _hasErrors = value
            btnOK.Enabled = Not value
        End Set
    End Property

#End Region

#Region " Metodi usati da FdSearchControl "

    Public Sub FdSetOwnerControl(ByVal ownerControl As FdSearchControl)
        _ownerControl = ownerControl
    End Sub

    Public Sub FdAggiornaCheck(ByVal value As Boolean)
        chkAggiorna.Checked = value
    End Sub

    Public Sub FdAggiornaEnable(ByVal value As Boolean)
        chkAggiorna.Enabled = value
    End Sub

    Public Sub FdAggiornaVisible(ByVal value As Boolean)
        _aggiornaVisible = value
        If _loaded Then FdSetButtonsVisibility()
    End Sub

    Public Sub FdConfermaVisible(ByVal value As Boolean)
        _confermaVisible = value
        If _loaded Then FdSetButtonsVisibility()
    End Sub

    Public Sub FdRicorsivoVisible(ByVal value As Boolean)
        _ricorsivoVisible = value
        If _loaded Then FdSetButtonsVisibility()
    End Sub

    ''' <summary>
    ''' Closes the editor as the Cancel button does (used by the MDI shell).
    ''' </summary>
    Public Sub FdPerformClose()
        FdOnButtonCancelClick(Me, EventArgs.Empty)
    End Sub

#End Region

#Region " Hook delle classi derivate "

    ''' <summary>Runs first at load, before the record is read.</summary>
    Protected Overridable Sub FdInitialize()
    End Sub

    ''' <summary>Input limits of the fields (Common.Base.TextBoxSetConstraints...).</summary>
    Protected Overridable Sub FdSetConstraints()
    End Sub

    ''' <summary>Default values of the table's columns, set before a new row is made.</summary>
    Protected Overridable Sub FdSetDefaults()
    End Sub

    Protected Overridable Sub FdFromRowToVideo()
    End Sub

    Protected Overridable Sub FdFromVideoToRow()
    End Sub

    ''' <summary>False keeps the editor open on OK.</summary>
    Protected Overridable Function FdCheckFields(ByVal sender As Object) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Writes the dataset to the database; False keeps the editor open.
    ''' </summary>
    Protected Overridable Function FdCommitChanges() As Boolean
        If _database IsNot Nothing AndAlso _dataset IsNot Nothing Then DatabaseFunctions.CommitDatabase(_database, _dataset)
        Return True
    End Function

    Protected Overridable Sub FdUpdateUI()
    End Sub

    ''' <summary>Key fields editable: new and duplicated records.</summary>
    Protected Overridable Sub FdEnableKeyControls()
    End Sub

    ''' <summary>Key fields read-only: existing records.</summary>
    Protected Overridable Sub FdDisableKeyControls()
    End Sub

    ''' <summary>Runs when the navigation bar moves to another row.</summary>
    Protected Overridable Sub FdOnRecordIndexChanged(ByVal e As FdRowEventArgs)
    End Sub

    ''' <summary>
    ''' True when the fields on screen differ from the working row as it was shown.
    ''' </summary>
    Protected Overridable Function FdIsChanged() As Boolean
        If _workingRow Is Nothing OrElse _shownValues Is Nothing Then Return False
        Dim before() As Object = _workingRow.ItemArray
        Dim attached As Boolean = _workingRow.RowState <> DataRowState.Detached
        If attached Then _workingRow.BeginEdit()
        Dim changed As Boolean = False
        Try
            FdFromVideoToRow()
            Dim now() As Object = _workingRow.ItemArray
            For i As Integer = 0 To now.Length - 1
                If Not Object.Equals(now(i), _shownValues(i)) Then changed = True : Exit For
            Next
        Finally
            If attached Then _workingRow.CancelEdit() Else _workingRow.ItemArray = before
        End Try
        Return changed
    End Function

    ''' <summary>
    ''' OK: the fields go to the row, are checked and, after the confirmation, committed. The
    ''' editor closes with OK; on a failure it stays open (DialogResult None).
    ''' </summary>
    Protected Overridable Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.None
        If _workingRow Is Nothing OrElse FdHasErrors Then Exit Sub
        If FdSaveCurrentRecord(sender) Then
            Me.DialogResult = DialogResult.OK
            If Not Me.Modal Then Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cancel: the changes are dropped (after the question when FdAlertOnCancel... asks for it)
    ''' and the editor closes with Cancel.
    ''' </summary>
    Protected Overridable Sub FdOnButtonCancelClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ask As Boolean
        If _mode = Mode.CreateNewRecord OrElse _mode = Mode.DuplicateRecord Then
            ask = _alertOnCancelNewRecord
        ElseIf _mode = Mode.ModifyExistingRecord Then
            ask = _alertOnCancelModifiedRecord
        End If
        If ask AndAlso FdIsChanged() Then
            If MsgBox_Fatto.Question(Me, Shortcut.Traduci("Le modifiche apportate andranno perse.") & Shortcut.CrLfDoppio & Shortcut.Traduci("Si desidera abbandonare la videata?")) <> DialogResult.Yes Then
                Me.DialogResult = DialogResult.None
                Exit Sub
            End If
        End If
        FdDropChanges()
        ' A cancelled new record ends the recursive loading of FdSearchControl.FdNew.
        If chkCaricamentoRicorsivo.Checked Then RaiseEvent FdRecursion(Me, New FdRecursionEventArgs(False))
        Me.DialogResult = DialogResult.Cancel
        If Not Me.Modal Then Me.Close()
    End Sub

#End Region

#Region " Caricamento e salvataggio del record "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        If Me.DesignMode Then Exit Sub
        Me.CancelButton = btnCancel
        ' The base keeps OK, Annulla and Ricorsivo at the panel's right end (858, 938, 784 of 1016, as
        ' 002/003/014's designers have them), whatever place an editor's designer left them at (010's
        ' drifted far outside the panel: NegoziEditorForm's OK at 7258).
        btnCancel.Left = pnlButtons.ClientSize.Width - btnCancel.Width - 3
        btnOK.Left = btnCancel.Left - btnOK.Width - 5
        chkCaricamentoRicorsivo.Left = btnOK.Left - chkCaricamentoRicorsivo.Width - 4
        FdInitialize()
        If _dataset Is Nothing OrElse _tableName Is Nothing OrElse _dataset.Tables(_tableName) Is Nothing Then
            FdHasErrors = True
        Else
            FdSetConstraints()
            FdLoadWorkingRow()
        End If
        _loaded = True
        FdSetButtonsVisibility()
    End Sub

    ''' <summary>
    ''' Reads the row the mode asks for into FdWorkingRow and shows it.
    ''' </summary>
    Private Sub FdLoadWorkingRow()
        Dim table As DataTable = _dataset.Tables(_tableName)
        ' In every mode: the editors also fill their lists there (010's punch editor its E/U list).
        FdSetDefaults()
        Select Case _mode
            Case Mode.CreateNewRecord
                _workingRow = table.NewRow()
                FdEnableKeyControls()
            Case Mode.DuplicateRecord
                If _rows Is Nothing OrElse _rows.Length = 0 Then
                    FdHasErrors = True
                    Exit Sub
                End If
                _workingRow = table.NewRow()
                For Each col As DataColumn In table.Columns
                    If Not col.AutoIncrement AndAlso Not col.ReadOnly AndAlso _rows(0).Table.Columns.Contains(col.ColumnName) Then
                        _workingRow(col) = _rows(0)(col.ColumnName)
                    End If
                Next
                FdEnableKeyControls()
            Case Else
                If _rows Is Nothing OrElse _rows.Length = 0 Then
                    FdHasErrors = True
                    Exit Sub
                End If
                If _currentElementIndex < 0 OrElse _currentElementIndex > _rows.Length - 1 Then _currentElementIndex = 0
                _workingRow = _rows(_currentElementIndex)
                FdDisableKeyControls()
        End Select
        FdShowWorkingRow()
    End Sub

    Private Sub FdShowWorkingRow()
        FdFromRowToVideo()
        _shownValues = _workingRow.ItemArray
        FdUpdateNavigation()
        FdUpdateUI()
    End Sub

    ''' <summary>
    ''' Fields to row, check, confirmation, commit. True when the record is saved.
    ''' </summary>
    Private Function FdSaveCurrentRecord(ByVal sender As Object) As Boolean
        If _mode = Mode.VisualizeRecord Then Return True
        FdFromVideoToRow()
        If Not FdCheckFields(sender) Then Return False
        If _confirmCommit Then
            If MsgBox_Fatto.Question(Me, Shortcut.Traduci("Confermare il salvataggio del record?"), MsgBox_Fatto.QuestionBoxDefaultButton.Yes) <> DialogResult.Yes Then Return False
        End If
        ' A new row joins its table only now, so an abandoned one leaves no trace.
        If _workingRow.RowState = DataRowState.Detached Then _dataset.Tables(_tableName).Rows.Add(_workingRow)
        Dim committed As Boolean
        Try
            committed = FdCommitChanges()
        Catch ex As Exception
            MsgBox_Fatto.Error(Me, ex.Message, False)
            committed = False
        End Try
        If committed Then _shownValues = _workingRow.ItemArray
        Return committed
    End Function

    ''' <summary>
    ''' Drops what the editor wrote into the dataset and did not commit.
    ''' </summary>
    Private Sub FdDropChanges()
        If _workingRow Is Nothing Then Exit Sub
        Select Case _workingRow.RowState
            Case DataRowState.Added
                _workingRow.Table.Rows.Remove(_workingRow)
            Case DataRowState.Modified
                _workingRow.RejectChanges()
        End Select
    End Sub

#End Region

#Region " Navigazione "

    ''' <summary>
    ''' Moves to another row of FdRows (modify and visualize). With "Aggiorna" checked the current
    ''' row is saved first when it was changed; otherwise its changes are dropped.
    ''' </summary>
    Private Sub FdMoveTo(ByVal index As Integer)
        If _rows Is Nothing OrElse _rows.Length = 0 OrElse _workingRow Is Nothing Then Exit Sub
        If _mode <> Mode.ModifyExistingRecord AndAlso _mode <> Mode.VisualizeRecord Then Exit Sub
        If index < 0 Then index = 0
        If index > _rows.Length - 1 Then index = _rows.Length - 1
        If index = _currentElementIndex Then Exit Sub
        If _mode = Mode.ModifyExistingRecord AndAlso FdIsChanged() Then
            If chkAggiorna.Checked Then
                If Not FdSaveCurrentRecord(Me) Then Exit Sub
            Else
                FdDropChanges()
            End If
        End If
        _currentElementIndex = index
        _workingRow = _rows(index)
        FdShowWorkingRow()
        FdOnRecordIndexChanged(New FdRowEventArgs(_workingRow, index))
    End Sub

    Private Sub FdUpdateNavigation()
        Dim browsing As Boolean = (_mode = Mode.ModifyExistingRecord OrElse _mode = Mode.VisualizeRecord) AndAlso _rows IsNot Nothing AndAlso _rows.Length > 0
        pnlNavigation.Visible = browsing
        If Not browsing Then Exit Sub
        txtRecord.FdValue = _currentElementIndex + 1
        lblOf.Text = Shortcut.Traduci("di") & " " & _rows.Length.ToString
        tlbStart.Enabled = _currentElementIndex > 0
        tlbFinish.Enabled = _currentElementIndex < _rows.Length - 1
    End Sub

    Private Sub FdSetButtonsVisibility()
        btnOK.Visible = _confermaVisible AndAlso _mode <> Mode.VisualizeRecord
        chkAggiorna.Visible = _aggiornaVisible AndAlso _mode = Mode.ModifyExistingRecord
        chkCaricamentoRicorsivo.Visible = _ricorsivoVisible AndAlso _mode = Mode.CreateNewRecord
    End Sub

    Private Sub tlbNavigation_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbStart.ButtonClick, tlbFinish.ButtonClick
        If e.Button Is tbbStart Then
            FdMoveTo(0)
        ElseIf e.Button Is tbbBack Then
            FdMoveTo(_currentElementIndex - 1)
        ElseIf e.Button Is tbbForward Then
            FdMoveTo(_currentElementIndex + 1)
        ElseIf e.Button Is tbbFinish Then
            FdMoveTo(Integer.MaxValue)
        End If
    End Sub

    Private Sub txtRecord_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecord.Validated
        FdMoveTo(CInt(txtRecord.FdValue) - 1)
        FdUpdateNavigation()
    End Sub

#End Region

#Region " Eventi dei controlli "

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        FdOnButtonOkClick(sender, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        FdOnButtonCancelClick(sender, e)
    End Sub

    Private Sub chkCaricamentoRicorsivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCaricamentoRicorsivo.CheckedChanged
        RaiseEvent FdRecursion(Me, New FdRecursionEventArgs(chkCaricamentoRicorsivo.Checked))
    End Sub

    ''' <summary>
    ''' The owner search control is told before the editor goes away (FdDisposingEditorForm).
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _ownerControl IsNot Nothing Then
            Dim owner As FdSearchControl = _ownerControl
            _ownerControl = Nothing
            owner.FdOnDisposingEditorForm(Me, EventArgs.Empty)
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
