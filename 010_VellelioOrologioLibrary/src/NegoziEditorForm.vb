' Edits a single shop record (shop code, shop-group code and description) inside the base editor
' form, by overriding its hooks. On load it uses a shop database object supplied through
' AdDBOrologio, or builds its own from the form's database or the application database, and only
' disposes one that it built itself. FdSetFields copies values between the text boxes and the
' working row in either direction, while FdCheckFields rejects missing, zero, negative or
' duplicate input before a commit. The shop-group code is checked against the global shop-groups
' table and decoded into its description both on validation and after a search. Flags set by
' FdCommitChanges and FdOnButtonOkClick decide whether the owner list is refreshed when the form
' closes.
Imports Vellelio.UI
Imports Vellelio.Utilities

Public Class NegoziEditorForm

    ''' <summary>Database specifico di orologio</summary>
    Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
    ''' <summary>True se viene creato internamente il database specifico di orologio.</summary>
    Private _isDbOrologioLocal As Boolean = False

    ''' <summary>
    ''' Read only once, in OnLoad, so changing AdWidth after the form has loaded does not resize it.
    ''' </summary>
    Private _width As Integer
    ''' <summary>
    ''' True by default; FdOnButtonOkClick clears it while the base OK processing runs, so a commit
    ''' made then does not update the owner's list row, and restores it only if the dialog stays
    ''' open.
    ''' </summary>
    Private _refreshOwnerOnRecordChangedIndex As Boolean = True
    ''' <summary>
    ''' Set by a commit of a modified record while the flag above is True; tells OnClosed to re-run
    ''' the owner's search and reselect the previous position.
    ''' </summary>
    Private _isUpdateListOnEdit As Boolean = False

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub


#Region " Memorizzazione di strutture comuni "

#Region " Database specifico di orologio "

    ''' <summary>Database specifico di orologio</summary>
    ''' <remarks>E' ridenominata in AdDBOrologio per evitare conflitti con _db</remarks>
    Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal Value As OrologioFULL.DB.AdDBOrologioFULL)
            ' Assigning a value here before load makes OnLoad skip creation, and the instance is
            ' then not disposed on close.
            _dbOrologio = Value
        End Set
    End Property

#End Region

#Region " Width "
    ''' <exclude/>
    <System.ComponentModel.Browsable(False)> _
    Friend Property AdWidth() As Integer
        Get
            Return _width
        End Get
        Set(ByVal Value As Integer)
            _width = Value
        End Set
    End Property
#End Region

#End Region


#Region " Metodi e proprieta' che forzano l'esecuzione degli eventi delle classi derivate "

#Region " OnLoad "
    ''' <summary>
    ''' Prepares the shop database before MyBase.OnLoad, so it already exists when the base load
    ''' processing starts, then applies the stored width.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Imposto valori standard per le variabili derivate non già popolate
        ' Inizializzazione database specifico di orologio
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL
            ' The form's own database is preferred; the application database is the fallback, and
            ' with neither the form cannot load and the exception names its type.
            If Not FdDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(FdDatabase.ConnectionString)
            ElseIf Not Globale.ApplicationDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            ' Indico che e' creato internamente
            _isDbOrologioLocal = True
        End If

        ' Impostazione larghezza
        Me.Width = _width

        ' Effettuo i controlli di base
        MyBase.OnLoad(e)
    End Sub
#End Region

#Region " OnClosed "
    ''' <summary>
    ''' Base closing runs first, then the locally created database and dataset are released, then
    ''' the owner list is refreshed if a modified record was committed.
    ''' </summary>
    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)

        ' Liberazione del database specifico 
        If _isDbOrologioLocal Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If

        ' Liberazioni risorse locali
        If _isUpdateListOnEdit Then
            ' Riaggiorno contenuto
            Dim Index As Integer = FdOwnerControl.FdSelectedIndices(0)
            ' The selected index is read before the search because the search reloads the list;
            ' afterwards the item at the same position is reselected, which after a resort need
            ' not be the same record.
            FdOwnerControl.FdPerformSearch(False, False)
            FdOwnerControl.FdSelectItem(Index)
        End If
    End Sub
