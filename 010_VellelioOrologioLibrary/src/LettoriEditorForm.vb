' An editor form that edits one record of vwLettori, a reader code plus a Negozio code, by
' overriding the Fd hooks of its editor base class. On load it uses the AdDBOrologioFULL it was
' given or builds its own from the form's database or the application's one, and disposes it on
' close only in the second case. FdSetFields moves values between FdWorkingRow and the text boxes
' in both directions, FdCheckFields validates before FdCommitChanges saves, and the owner list is
' refreshed after a committed edit. The Negozio code is decoded to a description through
' Globale.db.Negozi, and the reader code can be read from a device dialog.
Option Strict On
Option Explicit On

Imports Vellelio.Framework
Imports Vellelio.UI
Imports Vellelio.Utilities

Public Class LettoriEditorForm

#Region " Declarations "
    ''' <summary>
    ''' This instance is owned by the form only when OnLoad creates it, and _isDbOrologioLocal
    ''' records that case so that OnClosed disposes only what this form built.
    ''' </summary>
    Private WithEvents _dbOrologio As OrologioFULL.DB.AdDBOrologioFULL
    Private _isDbOrologioLocal As Boolean = False
    ''' <summary>
    ''' OnLoad copies this value into Width, so it must be set through AdWidth before the form
    ''' loads.
    ''' </summary>
    Private _width As Integer


    ''' <summary>
    ''' FdOnButtonOkClick sets this to False while OK runs, so a commit made from OK skips the
    ''' per-row update of the owner list and leaves _isUpdateListOnEdit unset.
    ''' </summary>
    Private _refreshOwnerOnRecordChangedIndex As Boolean = True
    ''' <summary>
    ''' This flag is set once a modify commit has updated the owner row, and it makes OnClosed
    ''' search the owner list again and reselect the item.
    ''' </summary>
    Private _isUpdateListOnEdit As Boolean = False

#End Region

#Region " Constructors "
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' If an instance is assigned here before the form loads, it is shared and the form never
    ''' disposes it.
    ''' </summary>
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

#End Region

#Region " Form Events "
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' The connection is looked up in order: FdDatabase first, then
        ' Globale.ApplicationDatabase. If neither exists the form cannot open.
        If _dbOrologio Is Nothing Then
            _dbOrologio = New OrologioFULL.DB.AdDBOrologioFULL

            If Not Me.FdDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Me.FdDatabase.ConnectionString)
            ElseIf Not Globale.ApplicationDatabase Is Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & TraApici(Me.GetType.Name, "'", "'", True))
            End If
            _isDbOrologioLocal = True
        End If

        ' Width is set before MyBase.OnLoad raises Load, so Load handlers already see the final
        ' width.
        Me.Width = _width

        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)

        ' Only a locally created instance has its Database and DataSet disposed and its reference
        ' cleared.
        If _isDbOrologioLocal Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If

        If _isUpdateListOnEdit Then
            ' The first selected index is saved before FdPerformSearch rebuilds the list, and the
            ' same position is then selected again.
            Dim selectedIndex As Integer = Me.FdOwnerControl.FdSelectedIndices(0)
            Me.FdOwnerControl.FdPerformSearch(False, False)
            Me.FdOwnerControl.FdSelectItem(selectedIndex)
        End If
    End Sub

#End Region

