' Edits one detail record of an article, keyed by producer, article and progressive number, whose
' value is stored in one of several value columns chosen by the record's detail type. OnLoad loads
' the detail types and reads two cancel-warning parameters; FdFromRowToVideo decides whether the
' record may be changed, rebinds the type combo and copies the working row to the controls through
' FdSetFields, and FdFromVideoToRow copies it back. AdPerformValueChanged turns the selected type
' into the _is* flags, which FdSetFields, FdCheckFields and the browse and view handlers all read,
' so it has to run before them. FdSetDefaults fills the key defaults and computes the next
' progressive from the database or from the in-memory table. FdCommitChanges writes the dataset
' only when a database is configured.
Imports vellelio.Soap.Base
Imports VellelioCommerce.DB
Imports Vellelio.Data
Imports Vellelio.Utilities
Imports Vellelio.Configuration
Imports Vellelio.UI
Imports Vellelio.UI.Common
Imports System.IO
Imports Vellelio.Commerce.Sistema

Namespace Info

#Region "Form StandAlone"

	''' <summary>
	''' Standalone editor built on FdEditorBaseForm, which drives the overridden Fd* hooks. The
	''' caller must set AdArticoloRow before FdSetDefaults runs, because that method reads the
	''' producer and article from it without a null check.
	''' </summary>
	Public Class ArticoliInformazioniEditorBaseForm
		Inherits Vellelio.UI.FdEditorBaseForm

#Region " Costruttore "

		''' <summary>
		''' Only the designer controls are created here. Nothing is loaded or bound until OnLoad.
		''' </summary>
		Public Sub New()
			MyBase.New()

			' Chiamata richiesta da Progettazione Windows Form
			InitializeComponent()

		End Sub

#End Region

#Region " Dataset "

		Private _schArticoli As FdvwArticoliSchema
		Private _schVwArticoliDettaglio As FdvwArticoliDettaglioSchema
		Private _schVwArticoliDettaglioTipoRecord As FdvwArticoliDettaglioTipoRecordSchema

#End Region

#Region " Private Variables "

		' Optional
		Private _isImage As Boolean = False
		''' <summary>
		''' These type flags are rewritten together by AdPerformValueChanged. Each one matches one
		''' exact value of the detail type's Tipo column, so at most one of them is true after it
		''' runs. When all are false, the value is treated as free text held in txtDatoString.
		''' </summary>
		Private _isFile As Boolean = False
		Private _isDecimal As Boolean = False
		Private _isInteger As Boolean = False
		Private _isPerCent As Boolean = False
		Private _isBoolean As Boolean = False
        Private _isDate As Boolean = False
        Private _isDateTime As Boolean = False
        Private _isTime As Boolean = False
		''' <summary>
		''' In Modify mode FdFromRowToVideo sets this to False when the record's type has a negative
		''' Sequenza. In every other mode it is reset to True. AdPerformValueChanged then uses it to
		''' lock or unlock each editable control and to set the status bar message.
		''' </summary>
		Private _allowChanges As Boolean = True

		' Required
		Private _databaseReader As FdDatabase
		''' <summary>
		''' Parent article row. FdSetDefaults takes Produttore and Articolo from it for the new
		''' row's key defaults and for the filter that finds the next progressive.
		''' </summary>
		Private _articoloRow As DataRow
		Private _dettaglioTipoRecordTableName As String
		''' <summary>
		''' Caller's extra filter for loading detail types. An empty value means no extra filter.
		''' Outside Modify, OnLoad extends this field in place, so it must be set before the form
		''' loads.
		''' </summary>
		Private _dettaglioTipoRecordFilter As String = String.Empty

#End Region

#Region " Properties "

		''' <summary>
		''' Reader used for constraints, type loading and parameter reads. If the caller leaves it
		''' Nothing, OnLoad falls back to FdDatabase.
		''' </summary>
		Public Property AdDatabaseReader() As FdDatabase
			Get
				Return _databaseReader
			End Get
			Set(ByVal value As FdDatabase)
				_databaseReader = value
			End Set
		End Property

		Public Property AdArticoloRow() As DataRow
			Get
				Return _articoloRow
			End Get
			Set(ByVal Value As DataRow)
				_articoloRow = Value
			End Set
		End Property

		Public Property AdDettaglioTipoRecordTableName() As String
			Get
				Return _dettaglioTipoRecordTableName
			End Get
			Set(ByVal value As String)
				_dettaglioTipoRecordTableName = value
			End Set
		End Property

		''' <summary>
		''' After OnLoad has run outside Modify, the getter returns the combined filter that OnLoad
		''' built, not the value the caller set.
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

#Region " Protected Methods "