#End Region

#Region " Proprieta' FdHasErrors "
    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return MyBase.FdHasErrors
        End Get
        Set(ByVal Value As Boolean)
            MyBase.FdHasErrors = Value
            ' Any error state disables the whole main panel, so no field can be edited until the
            ' error is cleared.
            pnlMain.Enabled = Not MyBase.FdHasErrors
        End Set
    End Property
#End Region

#Region " FdCheckFields "
    ''' <summary>
    ''' Checks stop at the first failure, which shows a warning, focuses the field and returns
    ''' False; for example a code of -5 passes the empty and zero tests and fails the negative one.
    ''' </summary>
    Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean

        If (txtNegozio.Text = String.Empty) Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & lblNegozio.Text & " " & Shortcut.Traduci("non può essere vuoto"), False)
            txtNegozio.Focus()
            Return False
        End If

        If (txtNegozio.FdValue = 0) Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & lblNegozio.Text & " " & Shortcut.Traduci("non può essere 0"), False)
            txtNegozio.Focus()
            Return False
        End If

        If (txtNegozio.FdValue < 0) Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & lblNegozio.Text & " " & Shortcut.Traduci("non può essere minore di 0"), False)
            txtNegozio.Focus()
            Return False
        End If

        If (txtGruppoDiNegozi.Text = String.Empty) Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & lblGruppoDiNegozi.Text & " " & Shortcut.Traduci("non può essere vuoto"), False)
            txtGruppoDiNegozi.Focus()
            Return False
        End If

        If (txtDescrizione.Text = String.Empty) Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & " " & lblDescrizione.Text & " " & Shortcut.Traduci("non può essere vuoto"), False)
            txtDescrizione.Focus()
            Return False
        End If

        ' The duplicate test runs only when a new key is being entered (create or duplicate mode),
        ' using the shop code as an integer.
        If (FdMode = FdEditorBaseForm.Mode.CreateNewRecord Or FdMode = FdEditorBaseForm.Mode.DuplicateRecord) Then
            If _dbOrologio.Negozi.Exists(CInt(txtNegozio.FdValue)) Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
                txtNegozio.Focus()
                Return False
            End If
        End If

        Return True
    End Function

#End Region

#Region " FdSetConstraints "
    Protected Overrides Sub FdSetConstraints()

        ' Each text box receives the constraints of its column, looked up by the column names of
        ' vwNegozi, so _dbOrologio must already be set.
        Common.Base.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwNegozi.NegozioColumn.ColumnName, FdTableName, txtNegozio)
        Common.Base.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwNegozi.GruppoDiNegoziColumn.ColumnName, FdTableName, txtGruppoDiNegozi)
        Common.Base.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwNegozi.DescrizioneColumn.ColumnName, FdTableName, txtDescrizione)

    End Sub
#End Region


#Region " FdEnableKeyControls "
    Protected Overrides Sub FdEnableKeyControls()

        ' The shop code is the key, so it is editable and reachable with Tab only while key
        ' controls are enabled.
        txtNegozio.ReadOnly = False
        txtNegozio.TabStop = True

    End Sub
#End Region

#Region " FdDisableKeyControls "
    Protected Overrides Sub FdDisableKeyControls()

        txtNegozio.ReadOnly = True
        txtNegozio.TabStop = False

    End Sub
#End Region