#Region " Overridables "
    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return MyBase.FdHasErrors
        End Get
        Set(ByVal Value As Boolean)
            MyBase.FdHasErrors = Value
            ' pnlMain is disabled while errors are flagged, which blocks editing until they are
            ' cleared.
            pnlMain.Enabled = Not MyBase.FdHasErrors
        End Set
    End Property

    ''' <summary>
    ''' The checks run in order: an empty code, then a code containing a space, then a duplicate
    ''' code. The first one that fails warns the user, focuses the code box and returns False; for
    ''' example "AB 12" stops at the space check.
    ''' </summary>
    Protected Overloads Overrides Function FdCheckFields(ByVal sender As Object) As Boolean

        If txtCodiceLettore.Text = String.Empty Then

            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & Me.lblCodiceLettore.Text & " " & Traduci("non può essere vuoto"), False)

            Me.txtCodiceLettore.Focus()

            Return False
        End If

        If txtCodiceLettore.Text.IndexOf(" ") > -1 Then

            MsgBox_Fatto.Warning(Me, Traduci("Il campo") & " " & Me.lblCodiceLettore.Text & " " & Traduci("non può contenere degli spazi"), False)

            Me.txtCodiceLettore.Focus()

            Return False

        End If

        ' Only codes being created or duplicated are checked against existing records, because a
        ' modified record keeps its own code.
        If Me.FdMode = FdEditorBaseForm.Mode.CreateNewRecord OrElse Me.FdMode = FdEditorBaseForm.Mode.DuplicateRecord Then
            If _dbOrologio.Lettori.Exists(Me.txtCodiceLettore.Text) Then
                MsgBox_Fatto.Warning(Me, Traduci("Il record esiste già"), False)

                Me.txtCodiceLettore.Focus()

                Return False
            End If
        End If

        Return True
    End Function

    Protected Overrides Sub FdSetConstraints()

        ' Each text box gets its constraints from the column of the same name in FdTableName.
        Common.Base.TextBoxSetConstraints(Me.FdDatabase, Me._dbOrologio.vwLettori.CodiceLettoreColumn.ColumnName, Me.FdTableName, Me.txtCodiceLettore)
        Common.Base.TextBoxSetConstraints(Me.FdDatabase, Me._dbOrologio.vwLettori.NegozioColumn.ColumnName, Me.FdTableName, Me.txtNegozio)

    End Sub

    Protected Overrides Sub FdEnableKeyControls()

        Me.txtCodiceLettore.ReadOnly = False
        ' TabStop is switched together with ReadOnly, so keyboard focus skips the code box
        ' whenever it cannot be edited.
        Me.txtCodiceLettore.TabStop = True

    End Sub

    Protected Overrides Sub FdDisableKeyControls()

        Me.txtCodiceLettore.ReadOnly = True
        Me.txtCodiceLettore.TabStop = False

    End Sub

    ''' <summary>
    ''' One column-to-control mapping serves both directions, so a field added here is both loaded
    ''' and saved.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As Common.Base.DirectionEnum)
        Common.Base.TextBoxMoveValue(direction, Me._dbOrologio.vwLettori.CodiceLettoreColumn.ColumnName, Me.FdWorkingRow, Me.txtCodiceLettore)
        Common.Base.TextBoxMoveValue(direction, Me._dbOrologio.vwLettori.NegozioColumn.ColumnName, Me.FdWorkingRow, Me.txtNegozio)
    End Sub


    Protected Overrides Sub FdFromRowToVideo()
        ' Before the handle exists nothing is shown; AdDecodeNegozio has the same guard.
        If Not Me.IsHandleCreated Then Exit Sub

        FdSetFields(Common.Base.DirectionEnum.FromRow)

        ' Only modified or duplicated records already hold a Negozio code worth decoding.
        If Me.FdMode = FdEditorBaseForm.Mode.DuplicateRecord OrElse Me.FdMode = FdEditorBaseForm.Mode.ModifyExistingRecord Then
            AdDecodeNegozio()
        End If

        Me.FdUpdateUI()
    End Sub

    Protected Overrides Sub FdFromVideoToRow()
        ' Assegna alla riga di lavoro i valori della form
        With Me.FdWorkingRow

            Me.FdSetFields(Common.Base.DirectionEnum.ToRow)

        End With
    End Sub

    Protected Overrides Function FdCommitChanges() As Boolean
        ' Salva le modifiche inviandole al database

        Dim row As DataRow
        Try
            Utilities.DatabaseFunctions.CommitDatabase(Me.FdDatabase, Me.FdDataset)

            ' After the commit, the saved row is found again by its primary key, the code text,
            ' and handed to the owner to redraw the list item at FdCurrentElementIndex.
            row = Me.FdDataset.Tables(Me.FdTableName).Rows.Find(New Object() {Me.txtCodiceLettore.Text})

            If Me.FdMode = Mode.ModifyExistingRecord Then
                If Me._refreshOwnerOnRecordChangedIndex Then
                    Me.FdOwnerControl.FdUpdateListViewRow(Me.FdCurrentElementIndex, row)
                    Me._isUpdateListOnEdit = True
                End If
            End If

        Catch ex As Exception
            MsgBox.Warning(Me, ex.Message)
            ' Setting DialogResult to None keeps the form open after a failed save, and
            ' FdOnButtonOkClick checks it to restore the refresh flag.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        End Try

        Return True
    End Function

    Protected Overrides Sub FdSetDefaults()
        Dim table As OrologioFULL.DB.FdDataset.vwLettoriDataTable
        table = CType(Me.FdDataset.Tables(Me.FdTableName), OrologioFULL.DB.FdDataset.vwLettoriDataTable)
    End Sub

    Protected Overrides Sub FdInitialize()
    End Sub

    Protected Overrides Sub FdUpdateUI()
    End Sub

    Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As FdRowEventArgs)
        If Me.FdMode = Mode.ModifyExistingRecord Then
            ' In modify mode the owner list follows navigation between records; in create mode it
            ' scrolls to its last row.
            Me.FdOwnerControl.FdSelectItem(e.RowPosition)
        ElseIf Me.FdMode = Mode.CreateNewRecord Then
            If Me.FdOwnerControl.FdRowsCount > 0 Then Me.FdOwnerControl.lsvSearchResults.EnsureVisible(Me.FdOwnerControl.FdRowsCount - 1)
        End If

    End Sub

    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me._refreshOwnerOnRecordChangedIndex = False
        MyBase.FdOnButtonOkClick(sender, e)
        ' If OK did not close the form, because validation or the commit failed, later commits
        ' again update the owner row.
        If Me.DialogResult = Windows.Forms.DialogResult.None Then _
            Me._refreshOwnerOnRecordChangedIndex = True
    End Sub

