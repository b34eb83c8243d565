' Edits one iButton record, which pairs a code with an individual. On load the form uses the
' database wrapper passed through AdDBOrologio, or builds its own from the form's database or the
' application database and disposes it on close. The base-class hooks copy values between the text
' boxes and the working row, check the fields and commit. A commit of a modified record also
' updates the owner's list row, and closing then reruns the owner's search. The individual number
' is checked against Globale.db.Individui when the field is validated, after a search and when an
' existing record is shown, and the code can be read through a reader dialog.
Imports Vellelio.UI
Imports Vellelio.Utilities

Public Class iButtonEditorForm

#Region "Declarations"
    ''' <summary>
    ''' Set through AdDBOrologio before the form loads, or created in OnLoad if still Nothing.
    ''' </summary>
    Dim _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL

    ''' <summary>
    ''' True only when OnLoad created the wrapper; OnClosed then disposes its database and dataset,
    ''' while a wrapper passed in from outside is left alone.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    ''' <summary>
    ''' Copied to the form width in OnLoad, so it stays 0 unless AdWidth is set first.
    ''' </summary>
    Private _width As Integer
    ''' <summary>
    ''' While False, FdCommitChanges neither updates the owner's list row nor marks the list for
    ''' refresh; FdOnButtonOkClick clears it around the base OK handling.
    ''' </summary>
    Private _refreshOwnerOnRecordChangedIndex As Boolean = True
    ''' <summary>
    ''' Set by a commit of a modified record so that OnClosed refreshes the owner's list.
    ''' </summary>
    Private _isUpdateListOnEdit As Boolean = False
#End Region

    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal Value As OrologioFULL.DB.AdDBOrologioFULL)
            _dbOrologio = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Friend Property AdWidth() As Integer
        Get
            Return _width
        End Get
        Set(ByVal Value As Integer)
            _width = Value
        End Set
    End Property

#Region "Form operation"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The database is chosen in order: the form's FdDatabase, then
        ' Globale.ApplicationDatabase, otherwise loading fails with an exception naming the form
        ' type.
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL
            If Not Me.FdDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Me.FdDatabase.ConnectionString)
            ElseIf Not Globale.ApplicationDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " + TraApici(Me.GetType.Name, "'", "'", True))
            End If
            _isDbOrologioLocal = True
        End If
        ' The width is set before the base OnLoad runs.
        Me.Width = _width
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)
        Dim selectedIndex As Int32

        ' Only a wrapper made by this form is disposed here.
        If _isDbOrologioLocal Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If

        'Se sono stati apportati cambiamenti ad un record, aggiorna la riga sulla lista
        If _isUpdateListOnEdit Then
            ' The position is saved before FdPerformSearch rebuilds the list, so the same
            ' position, not the same key, is selected again afterwards.
            selectedIndex = FdOwnerControl.FdSelectedIndices(0)
            FdOwnerControl.FdPerformSearch(False, False)
            FdOwnerControl.FdSelectItem(selectedIndex)
        End If

    End Sub

#End Region

#Region "Error management function"
    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return MyBase.FdHasErrors()
        End Get
        Set(ByVal Value As Boolean)
            MyBase.FdHasErrors() = Value
            ' The main panel is disabled while the form reports errors and enabled again when the
            ' flag is cleared.
            pnlMain.Enabled = Not MyBase.FdHasErrors
        End Set
    End Property
#End Region