#Region " FdSetFields "
    ''' <summary>
    ''' One column-to-control mapping serves both directions, so adding a field here covers loading
    ''' and saving alike.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As Common.Base.DirectionEnum)

        Common.Base.TextBoxMoveValue(direction, _dbOrologio.vwNegozi.NegozioColumn.ColumnName, FdWorkingRow, txtNegozio)
        Common.Base.TextBoxMoveValue(direction, _dbOrologio.vwNegozi.GruppoDiNegoziColumn.ColumnName, FdWorkingRow, txtGruppoDiNegozi)
        Common.Base.TextBoxMoveValue(direction, _dbOrologio.vwNegozi.DescrizioneColumn.ColumnName, FdWorkingRow, txtDescrizione)

    End Sub
#End Region

#Region " FdFromRowToVideo "
    ''' <summary>
    ''' Without a window handle nothing is transferred; AdDecodeGruppoDiNegozi would also return
    ''' False in that state.
    ''' </summary>
    Protected Overrides Sub FdFromRowToVideo()

        ' Impostazione del record da memoria a video
        If Not Me.IsHandleCreated Then Exit Sub


        ' Trasferimento del record verso le variabili video
        FdSetFields(Common.Base.DirectionEnum.FromRow)

        ' The group description is decoded only when an existing record is shown, either as
        ' modified or as the source of a duplicate.
        If FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Or FdMode = FdEditorBaseForm.Mode.DuplicateRecord Then
            ' Decodifiche
            AdDecodeGruppoDiNegozi()
        End If

        FdUpdateUI()

    End Sub
#End Region

#Region " FdFromVideoToRow "
    ''' <summary>
    ''' Controls are copied into FdWorkingRow by the same mapping used for loading.
    ''' </summary>
    Protected Overrides Sub FdFromVideoToRow()

        ' Impostazione del record da video a memoria
        Dim Row As DataRow = FdWorkingRow

        ' Trasferimento delle variabili video verso il record
        FdSetFields(Common.Base.DirectionEnum.ToRow)

    End Sub
#End Region

#Region " FdCommitChanges "
    ''' <summary>
    ''' Commits the dataset, then finds the saved row by shop code with Rows.Find, which needs the
    ''' table's primary key; any exception is shown as a warning and keeps the dialog open.
    ''' </summary>
    Protected Overrides Function FdCommitChanges() As Boolean

        Try

            ' Aggiorno il database
            Utilities.DatabaseFunctions.CommitDatabase(FdDatabase, FdDataset)

            ' Ricerco la nuova posizione del record in memoria dopo la modifica
            ' per permettere il riposizionamento sullo stesso record se la modifica
            ' ha cambiato una colonna del search su cui è impostato il sort
            With FdDataset.Tables(FdTableName).Rows
                Dim Row As DataRow = .Find(CInt(txtNegozio.FdValue))

                ' Only when an existing record is modified outside the OK click is its list row
                ' updated in place and a refresh on close scheduled.
                If FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Then
                    If _refreshOwnerOnRecordChangedIndex Then
                        FdOwnerControl.FdUpdateListViewRow(FdCurrentElementIndex, Row)
                        _isUpdateListOnEdit = True
                    End If
                End If
            End With


        Catch ex As System.Exception
            MsgBox.Warning(Me, ex.Message)
            ' Clearing the dialog result keeps the form open so the user can correct the data.
            Me.DialogResult = DialogResult.None
            Return False
        End Try
        Return True
    End Function
#End Region

#Region " FdSetDefaults "

    Protected Overrides Sub FdSetDefaults()
        ' Imposto valori standard per le variabili derivate non già popolate
        With CType(FdDataset.Tables(FdTableName), OrologioFULL.DB.FdDataset.vwNegoziDataTable)
        End With

    End Sub
#End Region

#Region " FdInitialize "

    Protected Overrides Sub FdInitialize()
        ' Inizializzazione delle variabili
    End Sub
#End Region

#Region " FdUpdateUI "
    Protected Overrides Sub FdUpdateUI()

    End Sub
#End Region

#Region " FdOnRecordIndexChanged "
    ''' <summary>
    ''' In modify mode the owner list follows the current record; in create mode it is scrolled to
    ''' its last item, so with 3 rows EnsureVisible(2), and the count check avoids passing -1 on an
    ''' empty list.
    ''' </summary>
    Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As Vellelio.UI.FdRowEventArgs)
        If FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Then
            FdOwnerControl.FdSelectItem(e.RowPosition)

        ElseIf FdMode = FdEditorBaseForm.Mode.CreateNewRecord Then
            ' Viene scrollata la listview di riferimento
            If FdOwnerControl.FdRowsCount > 0 Then
                FdOwnerControl.lsvSearchResults.EnsureVisible(FdOwnerControl.FdRowsCount - 1)
            End If
        End If
    End Sub
#End Region

#Region " FdOnButtonOkClick "
    ''' <summary>
    ''' Si intercetta il comportamento del bottone di OK
    ''' </summary>
    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Cleared so that the commit made during OK does not update the owner's list row.
        _refreshOwnerOnRecordChangedIndex = False
        MyBase.FdOnButtonOkClick(sender, e)


        ' Se il record è andato bene allora avviene l'aggiornamento
        If Me.DialogResult = DialogResult.None Then
            ' A result still None means the base OK processing did not close the form, so later
            ' commits update the owner list again.
            _refreshOwnerOnRecordChangedIndex = True
        End If

    End Sub
