' Edits one row of a table of shop groups, made of a key and a description, on top of an editor
' base form. On load it uses the database object supplied through AdDBOrologio, or creates one
' from the owner's or the application's connection string; only a database it created itself is
' disposed on close. FdSetFields copies values between the working row and the two text boxes in
' either direction. FdCheckFields validates the fields before FdCommitChanges writes the dataset.
' In modify mode the commit also updates the owner's list and marks it to be searched again on
' close, unless the OK-button override has cleared the refresh flag.
Imports Vellelio.Orologio.DB
Imports OrologioFULL.DB
Imports Vellelio.UI
Imports Vellelio.UI.Common

Public Class GruppiDiNegoziEditorForm

    ''' <summary>
    ''' Used for the duplicate-key check and for the column names of vwGruppiDiNegozi; a caller may
    ''' set it through AdDBOrologio before the form loads.
    ''' </summary>
    Private _dbOrologio As AdDBOrologioFULL
    ''' <summary>
    ''' Set only when OnLoad creates the database itself, so OnClosed never disposes a database
    ''' owned by someone else.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    ''' <summary>
    ''' Applied to the form's width in OnLoad, so it must be set before the form is shown; it stays
    ''' zero if AdWidth is never assigned.
    ''' </summary>
    Private _width As Int32
    ''' <summary>
    ''' Cleared by the OK-button override so that FdCommitChanges skips updating the owner list; set
    ''' back to true when OK fails.
    ''' </summary>
    Private _refreshOwnerOnRecordChangedIndex As Boolean = True
    ''' <summary>
    ''' Set when a modified row has been written into the owner list; OnClosed then repeats the
    ''' owner's search and reselects the row.
    ''' </summary>
    Private _isUpdateListOnEdit As Boolean = False

    Public Property AdDBOrologio() As AdDBOrologioFULL
        Get
            Return (_dbOrologio)
        End Get
        Set(ByVal Value As AdDBOrologioFULL)
            _dbOrologio = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Friend Property AdWidth() As Int32
        Get
            Return (_width)
        End Get
        Set(ByVal Value As Int32)
            _width = Value
        End Set
    End Property

    ''' <summary>
    ''' The database source is chosen in order: the object set through the property, then the
    ''' owner's FdDatabase, then Globale.ApplicationDatabase; if none is available, loading throws
    ''' an exception naming the form type.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Me._dbOrologio Is Nothing Then
            ' Istanzia il database
            Me._dbOrologio = New AdDBOrologioFULL
            If Not Me.FdDatabase Is Nothing Then
                ' Associa il DB al DB dell'owner
                Me._dbOrologio.InitializeWithConnectionString(Me.FdDatabase.ConnectionString)
            ElseIf Not Globale.ApplicationDatabase Is Nothing Then
                ' Associa il DB all'applicazione
                Me._dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            Me._isDbOrologioLocal = True
        End If
        Me.Width = Me._width
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As EventArgs)
        ' The base close runs first; local database resources are released and the owner list is
        ' refreshed only after it.
        MyBase.OnClosed(e)
        If Me._isDbOrologioLocal Then
            ' Solo se è stato creato il database in questa form
            Me._dbOrologio.Database.Dispose()
            Me._dbOrologio.DataSet.Dispose()
            Me._dbOrologio = Nothing
        End If
        If Me._isUpdateListOnEdit Then
            ' Reads the first selected index before FdPerformSearch rebuilds the list, then
            ' selects the same position again.
            Dim currentIndex As Int32 = Me.FdOwnerControl.FdSelectedIndices(0)
            ' Riesegue la ricerca per aggiornare la lista
            Me.FdOwnerControl.FdPerformSearch(False, False)
            ' Si riposizione sulle precedenti righe selezionate
            Me.FdOwnerControl.FdSelectItem(currentIndex)
        End If
    End Sub

    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return (MyBase.FdHasErrors)
        End Get
        Set(ByVal Value As Boolean)
            MyBase.FdHasErrors = Value
            ' While errors are flagged, the whole field panel is disabled, so nothing can be
            ' typed.
            Me.pnlMain.Enabled = Not MyBase.FdHasErrors ' Inibisce la compilazione dei campi
        End Set
    End Property

    ''' <summary>
    ''' Checks run in a fixed order (key, description, duplicate key) and stop at the first failure
    ''' with a warning and focus on the field at fault.
    ''' </summary>
    Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean
        '
        ' Verifica presenza dati obbligatori
        '
        If Me.txtGruppoDiNegozi.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & Me.lblGruppoDiNegozi.Text & " " & Shortcut.Traduci("non può essere vuoto"), False)
            Me.txtGruppoDiNegozi.Focus()
            Return (False)
        End If
        '
        If Me.txtDescrizione.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & Me.lblDescrizione.Text & " " & Shortcut.Traduci("non può essere vuoto"), False)
            Me.txtDescrizione.Focus()
            Return (False)
        End If
        If Me.FdMode = FdEditorBaseForm.Mode.CreateNewRecord OrElse Me.FdMode = FdEditorBaseForm.Mode.DuplicateRecord Then
            ' The duplicate check runs only when a new key is being created, and it uses the key
            ' text exactly as typed.
            If Me._dbOrologio.GruppiDiNegozi.Exists(Me.txtGruppoDiNegozi.Text) Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
                Me.txtGruppoDiNegozi.Focus()
                Return (False)
            End If
        End If
        Return (True)
    End Function

    Protected Overrides Sub FdSetConstraints()
        ' Constraints come from the column names of vwGruppiDiNegozi, but they are applied against
        ' the FdTableName table of FdDatabase.
        Base.TextBoxSetConstraints(Me.FdDatabase, Me._dbOrologio.vwGruppiDiNegozi.GruppoDiNegoziColumn.ColumnName, Me.FdTableName, Me.txtGruppoDiNegozi)
        Base.TextBoxSetConstraints(Me.FdDatabase, Me._dbOrologio.vwGruppiDiNegozi.DescrizioneColumn.ColumnName, Me.FdTableName, Me.txtDescrizione)
    End Sub

    Protected Overrides Sub FdEnableKeyControls()
        Me.txtGruppoDiNegozi.ReadOnly = False
        Me.txtGruppoDiNegozi.TabStop = True
    End Sub

    Protected Overrides Sub FdDisableKeyControls()
        Me.txtGruppoDiNegozi.ReadOnly = True
        Me.txtGruppoDiNegozi.TabStop = False
    End Sub

    ''' <summary>
    ''' A single mapping serves both directions, so a new field needs one line here.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As Base.DirectionEnum)
        ' Carica il gruppo di negozi
        Base.TextBoxMoveValue(direction, Me._dbOrologio.vwGruppiDiNegozi.GruppoDiNegoziColumn.ColumnName, Me.FdWorkingRow, Me.txtGruppoDiNegozi)
        ' Carica la descrizione del gruppo di negozi
        Base.TextBoxMoveValue(direction, Me._dbOrologio.vwGruppiDiNegozi.DescrizioneColumn.ColumnName, Me.FdWorkingRow, Me.txtDescrizione)
    End Sub

    Protected Overrides Sub FdFromRowToVideo()
        ' Does nothing until the window handle exists, so values are not pushed into controls that
        ' have not been created yet.
        If Not Me.IsHandleCreated Then
            Exit Sub
        End If
        Me.FdSetFields(Base.DirectionEnum.FromRow)
        Me.FdUpdateUI()
    End Sub

    Protected Overrides Sub FdFromVideoToRow()
        Dim wkrRow As DataRow = Me.FdWorkingRow
        Me.FdSetFields(Base.DirectionEnum.ToRow)
    End Sub

    Protected Overrides Function FdCommitChanges() As Boolean
        ' Scrive il dataset nel databse 
        Try
            Vellelio.Utilities.DatabaseFunctions.CommitDatabase(Me.FdDatabase, Me.FdDataset)
            ' Rows.Find looks the row up by the key text, so the table needs a primary key on that
            ' single column; it returns Nothing when no row matches.
            Dim wkrRow As DataRow = _
                Me.FdDataset.Tables(Me.FdTableName).Rows.Find(New Object() {Me.txtGruppoDiNegozi.Text})
            ' Ricerca la riga appena inserita o modificata

            If Me.FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Then
                ' Aggiorna la select con il valore eventualmente modificato
                If Me._refreshOwnerOnRecordChangedIndex Then
                    ' The owner's list row is replaced only in modify mode and only while the
                    ' refresh flag is set.
                    With Me.FdOwnerControl
                   ' Direttamente nella current su listview
                        .FdUpdateListViewRow(Me.FdCurrentElementIndex, wkrRow)
                        ' Aggiorna tutta la selezione
                        Me._isUpdateListOnEdit = True
                    End With
                End If
            End If

        Catch ex As Exception
            ' On any error, DialogResult is reset to None so the form stays open, and False is
            ' returned.
            MsgBox.Warning(Me, ex.Message)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return (False)
        End Try
        Return (True)
    End Function

    ''' <summary>
    ''' Hook for the defaults of a new row; no value is assigned here.
    ''' </summary>
    Protected Overrides Sub FdSetDefaults()
        Dim dtb As OrologioFULL.DB.FdDataset.vwGruppiDiNegoziDataTable = Me.FdDataset.Tables(Me.FdTableName)
        'Personalizzione: Nuova riga
    End Sub

    ''' <summary>
    ''' No extra initialisation is done for this editor.
    ''' </summary>
    Protected Overrides Sub FdInitialize()

    End Sub

    ''' <summary>
    ''' No UI state depends on field values here.
    ''' </summary>
    Protected Overrides Sub FdUpdateUI()

    End Sub

    Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As FdRowEventArgs)
        ' In modify mode, moving to another record in the editor selects the same row position in
        ' the owner list.
        If Me.FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Then
            ' Si è spostato su un altro record nella videata del dettaglio
            ' adegua la selezione principale alla stessa riga
            Me.FdOwnerControl.FdSelectItem(e.RowPosition)

        ElseIf Me.FdMode = FdEditorBaseForm.Mode.CreateNewRecord Then
            ' Verifica di essere sull'ultima riga
            If Me.FdOwnerControl.FdRowsCount > 0 Then
                ' In create mode, the owner list is scrolled to its last item; the check avoids an
                ' index of -1 on an empty list.
                Me.FdOwnerControl.lsvSearchResults.EnsureVisible(Me.FdOwnerControl.FdRowsCount - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag is cleared before the base handler runs, so that commits it triggers leave the
    ''' owner list unchanged.
    ''' </summary>
    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As EventArgs)
        'Disabilita l'aggiornamento della riga corrente bypassando l'evento OnRecordIndexChange generato dai metodi FdAddNew e FdDuplicateRecord
        'Nel caso in cui non ci fosse la disattivazione, sulla lista non si riposizionerebbe nella riga aggiornata ma nell'ultima
        Me._refreshOwnerOnRecordChangedIndex = False
        MyBase.FdOnButtonOkClick(sender, e)
        ' A DialogResult of None means the base processing failed, for example in FdCommitChanges,
        ' so the flag is restored for later edits.
        If Me.DialogResult = Windows.Forms.DialogResult.None Then
            'Esce con errore
            Me._refreshOwnerOnRecordChangedIndex = True
        End If
    End Sub

End Class
