' Edits a single clocking record for one individual, built on the FdEditorBaseForm hooks. The
' record holds a tick, a date and time, a reader code, an iButton code, a shop, an entry/exit flag
' and an extracted date. FdSetFields moves values both ways between FdWorkingRow and the controls,
' and FdCheckFields checks the controls before FdCommitChanges writes FdDataset to FdDatabase. The
' DB.AdDBOrologioFULL wrapper is either injected through AdDBOrologio or built in OnLoad, and
' OnClosed disposes it only in the second case. Shop, individual, reader and iButton codes are
' checked against Globale.db, and Validating handlers keep focus in a control while its code is
' unknown.
Imports DB = OrologioFULL.DB
Imports Vellelio.UI

Public Class IndividuiTimbratureEditorForm
    Inherits FdEditorBaseForm

    ''' <summary>
    ''' Source of the vwIndividuiTimbrature column names used throughout and of the
    ''' IndividuiTimbrature.Exists check. Set it through AdDBOrologio before the form loads to share
    ''' an existing instance.
    ''' </summary>
    Private _dbOrologio As DB.AdDBOrologioFULL
    ''' <summary>
    ''' True only when OnLoad built _dbOrologio itself, so OnClosed never disposes a wrapper that
    ''' was supplied from outside.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    ''' <summary>
    ''' Copied into the form's Width in OnLoad, so it has to be assigned before the form is shown to
    ''' have any effect.
    ''' </summary>
    Private _width As Integer

    ''' <summary>
    ''' FdCommitChanges updates the owner's list row only while this is True. FdOnButtonOkClick
    ''' clears it for the duration of the base OK handling.
    ''' </summary>
    Private _refreshOwnerOnRecordChangedIndex As Boolean = True
    ''' <summary>
    ''' Set by a modify commit that updated the owner's list row. OnClosed then reruns the owner
    ''' search and reselects the row.
    ''' </summary>
    Private _isUpdateListOnEdit As Boolean = False

    Public Property AdDBOrologio() As DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get

        Set(ByVal value As DB.AdDBOrologioFULL)
            _dbOrologio = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Friend Property AdWidth() As Integer
        Get
            Return _width
        End Get
        Set(ByVal value As Integer)
            _width = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' A wrapper is built only when none was injected. Its connection string comes from
        ' FdDatabase first, then from Globale.ApplicationDatabase, and the form refuses to load if
        ' neither exists.
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL

            If FdDatabase IsNot Nothing Then
                _dbOrologio.InitializeWithConnectionString(FdDatabase.ConnectionString)
            ElseIf Globale.ApplicationDatabase IsNot Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & TraApici(Me.GetType.Name, "'", "'", True))
            End If

            ' Marks the wrapper as owned by this form, so OnClosed releases its Database and
            ' DataSet.
            _isDbOrologioLocal = True
        End If

        ' Applied before MyBase.OnLoad, so the width is already set when the base load logic runs.
        Me.Width = _width

        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        ' The base close runs first; the wrapper is released only afterwards.
        MyBase.OnClosed(e)

        If _isDbOrologioLocal Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            ' Cleared after disposal, so the form no longer refers to the released wrapper.
            _dbOrologio = Nothing
        End If

        If _isUpdateListOnEdit Then
            Dim selIndex As Integer

            ' FdPerformSearch rebuilds the owner's list, so the selected position is captured
            ' before the search. This requires the owner to have at least one selected item.
            selIndex = FdOwnerControl.FdSelectedIndices()(0)

            FdOwnerControl.FdPerformSearch(False, False)

            FdOwnerControl.FdSelectItem(selIndex)
        End If
    End Sub

    Protected Overrides Property FdHasErrors() As Boolean
        Set(ByVal value As Boolean)
            ' The base stores the flag, and the panel state is then derived by reading it back.
            ' While errors are flagged, every control in pnlMain is disabled.
            MyBase.FdHasErrors = value

            pnlMain.Enabled = Not MyBase.FdHasErrors
        End Set
        Get
            Return MyBase.FdHasErrors
        End Get
    End Property

    ''' <summary>
    ''' Runs the checks in on-screen order and stops at the first failure. Each failure shows a
    ''' warning, moves focus to the offending control and returns False, so the user sees only one
    ''' message at a time.
    ''' </summary>
    Protected Overrides Function FdCheckFields(ByVal sender As System.Object) As Boolean
        'Individuo
        If txtIndividuo.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblIndividuo.Text & " " & Traduci("non può essere vuoto"), False)

            txtIndividuo.Focus()
            Return False
        End If
        ' A non-empty text can still yield a numeric value of 0, so zero is rejected separately
        ' from the empty case.
        If txtIndividuo.FdValue = 0 Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblIndividuo.Text & " " & Traduci("non può essere 0"), False)

            txtIndividuo.Focus()
            Return False
        End If

        'Data
        If dtpData.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblData.Text & " " & Traduci("non può essere vuoto"), False)

            dtpData.Focus()
            Return False
        End If

        'Ora
        If dtpOra.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblOra.Text & " " & Traduci("non può essere vuoto"), False)

            dtpOra.Focus()
            Return False
        End If

        'Codice Lettore
        If txtCodiceLettore.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblCodiceLettore.Text & " " & Traduci("non può essere vuoto"), False)

            txtCodiceLettore.Focus()
            Return False
        End If

        'Codice iButton
        If txtCodiceIButton.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblCodiceIButton.Text & " " & Traduci("non può essere vuoto"), False)

            txtCodiceIButton.Focus()
            Return False
        End If

        'Negozio
        If txtNegozio.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblNegozio.Text & " " & Traduci("non può essere vuoto"), False)

            txtNegozio.Focus()
            Return False
        End If
        If txtNegozio.FdValue = 0 Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblNegozio.Text & " " & Traduci("non può essere 0"), False)

            txtNegozio.Focus()
            Return False
        End If

        'Entrata/Uscita
        If cmbEntrataUscita.FdIsSelectedValueNULL Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblEntrataUscita.Text & " " & Traduci("non può essere vuoto"), False)

            cmbEntrataUscita.Focus()
            Return False
        End If

        ' The combo is bound to enum names, yet any value other than "E" or "U" is still refused
        ' here.
        If cmbEntrataUscita.SelectedValue.ToString <> "E" And cmbEntrataUscita.SelectedValue.ToString <> "U" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblEntrataUscita.Text & " " & Traduci("deve essere 'E' oppure 'U'"), False)

            cmbEntrataUscita.Focus()
            Return False
        End If

        'Estratta
        If dtpEstratta.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblEstratta.Text & " " & Traduci("non può essere vuoto"), False)

            dtpEstratta.Focus()
            Return False
        End If

        'Esistenza 
        If FdMode = Mode.DuplicateRecord OrElse FdMode = Mode.CreateNewRecord Then
            If _dbOrologio.IndividuiTimbrature.Exists(Convert.ToInt32(txtIndividuo.FdValue), txtTick.FdValue) Then
                MsgBox_Fatto.Warning(Me, Traduci("Il record esiste già"), False)

                txtIndividuo.Focus()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Each control gets the constraints defined for its column in FdDatabase. The date picker and
    ''' the time picker both take theirs from the single DataOra column.
    ''' </summary>
    Protected Overrides Sub FdSetConstraints()
        'Individuo
        Common.Base.TextBoxSetConstraints(FdDatabase, _
            _dbOrologio.vwIndividuiTimbrature.IndividuoColumn.ColumnName, _
            FdTableName, txtIndividuo)

        'Tick
        Common.Base.TextBoxSetConstraints(FdDatabase, _
            _dbOrologio.vwIndividuiTimbrature.TickColumn.ColumnName, _
            FdTableName, txtTick)

        'Data 
        Common.Base.TextBoxSetConstraints(FdDatabase, _
           _dbOrologio.vwIndividuiTimbrature.DataOraColumn.ColumnName, _
           FdTableName, dtpData)

        ' The time picker is constrained by the same DataOra column as the date picker.
        Common.Base.TextBoxSetConstraints(FdDatabase, _
          _dbOrologio.vwIndividuiTimbrature.DataOraColumn.ColumnName, _
          FdTableName, dtpOra)

        'Codice Lettore
        Common.Base.TextBoxSetConstraints(FdDatabase, _
            _dbOrologio.vwIndividuiTimbrature.CodiceLettoreColumn.ColumnName, _
            FdTableName, txtCodiceLettore)

        'Codice iButton
        Common.Base.TextBoxSetConstraints(FdDatabase, _
            _dbOrologio.vwIndividuiTimbrature.CodiceIButtonColumn.ColumnName, _
            FdTableName, txtCodiceIButton)

        'Negozio
        Common.Base.TextBoxSetConstraints(FdDatabase, _
           _dbOrologio.vwIndividuiTimbrature.NegozioColumn.ColumnName, _
           FdTableName, txtNegozio)

        'Entrata Uscita
        Common.Base.ComboBoxSetConstraints(FdDatabase, _
            _dbOrologio.vwIndividuiTimbrature.EntrataUscitaColumn.ColumnName, _
            FdDataset.Tables(FdTableName), cmbEntrataUscita)

        'Estratta
        Common.Base.TextBoxSetConstraints(FdDatabase, _
           _dbOrologio.vwIndividuiTimbrature.EstrattaColumn.ColumnName, _
           FdTableName, dtpEstratta)
    End Sub

    ''' <summary>
    ''' In the editable-key state, only the individual code and its search button accept input. The
    ''' tick stays hidden because it is generated, not typed.
    ''' </summary>
    Protected Overrides Sub FdEnableKeyControls()
        txtIndividuo.ReadOnly = False
        txtIndividuo.TabStop = True

        txtIndividuoDescrizione.ReadOnly = True
        txtIndividuoDescrizione.TabStop = False

        btnSearchIndividuo.Enabled = True

        lblTick.Visible = False
        txtTick.Visible = False
    End Sub

    ''' <summary>
    ''' Locks the individual code and its search button so the key cannot change. The tick remains
    ''' hidden here as well.
    ''' </summary>
    Protected Overrides Sub FdDisableKeyControls()
        txtIndividuo.ReadOnly = True
        txtIndividuo.TabStop = False

        txtIndividuoDescrizione.ReadOnly = True
        txtIndividuoDescrizione.TabStop = False

        btnSearchIndividuo.Enabled = False

        lblTick.Visible = False
        txtTick.Visible = False
    End Sub

    ''' <summary>
    ''' FromRow copies FdWorkingRow into the controls, and ToRow copies the controls back into the
    ''' row. Both directions go through the same column list, so a field added here is handled both
    ''' ways.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As Common.Base.DirectionEnum)
        'Individuo
        Common.Base.TextBoxMoveValue(direction, _
            _dbOrologio.vwIndividuiTimbrature.IndividuoColumn.ColumnName, _
            FdWorkingRow, txtIndividuo)

        'Tick 
        Common.Base.TextBoxMoveValue(direction, _
           _dbOrologio.vwIndividuiTimbrature.TickColumn.ColumnName, _
           FdWorkingRow, txtTick)

        'Se è un nuovo record imposta un nuovo tick
        If FdMode = Mode.DuplicateRecord Then
            ' In duplicate mode, each call writes a new Now.Ticks (100-nanosecond units) into both
            ' the row and txtTick, whatever the direction. The copy therefore never keeps the
            ' source record's key.
            FdWorkingRow(_dbOrologio.vwIndividuiTimbrature.TickColumn.ColumnName) = Now.Ticks
            txtTick.FdValue = CDec(FdWorkingRow(_dbOrologio.vwIndividuiTimbrature.TickColumn.ColumnName))
        End If

        ' Data
        If direction = Common.Base.DirectionEnum.FromRow Then
            Common.Base.TextBoxMoveValue(direction, _
                _dbOrologio.vwIndividuiTimbrature.DataOraColumn.ColumnName, _
                FdWorkingRow, dtpData)

            Common.Base.TextBoxMoveValue(direction, _
                _dbOrologio.vwIndividuiTimbrature.DataOraColumn.ColumnName, _
                FdWorkingRow, dtpOra)
        Else
            ' The merged date and time replace DataOra in a single assignment.
            FdWorkingRow(_dbOrologio.vwIndividuiTimbrature.DataOraColumn.ColumnName) = GetDataComposta()
        End If

        ' Codice Lettore
        Common.Base.TextBoxMoveValue(direction, _
            _dbOrologio.vwIndividuiTimbrature.CodiceLettoreColumn.ColumnName, _
            FdWorkingRow, txtCodiceLettore)

        ' Codice iButton
        Common.Base.TextBoxMoveValue(direction, _
            _dbOrologio.vwIndividuiTimbrature.CodiceIButtonColumn.ColumnName, _
            FdWorkingRow, txtCodiceIButton)

        ' Negozio 
        Common.Base.TextBoxMoveValue(direction, _
           _dbOrologio.vwIndividuiTimbrature.NegozioColumn.ColumnName, _
           FdWorkingRow, txtNegozio)

        'Entrata/Uscita
        Common.Base.ComboBoxMoveValue(direction, _
           _dbOrologio.vwIndividuiTimbrature.EntrataUscitaColumn.ColumnName, _
           FdWorkingRow, cmbEntrataUscita)

        'Estratta 
        Common.Base.TextBoxMoveValue(direction, _
           _dbOrologio.vwIndividuiTimbrature.EstrattaColumn.ColumnName, _
           FdWorkingRow, dtpEstratta)
    End Sub

    Protected Overrides Sub FdFromRowToVideo()
        ' Nothing is loaded until the window handle exists. The decode functions also return False
        ' without a handle.
        If Not IsHandleCreated Then Return

        FdSetFields(Common.Base.DirectionEnum.FromRow)

        ' Descriptions are looked up only when the record already carries codes, that is on modify
        ' or duplicate.
        If FdMode = Mode.ModifyExistingRecord Or FdMode = Mode.DuplicateRecord Then
            AdDecodeNegozio()
            AdDecodeIndividuo()
        End If

        ' FdUpdateUI has an empty body in this class.
        FdUpdateUI()
    End Sub

    Protected Overrides Sub FdFromVideoToRow()
        FdSetFields(Common.Base.DirectionEnum.ToRow)
    End Sub

    Protected Overrides Function FdCommitChanges() As Boolean
        Dim newRow As DataRow

        Try
            ' Commits the whole FdDataset, then locates the saved row by its primary key. Find
            ' needs the key values in key-column order: the individual as Int32, then the tick.
            Vellelio.Utilities.DatabaseFunctions.CommitDatabase(FdDatabase, FdDataset)

            newRow = FdDataset.Tables(FdTableName).Rows.Find(New Object() {Convert.ToInt32(txtIndividuo.FdValue), txtTick.FdValue})

            If FdMode = Mode.ModifyExistingRecord Then
                If _refreshOwnerOnRecordChangedIndex Then
                    ' Refreshes the owner's list entry at the current index with the committed
                    ' row, instead of rerunning the search at this point.
                    FdOwnerControl.FdUpdateListViewRow(FdCurrentElementIndex, newRow)

                    _isUpdateListOnEdit = True
                End If
            End If
        Catch ex As Exception
            MsgBox.Warning(Me, ex.Message, False)

            ' Setting DialogResult to None keeps the dialog open after a failed commit, so the
            ' user can correct the data and retry.
            DialogResult = DialogResult.None

            Return False
        End Try

        Return True
    End Function

    Protected Overrides Sub FdSetDefaults()
        ' Runs against the dataset's own table, not against _dbOrologio, so the defaults affect
        ' rows created in FdDataset.
        Dim tabella As DB.FdDataset.vwIndividuiTimbratureDataTable

        tabella = FdDataset.Tables(FdTableName)

        'enum entrata/uscita
        Common.Base.ComboBoxBindToEnum(Me.cmbEntrataUscita, GetType(IndividuiTimbrature.EntrataUscitaEnum), Common.Base.ComboBoxEnumBindType.BindToName, False)
        ' The combo items are DataRowView objects after the enum binding. Row(0) of the first item
        ' becomes the column default, so a new record starts with the first enum name.
        If Me.cmbEntrataUscita.Items.Count > 0 Then
            tabella.Columns(_dbOrologio.vwIndividuiTimbrature.EntrataUscitaColumn.ColumnName).DefaultValue = DirectCast(Me.cmbEntrataUscita.Items(0), DataRowView).Row(0)
        End If

        ' A DataColumn default is a fixed value, so this tick is read once here. Every row created
        ' later without an explicit tick gets the same number until FdSetDefaults runs again.
        tabella.Columns(_dbOrologio.vwIndividuiTimbrature.TickColumn.ColumnName).DefaultValue = Now.Ticks
    End Sub

    Protected Overrides Sub FdInitialize()

    End Sub

    Protected Overrides Sub FdUpdateUI()

    End Sub

    ''' <summary>
    ''' On modify, the owner's list follows the record being edited. On create, the list scrolls to
    ''' its last row, where new entries appear.
    ''' </summary>
    Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As FdRowEventArgs)
        If FdMode = Mode.ModifyExistingRecord Then
            FdOwnerControl.FdSelectItem(e.RowPosition)
        ElseIf FdMode = Mode.CreateNewRecord Then
            If FdOwnerControl.FdRowsCount > 0 Then
                FdOwnerControl.lsvSearchResults.EnsureVisible(FdOwnerControl.FdRowsCount - 1)
            End If
        End If
    End Sub

    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Suppresses the owner-row refresh while the base OK handling commits. If that handling
        ' leaves DialogResult at None, the form stays open and the refresh is re-enabled for later
        ' commits.
        _refreshOwnerOnRecordChangedIndex = False

        MyBase.FdOnButtonOkClick(sender, e)

        If DialogResult = Windows.Forms.DialogResult.None Then
            _refreshOwnerOnRecordChangedIndex = True
        End If
    End Sub

    Private Sub btnSearchNegozio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchNegozio.Click
        Dim dataRowReturned As DataRow

        ' Opens the shop search over Globale.db's Negozi table. A returned row means a shop was
        ' chosen, while Nothing means the search was closed without a choice.
        dataRowReturned = Common.Base.Search(Me, _
                                             Globale.db.Negozi.Table.TableName, _
                                             Globale.db.Database, _
                                             FdDataset, _
                                             "IndagineNegozi", _
                                             "Indagine Negozi", _
                                             "", _
                                             "Chiudi", _
                                             False)

        If dataRowReturned IsNot Nothing Then
            Try
                ' Copies the chosen code into the textbox, decodes its description, then moves
                ' focus to the next control. Any failure along the way is reported as a
                ' data-transfer error.
                txtNegozio.Text = dataRowReturned(Globale.db.Negozi.NegozioColumn.ColumnName).ToString

                AdDecodeNegozio()

                IndividuiTimbrature.SetFocusOnNextControl(txtNegozio, Me)
            Catch ex As Exception
                MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
            End Try
        Else
            txtNegozio.Focus()
        End If
    End Sub

    Private Sub txtNegozio_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNegozio.Validating
        ' Cancelling the Validating event keeps focus in the shop code while AdDecodeNegozio
        ' rejects it. An empty code is accepted.
        If Not AdDecodeNegozio() Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnSearchIndividuo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchIndividuo.Click
        Dim dataRowReturned As DataRow

        ' Same flow as the shop search, run against the Individui table.
        dataRowReturned = Common.Base.Search(Me, _
                                             Globale.db.Individui.Table.TableName, _
                                             Globale.db.Database, _
                                             FdDataset, _
                                             "IndagineIndividui", _
                                             "Indagine Individui", _
                                             "", _
                                             "Chiudi", _
                                             False)

        If dataRowReturned IsNot Nothing Then
            Try
                txtIndividuo.Text = dataRowReturned(Globale.db.Individui.IndividuoColumn.ColumnName).ToString

                AdDecodeIndividuo()

                IndividuiTimbrature.SetFocusOnNextControl(txtIndividuo, Me)
            Catch ex As Exception
                MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
            End Try
        Else
            txtIndividuo.Focus()
        End If
    End Sub

    Private Sub txtIndividuo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtIndividuo.Validating
        ' Focus stays in the individual code until it is empty or refers to an existing
        ' individual.
        If Not AdDecodeIndividuo() Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnSearchCodiceLettore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCodiceLettore.Click
        Dim dataRowReturned As DataRow

        ' Same flow as the shop search, run against the Lettori table. The reader has no
        ' description box, so the decode step only checks that the code exists.
        dataRowReturned = Common.Base.Search(Me, _
                                             Globale.db.Lettori.Table.TableName, _
                                             Globale.db.Database, _
                                             FdDataset, _
                                             "IndagineLettori", _
                                             "Indagine Lettori", _
                                             "", _
                                             "Chiudi", _
                                             False)

        If dataRowReturned IsNot Nothing Then
            Try
                txtCodiceLettore.Text = dataRowReturned(Globale.db.Lettori.CodiceLettoreColumn.ColumnName).ToString

                AdDecodeCodiceLettore()

                IndividuiTimbrature.SetFocusOnNextControl(txtCodiceLettore, Me)
            Catch ex As Exception
                MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
            End Try
        Else
            txtCodiceLettore.Focus()
        End If
    End Sub

    Private Sub txtCodiceLettore_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCodiceLettore.Validating
        ' Focus stays in the reader code until it is empty or exists in Lettori.
        If Not AdDecodeCodiceLettore() Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnSearchCodiceiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCodiceIButton.Click
        Dim dataRowReturned As DataRow

        ' Same flow as the shop search, run against the IButton table, followed by an
        ' existence-only check.
        dataRowReturned = Common.Base.Search(Me, _
                                             Globale.db.IButton.Table.TableName, _
                                             Globale.db.Database, _
                                             FdDataset, _
                                             "IndagineiButton", _
                                             "Indagine iButton", _
                                             "", _
                                             "Chiudi", _
                                             False)

        If dataRowReturned IsNot Nothing Then
            Try
                txtCodiceIButton.Text = dataRowReturned(Globale.db.IButton.CodiceIButtonColumn.ColumnName).ToString

                AdDecodeCodiceiButton()

                IndividuiTimbrature.SetFocusOnNextControl(txtCodiceIButton, Me)
            Catch ex As Exception
                MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
            End Try
        Else
            txtCodiceIButton.Focus()
        End If
    End Sub

    Private Sub txtCodiceIButton_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCodiceIButton.Validating
        ' Focus stays in the iButton code until it is empty or exists in IButton.
        If Not AdDecodeCodiceiButton() Then
            e.Cancel = True
        End If
    End Sub

    Public Function AdDecodeNegozio() As Boolean
        Dim ok As Boolean

        If Not IsHandleCreated Then Return False

        ' The description is cleared first, so a stale one never remains next to a changed or
        ' empty code.
        txtNegozioDescrizione.Text = ""

        If txtNegozio.Text <> "" Then
            ' Read loads the shop into Globale.db.Negozi and returns False when it does not exist.
            ' The description below is read from that loaded record, so the order of the two calls
            ' matters.
            ok = Globale.db.Negozi.Read(Convert.ToInt32(txtNegozio.FdValue))

            If Not ok Then
                MsgBox.Warning(Me, Traduci("Il negozio " & TraApici(txtNegozio.Text, "'", "'", True) & "non esiste."), False)

                ' An unknown code is wiped after the warning, so a subsequent Validating sees an
                ' empty, accepted field.
                txtNegozio.Text = ""

                txtNegozioDescrizione.Text = ""

                txtNegozio.Focus()

                Return False
            End If

            txtNegozioDescrizione.Text = Globale.db.Negozi.GetDescrizioneInString
        End If

        Return True
    End Function

    Public Function AdDecodeIndividuo() As Boolean
        Dim ok As Boolean

        If Not IsHandleCreated Then Return False

        txtIndividuoDescrizione.Text = ""

        If txtIndividuo.Text <> "" Then
            ' Works like AdDecodeNegozio, except the description is the loaded individual's first
            ' name and surname joined by a space.
            ok = Globale.db.Individui.Read(Convert.ToInt32(txtIndividuo.FdValue))

            If Not ok Then
                MsgBox.Warning(Me, Traduci("Il codice individuo " & TraApici(txtIndividuo.Text, "'", "'", True) & "non esiste."), False)

                txtIndividuo.Text = ""

                txtIndividuoDescrizione.Text = ""

                txtIndividuo.Focus()

                Return False
            End If

            txtIndividuoDescrizione.Text = Globale.db.Individui.GetNomeInString & " " & Globale.db.Individui.GetCognomeInString
        End If

        Return True
    End Function

    Public Function AdDecodeCodiceLettore() As Boolean
        Dim ok As Boolean

        If Not IsHandleCreated Then Return False

        ' Checks the reader code as text against Lettori. There is no description to fill, and an
        ' unknown code is cleared after the warning.
        If txtCodiceLettore.Text <> "" Then
            ok = Globale.db.Lettori.Read(txtCodiceLettore.Text)

            If Not ok Then
                MsgBox.Warning(Me, Traduci("Il codice lettore " & TraApici(txtCodiceLettore.Text, "'", "'", True) & "non esiste."), False)

                txtCodiceLettore.Text = ""

                txtCodiceLettore.Focus()

                Return False
            End If
        End If

        Return True
    End Function

    Public Function AdDecodeCodiceiButton() As Boolean
        Dim ok As Boolean

        If Not IsHandleCreated Then Return False

        ' Checks the iButton code as text against IButton. An unknown code is cleared and
        ' refocused.
        If txtCodiceIButton.Text <> "" Then
            ok = Globale.db.IButton.Read(txtCodiceIButton.Text)

            If Not ok Then
                MsgBox.Warning(Me, Traduci("Il codice iButton " & TraApici(txtCodiceIButton.Text, "'", "'", True) & "non esiste."), False)

                txtCodiceIButton.Text = ""

                txtCodiceIButton.Focus()

                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds a DateTime from the year, month and day of dtpData and the hour, minute and second of
    ''' dtpOra. Fractions of a second are dropped, so a time of 14:30:15.500 on dtpOra is stored as
    ''' 14:30:15.
    ''' </summary>
    Public Function GetDataComposta() As DateTime
        Return New DateTime(dtpData.FdValue.Year, _
                            dtpData.FdValue.Month, _
                            dtpData.FdValue.Day, _
                            dtpOra.FdValue.Hour, _
                            dtpOra.FdValue.Minute, _
                            dtpOra.FdValue.Second)
    End Function
End Class