#End Region

#End Region

#Region "decodifiche"

    ''' <summary>
    ''' Opens the generic search on the global shop-groups table with no extra filter; a selected
    ''' row fills the code, otherwise focus returns to the code box.
    ''' </summary>
    Private Sub btnSearchGruppoDiNegozi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchGruppoDiNegozi.Click

        ' Recupera static values come parametri
        Dim TableName As String = Globale.db.GruppiDiNegozi.Table.TableName
        Dim parametroStaticValue As String = TableName
        Dim indagine As String = "IndagineGruppiDiNegozi"
        Dim CustomWhere As String = ""
        Dim selectedRow As DataRow = Vellelio.UI.Common.Base.Search(Me, TableName, Globale.db.Database, FdDataset, indagine, "Indagine Gruppi di Negozi", CustomWhere, "Chiudi", False)

        If selectedRow Is Nothing = False Then
            Try

                ' In caso di pressione del tasto OK della indagine viene riportato il gruppo selezionato
                txtGruppoDiNegozi.Text = selectedRow(Globale.db.GruppiDiNegozi.GruppoDiNegoziColumn.ColumnName).ToString
                ' Decoding fills the description before focus moves on to the next control.
                AdDecodeGruppoDiNegozi()
                Negozi.SetFocusOnNextControl(txtGruppoDiNegozi, Me)

            Catch ex As System.Exception
                ' Any failure while copying the selected code is reported as an error and the form
                ' stays as it is.
                MsgBox.Error(Me, Shortcut.Traduci("Errore nel trasferimento dei dati sul record." & Shortcut.CrLfDoppio & ex.Message), False)
            End Try
        Else
            ' In caso di tasto Esc o chiusura della indagine viene posizionato il focus sul codice tentato
            txtGruppoDiNegozi.Focus()
        End If
    End Sub

#End Region

#Region "Validazioni"

    ''' <summary>
    ''' Cancelling keeps focus in the code box while the group is unknown; an empty code passes
    ''' because the decode returns True.
    ''' </summary>
    Private Sub txtGruppoDiNegozi_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGruppoDiNegozi.Validating
        If Not AdDecodeGruppoDiNegozi() Then
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Interfaccia"

    ''' <summary>Imposta la decodifica del gruppo di negozi</summary>
    Public Function AdDecodeGruppoDiNegozi() As Boolean
        ' The description is cleared first, so an empty code leaves it blank and returns True, and
        ' an unknown code clears both boxes, warns and returns False.
        If Not Me.IsHandleCreated Then Return False
        txtGruppoDiNegoziDescrizione.Text = ""

        If txtGruppoDiNegozi.Text <> "" Then

            ' Controllo che il gruppo di negozi valorizzato esista nell'anagrafica 
            If Globale.db.GruppiDiNegozi.Read(txtGruppoDiNegozi.Text) = False Then
                MsgBox.Warning(Me, Shortcut.Traduci("Il gruppo di negozi" & Shortcut.TraApici(txtGruppoDiNegozi.Text, "'", "'", True) & "non esiste."), False)
                txtGruppoDiNegozi.Text = ""
                txtGruppoDiNegoziDescrizione.Text = ""
                txtGruppoDiNegozi.Focus()
                Return False
            End If

            ' Filled only after Read has found the code in the global shop-groups table.
            txtGruppoDiNegoziDescrizione.Text = Globale.db.GruppiDiNegozi.GetDescrizioneInString
        End If

        Return True
    End Function

#End Region

End Class