#Region "DataSet manging routines"

    Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean

        ' The checks run in order and stop at the first failure, which shows a warning, focuses
        ' the code box and returns False.
        If txtCodiceIButton.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblCodiceIButton.Text & " " & Traduci("non può essere vuoto"), False)
            txtCodiceIButton.Focus()
            Return False
        ElseIf txtCodiceIButton.Text.IndexOf(" ") > -1 Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblCodiceIButton.Text & " " & Traduci("non può contenere degli spazi"), False)
            txtCodiceIButton.Focus()
            Return False
        ElseIf (Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.DuplicateRecord OrElse Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.CreateNewRecord) AndAlso _dbOrologio.IButton.Exists(txtCodiceIButton.Text) Then
            MsgBox_Fatto.Warning(Me, Traduci("Il record esiste già"), False)
            txtCodiceIButton.Focus()
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub FdSetConstraints()
        ' The constraints for each text box come from the vwiButton column name and the form's
        ' table.
        Common.Base.TextBoxSetConstraints(Me.FdDatabase, _dbOrologio.vwiButton.CodiceIButtonColumn.ColumnName, FdTableName, txtCodiceIButton)
        Common.Base.TextBoxSetConstraints(Me.FdDatabase, _dbOrologio.vwiButton.IndividuoColumn.ColumnName, FdTableName, txtIndividuo)
    End Sub

    Protected Overrides Sub FdEnableKeyControls()
        txtCodiceIButton.ReadOnly = False
        txtCodiceIButton.TabStop = True
    End Sub

    Protected Overrides Sub FdDisableKeyControls()
        txtCodiceIButton.ReadOnly = True
        txtCodiceIButton.TabStop = False
    End Sub

    ''' <summary>
    ''' One routine serves both directions, so the list of mapped fields is kept in a single place.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As Common.Base.DirectionEnum)
        Common.Base.TextBoxMoveValue(direction, _dbOrologio.vwiButton.CodiceIButtonColumn.ColumnName, Me.FdWorkingRow, txtCodiceIButton)
        Common.Base.TextBoxMoveValue(direction, _dbOrologio.vwiButton.IndividuoColumn.ColumnName, Me.FdWorkingRow, txtIndividuo)
    End Sub

    Protected Overrides Sub FdFromRowToVideo()
        ' Without a window handle nothing is loaded into the controls.
        If Not IsHandleCreated Then Exit Sub

        Me.FdSetFields(Common.Base.DirectionEnum.FromRow)

        ' Only modify and duplicate modes look up the individual's name.
        If FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Or FdMode = FdEditorBaseForm.Mode.DuplicateRecord Then
            Me.AdDecodeIndividuo()
        End If

        FdUpdateUI()

    End Sub

    Protected Overrides Sub FdFromVideoToRow()

        Dim dr As DataRow = FdWorkingRow
        FdSetFields(Common.Base.DirectionEnum.ToRow)

    End Sub

    Protected Overrides Function FdCommitChanges() As Boolean

        Dim dr As DataRow

        Try
            Utilities.DatabaseFunctions.CommitDatabase(Me.FdDatabase, Me.FdDataset)
            ' After the commit, the row is found by its key, the code now in the text box, and
            ' passed to the owner to redraw the list row at FdCurrentElementIndex.
            dr = Me.FdDataset.Tables(Me.FdTableName).Rows.Find(New Object() {txtCodiceIButton.Text})
            If FdMode = Mode.ModifyExistingRecord Then
                If _refreshOwnerOnRecordChangedIndex Then
                    FdOwnerControl.FdUpdateListViewRow(Me.FdCurrentElementIndex, dr)
                    Me._isUpdateListOnEdit = True
                End If
            End If
        Catch ex As Exception
            MsgBox.Warning(Me, ex.Message)
            ' Setting DialogResult to None keeps the dialog open after a failed commit so the user
            ' can correct the data.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        End Try

        Return True

    End Function

    Protected Overrides Sub FdSetDefaults()

        Dim fdt As OrologioFULL.DB.FdDataset.vwiButtonDataTable
        fdt = CType(Me.FdDataset.Tables(Me.FdTableName), OrologioFULL.DB.FdDataset.vwiButtonDataTable)

    End Sub

    Protected Overrides Sub FdInitialize()
    End Sub

    Protected Overrides Sub FdUpdateUI()

    End Sub

    Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As FdRowEventArgs)
        ' In modify mode the owner's list follows the current record; in create mode the last list
        ' item is scrolled into view, provided the list has rows.
        If FdMode = Mode.ModifyExistingRecord Then
            Me.FdOwnerControl.FdSelectItem(e.RowPosition)
        ElseIf Me.FdMode = Mode.CreateNewRecord Then
            If FdOwnerControl.FdRowsCount > 0 Then
                FdOwnerControl.lsvSearchResults.EnsureVisible(FdOwnerControl.FdRowsCount - 1)
            End If
        End If
    End Sub

    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Me._refreshOwnerOnRecordChangedIndex = False
        MyBase.FdOnButtonOkClick(sender, e)
        ' A DialogResult of None means the form stays open, so later commits must update the
        ' owner's list again.
        If Me.DialogResult = Windows.Forms.DialogResult.None Then
            Me._refreshOwnerOnRecordChangedIndex = True
        End If

    End Sub