#Region " Data "

		''' <summary>
		''' Controlla i campi da salvare leggendoli dai controlli video
		''' </summary>
		''' <param name="sender">
		''' Frm che ha richiesto di procedere con il controllo dei campi prima
		''' del salvataggio dei dati
		''' </param>
		''' <remarks>DA NON USARE PER I WIZARD!!!</remarks>
		Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean

			' The duplicate-key check runs only when a new record is being created (insert or
			' copy) and a progressive has been typed. Without a database, the primary key of the
			' in-memory table is searched. With one, the database is asked. The key order is
			' producer, article, progressive, and CInt raises an exception if the progressive text
			' is not numeric.
			If (Me.FdMode = FdEditorBaseForm.Mode.COPY OrElse Me.FdMode = FdEditorBaseForm.Mode.INSERT) AndAlso txtProgressivo.Text <> String.Empty Then
				' Se non è configurato il database significa che non stiamo usando questa form
				' in modalità stand-alone quindi il controllo sull'esistenza viene fatto
				' sulla tabella in memoria, senza andare a interrogare il database.
				If Me.FdDatabase Is Nothing Then
					' DataRowCollection.Find needs the table to have a three-column primary key
					' whose column order matches this array.
					If Me.FdDataset.Tables(FdTableName).Rows.Find(New Object() {txtProduttore.Text, txtArticolo.Text, CInt(txtProgressivo.Text)}) IsNot Nothing Then
						MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
						txtProgressivo.Focus()
						Return False
					End If
				Else
					If Me.FdDatabase.Exists(Me.FdDataset.Tables(FdTableName), New Object() {txtProduttore.Text, txtArticolo.Text, CInt(txtProgressivo.Text)}) Then
						MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
						txtProgressivo.Focus()
						Return False
					End If
				End If
			End If

			'Se è vuoto
			If txtProgressivo.Text = String.Empty Then
				' This check runs in every mode, so an empty progressive blocks saving even when
				' the duplicate check above was skipped.
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici("progressivo", "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
				txtProgressivo.Focus()
				Return False
			End If

			' A type is required because it decides which value column FdSetFields writes.
			If cmbDettaglioTipoRecord.SelectedValue Is Nothing Then
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici("Tipo", "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
				cmbDettaglioTipoRecord.Focus()
				Return False
			End If

			' Only the first matching branch of this chain runs. For a percentage, the 0 to 100
			' range is tested first, so values such as 120 or -5 fail here. Boolean, image, file
			' and free-text values get no value check at all.
			If (_isPerCent AndAlso (txtDatoNumeric.FdValue > 100 OrElse txtDatoNumeric.FdValue < 0)) Then
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il valore deve essere compreso tra 0 e 100"), False)
				txtDatoNumeric.Focus()
				Return False
			ElseIf (_isPerCent OrElse _isDecimal) AndAlso txtDatoNumeric.Text = "" Then
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDato.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
				txtDatoNumeric.Focus()
				Return False
			ElseIf _isInteger AndAlso txtDatoInteger.Text = "" Then
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDato.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
				txtDatoInteger.Focus()
				Return False
			ElseIf (_isDate OrElse _isDateTime) AndAlso dtpDatoData.Text = "" Then
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDato.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
				dtpDatoData.Focus()
				Return False
			ElseIf (_isTime OrElse _isDateTime) AndAlso dtpDatoDataOra.Text = "" Then
				MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblDatoDataOra.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto"), False)
				dtpDatoDataOra.Focus()
				Return False
			End If

			Return True

		End Function

#End Region

#Region " Database "

		''' <summary>
		''' Setta le property dei controlli aventi corrispondenza con i campi del database
		''' </summary>
		Protected Overrides Sub FdSetConstraints()

			' Set Constraint
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetProduttoreColumnName, FdTableName, txtProduttore)
			' Each call applies the properties of one column, read through _databaseReader, to its
			' control. _databaseReader therefore has to be set before this runs.
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetArticoloColumnName, FdTableName, txtArticolo)
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetProgressivoColumnName, FdTableName, txtProgressivo)
			' The combo overload is given the in-memory DataTable rather than the table name used
			' by the text box calls.
			Vellelio.UI.Common.Base.ComboBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName, FdDataset.Tables(FdTableName), cmbDettaglioTipoRecord)
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetDatoStringaColumnName, FdTableName, txtDatoString)
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetDatoInteroColumnName, FdTableName, txtDatoInteger)
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetDatoDecimaleColumnName, FdTableName, txtDatoNumeric)
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetNoteColumnName, FdTableName, txtNote)
			Vellelio.UI.Common.Base.TextBoxSetConstraints(_databaseReader, FdvwArticoliDettaglioSchema.GetSequenzaColumnName, FdTableName, txtSequenza)

		End Sub

		''' <summary>
		''' Disabilita o rende read only tutti i controlli aventi correlazione
		''' con i campi chiave del database
		''' </summary>
		Protected Overrides Sub FdEnableKeyControls()

			' Producer and article always come from the parent article, so they stay read-only in
			' every mode.
			txtProduttore.ReadOnly = True
			txtProduttore.TabStop = False
			txtArticolo.ReadOnly = True
			txtArticolo.TabStop = False
			' The progressive is read-only exactly when the mode is INSERT, where FdSetDefaults
			' supplies its value. Its tab stop is off in every mode.
			txtProgressivo.ReadOnly = FdMode = Mode.INSERT
			txtProgressivo.TabStop = False

        End Sub

		''' <summary>
		''' Disabilita tutti i controlli aventi correlazione
		''' con i campi chiave del database
		''' </summary>
        Protected Overrides Sub FdDisableKeyControls()

            ' All three key fields are locked and taken out of the tab order.
            txtProduttore.ReadOnly = True
            txtProduttore.TabStop = False
            txtArticolo.ReadOnly = True
            txtArticolo.TabStop = False
            txtProgressivo.ReadOnly = True
            txtProgressivo.TabStop = False

		End Sub


        ''' <summary>
		''' Effettua il popolamento delle colonne o dei campi del database
		''' a partire dalle variabili o dal video
		''' </summary>
		Private Sub FdSetFields(ByVal direction As Vellelio.UI.Common.Base.DirectionEnum)

			' campo Produttore
			Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetProduttoreColumnName, FdWorkingRow, txtProduttore)

			' campo Articolo
			Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetArticoloColumnName, FdWorkingRow, txtArticolo)

			'Progressivo
			Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetProgressivoColumnName, FdWorkingRow, txtProgressivo)

            'Sequenza
            Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetSequenzaColumnName, FdWorkingRow, txtSequenza)

            ' campo DettaglioTipoRecord
            Vellelio.UI.Common.Base.ComboBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName, FdWorkingRow, cmbDettaglioTipoRecord)

            ' Note
            Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetNoteColumnName, FdWorkingRow, txtNote)

            ' campo Attivo
            Vellelio.UI.Common.Base.CheckBoxMoveValue(direction, FdvwArticoliDettaglioSchema.GetAttivoColumnName, FdWorkingRow, chkAttivo)

            ' The typed value is moved separately from the common fields. On FromRow outside
            ' insert, the type flags are refreshed from the combo without clearing any data, so
            ' the value lands in the control that matches the stored type.
            If direction = Vellelio.UI.Common.Base.DirectionEnum.FromRow Then
                If Me.FdMode <> Mode.INSERT Then
                    AdPerformValueChanged(False)
                End If

                ' Only the column that matches the current flag is read. The other value controls
                ' keep whatever they already held.
                If _isBoolean Then
                    Vellelio.UI.Common.Base.CheckBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoBooleanoColumnName, FdWorkingRow, chkDatoBool)
                ElseIf _isDate Then
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName, FdWorkingRow, dtpDatoData)
                ElseIf _isDateTime Then
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName, FdWorkingRow, dtpDatoData)
                    ' For a date-time, the same DatoData column fills both the date picker and the
                    ' time picker.
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName, FdWorkingRow, dtpDatoDataOra)
                ElseIf _isTime Then
                    ' Time-only values also live in DatoData. All the date and time variants share
                    ' this one column.
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName, FdWorkingRow, dtpDatoDataOra)
                ElseIf _isDecimal OrElse _isPerCent Then
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoDecimaleColumnName, FdWorkingRow, txtDatoNumeric)
                ElseIf _isInteger Then
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoInteroColumnName, FdWorkingRow, txtDatoInteger)
                Else
                    Vellelio.UI.Common.Base.TextBoxFromRow(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName, FdWorkingRow, txtDatoString)
                End If
            ElseIf direction = Vellelio.UI.Common.Base.DirectionEnum.ToRow Then
                ' All five value columns are cleared first, so a row whose type changed keeps no
                ' stale value in the old type's column. The branch below then writes at most one
                ' column, and if every input is empty the column stays DBNull.
                FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoInteroColumnName) = DBNull.Value
                FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName) = DBNull.Value
                FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName) = DBNull.Value
                FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoDecimaleColumnName) = DBNull.Value
                FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoBooleanoColumnName) = DBNull.Value

                If _isBoolean Then
                    Vellelio.UI.Common.Base.CheckBoxToRow(FdvwArticoliDettaglioSchema.GetDatoBooleanoColumnName, FdWorkingRow, chkDatoBool)
                ElseIf _isDate Then
                    Vellelio.UI.Common.Base.TextBoxToRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName, FdWorkingRow, dtpDatoData)
                ElseIf _isDateTime Then
                    Dim datoTemp As DateTime
                    ' A time with no date is placed on Env.Workdate. For example, a workdate at
                    ' midnight with a picked time of 14:30:05 stores that day at 14:30:05. If
                    ' Workdate carries a time of its own, the picked time is added to it.
                    If (dtpDatoData.Text = "" AndAlso dtpDatoDataOra.Text <> "") Then
                        datoTemp = Vellelio.Configuration.Env.Workdate
                        datoTemp = datoTemp.AddHours(dtpDatoDataOra.FdValue.Hour)
                        datoTemp = datoTemp.AddMinutes(dtpDatoDataOra.FdValue.Minute)
                        datoTemp = datoTemp.AddSeconds(dtpDatoDataOra.FdValue.Second)
                        FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName) = datoTemp
                    ElseIf (dtpDatoData.Text <> "" AndAlso dtpDatoDataOra.Text = "") Then
                        datoTemp = New Date(dtpDatoData.FdValue.Year, dtpDatoData.FdValue.Month, dtpDatoData.FdValue.Day)
                        FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName) = datoTemp
                    ElseIf (dtpDatoData.Text <> "" AndAlso dtpDatoDataOra.Text <> "") Then
                        datoTemp = New Date(dtpDatoData.FdValue.Year, dtpDatoData.FdValue.Month, dtpDatoData.FdValue.Day)
                        datoTemp = datoTemp.AddHours(dtpDatoDataOra.FdValue.Hour)
                        datoTemp = datoTemp.AddMinutes(dtpDatoDataOra.FdValue.Minute)
                        datoTemp = datoTemp.AddSeconds(dtpDatoDataOra.FdValue.Second)
                        FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName) = datoTemp
                    End If
                ElseIf _isTime Then
                    ' A time alone is stored on the fixed base date 1 January 1753. For example,
                    ' 08:15:00 becomes 1753-01-01 08:15:00, and on reload only the time picker is
                    ' filled.
                    Dim datoTemp As New Date(1753, 1, 1)
                    datoTemp = datoTemp.AddHours(dtpDatoDataOra.FdValue.Hour)
                    datoTemp = datoTemp.AddMinutes(dtpDatoDataOra.FdValue.Minute)
                    datoTemp = datoTemp.AddSeconds(dtpDatoDataOra.FdValue.Second)
                    FdWorkingRow(FdvwArticoliDettaglioSchema.GetDatoDataColumnName) = datoTemp
                ElseIf _isDecimal OrElse _isPerCent Then
                    ' Decimal and percentage share the DatoDecimale column and the same numeric
                    ' box. The 0 to 100 limit for percentages is enforced only in FdCheckFields.
                    Vellelio.UI.Common.Base.TextBoxToRow(FdvwArticoliDettaglioSchema.GetDatoDecimaleColumnName, FdWorkingRow, txtDatoNumeric)
                ElseIf _isInteger Then
                    Vellelio.UI.Common.Base.TextBoxToRow(FdvwArticoliDettaglioSchema.GetDatoInteroColumnName, FdWorkingRow, txtDatoInteger)
                Else
                    ' Free text, and also the image or file path typed or chosen into
                    ' txtDatoString, is saved to DatoStringa.
                    Vellelio.UI.Common.Base.TextBoxToRow(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName, FdWorkingRow, txtDatoString)
                End If
            End If

        End Sub

		''' <summary>
		''' Effettua il trasferimento dei dati da FdWorkingRow
		''' ai controlli video
		''' </summary>
		''' <remarks>Da chiamare prima, nella eventuale override, 
		''' della stessa funzione</remarks>
		Protected Overrides Sub FdFromRowToVideo()

			' Returns without touching the controls when called before the handle exists, so a row
			' supplied that early is not shown by this call.
			If Not Me.IsHandleCreated Then
				Return
			End If

			' Outside Modify every record is editable. In Modify, the record's own detail type
			' decides.
			If Me.FdMode <> Mode.Modify Then
				_allowChanges = True
			Else
				Dim dettaglioTipoRecordRow As DataRow
				' The type row is found by primary key in the loaded type table. In Modify, OnLoad
				' adds no Sequenza condition to the load, so types with a negative Sequenza are
				' present and can be found here.
				dettaglioTipoRecordRow = Me.FdDataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName).Rows.Find(FdWorkingRow(FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName))

				' If the type is missing, a stop message is shown and the method returns before
				' any field is copied, leaving the controls unfilled.
				If dettaglioTipoRecordRow Is Nothing Then
					MsgBox_Fatto.Stop(Me, Shortcut.Traduci("Attenzione!") & " " & Shortcut.Traduci("Il tipo (DettaglioTipoRecord) associato alla riga selezionata non esiste nel database! Impossibile proseguire") & _
					  Shortcut.CrLfDoppio & Shortcut.Traduci("TIPO:") & Shortcut.TraApici(FdWorkingRow(FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName).ToString, "'", "'", True), True)
					Return
				End If

				' campo Tipo
				_allowChanges = If(Not dettaglioTipoRecordRow.IsNull(FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName) AndAlso CInt(dettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName)) < 0, False, True)

				' A negative Sequenza on the type marks a system record and sets _allowChanges to
				' False. For example, -1 locks the record, while 0, 5 or null allow changes.
				' Editable records list only non-negative or null types. Locked records bind the
				' unfiltered table, so their own negative type can still be displayed and
				' selected.
				If _allowChanges Then
					Vellelio.UI.Common.Base.ComboBoxBindToTable(cmbDettaglioTipoRecord, Me.FdDataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName), FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName, FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName, FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName & ">=0 OR " & FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName & " IS NULL ", FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName, False, True)
				Else
					Vellelio.UI.Common.Base.ComboBoxBindToTable(cmbDettaglioTipoRecord, Me.FdDataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName), FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName, FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName, "", FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName, False, True)
				End If
			End If


			' FdSetFields refreshes the type flags before it reads the value, so the image and
			' file handling below sees the type of this row.
			FdSetFields(Vellelio.UI.Common.Base.DirectionEnum.FromRow)

			' An image path is loaded into the picture box. A file path only reveals the view
			' button and moves the Attivo checkbox 4 pixels to its right.
			If _isImage Then
				VisualizzaImmaggine(txtDatoString.Text)
			ElseIf _isFile Then
				btnVisualizza.Visible = True
				chkAttivo.Left = btnVisualizza.Right + 4
			End If
			
            FdUpdateUI()

		End Sub

		''' <summary>
		''' Effettua il trasferimento dei dati dai controlli video a
		''' FdWorkingRow
		''' </summary>
		''' <remarks>Da chiamare prima, nella eventuale override, 
		''' della stessa funzione</remarks>
		Protected Overrides Sub FdFromVideoToRow()

			' All value mapping, including how date and time parts are combined, lives in
			' FdSetFields.
			FdSetFields(Vellelio.UI.Common.Base.DirectionEnum.ToRow)

		End Sub

		''' <summary>
		''' With no database, nothing is written and True is returned. With one, the whole dataset
		''' is committed. On failure the error message is shown, DialogResult is reset to None so a
		''' modal form stays open, and False is returned.
		''' </summary>
		Protected Overrides Function FdCommitChanges() As Boolean
			If Me.FdDatabase IsNot Nothing Then
				Try
					Vellelio.Utilities.DatabaseFunctions.CommitDatabase(FdDatabase, Me.FdDataset)
				Catch ex As Exception
                    MsgBox.Warning(Me, ex.Message, False)
					Me.DialogResult = DialogResult.None
					Return False
				End Try
			End If

			Return True
		End Function

#End Region

#End Region

#Region " Private Methods "

		Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

			' A reader supplied by the caller takes precedence. Otherwise the form's own database
			' is used for every load and parameter read.
			If _databaseReader Is Nothing AndAlso Me.FdDatabase IsNot Nothing Then
				_databaseReader = FdDatabase
			End If

			Me.Text = "Informazioni"

			' Outside Modify, a non-empty caller filter X becomes (X) AND (Sequenza>=0 OR Sequenza
			' IS NULL). An empty caller filter gives just the bracketed condition. As a result,
			' types with a negative Sequenza are never offered for new or copied records.
			If Me.FdMode <> FdEditorBaseForm.Mode.Modify Then
				If _dettaglioTipoRecordFilter <> "" Then
					_dettaglioTipoRecordFilter = "(" & _dettaglioTipoRecordFilter & ") AND "
				End If

				_dettaglioTipoRecordFilter &= "(" & FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName & ">=0 OR "
				_dettaglioTipoRecordFilter &= FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName & " IS NULL) "
			End If

			' Fills the dataset's type table. FdFromRowToVideo, AdPerformValueChanged and the
			' combo binding all search this table by key.
			_databaseReader.Load(Me.FdDataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName()), _
				_dettaglioTipoRecordFilter, String.Empty)

			If Me.FdMode <> FdEditorBaseForm.Mode.Modify Then
				' In Modify the combo is not bound here. FdFromRowToVideo binds it once the
				' record's type, and so _allowChanges, is known.
				Vellelio.UI.Common.Base.ComboBoxBindToTable(cmbDettaglioTipoRecord, Me.FdDataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName), FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName, FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName, "", FdvwArticoliDettaglioTipoRecordSchema.GetSequenzaColumnName, False, True)
			End If

			Dim value As Object = Nothing


			' Each cancel warning starts on. It is turned off when the optional Boolean parameter
			' in the Ditta category, read for Sistema.Env.Deposito and Postazione, is True. A
			' missing parameter returns Nothing and leaves the warning on.
			Me.FdAlertOnCancelModifiedRecord = True
			value = Vellelio.Utilities.Parameters.GetOptionalObject(_databaseReader, Me.FdDataset.Tables("vwParametri"), _
				  Sistema.Parameters.Ditta.GetCategoryName, _
				  "Disattiva avvertimento su annulla in modifica record", _
				  Sistema.Env.Deposito, _
				  Sistema.Env.Postazione, _
				  Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
				  False, "")

			If value IsNot Nothing Then Me.FdAlertOnCancelModifiedRecord = Not CType(value, Boolean)

			value = Nothing
			Me.FdAlertOnCancelNewRecord = True
			value = Vellelio.Utilities.Parameters.GetOptionalObject(_databaseReader, Me.FdDataset.Tables("vwParametri"), _
				  Sistema.Parameters.Ditta.GetCategoryName, _
				  "Disattiva avvertimento su annulla in creazione nuovo record", _
				  Sistema.Env.Deposito, _
				  Sistema.Env.Postazione, _
				  Vellelio.Utilities.Parameters.ParameterTypes.Boolean, _
				  False, "")

			If value IsNot Nothing Then Me.FdAlertOnCancelNewRecord = Not CType(value, Boolean)

			' The base load runs only after the type table is filled, the combo is bound outside
			' Modify, and both warning flags are set.
			MyBase.OnLoad(e)

			' After the base load in insert mode, the value controls are laid out for the selected
			' type and all entered data is cleared.
			If Me.FdMode = FdEditorBaseForm.Mode.INSERT Then
				AdPerformValueChanged(True)
			End If

		End Sub

		''' <summary>
		''' Sets the defaults that new rows of FdTableName receive: the key parts from the parent
		''' article, Attivo True, the next progressive, and the first listed type.
		''' </summary>
		Protected Overrides Sub FdSetDefaults()

			Me.FdDataset.Tables(Me.FdTableName).Columns(FdvwArticoliDettaglioSchema.GetProduttoreColumnName()).DefaultValue = _articoloRow(FdvwArticoliSchema.GetProduttoreColumnName)
			Me.FdDataset.Tables(FdTableName).Columns(FdvwArticoliDettaglioSchema.GetArticoloColumnName()).DefaultValue = _articoloRow(FdvwArticoliSchema.GetArticoloColumnName)
			Me.FdDataset.Tables(FdTableName).Columns(FdvwArticoliDettaglioSchema.GetAttivoColumnName()).DefaultValue = True

			Dim oObj As Object
			'Progressivo
			If Not Me.FdDatabase Is Nothing Then
				' With a database, the next progressive is MAX+1 over this article's rows in the
				' database. Without one, it is computed over the in-memory table. Single quotes in
				' the key values are doubled inside both literals.
				Dim cmd As New Vellelio.Data.FdScalar(_databaseReader)
				cmd.CommandText = "SELECT MAX(" & FdvwArticoliDettaglioSchema.GetProgressivoColumnName & ")+1 "
				cmd.CommandText &= " FROM " & FdTableName
				cmd.CommandText &= " WHERE " & FdvwArticoliDettaglioSchema.GetProduttoreColumnName & " = '" & _articoloRow(FdvwArticoliSchema.GetProduttoreColumnName).ToString.Replace("'", "''") & "'"
				cmd.CommandText &= " AND " & FdvwArticoliDettaglioSchema.GetArticoloColumnName & " = '" & _articoloRow(FdvwArticoliSchema.GetArticoloColumnName).ToString.Replace("'", "''") & "'"
				oObj = cmd.Execute
			Else
				oObj = Me.FdDataset.Tables(FdTableName).Compute("MAX(" & FdvwArticoliDettaglioSchema.GetProgressivoColumnName & ")+1 ", _
				  FdvwArticoliDettaglioSchema.GetProduttoreColumnName & " = '" & _articoloRow(FdvwArticoliSchema.GetProduttoreColumnName).ToString.Replace("'", "''") & "' AND " & _
                    FdvwArticoliDettaglioSchema.GetArticoloColumnName & "= '" & _articoloRow(FdvwArticoliSchema.GetArticoloColumnName).ToString.Replace("'", "''") & "'")
            End If

            ' An empty result (DBNull), meaning the article has no details yet, gives 1. Otherwise
            ' the value is used directly; for example, existing progressives 1, 2 and 5 give 6.
            If Not IsDBNull(oObj) Then Me.FdDataset.Tables(FdTableName).Columns(FdvwArticoliDettaglioSchema.GetProgressivoColumnName()).DefaultValue = CInt(oObj) Else Me.FdDataset.Tables(FdTableName).Columns(FdvwArticoliDettaglioSchema.GetProgressivoColumnName()).DefaultValue = 1
            ' The first column of the first combo item, in the combo's current order, becomes the
            ' default type. When the combo has no items, the existing default is left unchanged.
            If cmbDettaglioTipoRecord.Items.Count > 0 Then
                Me.FdDataset.Tables(FdTableName).Columns(FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName()).DefaultValue = CType(cmbDettaglioTipoRecord.Items(0), DataRowView).Row(0)
            End If

        End Sub

        Protected Overrides Sub FdInitialize()

        End Sub

        ''' <summary>
        ''' Returns False unconditionally, so this class itself reports no pending change to the
        ''' base form.
        ''' </summary>
        Protected Overrides Function FdIsChanged() As Boolean
            Return False
        End Function

		Protected Overrides Sub FdOnButtonCancelClick(ByVal sender As Object, ByVal e As System.EventArgs)
			MyBase.FdOnButtonCancelClick(sender, e)
		End Sub

		Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As System.EventArgs)
			MyBase.FdOnButtonOkClick(sender, e)
		End Sub

        Protected Overrides Sub FdUpdateUI()
        End Sub

        Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As Vellelio.UI.FdRowEventArgs)
        End Sub

        ''' <summary>
        ''' Disposes the displayed image. Image.FromFile keeps the file locked until its image is
        ''' disposed.
        ''' </summary>
        Private Sub ArticoliInformazioniEditorBaseForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
            If Not pcbFoto.Image Is Nothing Then
                pcbFoto.Image.Dispose()
                pcbFoto.Image = Nothing
            End If
        End Sub

        ''' <summary>
        ''' The browse button is shown only for image and file types. Its start folder comes from
        ''' the Articoli parameter PathFoto for images or PathFile for files, read for the current
        ''' Deposito and Postazione.
        ''' </summary>
        Private Sub btnBrowsePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePath.Click
            Dim FindDialog As New OpenFileDialog
            Dim xCaption As String = ""
            If _isImage Then
                xCaption = "PathFoto"
            ElseIf _isFile Then
                xCaption = "PathFile"
            End If
            FindDialog.InitialDirectory = Vellelio.Utilities.Parameters.GetString(_databaseReader, _
            FdDataset.Tables(FdParametriSchema.GetTableName), Sistema.Parameters.Articoli.GetCategoryName, xCaption, Sistema.Env.Deposito, Sistema.Env.Postazione)
            ' The chosen full path goes into txtDatoString, which FdSetFields saves to
            ' DatoStringa. The preview or view button is refreshed immediately.
            If FindDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                txtDatoString.Text = FindDialog.FileName
                If _isImage Then
                    VisualizzaImmaggine(txtDatoString.Text)
                ElseIf _isFile Then
                    btnVisualizza.Visible = True
                    chkAttivo.Left = btnVisualizza.Right + 4
                End If
            End If
        End Sub

        ''' <summary>
        ''' A change of type by the user lays out the controls again and clears every value, the
        ''' note and any image already shown.
        ''' </summary>
        Private Sub cmbDettaglioTipoRecord_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDettaglioTipoRecord.SelectedValueChanged
            AdPerformValueChanged(True)
        End Sub

        ''' <summary>
        ''' Opens the stored path with the shell. A Win32Exception raised while opening is shown as
        ''' a warning and not rethrown.
        ''' </summary>
        Private Sub btnVisualizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click
            If _isImage OrElse _isFile Then
                If txtDatoString.Text <> String.Empty Then
                    Try
                        Vellelio.UI.Common.Base.FdShellOpen(txtDatoString.Text)
                    Catch ex As System.ComponentModel.Win32Exception
                        MsgBox.Warning(Me, ex.Message, False)
                    End Try
                End If
            End If
        End Sub

        ''' <summary>
        ''' Central layout routine. It turns the selected type's Tipo text into the flags, shows
        ''' exactly one value editor placed over the combo's column, and applies _allowChanges to
        ''' every editable control. When clearData is True, all value controls and the note are
        ''' reset; FdSetFields passes False so that loaded values survive.
        ''' </summary>
        Private Sub AdPerformValueChanged(ByVal clearData As Boolean)

            ' Returns while the combo has no ValueMember, that is before it is bound, leaving both
            ' the flags and the layout unchanged.
            If cmbDettaglioTipoRecord.ValueMember = String.Empty Then Return
            Dim DettaglioTipoRecordRow As DataRow
            ' With no selection, the flags keep their previous values and only the layout below is
            ' reapplied. Each flag compares the exact Tipo text; for example, 'Data/ora' sets only
            ' _isDateTime. Text that matches none of them leaves every flag false, which selects
            ' free text.
            If cmbDettaglioTipoRecord.SelectedIndex <> -1 Then
                DettaglioTipoRecordRow = FdDataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName).Rows.Find(cmbDettaglioTipoRecord.SelectedValue)
                _isImage = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Immagine"
                _isFile = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "File"
                _isInteger = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Intero"
                _isDecimal = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Decimale"
                _isBoolean = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Si/no"
                _isDate = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Data"
                _isDateTime = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Data/ora"
                _isPerCent = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Percentuale"
                _isTime = DettaglioTipoRecordRow(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName).ToString = "Ora"
            End If
            ' The shared layout is reset first: the text box is stretched to the photo panel's
            ' right edge, and Attivo goes back to the view button's position. The image and file
            ' paths move Attivo again once the button is shown.
            txtDatoString.Width = Me.pnlFoto.Right - txtDatoString.Left
            chkAttivo.Left = btnVisualizza.Left
            ' For images and files, the path box is read-only, so the path can change only through
            ' the browse button, which is enabled according to _allowChanges.
            If _isImage Then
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
                chkDatoBool.Visible = True
                chkDatoBool.Enabled = _allowChanges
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
                btnBrowsePath.Visible = False
                txtDatoString.Multiline = True
                txtDatoString.Visible = True
                txtDatoString.ReadOnly = Not _allowChanges
                txtDatoString.TabStop = _allowChanges
                pnlFoto.Visible = False
                btnVisualizza.Visible = False
                pcbFoto.Visible = False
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
            ' The previous image is disposed before the reference is dropped, so its file is
            ' released.
            If clearData Then
                txtDatoString.ResetText()
                txtNote.ResetText()
                If pcbFoto.Image IsNot Nothing Then pcbFoto.Image.Dispose()
                pcbFoto.Image = Nothing
                txtDatoNumeric.ResetText()
                txtDatoInteger.ResetText()
                dtpDatoData.ResetText()
                dtpDatoDataOra.ResetText()
                chkDatoBool.Checked = False
            End If
            ' Note, sequence, Attivo and chkAggiorna follow _allowChanges for every type. The type
            ' combo is also locked in Modify, so an existing detail can never change its type.
            txtNote.ReadOnly = Not _allowChanges
            txtNote.TabStop = _allowChanges
            txtSequenza.ReadOnly = Not _allowChanges
            txtSequenza.TabStop = _allowChanges
            cmbDettaglioTipoRecord.Enabled = _allowChanges AndAlso (Me.FdMode <> Mode.Modify)
            chkAggiorna.Enabled = _allowChanges
            chkAttivo.Enabled = _allowChanges
            ' Locked records show a status bar message explaining that the record is a system
            ' record. Editable ones clear the message.
            If _allowChanges Then
                Me.stbMain.Text = ""
            Else
                Me.stbMain.Text = "Record non modificabile perchè di sistema"
            End If
        End Sub

        ''' <summary>
        ''' The image is shown only when the path exists; otherwise the old image and the controls
        ''' are left as they were. If the file is not a valid image, Image.FromFile raises
        ''' OutOfMemoryException, which is shown as a warning while the old image stays. The old
        ''' image is disposed only after the new one has loaded, and then the view button appears
        ''' with Attivo moved beside it.
        ''' </summary>
        Private Sub VisualizzaImmaggine(ByVal nomeImmagine As String)
            If File.Exists(nomeImmagine) Then
                pcbFoto.SizeMode = PictureBoxSizeMode.AutoSize
                Dim oldImage As Drawing.Image = pcbFoto.Image
                Try
                    pcbFoto.Image = Drawing.Image.FromFile(nomeImmagine)
                Catch ex As OutOfMemoryException
                    MsgBox.Warning(Me, ex.Message, False)
                    Return
                End Try
                If oldImage IsNot Nothing Then oldImage.Dispose()
                btnVisualizza.Visible = True
                chkAttivo.Left = btnVisualizza.Right + 4
            End If
        End Sub

        ''' <summary>
        ''' These label click handlers have empty bodies, so clicking the labels does nothing.
        ''' </summary>
        Private Sub lblArticolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblArticolo.Click
        End Sub

        Private Sub lblProduttore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProduttore.Click
        End Sub

        Private Sub lblProgressivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProgressivo.Click
        End Sub

        Private Sub lblDato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDato.Click

        End Sub
#End Region

	End Class

#End Region

End Namespace
