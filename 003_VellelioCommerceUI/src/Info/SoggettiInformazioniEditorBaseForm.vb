' Edits one typed detail record of a subject, identified by Conto, Contatto and Progressivo, whose
' value is kept in one of several typed columns picked by its detail type. OnLoad loads the type
' table into FdDataset and binds the type combo. AdPerformValueChanged reads the selected type's
' Tipo text into the _is* flags and shows the one matching input control. FdSetFields then moves
' the key fields and that single value column between FdWorkingRow and the controls, and
' FdCheckFields validates before FdCommitChanges writes. AdSoggettoRow and
' AdDettaglioTipoRecordTableName must be set before the form loads, because OnLoad and
' FdSetDefaults read them without checks.
Imports Vellelio.Data
Imports Vellelio.UI.Enums
Imports Vellelio.UI.Common
Imports VellelioCommerce.DB
Imports Vellelio.Commerce

Namespace Info

    ''' <summary>
    ''' Types with a negative Sequenza are treated as system records: they are hidden from the combo
    ''' when choosing a type, and they make an existing row read-only through _allowChanges.
    ''' </summary>
    Public Class SoggettiInformazioniEditorBaseForm

        ''' <summary>
        ''' Only builds the designer controls; the Ad properties are read later in OnLoad, so they
        ''' can be assigned after construction but before the form is shown.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        Private _schContiContatti As FdvwClientiSchema
        Private _schContiContattiDettaglio As FdvwClientiDettaglioSchema
        Private _schContiContattiDettaglioTipoRecord As FdvwClientiDettaglioTipoRecordSchema

        ''' <summary>
        ''' Type flags written by AdPerformValueChanged. Each compares the same Tipo text with a
        ''' different literal, so at most one is True once a type is selected. With none set, the
        ''' free-text layout and the string column are used.
        ''' </summary>
        Private _isImage As Boolean = False
        Private _isFile As Boolean = False
        Private _isDecimal As Boolean = False
        Private _isInteger As Boolean = False
        Private _isPerCent As Boolean = False
        Private _isBoolean As Boolean = False
        Private _isDate As Boolean = False
        Private _isDateTime As Boolean = False
        Private _isTime As Boolean = False
        Private _isMail As Boolean = False
        ''' <summary>
        ''' Starts True, so Insert mode is always editable; FdFromRowToVideo sets it False for rows
        ''' whose type has a negative Sequenza, and AdPerformValueChanged applies it to every
        ''' editable control.
        ''' </summary>
        Private _allowChanges As Boolean = True

        ''' <summary>
        ''' Used for every read here: the type table, the parameters and the next Progressivo.
        ''' OnLoad falls back to FdDatabase when no reader was assigned.
        ''' </summary>
        Private _databaseReader As FdDatabase
        ''' <summary>
        ''' Parent subject row; it supplies the default Conto and Contatto, the WHERE values for the
        ''' next Progressivo and the name shown in txtRagSoc.
        ''' </summary>
        Private _soggettoRow As DataRow

        ''' <summary>
        ''' Name of the type table inside FdDataset. The same table is loaded, bound to the combo
        ''' and searched with Rows.Find, so it needs a primary key on the type column for Find to
        ''' work.
        ''' </summary>
        Private _dettaglioTipoRecordTableName As String
        ''' <summary>
        ''' Only read in OnLoad, which appends the Sequenza condition to it outside Update mode, so
        ''' changes made after load do not affect the loaded type rows.
        ''' </summary>
        Private _dettaglioTipoRecordFilter As String = String.Empty

#Region " FdProperties "

        Public Property AdDatabaseReader() As FdDatabase
            Get
                Return _databaseReader
            End Get
            Set(ByVal value As FdDatabase)
                _databaseReader = value
            End Set
        End Property

        Public Property AdSoggettoRow() As DataRow
            Get
                Return _soggettoRow
            End Get
            Set(ByVal value As DataRow)
                _soggettoRow = value
            End Set
        End Property

        ''' <summary>
        ''' Lets the form serve more than one kind of subject; btnBrowsePath compares it with the
        ''' supplier type table name to choose which parameter category gives the starting folder.
        ''' </summary>
        Public Property AdDettaglioTipoRecordTableName() As String
            Get
                Return _dettaglioTipoRecordTableName
            End Get
            Set(ByVal value As String)
                _dettaglioTipoRecordTableName = value
            End Set
        End Property


        ''' <summary>
        ''' Any expression set here is wrapped in parentheses by OnLoad before the Sequenza
        ''' condition is joined with AND, so an OR inside it stays grouped.
        ''' </summary>
        Public Property AdDettaglioTiporecordFilter() As String
            Get
                Return _dettaglioTipoRecordFilter
            End Get
            Set(ByVal value As String)
                _dettaglioTipoRecordFilter = value
            End Set
        End Property

#End Region