#End Region

#Region " Negozio "

    Private Sub btnSearchNegozio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchNegozio.Click
        Dim row As DataRow
        ' A Nothing row means the lookup closed without a choice, and focus then returns to the
        ' Negozio box.
        row = Common.Base.Search(Me, Globale.db.Negozi.Table.TableName, Globale.db.Database, Me.FdDataset, "IndagineNegozi", "Indagine Negozi", "", "Chiudi", False)

        If Not row Is Nothing Then
            Try
                Me.txtNegozio.Text = row(Globale.db.Negozi.NegozioColumn.ColumnName).ToString
                AdDecodeNegozio()
            Catch ex As Exception
                MsgBox.Error(Me, Traduci("Errore nel trasferimento dei dati sul record." & CrLfDoppio() & ex.Message), False)
            End Try
        Else
            Me.txtNegozio.Focus()
        End If

    End Sub

    Private Sub txtNegozio_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNegozio.Validating
        ' Cancelling the event keeps focus in the field when the Negozio code does not exist.
        If Not AdDecodeNegozio() Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' The function returns True for an empty field or a Negozio that is found. On a missing one it
    ''' clears both boxes, warns and returns False. The early Exit Function before the handle exists
    ''' returns the default False.
    ''' </summary>
    Function AdDecodeNegozio() As Boolean
        If Not Me.IsHandleCreated Then Exit Function

        Me.txtNegozioDescrizione.Text = ""

        If Me.txtNegozio.Text <> "" Then
            ' FdValue is converted to Int32, so the Negozio code must be numeric. Read loads the
            ' record that GetDescrizioneInString then describes.
            If Not Globale.db.Negozi.Read(Convert.ToInt32(Me.txtNegozio.FdValue)) Then
                MsgBox.Warning(Me, Traduci("Il negozio" & TraApici(Me.txtNegozio.Text, "'", "'", True) & "non esiste."), False)
                Me.txtNegozio.Text = ""
                Me.txtNegozioDescrizione.Text = ""

                Me.txtNegozio.Focus()
                Return False
            End If
            Me.txtNegozioDescrizione.Text = Globale.db.Negozi.GetDescrizioneInString()
        End If

        Return True

    End Function

    Private Sub btnAcquisisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcquisisci.Click
        ' The code is cleared first, so a cancelled dialog leaves it empty.
        Me.txtCodiceLettore.Text = ""

        Dim form As RiceviCodiciDalLettoreDaAltraApplicazioneForm

        form = New RiceviCodiciDalLettoreDaAltraApplicazioneForm

        form.SetArgomenti(RiceviCodiciDalLettoreDaAltraApplicazioneForm.lettoreOIButtonEnum.Lettore, 6, "Comunicazione con lettore iButton")

        If form.ShowDialog(Me) = DialogResult.OK Then
            Me.txtCodiceLettore.Text = form.txtTestoRicevente.Text

            ' Se il codice è di 18 caratteri e finisce con CrLf, i caratteri finali vengono eliminati
            If Me.txtCodiceLettore.Text.Length = 18 Then
                If Me.txtCodiceLettore.Text.EndsWith(CrLf()) Then Me.txtCodiceLettore.Text = Me.txtCodiceLettore.Text.Substring(0, 16)
            End If
            If Not (Me.txtCodiceLettore.Text = "" OrElse Me.txtCodiceLettore.Text.Length = 16) Then
                MsgBox_Fatto.Warning(Me, "La lunghezza del codice letto non è uguale a 16 (il codice non è valido)", False)
                Me.txtCodiceLettore.Text = ""
            End If
        End If
        ' Forms shown with ShowDialog are not disposed when they close, so this one is disposed
        ' explicitly.
        form.Dispose()
    End Sub

#End Region

End Class
