' An editor form for one record of the table named by FdTableName, built from overrides of the
' base form's Fd* members. OnLoad makes sure a data-access object exists. It uses the one passed
' through AdDBOrologio, or else builds a local one from a connection string, and OnClosed disposes
' only a local one. FdSetFields moves the same five columns between the text boxes and
' FdWorkingRow in either direction, and FdCheckFields gates the save that FdCommitChanges
' performs. Two flags carry state from the OK click through the commit to OnClosed, where the
' owner's search list is refreshed. The NegozioAbituale code is looked up in Globale.db.Negozi to
' fill its description box.
Imports OrologioFULL
Imports Vellelio.UI
Public Class IndividuiEditorForm

#Region " Form Properties "

  ''' <summary>
  ''' Data access for this form; when a caller sets AdDBOrologio before the form loads, OnLoad does
  ''' not create a second one.
  ''' </summary>
  Private _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
  ''' <summary>
  ''' True only when OnLoad created _dbOrologio itself, so OnClosed disposes only objects this form
  ''' owns and leaves a caller's object alone.
  ''' </summary>
  Private _isDbOrologioLocal As Boolean = False

  ''' <summary>
  ''' Applied to Width on every load, so the caller should set AdWidth before showing the form.
  ''' </summary>
  Private _width As Integer
#End Region

#Region " Form Interface "

  Public Sub New()
    InitializeComponent()
  End Sub

  Public Property AdDBOrologio() As OrologioFULL.DB.AdDBOrologioFULL
    Get
      Return _dbOrologio

    End Get
    Set(ByVal value As OrologioFULL.DB.AdDBOrologioFULL)
      _dbOrologio = value
    End Set
  End Property

  ''' <summary>
  ''' Hidden from the designer's property grid; it is meant to be set only from code.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Friend Property AdWidth() As Integer
    Get
      Return _width
    End Get
    Set(ByVal value As Integer)
      _width = value
    End Set
  End Property

#End Region

#Region " Form Methods "

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

    '********************************************
    '* Inizializzazioni generali della form
    '********************************************
    '* Inizializza l'accesso ai dati
    '* (lo fa solo se la form è avviata come modale e dalla maschera che la richiama
    '* non sono state passate le tables: nel caso di form modale richiamata da altra form normale
    '* le tabelle vengono passate e rese accessibili tramite la proprietà ParentDataSet.
    '********************************************
    If _dbOrologio Is Nothing Then
      ' Connection source precedence: FdDatabase first, then Globale.ApplicationDatabase; with
      ' neither, loading fails with an exception naming this form's type.
      _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL()

      If FdDatabase IsNot Nothing Then
        _dbOrologio.InitializeWithConnectionString(FdDatabase.ConnectionString)
      ElseIf Globale.ApplicationDatabase IsNot Nothing Then
        _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
      Else
        Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
      End If

      _isDbOrologioLocal = True

    End If

    Me.Width = _width

    ' The base OnLoad runs after data access is ready, so anything it triggers can already read
    ' _dbOrologio.
    MyBase.OnLoad(e)

  End Sub

  Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
    ' The base handler runs first, so Closed subscribers run before a local database and dataset
    ' are disposed.
    MyBase.OnClosed(e)

    If _isDbOrologioLocal Then
      _dbOrologio.Database.Dispose()
      _dbOrologio.Dataset.Dispose()
      _dbOrologio = Nothing
    End If

    ' Set by FdCommitChanges after an edited row was saved. The selected index is captured before
    ' FdPerformSearch rebuilds the list, so the same position can be reselected afterwards. This
    ' needs at least one selected item in the owner list.
    If _isUpdateListOnEdit Then
      Dim index As Integer = FdOwnerControl.FdSelectedIndices(0)
      FdOwnerControl.FdPerformSearch(False, False)
      FdOwnerControl.FdSelectItem(index)
    End If

  End Sub

#Region " Form - Controllo sugli errori "

  Protected Overrides Property FdHasErrors() As Boolean
    Get
      Return MyBase.FdHasErrors
    End Get
    Set(ByVal ErrorExist As Boolean)
      MyBase.FdHasErrors = ErrorExist
      ' The main panel is disabled while errors are flagged, so the user cannot edit until they
      ' are cleared.
      pnlMain.Enabled = Not MyBase.FdHasErrors
    End Set
  End Property

  ''' <summary>
  ''' Checks run in a fixed order, and the first failure shows a warning, focuses its box and
  ''' returns False. Empty text is tested before FdValue, and zero and negative values get separate
  ''' messages. The key-exists test runs only when creating or duplicating: for example, creating
  ''' individuo 5 when 5 already exists is rejected, while modifying record 5 is not.
  ''' </summary>
  Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean
    '********************************************
    '* Return Value: True se i campi superano la validazione, False altrimenti
    '********************************************

    '********************************************
    '* Controllo campo necessario (individuo)
    '********************************************
    If txtIndividuo.Text = String.Empty Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblIndividuo.Text & " " & Traduci("non può essere vuoto"), False)
      txtIndividuo.Focus()
      Return False
    End If

    '********************************************
    '* Controllo campo necessario (individuo)
    '********************************************
    If txtIndividuo.FdValue = 0 Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblIndividuo.Text & " " & Traduci("non può essere 0"), False)
      txtIndividuo.Focus()
      Return False
    End If

    '********************************************
    '* Controllo campo non negativo 
    '********************************************
    If txtIndividuo.FdValue < 0 Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblIndividuo.Text & " " & Traduci("non può essere minore di 0"), False)
      txtIndividuo.Focus()
      Return False
    End If

    '********************************************
    '* Controllo campo necessario (nome)
    '********************************************
    If txtNome.Text = String.Empty Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblNome.Text & " " & Traduci("non può essere vuoto"), False)
      txtNome.Focus()
      Return False
    End If

    '********************************************
    '* Controllo campo necessario (cognome)
    '********************************************
    If txtCognome.Text = String.Empty Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblCognome.Text & " " & Traduci("non può essere vuoto"), False)
      txtCognome.Focus()
      Return False
    End If

    '********************************************
    '* Controllo campo necessario (NegozioAbituale)
    '********************************************
    If txtNegozioAbituale.Text = String.Empty Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblNegozioAbituale.Text & " " & Traduci("non può essere vuoto"), False)
      txtNegozioAbituale.Focus()
      Return False
    End If
    ' NegozioAbituale rejects zero here; an unknown code is handled separately by
    ' AdDecodeNegozioAbituale during validation.
    If txtNegozioAbituale.FdValue = 0 Then
      MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & lblNegozioAbituale.Text & " " & Traduci("non può essere 0"), False)
      txtNegozioAbituale.Focus()
      Return False
    End If

    '********************************************
    '* Controllo chiave primaria
    '********************************************
    If FdMode = Mode.DuplicateRecord OrElse FdMode = Mode.CreateNewRecord Then
      If _dbOrologio.Individui.Exists(CInt(txtIndividuo.FdValue)) Then
        MsgBox_Fatto.Warning(Me, Traduci("Il record esiste già"), False)
        txtIndividuo.Focus()
        Return False
      End If
    End If


    Return True
  End Function

#End Region

  Protected Overrides Sub FdSetConstraints()
    ' Each box takes its limits from a column definition. The last call uses the Negozi
    ' description column and the vwNegozi table name instead of this form's table.
    Common.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwIndividui.IndividuoColumn.ColumnName, FdTableName, txtIndividuo)
    Common.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwIndividui.NomeColumn.ColumnName, FdTableName, txtNome)
    Common.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwIndividui.CognomeColumn.ColumnName, FdTableName, txtCognome)
    Common.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwIndividui.CartellinoColumn.ColumnName, FdTableName, txtCartellino)
    Common.TextBoxSetConstraints(FdDatabase, _dbOrologio.vwIndividui.NegozioAbitualeColumn.ColumnName, FdTableName, txtNegozioAbituale)
    Common.TextBoxSetConstraints(FdDatabase, Globale.db.Negozi.DescrizioneColumn.ColumnName, Globale.db.vwNegozi.Table.TableName, txtNegozioAbitualeDescrizione)
  End Sub

#Region " Form - Visualizzazione "

  Protected Overrides Sub FdEnableKeyControls()
    ' The key box is editable only when the base form enables key controls; FdDisableKeyControls
    ' below makes it read-only and takes it out of the tab order.
    txtIndividuo.ReadOnly = False
    txtIndividuo.TabStop = True
  End Sub

  Protected Overrides Sub FdDisableKeyControls()
    txtIndividuo.ReadOnly = True
    txtIndividuo.TabStop = False
  End Sub

#End Region

  ''' <summary>
  ''' One list of column-to-box pairs serves both directions, so a new field needs only one line
  ''' here. The description box is not included because AdDecodeNegozioAbituale derives it.
  ''' </summary>
  Private Sub FdSetFields(ByVal direction As Common.Base.DirectionEnum)
    Common.TextBoxMoveValue(direction, _dbOrologio.vwIndividui.IndividuoColumn.ColumnName, FdWorkingRow, txtIndividuo)
    Common.TextBoxMoveValue(direction, _dbOrologio.vwIndividui.NomeColumn.ColumnName, FdWorkingRow, txtNome)
    Common.TextBoxMoveValue(direction, _dbOrologio.vwIndividui.CognomeColumn.ColumnName, FdWorkingRow, txtCognome)
    Common.TextBoxMoveValue(direction, _dbOrologio.vwIndividui.CartellinoColumn.ColumnName, FdWorkingRow, txtCartellino)
    Common.TextBoxMoveValue(direction, _dbOrologio.vwIndividui.NegozioAbitualeColumn.ColumnName, FdWorkingRow, txtNegozioAbituale)
  End Sub

  Protected Overrides Sub FdFromRowToVideo()
    ' This returns early before the window handle exists; AdDecodeNegozioAbituale has the same
    ' guard.
    If Not Me.IsHandleCreated Then Exit Sub

    FdSetFields(Common.Base.DirectionEnum.FromRow)

    ' The description is decoded only for modified or duplicated records.
    If FdMode = Mode.ModifyExistingRecord Or FdMode = Mode.DuplicateRecord Then
      AdDecodeNegozioAbituale()
    End If

    FdUpdateUI()

  End Sub

  Protected Overrides Sub FdFromVideoToRow()
    Dim DR As DataRow = FdWorkingRow

    FdSetFields(Common.Base.DirectionEnum.ToRow)

  End Sub

#End Region

#Region " Form Modes "

  Protected Overrides Function FdCommitChanges() As Boolean
    '-----------------------------------------------------------------
    '* Return Value - False: cancella le modifiche sul record
    '-----------------------------------------------------------------
    Try
      ' The database is committed first. The saved row is then found through its primary key,
      ' taken from the key box's value, so the table's primary key must be that single column.
      Utilities.DatabaseFunctions.CommitDatabase(FdDatabase, FdDataset)
      Dim dr As DataRow = FdDataset.Tables(FdTableName).Rows.Find(New Object() {CInt(txtIndividuo.FdValue)})
      If FdMode = Mode.ModifyExistingRecord Then
        ' This flag is False while an OK click is being handled, so saves started by OK neither
        ' update the owner's list row nor set _isUpdateListOnEdit.
        If _refreshOwnerOnRecordChangedIndex Then
          FdOwnerControl.FdUpdateListViewRow(FdCurrentElementIndex, dr)
          _isUpdateListOnEdit = True
        End If
      End If
    Catch ex As Exception
      MsgBox.Warning(Me, ex.Message, False)
      ' Setting DialogResult to None keeps the form open. Returning False tells the base form to
      ' discard the changes, as the header comment states.
      Me.DialogResult = Windows.Forms.DialogResult.None
      Return False
    End Try
    Return True
  End Function

  Protected Overrides Sub FdSetDefaults()
    Dim dn As OrologioFULL.DB.FdDataset.vwIndividuiDataTable = FdDataset.Tables(FdTableName)
  End Sub

  Protected Overrides Sub FdInitialize()
  End Sub

  Protected Overrides Sub FdUpdateUI()
  End Sub

  ''' <summary>
  ''' Cleared for the duration of an OK click and restored if the form stays open.
  ''' </summary>
  Private _refreshOwnerOnRecordChangedIndex As Boolean = True
  ''' <summary>
  ''' Set by FdCommitChanges after an edited row is saved; read in OnClosed to refresh and reselect
  ''' the owner's list.
  ''' </summary>
  Private _isUpdateListOnEdit As Boolean = False

  ''' <summary>
  ''' Keeps the owner list in step with the record shown. Modify mode selects the row at
  ''' e.RowPosition, and create mode scrolls to the last item when the list has any items.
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
    _refreshOwnerOnRecordChangedIndex = False
    MyBase.FdOnButtonOkClick(sender, e)
    ' A DialogResult of None means the base OK handling did not close the form, for example after
    ' a failed check or commit, so the flag is restored.
    If Me.DialogResult = Windows.Forms.DialogResult.None Then
      _refreshOwnerOnRecordChangedIndex = True
    End If
  End Sub

#End Region


#Region " Form Buttons "

#Region " Form Buttons - Ricerca "

  ''' <summary>
  ''' Opens a search over the Negozi table. A chosen row copies its Negozio value into the code box
  ''' and decodes it, and a cancelled search just returns focus to the code box.
  ''' </summary>
  Private Sub btnSearchNegozioAbituale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchNegozioAbituale.Click
    Dim searchTable As String = Globale.db.Negozi.Table.TableName
    Dim searchCaption As String = searchTable
    Dim searchInquiry As String = "IndagineNegozi"
    Dim searchFilter As String = ""
    Dim searchedRow As DataRow
    searchedRow = Common.Base.Search(Me, searchTable, Globale.db.Database, FdDataset, searchInquiry, "Indagine Negozi", searchFilter, "Chiudi", False)
    If searchedRow IsNot Nothing Then
      Try
        txtNegozioAbituale.Text = searchedRow(Globale.db.Negozi.NegozioColumn.ColumnName).ToString
        AdDecodeNegozioAbituale()
      Catch ex As Exception
        MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
      End Try
    Else
      txtNegozioAbituale.Focus()
    End If
  End Sub

#End Region

    Private Sub txtNegozioAbituale_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNegozioAbituale.Validating
        ' Cancelling the event keeps focus in the code box while the code is unknown.
        If Not AdDecodeNegozioAbituale() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns False before the handle exists or when the code is not found. In that case it warns,
    ''' clears both boxes and refocuses. An empty code is accepted and leaves the description blank.
    ''' On success the description comes from the record that Negozi.Read just loaded.
    ''' </summary>
    Public Function AdDecodeNegozioAbituale() As Boolean
        If Not Me.IsHandleCreated Then Return False

        txtNegozioAbitualeDescrizione.Text = ""

        If txtNegozioAbituale.Text <> "" Then
            If Not Globale.db.Negozi.Read(CInt(txtNegozioAbituale.FdValue)) Then
                MsgBox.Warning(Me, Traduci("Il negozio abituale" & TraApici(txtNegozioAbituale.Text, "'", "'", True) & "non esiste."), False)
                txtNegozioAbituale.Text = ""
                txtNegozioAbitualeDescrizione.Text = ""
                txtNegozioAbituale.Focus()

                Return False
            End If
            txtNegozioAbitualeDescrizione.Text = Globale.db.Negozi.GetDescrizioneInString()
        End If

        Return True
    End Function

#End Region

End Class