#Region " FdFunctions "

        ''' <summary>
        ''' Checks run in a fixed order and stop at the first failure, which shows a warning,
        ''' focuses the offending control and returns False: duplicate key, empty keys, empty type,
        ''' percent range, empty typed value, then email addresses.
        ''' </summary>
        Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean

            Dim dati As VellelioCommerce.DB.FdDataset


            Dim testaDettaglio As VellelioCommerce.DB.FdvwClientiDettaglio
            ' The duplicate lookup runs only when inserting or duplicating and only when all three
            ' keys are filled, because CInt on empty text would throw; the empty cases are
            ' reported by the checks further down.
            If (FdMode = Vellelio.UI.FdEditorBaseForm.Mode.Insert OrElse FdMode = Vellelio.UI.FdEditorBaseForm.Mode.Duplicate) _
                AndAlso txtConto.Text <> String.Empty AndAlso txtContatto.Text <> String.Empty AndAlso txtProgressivo.Text <> String.Empty Then

                dati = New VellelioCommerce.DB.FdDataset
                testaDettaglio = New VellelioCommerce.DB.FdvwClientiDettaglio(_databaseReader, dati.vwClientiDettaglio)

                ' Without a database the key is looked up in the local table through its primary
                ' key, e.g. Conto 5, Contatto 2, Progressivo 3 becomes Find({5, 2, 3}); with a
                ' database FdDatabase.Exists is asked instead.
                If FdDatabase Is Nothing Then
                    If FdDataset.Tables(FdTableName).Rows.Find(New Object() {CInt(txtConto.Text), CInt(txtContatto.Text), CInt(txtProgressivo.Text)}) IsNot Nothing Then
                        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
                        txtProgressivo.Focus()
                        Return False
                    End If
                Else
                    If FdDatabase.Exists(FdDataset.Tables(FdTableName), New Object() {CInt(txtConto.Text), CInt(txtContatto.Text), CInt(txtProgressivo.Text)}) Then
                        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
                        txtProgressivo.Focus()
                        Return False
                    End If
                End If

            End If

            If txtConto.Text = String.Empty Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici("Conto", "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                txtConto.Focus()
                Return False
            End If

            If txtContatto.Text = String.Empty Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici("Contatto", "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                txtContatto.Focus()
                Return False
            End If

            If txtProgressivo.Text = String.Empty Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici("Progressivo", "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                txtProgressivo.Focus()
                Return False
            End If

            If cmbDettaglioTipoRecord.SelectedValue Is Nothing Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici("Tipo", "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                cmbDettaglioTipoRecord.Focus()
                Return False
            End If

            ' The range check comes before the empty check; the bounds are inclusive, so 0 and 100
            ' both pass while 100.5 or -1 are rejected.
            If _isPerCent AndAlso (txtDatoNumeric.FdValue > 100 OrElse txtDatoNumeric.FdValue < 0) Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il valore deve essere compreso tra 0 e 100"), False)
                txtDatoNumeric.Focus()
                Return False
            End If

            ' Percent and decimal types share txtDatoNumeric, so both require it; lblDato gives
            ' the field name used in the message.
            If (_isPerCent OrElse _isDecimal) AndAlso txtDatoNumeric.Text = "" Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDato.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                txtDatoNumeric.Focus()
                Return False
            End If

            If _isInteger AndAlso txtDatoInteger.Text = "" Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDato.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                txtDatoInteger.Focus()
                Return False
            End If

            ' A date-time type needs both pickers filled here, even though FdSetFields can build a
            ' value from either one alone.
            If (_isDate OrElse _isDateTime) AndAlso dtpDatoData.Text = "" Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDato.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                dtpDatoData.Focus()
                Return False
            End If

            If (_isTime OrElse _isDateTime) AndAlso dtpDatoDataOra.Text = "" Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDatoDataOra.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
                dtpDatoDataOra.Focus()
                Return False
            End If

            ' VERIFICO LA VALIDITA' DELL'INDIRIZZO MAIL
            If _isMail Then

                Dim mails() As String = txtDatoString.Text.Split(";"c)

                For index As Integer = 0 To mails.Length - 1

                    If Not Base.CheckEmailAddressIsValid(mails(index).Trim(), False) Then

                        If MsgBox_Fatto.Question(Me, Shortcut.Traduci("Anche se l'indirizzo mail non è valido") & Shortcut.CrLfDoppio() & _
                                                 Shortcut.Traduci("Vuoi proseguire comunque?"), MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then
                            txtDatoString.Focus()
                            Return False
                        End If

                    End If
                Next

            End If

            Return True

        End Function

        ''' <summary>
        ''' Column constraints come from the reader database and are applied to the key, type, note,
        ''' sequence and three typed value controls; the date pickers and check boxes get none here.
        ''' </summary>
        Protected Overrides Sub FdSetConstraints()

            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetContoColumnName(), FdTableName, txtConto)
            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetContattoColumnName(), FdTableName, txtContatto)
            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetProgressivoColumnName(), FdTableName, txtProgressivo)

            Base.ComboBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName(), FdDataset.Tables(FdTableName), cmbDettaglioTipoRecord)
            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetNoteColumnName(), FdTableName, txtNote)
            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetSequenzaColumnName(), FdTableName, txtSequenza)

            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetDatoStringaColumnName(), FdTableName, txtDatoString)
            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetDatoInteroColumnName(), FdTableName, txtDatoInteger)
            Base.TextBoxSetConstraints(_databaseReader, FdvwClientiDettaglioSchema.GetDatoDecimaleColumnName(), FdTableName, txtDatoNumeric)

        End Sub

        ''' <summary>
        ''' Conto, Contatto and the subject name come from the parent row and stay read-only in
        ''' every mode.
        ''' </summary>
        Protected Overrides Sub FdEnableKeyControls()

            txtConto.ReadOnly = True
            txtConto.TabStop = False

            txtContatto.ReadOnly = True
            txtContatto.TabStop = False

            ' Progressivo is read-only while inserting because FdSetDefaults has already computed
            ' it; in other modes it can be edited.
            txtProgressivo.ReadOnly = FdMode = Vellelio.UI.FdEditorBaseForm.Mode.Insert
            txtProgressivo.TabStop = False

            txtRagSoc.ReadOnly = True
            txtRagSoc.TabStop = False

        End Sub

        ''' <summary>
        ''' With key controls disabled, all four key and name boxes are read-only and skipped by
        ''' Tab.
        ''' </summary>
        Protected Overrides Sub FdDisableKeyControls()

            txtConto.ReadOnly = True
            txtConto.TabStop = False

            txtContatto.ReadOnly = True
            txtContatto.TabStop = False

            txtProgressivo.ReadOnly = True
            txtProgressivo.TabStop = False

            txtRagSoc.ReadOnly = True
            txtRagSoc.TabStop = False

        End Sub

        ''' <summary>
        ''' The common columns move first, so the combo already holds the row's type when the value
        ''' column is chosen. Exactly one value column is then read or written, picked by the flag
        ''' chain, which follows the same order as the layouts in AdPerformValueChanged.
        ''' </summary>
        Private Sub FdSetFields(ByVal direction As Base.DirectionEnum)

            Base.TextBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetContoColumnName(), FdWorkingRow, txtConto)
            Base.TextBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetContattoColumnName(), FdWorkingRow, txtContatto)
            Base.TextBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetProgressivoColumnName(), FdWorkingRow, txtProgressivo)
            Base.TextBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetNoteColumnName(), FdWorkingRow, txtNote)
            Base.TextBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetSequenzaColumnName(), FdWorkingRow, txtSequenza)
            Base.ComboBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName(), FdWorkingRow, cmbDettaglioTipoRecord)
            Base.CheckBoxMoveValue(direction, FdvwClientiDettaglioSchema.GetAttivoColumnName(), FdWorkingRow, chkAttivo)

            ' When reading an existing row, the flags and layout are recomputed from the type just
            ' loaded into the combo, without clearing, so the matching control is visible before
            ' it is filled; on Insert this is done by OnLoad instead.
            If direction = Vellelio.UI.Common.Base.DirectionEnum.FromRow Then

                If Not FdMode = Vellelio.UI.FdEditorBaseForm.Mode.Insert Then
                    AdPerformValueChanged(False)
                End If

                ' If no flag is set, for example before a type is known, the value is read from
                ' the string column.
                If _isBoolean Then
                    Base.CheckBoxFromRow(FdvwClientiDettaglioSchema.GetDatoBooleanoColumnName(), FdWorkingRow, chkDatoBool)
                ElseIf _isDate Then
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName(), FdWorkingRow, dtpDatoData)
                ElseIf _isDateTime Then
                    ' Date-time keeps one Data column and fills both pickers from it; each picker
                    ' shows its own part.
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName(), FdWorkingRow, dtpDatoData)
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName(), FdWorkingRow, dtpDatoDataOra)
                ElseIf _isTime Then
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName(), FdWorkingRow, dtpDatoDataOra)
                ElseIf _isDecimal OrElse _isPerCent Then
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoDecimaleColumnName(), FdWorkingRow, txtDatoNumeric)
                ElseIf _isInteger Then
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoInteroColumnName(), FdWorkingRow, txtDatoInteger)
                Else
                    Base.TextBoxFromRow(FdvwClientiDettaglioSchema.GetDatoStringaColumnName(), FdWorkingRow, txtDatoString)
                End If

            ElseIf direction = Vellelio.UI.Common.Base.DirectionEnum.ToRow Then

                ' Every typed column is cleared first, so a row whose type changed keeps no old
                ' value in the column of its previous type; only the current type's column is
                ' written below.
                FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoInteroColumnName()) = DBNull.Value
                FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoStringaColumnName()) = DBNull.Value
                FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName()) = DBNull.Value
                FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoDecimaleColumnName()) = DBNull.Value
                FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoBooleanoColumnName()) = DBNull.Value

                If _isBoolean Then
                    Base.CheckBoxToRow(FdvwClientiDettaglioSchema.GetDatoBooleanoColumnName(), FdWorkingRow, chkDatoBool)
                ElseIf _isDate Then
                    Base.TextBoxToRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName(), FdWorkingRow, dtpDatoData)
                ElseIf _isDateTime Then
                    Dim dateTimeValue As DateTime
                    ' The two pickers are combined. With only the time, the time is added to
                    ' Env.Workdate, e.g. 14:30:00 on the work date. With only the date, the value
                    ' is that day at midnight. With both empty, the column stays DBNull from the
                    ' clearing above.
                    If dtpDatoData.Text = "" AndAlso dtpDatoDataOra.Text <> "" Then

                        dateTimeValue = Vellelio.Configuration.Env.Workdate
                        dateTimeValue = dateTimeValue.AddHours(dtpDatoDataOra.FdValue.Hour)
                        dateTimeValue = dateTimeValue.AddMinutes(dtpDatoDataOra.FdValue.Minute)
                        dateTimeValue = dateTimeValue.AddSeconds(dtpDatoDataOra.FdValue.Second)

                        FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName()) = dateTimeValue

                    ElseIf dtpDatoData.Text <> "" AndAlso dtpDatoDataOra.Text = "" Then

                        dateTimeValue = New DateTime(dtpDatoData.FdValue.Year, dtpDatoData.FdValue.Month, dtpDatoData.FdValue.Day)

                        FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName()) = dateTimeValue

                    ElseIf dtpDatoData.Text <> "" AndAlso dtpDatoDataOra.Text <> "" Then

                        dateTimeValue = New DateTime(dtpDatoData.FdValue.Year, dtpDatoData.FdValue.Month, dtpDatoData.FdValue.Day)

                        dateTimeValue = dateTimeValue.AddHours(dtpDatoDataOra.FdValue.Hour)
                        dateTimeValue = dateTimeValue.AddMinutes(dtpDatoDataOra.FdValue.Minute)
                        dateTimeValue = dateTimeValue.AddSeconds(dtpDatoDataOra.FdValue.Second)

                        FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName()) = dateTimeValue

                    End If
                ElseIf _isTime Then
                    ' A time-only value is stored on the fixed base date built here plus the
                    ' picker's hours, minutes and seconds, so only the time of day varies between
                    ' rows.
                    Dim _time As DateTime = New Date(1753, 1, 1)
                    _time = _time.AddHours(dtpDatoDataOra.FdValue.Hour)
                    _time = _time.AddMinutes(dtpDatoDataOra.FdValue.Minute)
                    _time = _time.AddSeconds(dtpDatoDataOra.FdValue.Second)
                    FdWorkingRow(FdvwClientiDettaglioSchema.GetDatoDataColumnName()) = _time
                ElseIf _isDecimal OrElse _isPerCent Then
                    Base.TextBoxToRow(FdvwClientiDettaglioSchema.GetDatoDecimaleColumnName(), FdWorkingRow, txtDatoNumeric)
                ElseIf _isInteger Then
                    Base.TextBoxToRow(FdvwClientiDettaglioSchema.GetDatoInteroColumnName(), FdWorkingRow, txtDatoInteger)
                Else
                    Base.TextBoxToRow(FdvwClientiDettaglioSchema.GetDatoStringaColumnName(), FdWorkingRow, txtDatoString)
                End If

            End If

        End Sub

        ''' <summary>
        ''' For an existing row, the row's type decides _allowChanges and how the combo is rebound;
        ''' then the controls are filled and the image preview or view button is set up.
        ''' </summary>
        Protected Overrides Sub FdFromRowToVideo()

            If FdMode <> Vellelio.UI.FdEditorBaseForm.Mode.Insert Then

                Dim drDettagliotipoRecord As DataRow

                ' If the row's type is not among the loaded type rows, a stop message is shown and
                ' the method returns before any control is filled.
                drDettagliotipoRecord = FdDataset.Tables(_dettaglioTipoRecordTableName).Rows.Find(FdWorkingRow(FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName()))

                If drDettagliotipoRecord Is Nothing Then
                    MsgBox_Fatto.Stop(Me, Shortcut.Traduci("Attenzione!") & " " & Shortcut.Traduci("Il tipo (DettaglioTipoRecord) associato alla riga selezionata non esiste nel database! Impossibile proseguire") & Shortcut.CrLfDoppio() & Shortcut.Traduci("TIPO:") & Shortcut.TraApici(FdWorkingRow(FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName()).ToString, "'", "'", True), True)
                    Return
                End If

                ' Changes are blocked only when Sequenza is non-null and negative, e.g. -1 locks
                ' the row while 0, 5 or null leave it editable.
                _allowChanges = Not (Not drDettagliotipoRecord.IsNull(FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName()) AndAlso CInt(drDettagliotipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName())) < 0)

                ' An editable row's combo lists only types with Sequenza >= 0 or null, so a system
                ' type cannot be chosen; a locked row's combo lists every loaded type so its own
                ' system type can still be shown.
                If _allowChanges Then
                    Base.ComboBoxBindToTable(cmbDettaglioTipoRecord, _
                        FdDataset.Tables(_dettaglioTipoRecordTableName), _
                        FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName(), _
                        FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName(), _
                        FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName() & ">=0 OR " & FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName() & " IS NULL ", _
                        FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName(), _
                        False, True)
                Else
                    Base.ComboBoxBindToTable(cmbDettaglioTipoRecord, _
                        FdDataset.Tables(_dettaglioTipoRecordTableName), _
                        FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName(), _
                        FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName(), _
                        "", _
                        FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName(), _
                        False, True)
                End If
            End If

            ' Runs after binding, so ComboBoxMoveValue selects the row's type in the freshly bound
            ' list.
            FdSetFields(Base.DirectionEnum.FromRow)

            ' The image path was just moved into txtDatoString by FdSetFields, so the preview
            ' loads from the stored value.
            If _isImage Then
                VisualizzaImmagine(txtDatoString.Text)
            ElseIf _isFile Then
                btnVisualizza.Visible = True
            End If

            FdUpdateUI()

        End Sub

        Protected Overrides Sub FdFromVideoToRow()

            FdSetFields(Base.DirectionEnum.ToRow)

        End Sub

        ''' <summary>
        ''' Without a database the changes stay only in FdDataset and True is returned.
        ''' </summary>
        Protected Overrides Function FdCommitChanges() As Boolean

            If Not FdDatabase Is Nothing Then

                Try

                    Vellelio.Utilities.DatabaseFunctions.CommitDatabase(FdDatabase, FdDataset)

                Catch ex As Exception

                    MsgBox.Warning(Me, ex.Message, False)
                    ' Resetting DialogResult to None stops the dialog from closing with a result
                    ' after a failed commit, so the user can correct and retry.
                    DialogResult = Windows.Forms.DialogResult.None
                    Return False

                End Try

            End If

            Return True

        End Function

        ''' <summary>
        ''' Order: reader fallback, button visibility, type load and binding, the two cancel-warning
        ''' parameters, then the base load, and for Insert the value layout of the initially
        ''' selected type.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

            'Set the reader database if a spooler is not present and set the command one
            If _databaseReader Is Nothing AndAlso Not FdDatabase Is Nothing Then
                ' From here on _databaseReader is used for every read, so it must be non-null
                ' after this step.
                _databaseReader = FdDatabase
            End If

            '27/04/2011 ELIMINATO IL BLOCCO DI SICUREZZA
            '10/06/2011 RIMESSO IL BLOCCO DI SICUREZZA PER ERRORE
            If Commerce.Sistema.Ditta.codiceDitta <> "0209 Life Srl" Then
                ' The rich-text button stays visible only for one specific company code and is
                ' hidden for every other.
                btnRT.Visible = False
            End If

            Me.Text = "Informazioni"

            ' Fails if AdSoggettoRow was not assigned, since the row is indexed without a null
            ' check.
            txtRagSoc.Text = _soggettoRow(FdvwClientiSchema.GetRagioneSocialeColumnName()).ToString

            'Fill the dettaglioTipoRecord combo
            If FdMode <> Vellelio.UI.FdEditorBaseForm.Mode.Update Then
                ' Outside Update mode, types with negative Sequenza are excluded when loading; in
                ' Update mode the filter is used unchanged, so an existing row's system type can
                ' still be found by FdFromRowToVideo.
                If _dettaglioTipoRecordFilter <> "" Then
                    _dettaglioTipoRecordFilter = "(" & _dettaglioTipoRecordFilter & ") AND "
                End If

                ' Example: a filter X='a' becomes (X='a') AND (Sequenza>=0 OR Sequenza IS NULL).
                _dettaglioTipoRecordFilter = _dettaglioTipoRecordFilter & "(" & FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName & ">=0 OR "
                _dettaglioTipoRecordFilter = _dettaglioTipoRecordFilter & FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName & " IS NULL) "

            End If

            ' Fills the shared FdDataset table that the combo, FdFromRowToVideo and
            ' AdPerformValueChanged all search.
            _databaseReader.Load(FdDataset.Tables(_dettaglioTipoRecordTableName), _dettaglioTipoRecordFilter, String.Empty)

            ' In Update mode the combo is left unbound here; FdFromRowToVideo binds it for every
            ' mode except Insert, once the row's type is known.
            If FdMode <> Vellelio.UI.FdEditorBaseForm.Mode.Update Then
                Base.ComboBoxBindToTable(cmbDettaglioTipoRecord, _
                    FdDataset.Tables(_dettaglioTipoRecordTableName), _
                    FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName(), _
                    FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName(), _
                    "", _
                    FdvwClientiDettaglioTipoRecordSchema.GetSequenzaColumnName(), _
                    False, True)
            End If

            Dim booleanReturned As Object = Nothing
            Dim categoryName As String = Commerce.Sistema.Parameters.Ditta.GetCategoryName
            Dim parameterName As String = "Disattiva avvertimento su annulla in modifica record"

            ' Each warning is on by default; an optional boolean parameter for the company
            ' category, deposit and workstation turns it off when True. A Nothing result, meaning
            ' no parameter found, keeps the default.
            FdAlertOnCancelModifiedRecord = True

            booleanReturned = Vellelio.Utilities.Parameters.GetOptionalObject(_databaseReader, FdDataset.Tables("vwParametri"), categoryName, parameterName, _
                Commerce.Sistema.Env.Deposito, Commerce.Sistema.Env.Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

            If Not booleanReturned Is Nothing Then
                FdAlertOnCancelModifiedRecord = Not CBool(booleanReturned)
            End If

            booleanReturned = Nothing
            categoryName = Commerce.Sistema.Parameters.Ditta.GetCategoryName
            parameterName = "Disattiva avvertimento su annulla in creazione nuovo record"

            FdAlertOnCancelNewRecord = True

            booleanReturned = Vellelio.Utilities.Parameters.GetOptionalObject(_databaseReader, FdDataset.Tables("vwParametri"), categoryName, parameterName, _
                Commerce.Sistema.Env.Deposito, Commerce.Sistema.Env.Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

            If Not booleanReturned Is Nothing Then
                FdAlertOnCancelNewRecord = Not CBool(booleanReturned)
            End If

            ' After the base load, Insert mode sets up and empties the value controls for the type
            ' selected in the combo, since FdSetFields skips that step on insert.
            MyBase.OnLoad(e)

            If Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.Insert Then
                AdPerformValueChanged(True)
            End If

        End Sub

        ''' <summary>
        ''' Column defaults give a new row the parent's Conto and Contatto, Attivo True, the next
        ''' Progressivo and the first listed type.
        ''' </summary>
        Protected Overrides Sub FdSetDefaults()

            ' The defaults are read from _soggettoRow, so every new row belongs to the subject the
            ' form was opened for.
            FdDataset.Tables(FdTableName).Columns(FdvwClientiDettaglioSchema.GetContoColumnName()).DefaultValue = _soggettoRow(FdvwClientiSchema.GetContoColumnName())
            FdDataset.Tables(FdTableName).Columns(FdvwClientiDettaglioSchema.GetContattoColumnName()).DefaultValue = _soggettoRow(FdvwClientiSchema.GetContattoColumnName())

            FdDataset.Tables(FdTableName).Columns(FdvwClientiDettaglioSchema.GetAttivoColumnName()).DefaultValue = True

            Dim result As Object
            Dim scalar As FdScalar

            ' With a database, the next Progressivo is MAX+1 over rows with this Conto and
            ' Contatto, with single quotes doubled inside the literals. E.g. existing 1, 2 and 5
            ' give 6.
            If Not FdDatabase Is Nothing Then
                scalar = New FdScalar(_databaseReader)
                scalar.CommandText = "SELECT MAX(" & FdvwClientiDettaglioSchema.GetProgressivoColumnName() & ")+1 "
                With scalar
                    .CommandText = .CommandText & " FROM " & FdTableName
                End With
                With scalar
                    .CommandText = .CommandText & " WHERE " & FdvwClientiDettaglioSchema.GetContoColumnName() & " = '" & _soggettoRow(FdvwClientiSchema.GetContoColumnName()).ToString.Replace("'", "''") & "'"
                End With
                With scalar
                    .CommandText = .CommandText & " AND " & FdvwClientiDettaglioSchema.GetContattoColumnName() & " = '" & _soggettoRow(FdvwClientiSchema.GetContattoColumnName()).ToString.Replace("'", "''") & "'"
                End With
                result = scalar.Execute()
            Else
                ' Without a database the value is computed over the in-memory table, filtered by
                ' Contatto alone.
                result = FdDataset.Tables(FdTableName).Compute("MAX(" & FdvwClientiDettaglioSchema.GetProgressivoColumnName() & ")+1 ", FdvwClientiDettaglioSchema.GetContattoColumnName() & "=" & _soggettoRow(FdvwClientiSchema.GetContattoColumnName()).ToString)
            End If


            ' MAX over no rows yields DBNull in both paths, so the first detail of a subject gets
            ' Progressivo 1.
            If Not IsDBNull(result) Then
                FdDataset.Tables(FdTableName).Columns(FdvwClientiDettaglioSchema.GetProgressivoColumnName()).DefaultValue = CInt(result)
            Else
                FdDataset.Tables(FdTableName).Columns(FdvwClientiDettaglioSchema.GetProgressivoColumnName()).DefaultValue = 1
            End If

            ' Takes column 0 of the first bound combo row; this only has an effect when the combo
            ' is already bound, which OnLoad does outside Update mode.
            If cmbDettaglioTipoRecord.Items.Count > 0 Then
                FdDataset.Tables(FdTableName).Columns(FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName()).DefaultValue = DirectCast(cmbDettaglioTipoRecord.Items(0), DataRowView).Row.Item(0)
            End If

        End Sub

        Protected Overrides Sub FdInitialize()


        End Sub

        Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As Vellelio.UI.FdRowEventArgs)

        End Sub

        Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)

            MyBase.FdOnButtonOkClick(sender, e)

        End Sub

        Protected Overrides Sub FdOnButtonCancelClick(ByVal sender As Object, ByVal e As System.EventArgs)

            MyBase.FdOnButtonCancelClick(sender, e)

        End Sub

        Protected Overrides Sub FdUpdateUI()

        End Sub

        Protected Overrides Function FdIsChanged() As Boolean

            Return False

        End Function

#End Region

#Region " Private Functions "

        ''' <summary>
        ''' Image.FromFile keeps the file open until the image is disposed, so the preview is
        ''' released when the form closes.
        ''' </summary>
        Private Sub SoggettiInformazioniEditorBaseForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

            If Not pcbFoto.Image Is Nothing Then
                pcbFoto.Image.Dispose()
                pcbFoto.Image = Nothing
            End If

        End Sub
        ''' <summary>
        ''' The dialog starts in a folder read from parameters: PathFoto for image types and
        ''' PathFile for file types, under the supplier category when the type table is the supplier
        ''' one and the client category otherwise.
        ''' </summary>
        Private Sub btnBrowsePath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowsePath.Click


            Dim fileDialog As New OpenFileDialog
            Dim parameterCategory As String
            Dim parameterName As String = ""

            ' parameterName stays empty for other types, but this button is shown only in the
            ' image and file layouts.
            If _dettaglioTipoRecordTableName = FdvwFornitoriDettaglioTipoRecordSchema.GetTableName() Then

                parameterCategory = Commerce.Sistema.Parameters.Fornitori.GetCategoryName()

                If _isImage Then
                    parameterName = "PathFoto"
                ElseIf _isFile Then
                    parameterName = "PathFile"
                End If

            Else

                parameterCategory = Commerce.Sistema.Parameters.Clienti.GetCategoryName

                If _isImage Then
                    parameterName = "PathFoto"
                ElseIf _isFile Then
                    parameterName = "PathFile"
                End If

            End If


            ' The folder is looked up for the current deposit and workstation in the parameter
            ' table of FdDataset.
            fileDialog.InitialDirectory = Vellelio.Utilities.Parameters.GetString(_databaseReader, FdDataset.Tables(FdParametriSchema.GetTableName), _
                                       parameterCategory, parameterName, Commerce.Sistema.Env.Deposito, Commerce.Sistema.Env.Postazione)

            ' The path box is read-only for image and file types, so this dialog is the way their
            ' value is set; only OK changes it.
            If fileDialog.ShowDialog(Me) = DialogResult.OK Then
                txtDatoString.Text = fileDialog.FileName

                If _isImage Then
                    VisualizzaImmagine(txtDatoString.Text)
                ElseIf _isFile Then
                    btnVisualizza.Visible = True
                End If

            End If

        End Sub

        ''' <summary>
        ''' SelectionChangeCommitted fires only on user choice, so a user change of type rebuilds
        ''' the layout and discards the previous value and note, while loading a row does not.
        ''' </summary>
        Private Sub cmbDettaglioTipoRecord_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDettaglioTipoRecord.SelectionChangeCommitted


            AdPerformValueChanged(True)


        End Sub

        ''' <summary>
        ''' Opens the stored path with the shell for image and file types; any exception from the
        ''' open is caught and nothing is shown.
        ''' </summary>
        Private Sub btnVisualizza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click

            If _isImage OrElse _isFile Then
                Try
                    Vellelio.UI.Common.Base.FdShellOpen(txtDatoString.Text)
                Catch ex As Exception
                End Try
            End If

        End Sub

        ''' <summary>
        ''' Reads the selected type's Tipo text into the flags, shows the one matching value
        ''' control, hides the rest and applies _allowChanges. With clearData True, all value
        ''' controls and the note are emptied too.
        ''' </summary>
        Private Sub AdPerformValueChanged(ByVal clearData As Boolean)

            ' Returns while the combo is still unbound, since SelectedValue would not hold a type
            ' key to search for.
            If cmbDettaglioTipoRecord.ValueMember = String.Empty Then
                Return
            End If

            ' With no selection the flags keep their previous values and only the layout below is
            ' redone.
            If cmbDettaglioTipoRecord.SelectedIndex <> -1 Then

                Dim dettaglioTipoRecord As DataRow = FdDataset.Tables(_dettaglioTipoRecordTableName).Rows.Find(cmbDettaglioTipoRecord.SelectedValue)

                ' Each flag compares the same Tipo text with a different literal, e.g. "Data/ora"
                ' sets only _isDateTime; text matching no literal, such as an email type's missing
                ' match, leaves all False and selects the free-text layout.
                _isImage = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Immagine"
                _isFile = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "File"
                _isInteger = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Intero"
                _isDecimal = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Decimale"
                _isBoolean = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Si/no"
                _isDate = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Data"
                _isDateTime = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Data/ora"
                _isPerCent = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Percentuale"
                _isTime = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Ora"
                _isMail = dettaglioTipoRecord(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString = "Indirizzo email"

            End If

            ' The path box width is reset to end at the photo panel's right edge before every
            ' layout.
            txtDatoString.Width = pnlFoto.Right - txtDatoString.Left

            ' The chain follows the same order as FdSetFields, so the visible control is the one
            ' that method reads and writes.
            If _isImage Then

                ' The browse button is the only way to change an image path, so it follows
                ' _allowChanges; the view button appears once VisualizzaImmagine loads a picture.
                btnBrowsePath.Visible = True
                btnBrowsePath.Enabled = _allowChanges

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = True
                txtDatoString.Visible = True

                pnlFoto.Visible = True
                btnVisualizza.Visible = False
                pcbFoto.Visible = True

                txtDatoNumeric.Visible = False
                chkDatoBool.Visible = False
                dtpDatoData.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False
                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False

                ' lblDato text also names the field in FdCheckFields warnings, so each layout sets
                ' it.
                lblDato.Text = Shortcut.Traduci("Percorso")

            ElseIf _isFile Then

                btnBrowsePath.Visible = True
                btnBrowsePath.Enabled = _allowChanges

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = True
                txtDatoString.Visible = True

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoNumeric.Visible = False
                chkDatoBool.Visible = False
                dtpDatoData.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False
                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False
                lblDato.Text = Shortcut.Traduci("Percorso")

            ElseIf _isBoolean Then

                btnBrowsePath.Visible = False

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = False
                txtDatoString.Visible = False

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoNumeric.Visible = False
                dtpDatoData.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False

                ' The check box is the value control for Si/no types and is moved under the combo.
                chkDatoBool.Visible = True
                chkDatoBool.Enabled = _allowChanges

                'sposto il chk sotto il combo
                chkDatoBool.Left = cmbDettaglioTipoRecord.Left

                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False
                lblDato.Text = Shortcut.Traduci("Valido")

            ElseIf _isDate Then

                btnBrowsePath.Visible = False

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = False
                txtDatoString.Visible = False

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoNumeric.Visible = False
                chkDatoBool.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False

                dtpDatoData.Visible = True

                dtpDatoData.ReadOnly = Not _allowChanges
                dtpDatoData.TabStop = _allowChanges

                ' Each value control is moved under the combo and sized to it, so whichever one is
                ' visible lines up with the type field.
                dtpDatoData.Left = cmbDettaglioTipoRecord.Left
                dtpDatoData.Width = cmbDettaglioTipoRecord.Width

                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False

                lblDato.Text = Shortcut.Traduci("Data")

            ElseIf _isDateTime Then

                btnBrowsePath.Visible = False

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = False
                txtDatoString.Visible = False

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoNumeric.Visible = False
                chkDatoBool.Visible = False

                dtpDatoData.Visible = True
                dtpDatoData.Left = cmbDettaglioTipoRecord.Left
                dtpDatoData.Width = cmbDettaglioTipoRecord.Width

                ' Date-time puts the time label and picker to the right of the date picker, each 4
                ' pixels after the previous control.
                lblDatoDataOra.Left = dtpDatoData.Right + 4
                dtpDatoDataOra.Left = lblDatoDataOra.Right + 4
                dtpDatoDataOra.Visible = True
                lblDatoDataOra.Visible = True

                dtpDatoData.ReadOnly = Not _allowChanges
                dtpDatoData.TabStop = _allowChanges

                dtpDatoDataOra.ReadOnly = Not _allowChanges
                dtpDatoDataOra.TabStop = _allowChanges

                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False

                lblDato.Text = Shortcut.Traduci("Data")

            ElseIf _isTime Then

                btnBrowsePath.Visible = False

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = False
                txtDatoString.Visible = False

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoNumeric.Visible = False
                chkDatoBool.Visible = False
                dtpDatoData.Visible = False
                lblDatoDataOra.Visible = False

                dtpDatoDataOra.Left = cmbDettaglioTipoRecord.Left
                dtpDatoDataOra.Width = cmbDettaglioTipoRecord.Width
                dtpDatoDataOra.Visible = True

                dtpDatoDataOra.ReadOnly = Not _allowChanges
                dtpDatoDataOra.TabStop = _allowChanges

                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False


                lblDato.Text = Shortcut.Traduci("Ora")

            ElseIf _isDecimal OrElse _isPerCent Then

                ' Decimal and percent share txtDatoNumeric; the percent range is enforced only in
                ' FdCheckFields.
                btnBrowsePath.Visible = False

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = True
                txtDatoString.Visible = False

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoNumeric.Left = cmbDettaglioTipoRecord.Left
                txtDatoNumeric.Width = cmbDettaglioTipoRecord.Width
                txtDatoNumeric.Visible = True
                txtDatoNumeric.ReadOnly = Not _allowChanges
                txtDatoNumeric.TabStop = _allowChanges

                chkDatoBool.Visible = False
                dtpDatoData.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False

                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False
                lblDato.Text = Shortcut.Traduci("Valore")

            ElseIf _isInteger Then

                ' Integer types use their own box, and the decimal box is made read-only as well
                ' as hidden.
                btnBrowsePath.Visible = False

                txtDatoString.Multiline = False
                txtDatoString.ReadOnly = True
                txtDatoString.Visible = False

                txtDatoNumeric.Visible = False
                txtDatoNumeric.ReadOnly = True
                txtDatoNumeric.TabStop = False

                pnlFoto.Visible = False
                pcbFoto.Visible = False
                btnVisualizza.Visible = False

                txtDatoInteger.Left = cmbDettaglioTipoRecord.Left
                txtDatoInteger.Width = cmbDettaglioTipoRecord.Width
                txtDatoInteger.Visible = True
                txtDatoInteger.ReadOnly = Not _allowChanges
                txtDatoInteger.TabStop = _allowChanges

                chkDatoBool.Visible = False
                dtpDatoData.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False


                lblDato.Text = Shortcut.Traduci("Valore")

            Else

                ' Free text, which also covers email types, uses the multiline string box,
                ' editable only when _allowChanges is True.
                btnBrowsePath.Visible = False

                txtDatoString.Multiline = True
                txtDatoString.ReadOnly = False
                txtDatoString.Visible = True
                txtDatoString.ReadOnly = Not _allowChanges
                txtDatoString.TabStop = _allowChanges

                pnlFoto.Visible = False
                btnVisualizza.Visible = False
                pcbFoto.Visible = True

                txtDatoNumeric.Visible = False
                chkDatoBool.Visible = False
                dtpDatoData.Visible = False
                dtpDatoDataOra.Visible = False
                lblDatoDataOra.Visible = False


                txtDatoInteger.Visible = False
                txtDatoInteger.ReadOnly = True
                txtDatoInteger.TabStop = False

                lblDato.Text = Shortcut.Traduci("Informazione")

            End If

            ' The value controls and the note are emptied, and the preview image is disposed
            ' and dropped.
            If clearData Then

                ' Disposing before setting Nothing releases the file held by the previous preview.
                txtDatoString.ResetText()
                txtNote.ResetText()
                If Not pcbFoto.Image Is Nothing Then
                    pcbFoto.Image.Dispose()
                End If
                pcbFoto.Image = Nothing
                txtDatoNumeric.ResetText()
                txtDatoInteger.ResetText()
                dtpDatoData.ResetText()
                dtpDatoDataOra.ResetText()
                chkDatoBool.Checked = False

            End If


            ' Note, sequence and the check boxes follow _allowChanges in every layout; the type
            ' combo is also locked in Update mode, so an existing row keeps its type.
            txtNote.ReadOnly = Not _allowChanges
            txtNote.TabStop = _allowChanges
            txtSequenza.ReadOnly = Not _allowChanges
            txtSequenza.TabStop = _allowChanges
            ' Enabled stays True in Insert and Duplicate modes when changes are allowed, letting
            ' the user pick the type of the new row.
            cmbDettaglioTipoRecord.Enabled = _allowChanges AndAlso FdMode <> Vellelio.UI.FdEditorBaseForm.Mode.Update
            chkAggiorna.Enabled = _allowChanges
            chkAttivo.Enabled = _allowChanges

            ' The status bar tells the user why the fields cannot be edited.
            If Not _allowChanges Then
                stbMain.Text = "Record non modificabile perchè di sistema"
            Else
                stbMain.Text = ""
            End If


        End Sub

        ''' <summary>
        ''' Does nothing when the file does not exist. The old image is disposed only after the new
        ''' one loads, so a failed load keeps the previous preview.
        ''' </summary>
        Private Sub VisualizzaImmagine(ByVal nomeImmagine As String)

            ' AutoSize makes the picture box take the image's own size.
            If System.IO.File.Exists(nomeImmagine) Then
                pcbFoto.SizeMode = PictureBoxSizeMode.AutoSize
                Dim oldImage As System.Drawing.Image = pcbFoto.Image
                Try
                    pcbFoto.Image = System.Drawing.Image.FromFile(nomeImmagine)
                Catch ex As OutOfMemoryException
                    MsgBox_Fatto.Warning(Me, ex.Message, False)
                    Return
                End Try
                ' Image.FromFile raises OutOfMemoryException for files it cannot decode as images;
                ' that case returns above before the old image is touched.
                If Not oldImage Is Nothing Then oldImage.Dispose()
                btnVisualizza.Visible = True
            End If

        End Sub

        ''' <summary>
        ''' Rich text is kept in the string column behind the ###RichText### marker; the editor
        ''' receives and returns the text without it.
        ''' </summary>
        Private Sub btnRT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRT.Click

            ' Plain text already in the box is left alone: the editor opens only when the box is
            ' empty or already holds marked text.
            If Not txtDatoString.Text.StartsWith("###RichText###") And txtDatoString.Text <> "" Then

                Exit Sub

            End If

            Dim dr As New DescrizioniRichTextForm

            If txtDatoString.Text <> "" Then

                dr.Descrizione = txtDatoString.Text.Substring("###RichText###".Length)

            End If


            ' An empty result clears the box and re-enables it; otherwise the marker is prepended
            ' and the box is disabled so the text cannot be edited directly.
            If dr.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                If dr.Descrizione = "" Then
                    txtDatoString.Text = ""
                    txtDatoString.Enabled = True
                Else
                    txtDatoString.Text = "###RichText###" & dr.Descrizione
                    txtDatoString.Enabled = False
                End If
            End If

        End Sub

        Private Sub txtDatoString_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatoString.GotFocus

            'Solo focussabile
            If txtDatoString.Text.StartsWith("###RichText###") Then
                ' While the box holds marked text, focus moves to the rich-text button and the box
                ' is disabled, so marked content is changed only through the editor.
                btnRT.Focus()
                txtDatoString.Enabled = False

            Else
                txtDatoString.Enabled = True

            End If

        End Sub

#End Region


    End Class


End Namespace