#End Region

    Private Sub btnSearchIndividuo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchIndividuo.Click

        Dim dr As DataRow
        Dim tabella As String = Globale.db.Individui.Table.TableName

        ' Search returns the chosen row, or Nothing when it is closed without a choice, in which
        ' case focus goes back to the individual box.
        dr = Common.Base.Search(Me, tabella, Globale.db.Database, FdDataset, "IndagineIndividui", "Indagine Individui", "", "Chiudi", False)
        If Not dr Is Nothing Then
            Try
                txtIndividuo.Text = dr.Item(Globale.db.Individui.IndividuoColumn.ColumnName).ToString
                Me.AdDecodeIndividuo()
            Catch ex As Exception
                MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
                Return
            End Try
        Else
            txtIndividuo.Focus()
        End If
    End Sub

    Private Sub txtindividuo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtIndividuo.Validating
        If Not AdDecodeIndividuo() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the box is empty or the individual exists, and False without a handle or
    ''' when the lookup fails. For example, if "42" is not found, a warning is shown, both boxes are
    ''' cleared and False is returned, so the Validating handler cancels and focus stays on the
    ''' field.
    ''' </summary>
    Public Function AdDecodeIndividuo() As Boolean

        If IsHandleCreated Then
            txtIndividuoDescrizione.Text = ""
            If txtIndividuo.Text <> "" Then
                ' The lookup uses the box's FdValue converted to Int32, not its raw text.
                If Not Globale.db.Individui.Read(CType(txtIndividuo.FdValue, Int32)) Then
                    MsgBox.Warning(Me, Traduci("L' individuo" & TraApici(txtIndividuo.Text, "'", "'", True) & "non esiste."), False)
                    txtIndividuo.Text = ""
                    txtIndividuoDescrizione.Text = ""
                    txtIndividuo.Focus()
                    Return False
                Else
                    txtIndividuoDescrizione.Text = Globale.db.Individui.GetNomeInString & " " & Globale.db.Individui.GetCognomeInString
                End If
            End If
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnAcquisisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcquisisci.Click
        Dim frm As RiceviCodiciDalLettoreDaAltraApplicazioneForm

        ' The code is cleared first, so a cancelled read leaves it empty.
        txtCodiceIButton.Text = ""

        frm = New RiceviCodiciDalLettoreDaAltraApplicazioneForm
        frm.SetArgomenti(RiceviCodiciDalLettoreDaAltraApplicazioneForm.lettoreOIButtonEnum.iButton, 6, "Comunicazione con lettore iButton")

        If frm.ShowDialog(Me) = DialogResult.OK Then
            txtCodiceIButton.Text = frm.txtTestoRicevente.Text
            ' An 18-character reading that ends with CrLf is cut to its first 16 characters; for
            ' example, 16 characters plus CrLf become a 16-character code.
            If txtCodiceIButton.Text.Length = 18 Then
                If txtCodiceIButton.Text.EndsWith(CrLf) Then txtCodiceIButton.Text = txtCodiceIButton.Text.Substring(0, 16)
            End If
            ' Any other non-empty length, such as 17, or 18 without a trailing CrLf, is rejected
            ' and the box is cleared.
            If txtCodiceIButton.Text <> "" AndAlso txtCodiceIButton.Text.Length <> 16 Then
                MsgBox_Fatto.Warning(Me, "La lunghezza del codice letto non è uguale a 16 (il codice non è valido)", False)
                txtCodiceIButton.Text = ""
            End If
        End If
        ' The dialog is disposed whether it was confirmed or cancelled.
        frm.Dispose()
    End Sub

End Class
