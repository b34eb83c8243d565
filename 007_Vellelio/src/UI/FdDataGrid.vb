' Extends the Windows Forms DataGrid with design-time verbs and runtime behaviour. The verbs wire
' the grid to a DataSet and DataTable and generate table and column styles. At runtime the grid
' can block row and column resize and multi-select, show tooltips for clipped cell text, raise
' cancellable header and cell click events, offer a clone, delete and select-all context menu, and
' confirm the Delete key in a cancellable way. Most lookups start from FdGetCurrentMappingName,
' which reads the list bound through DataSource and DataMember; FdGetCurrentTableStyle,
' FdGetDataTableBind and the row helpers build on it. Most helpers come as a Shared form taking
' any DataGrid plus an instance wrapper passing Me. Deletion from the menu or from
' FdDeleteRowsSelected sends a Delete keystroke, so it is handled by ProcessDialogKey, which owns
' the confirmation and the FdDeleteBegin and FdDeleteEnd events.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports Vellelio.ComponentModel
Imports Vellelio.UI.Design

Namespace UI

<System.Drawing.ToolboxBitmap(GetType(FdDataGrid)), _
PropertyTab(GetType(Vellelio.UI.PropertyGridInternal.FdVellelioPropertiesTab))> _
Public Class FdDataGrid

	Public Sub New()
		MyBase.New()

		InitializeComponent()

		' The runtime context menu is built only outside the designer; at design time the designer
		' verbs added in OnHandleCreated take its place.
		If Not DesignMode Then
			'-- Initialization Context Menu.
			FdInitializeContextMenu()
		End If
	End Sub

	<Browsable(False)> _
	Protected ReadOnly Property FdDesigner() As IDesigner
		Get
			' Resolved on each access through the shared helper rather than cached, so it reflects
			' the grid's current site.
			Return Vellelio.UI.Design.FdDesigner.GetDesigner(Me)
		End Get
	End Property

#Region " System.ComponentModel.Design.DesignerVerb "

	'''<summary>Esecuzione Connessione a DataSet.</summary>
	Protected Overridable ReadOnly Property FdDesignerVerbConnectDataSet() As DesignerVerb
		Get
			Return _FdDesignerVerbConnectDataSet
		End Get
	End Property

	''' <summary>
	''' The verb is created with the field, so its handler is bound to this instance;
	''' OnHandleCreated inserts this same object into the designer's verb list.
	''' </summary>
	Private _FdDesignerVerbConnectDataSet As DesignerVerb = New DesignerVerb("ConnectDataSet", AddressOf FdDesignerVerbPerformConnectDataSet)

	Protected Overridable Sub FdDesignerVerbPerformConnectDataSet(ByVal sender As Object, ByVal e As EventArgs)
		Dim component As Component = Me
		' Both generated names are a type prefix plus the grid's name without its own prefix, so a
		' grid and its generated DataSet and DataTable share one base name.
		Dim componentName As String = FdPrefix.GetNameWithoutPrefix(component)
		Dim dataSet As DataSet = Nothing
		Dim dataSetName As String = FdPrefix.GetPrefix(GetType(DataSet)) + componentName
		Dim dataTable As DataTable = Nothing
		Dim dataTableName As String = FdPrefix.GetPrefix(GetType(DataTable)) + componentName

		Dim message As String = "Confermi l'esecuzione delle seguenti operazioni:"
		message += ControlChars.CrLf
		message += "- Creazione se assente del DataSet " + dataSetName + "."
		message += ControlChars.CrLf
		message += "- Creazione se assente del DataTable " + dataTableName + "."
		message += ControlChars.CrLf
		message += "- Impostazione della proprietà DataSource a " + dataSetName + "."
		message += ControlChars.CrLf
		message += "- Impostazione della proprietà DataMember a " + dataTableName + "."
		message += ControlChars.CrLf

		' Nothing in the container changes until the user confirms the whole plan shown above.
		If FdMsgBox.Question(message) = DialogResult.No Then
			Exit Sub
		End If

		' Looks for an existing component whose site name matches the planned DataSet name. A
		' match that is not a DataSet aborts the verb. A DataSet match is reused only if the user
		' agrees; declining aborts the whole verb rather than creating a second DataSet.
		For Each comp As IComponent In Container.Components
			If comp.Site.Name = dataSetName Then
				Try
					dataSet = CType(comp, DataSet)
				Catch ex As Exception
					FdMsgBox.ErrorWarning("Nella form esiste già un componente col nome " & dataSetName & _
									" che non è un DataSet.", False)

					Exit Sub
				End Try

				'-- Il DataSet è già presente.
				'-- Controllo DataTable.

				If FdMsgBox.Question("Nella form esiste già un DataSet col nome " & dataSetName & _
									   "." & ControlChars.CrLf & "Utilizzare tale DataSet per la gestione dati?") = DialogResult.No Then

					Exit Sub
				End If

				Exit For
			End If
		Next

		If dataSet Is Nothing Then
			'-- Creazione del DataSet.
			dataSet = New DataSet(dataSetName)
			' The DataSet is added to the container first so that it gets a Site; only then can
			' the site name be set, since Site is still Nothing before Add.
			Me.Container.Add(dataSet)
			dataSet.Site.Name = dataSetName
		End If

		'-- Creazione del DataTable.
		If dataSet.Tables.Contains(dataTableName) Then
			'-- Il DataTable già esiste.
			If FdMsgBox.Question("Nel DataSet esiste già un DataTable col nome " & dataTableName & _
								   "." & ControlChars.CrLf & "Utilizzare tale DataTable per la gestione dati?") = DialogResult.No Then

				Exit Sub
			End If

			' An existing table is reused as it is and is not added to the container again.
			dataTable = dataSet.Tables(dataTableName)
		End If

		If dataTable Is Nothing Then
			'-- Creazione del DataTable.
			dataTable = New DataTable(dataTableName)
			' As with the DataSet, the table is sited before renaming and only then attached to
			' the DataSet's Tables collection.
			Me.Container.Add(dataTable)
			dataTable.Site.Name = dataTableName
			dataSet.Tables.Add(dataTable)
		End If

		'-- Impostazione della proprietà DataSource.
		Dim propDataSource As PropertyDescriptor = _
		 TypeDescriptor.GetProperties(Me)("DataSource")
		' Goes through property descriptors instead of assigning DataSource and DataMember
		' directly, so the change passes through the component model that the designer observes.
		' DataMember receives the table name, matching the table just created or reused.
		propDataSource.SetValue(Me, dataSet)

		'-- Impostazione della proprietà DataMember.
		Dim propDataMember As PropertyDescriptor = _
		 TypeDescriptor.GetProperties(Me)("DataMember")
		propDataMember.SetValue(Me, dataTable.TableName)
	End Sub
#End Region

#Region " System.ComponentModel.Design.DesignerVerb (COMPAT) "

#Region " Proprietà "

	'''<summary>Esecuzione Creazione del FdDataGridTableStyle.</summary>
	Protected Overridable ReadOnly Property FdDesignerVerbCreateTableStyle() As DesignerVerb
		Get
			Return _FdDesignerVerbCreateTableStyle
		End Get
	End Property

	Private _FdDesignerVerbCreateTableStyle As DesignerVerb = New DesignerVerb("CreateTableStyle", AddressOf FdDesignerVerbPerformCreateTableStyle)

	'''<summary>Esecuzione Creazione del FdDataGridColumnStyle.</summary>
	Protected Overridable ReadOnly Property FdDesignerVerbCreateColumnsStyle() As DesignerVerb
		Get
			Return _FdDesignerVerbCreateColumnsStyle
		End Get
	End Property

	Private _FdDesignerVerbCreateColumnsStyle As DesignerVerb = New DesignerVerb("CreateColumnsStyle", AddressOf FdDesignerVerbPerformCreateColumnsStyle)


	'''<summary>Applicazione Formato Input.</summary>
	Protected Overridable ReadOnly Property FdDesignerVerbInputFormat() As DesignerVerb
		Get
			Return _FdDesignerVerbInputFormat
		End Get
	End Property

	Private _FdDesignerVerbInputFormat As DesignerVerb = New DesignerVerb("InputFormat", AddressOf FdDesignerVerbPerformInputFormat)


	'''<summary>Applicazione Formato Output.</summary>
	Protected Overridable ReadOnly Property FdDesignerVerbOutputFormat() As DesignerVerb
		Get
			Return _FdDesignerVerbOutputFormat
		End Get
	End Property

	Private _FdDesignerVerbOutputFormat As DesignerVerb = New DesignerVerb("OutputFormat", AddressOf FdDesignerVerbPerformOutputFormat)

#End Region

	'''<summary>Gestione creazione FdDataGridTableStyle e FdDataGridColumnStyle per l'impostazione del formato dati.</summary>
	Protected Overridable Sub FdDesignerVerbPerformCreateTableStyle(ByVal sender As Object, ByVal e As EventArgs)
		Dim grid As Component = Me

		'-- Verifiche Preliminari creazione TableStyle.
		Dim gridName As String = FdPrefix.GetNameWithoutPrefix(grid)
		Dim styleMappingName As String = FdPrefix.GetPrefix(GetType(DataGridTableStyle)) + gridName
		' The mapping name comes from the list currently bound to the grid, so DataSource and
		' DataMember must already be set for it to be meaningful.
		Dim mappingName As String = FdDataGrid.FdGetCurrentMappingName(DirectCast(grid, DataGrid))

		Dim message As String = "Confermi l'esecuzione delle seguenti operazioni:"
		message += ControlChars.CrLf
		message += "- Creazione se assente del TableStyle " + styleMappingName + "."
		message += ControlChars.CrLf
		message += "- Impostazione della proprietà MappingName a " + mappingName + "."
		message += ControlChars.CrLf

		If FdMsgBox.Question(message) = DialogResult.No Then
			Exit Sub
		End If

		' Runs after confirmation: an existing style with either the planned site name or the same
		' mapping name stops the verb with a warning, so one grid never gets two styles for one
		' table from this verb.
		For Each items As DataGridTableStyle In TableStyles
			' A style clashes if it has the same site name or already maps mappingName. The verb
			' then stops.
			If items.Site.Name = styleMappingName Or items.MappingName = mappingName Then
				FdMsgBox.ErrorWarning("Nel DataGrid esiste già un TableStyle col nome " + items.Site.Name + " avente MappingName = " + items.MappingName, False)
				Return
			End If
		Next

		If FdGetDataTableBind() Is Nothing Then
			' Unlike the other checks, a missing bound DataTable raises an exception instead of
			' showing a warning.
			Throw New NullReferenceException(String.Format("Il DataGrid non fa riferimento ad alcun DataTable."))
		End If

		Dim tableStyle As New FdDataGridTableStyle
		' The new style is sited before its site name is set and before it joins TableStyles.
		Container.Add(tableStyle)
		tableStyle.MappingName = mappingName
		tableStyle.Site.Name = styleMappingName

		TableStyles.Add(tableStyle)

		'-- Creazione delle colonne.
		FdDesignerVerbPerformCreateColumnsStyle(sender, e)
	End Sub

	'''<summary>Gestione creazione FdDataGridColumnStyle per l'impostazione del formato dati.</summary>
	Protected Overridable Sub FdDesignerVerbPerformCreateColumnsStyle(ByVal sender As Object, ByVal e As EventArgs)
		Dim grid As Component = Me

		'-- Verifiche Preliminari creazione ColumnsStyle.
		Dim mappingName As String = FdDataGrid.FdGetCurrentMappingName(DirectCast(grid, DataGrid))

		Dim message As String = "Confermi la creazione automatica delle colonne di stile"
		message += ControlChars.CrLf
		message += "nella tabella di stile avente MappingName = " + mappingName + "."

		If FdMsgBox.Question(message) = DialogResult.No Then
			Exit Sub
		End If

		' Works on the style whose MappingName matches the bound list. It requires the derived
		' FdDataGridTableStyle, so a plain DataGridTableStyle added through the collection editor
		' is rejected here.
		Dim tableStyle As DataGridTableStyle = FdDataGrid.FdGetCurrentTableStyle(DirectCast(grid, DataGrid))
		If tableStyle Is Nothing Then
			FdMsgBox.ErrorWarning("Tabella di stile non esistente.", False)
			Exit Sub
		End If

		If Not TypeOf tableStyle Is FdDataGridTableStyle Then
			FdMsgBox.ErrorWarning("La Tabella di stile " + tableStyle.Site.Name + " deve appartenere alla classe " + GetType(FdDataGridTableStyle).ToString + ".", False)
			Exit Sub
		End If

		Dim dataTable As DataTable = FdDataGrid.FdGetDataTableBind(DirectCast(grid, DataGrid))
		If dataTable Is Nothing Then
			Throw New NullReferenceException(String.Format("Il DataGrid non fa riferimento ad alcun DataTable."))
		End If

		' Synchronises styles with the table's columns. A non-hidden column without a style gets a
		' new one. A hidden column that already has a style loses it, both from the table style
		' and from the container. Existing styles for visible columns are left untouched, so
		' running the verb again keeps manual edits.
		For Each dataColumn As DataColumn In dataTable.Columns
			If Not tableStyle.GridColumnStyles.Contains(dataColumn.ColumnName) Then
				If dataColumn.ColumnMapping <> MappingType.Hidden Then
					Dim columnStyle As DataGridColumnStyle = _
					 Vellelio.UI.Design.FdDesigner.DataGrid.CreateColumnStyle(dataColumn)
					Dim styleColumnMappingName As String = FdPrefix.GetPrefix(GetType(DataGridColumnStyle)) + dataColumn.ColumnName

					' Makes the site name unique across the whole container: on a clash it appends
					' "1" and sets index to -1, so Next restarts the scan at 0. If the base name
					' and the base name plus "1" are both taken, the result ends in "11".
					For index As Integer = 0 To Container.Components.Count - 1
						If Container.Components(index).Site.Name = styleColumnMappingName Then
							styleColumnMappingName += "1"
							index = -1
						End If
					Next index

					Me.Container.Add(columnStyle)
					columnStyle.Site.Name = styleColumnMappingName
					tableStyle.GridColumnStyles.Add(columnStyle)
					' Width is set only after the style is added to the table style, because the
					' sizing helper reaches the grid through
					' columnStyle.DataGridTableStyle.DataGrid.
					FdDataGrid.FdSetColumnStyleWidthByHeaderText(columnStyle)
				End If
			Else
				If dataColumn.ColumnMapping = MappingType.Hidden Then
					Dim columnStyle As DataGridColumnStyle = tableStyle.GridColumnStyles.Item(dataColumn.ColumnName)
					tableStyle.GridColumnStyles.Remove(columnStyle)
					Container.Remove(columnStyle)
				End If
			End If
		Next
	End Sub

	'''<summary>Gestione Formato Input.</summary>
	Protected Overridable Sub FdDesignerVerbPerformInputFormat(ByVal sender As Object, ByVal e As EventArgs)
		' The target is the current table style, or the grid itself when no table style maps the
		' bound list; see FdGetComponentStyle.
		Dim style As IComponent = FdCurrentComponentStyle

		Dim message As String = "Confermi l'applicazione del Formato Input a " & style.Site.Name & "."

		If FdMsgBox.Question(message) = DialogResult.No Then
			Exit Sub
		End If

		Vellelio.UI.Design.FdDesigner.DataGrid.SetInputFormat(style)
	End Sub

	'''<summary>Gestione Formato Output.</summary>
	Protected Overridable Sub FdDesignerVerbPerformOutputFormat(ByVal sender As Object, ByVal e As EventArgs)
		Dim style As IComponent = FdCurrentComponentStyle

		Dim message As String = "Confermi l'applicazione del Formato Output a " & style.Site.Name & "."

		If FdMsgBox.Question(message) = DialogResult.No Then
			Exit Sub
		End If

		Vellelio.UI.Design.FdDesigner.DataGrid.SetOutputFormat(style)
	End Sub
#End Region

	Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
		MyBase.OnHandleCreated(e)
		' The Contains check stops the verbs from being inserted twice when the handle is
		' recreated. Fixed indexes 0 to 4 put them ahead of any verbs the designer already lists,
		' in this order.
		If DesignMode AndAlso Not FdDesigner.Verbs.Contains(_FdDesignerVerbConnectDataSet) Then
			FdDesigner.Verbs.Insert(0, _FdDesignerVerbConnectDataSet)
			FdDesigner.Verbs.Insert(1, _FdDesignerVerbCreateTableStyle)
			FdDesigner.Verbs.Insert(2, _FdDesignerVerbCreateColumnsStyle)
			FdDesigner.Verbs.Insert(3, _FdDesignerVerbInputFormat)
			FdDesigner.Verbs.Insert(4, _FdDesignerVerbOutputFormat)
		End If
	End Sub

	''' <summary>
	''' Shadows the base property only to attach a collection editor; the getter returns the base
	''' collection unchanged.
	''' </summary>
	<System.ComponentModel.Editor(GetType(FdDataGridTableStylesCollectionEditor), GetType(UITypeEditor))> _
	Public Shadows ReadOnly Property TableStyles() As GridTableStylesCollection
		Get
			Return MyBase.TableStyles
		End Get
	End Property

	Private Class FdDataGridTableStylesCollectionEditor
		Inherits CollectionEditor

		Public Sub New(ByVal type As Type)
			MyBase.New(type)
		End Sub

		''' <summary>
		''' Lets the collection editor create either the plain base style or the derived
		''' FdDataGridTableStyle that the column-generation verb requires.
		''' </summary>
		Protected Overrides Function CreateNewItemTypes() As Type()
			Dim types(1) As Type
			types(0) = GetType(DataGridTableStyle)
			types(1) = GetType(FdDataGridTableStyle)
			Return types
		End Function
	End Class

	Public Class FdDataTableException
		Inherits Exception

		Public Sub New()
			MyBase.New("Il DataGrid non è connesso ad un DataTable.")
		End Sub
	End Class


	''' <summary>
	''' Each backing field's initial value matches its DefaultValue attribute, so the designer
	''' serializes the property only when it is changed.
	''' </summary>
	Private _FdAllowResizeRow As Boolean = False
	<FdCategory(), _
	 Description("Abilitazione resize riga."), _
	 DefaultValue(False)> _
	Public Property FdAllowResizeRow() As Boolean
		Get
			Return _FdAllowResizeRow
		End Get
		Set(ByVal Value As Boolean)
			_FdAllowResizeRow = Value
		End Set
	End Property

	Private _FdAllowResizeColumn As Boolean = True
	<FdCategory(), _
	 Description("Abilitazione resize colonna."), _
	 DefaultValue(True)> _
	Public Property FdAllowResizeColumn() As Boolean
		Get
			Return _FdAllowResizeColumn
		End Get
		Set(ByVal Value As Boolean)
			_FdAllowResizeColumn = Value
		End Set
	End Property

	Private _FdMultiSelect As Boolean = True
	<FdCategory(), _
	 Description("Selezione multipla delle righe."), _
	 DefaultValue(True)> _
	Public Property FdMultiSelect() As Boolean
		Get
			Return _FdMultiSelect
		End Get
		Set(ByVal Value As Boolean)
			_FdMultiSelect = Value
		End Set
	End Property

	Private _FdCellToolTips As Boolean = False
	<FdCategory(), _
	 Description("Visualizza ToolTip se il testo eccede la larghezza della colonna."), _
	 DefaultValue(False)> _
	Public Property FdCellToolTips() As Boolean
		Get
			Return _FdCellToolTips
		End Get
		Set(ByVal Value As Boolean)
			_FdCellToolTips = Value
		End Set
	End Property

	Public Function FdIsTextExceedColumnWidth(ByVal row As Integer, ByVal column As Integer) As Boolean
		Return FdIsTextExceedColumnWidth(DirectCast(Me, DataGrid), row, column)
	End Function

	''' <summary>
	''' Returns False at once for a cell whose value is Nothing; otherwise it measures the text in
	''' the grid font and compares it with the column width.
	''' </summary>
	Public Shared Function FdIsTextExceedColumnWidth(ByVal grid As DataGrid, ByVal row As Integer, ByVal column As Integer) As Boolean
		'-- Only check cells with data.
		Dim obj As Object = grid.Item(row, column)
		If obj Is Nothing Then
			Return False
		End If

		'-- Creazione del graphic.
		Dim graphic As Graphics = grid.CreateGraphics
		Dim cellBounds As Rectangle = grid.GetCellBounds(row, column)

		Dim charsFitted As Integer
		Dim linesFilled As Integer
		' The layout size is the cell's bounds, so charsFitted reports how many characters
		' actually fit inside the cell.
		Dim measure As SizeF = graphic.MeasureString(obj.ToString, grid.Font, New SizeF(CType(cellBounds.Width, Single), cellBounds.Height), StringFormat.GenericTypographic, charsFitted, linesFilled)

		Dim textLength As Single = measure.Width
		graphic.Dispose() : graphic = Nothing
		measure = Nothing

		'-- Get width column of grid.
		Dim cellWidth As Integer
		' The width to compare against comes from the column style at the same index in the
		' current table style. If there is no style, or the index is beyond the styles, the grid's
		' PreferredColumnWidth is used.
		Dim tableStyle As DataGridTableStyle = FdDataGrid.FdGetCurrentTableStyle(grid)
		If tableStyle Is Nothing Then
			cellWidth = grid.PreferredColumnWidth
		Else
			If tableStyle.GridColumnStyles.Count > column Then
				cellWidth = tableStyle.GridColumnStyles(column).Width
			Else
				cellWidth = grid.PreferredColumnWidth
			End If
		End If

		' Two tests decide. For example, text measuring 120 against a width of 100 is True at
		' once; text measuring 80 still counts as exceeding if charsFitted is smaller than the
		' string length, for instance when it wraps or is cut by the cell height.
		If textLength >= cellWidth Then
			Return True
		Else
			Return obj.ToString.Length > charsFitted
		End If
	End Function


	Public Shared Sub FdSetColumnStyleWidthByHeaderText(ByVal columnStyle As DataGridColumnStyle)
		Dim graphic As Graphics = columnStyle.DataGridTableStyle.DataGrid.CreateGraphics
		' The header width is measured in the table style's header font and rounded to an integer,
		' then padded by 2 pixels and floored at the style's PreferredColumnWidth. For example,
		' 57.6 becomes 58, then 60; with a preferred width of 75 the column gets 75.
		Dim columnWidth As Integer = System.Convert.ToInt32(graphic.MeasureString(columnStyle.HeaderText, columnStyle.DataGridTableStyle.HeaderFont).Width)
		graphic.Dispose() : graphic = Nothing
		columnWidth += 2
		If columnWidth < columnStyle.DataGridTableStyle.PreferredColumnWidth Then columnWidth = columnStyle.DataGridTableStyle.PreferredColumnWidth
		columnStyle.Width = columnWidth
	End Sub

	'-- eventHandler MouseMove.
	Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
		' Hit-tests at the event's own coordinates, unlike OnMouseDown, which uses the cursor
		' position.
		Dim ht As HitTestInfo = HitTest(New Point(e.X, e.Y))

		'-- ================================================================
		If (ht.Type = HitTestType.RowResize) AndAlso (Not _FdAllowResizeRow) Then
			Exit Sub
		End If

		If (ht.Type = HitTestType.ColumnResize) AndAlso (Not _FdAllowResizeColumn) Then
			Exit Sub
		End If

		' With multi-select off, moves made while the left button is held never reach the base
		' grid, so dragging cannot extend the selection.
		If Not _FdMultiSelect And (e.Button = MouseButtons.Left) Then
			Exit Sub
		End If

		MyBase.OnMouseMove(e)

		If _FdCellToolTips Then
			Dim exceeding As Boolean = False

			' The row bound keeps the check away from the empty new-row position at the bottom,
			' where no bound row exists yet.
			If (ht.Type = HitTestType.Cell) AndAlso (ht.Row < FdGetRowsCount(DirectCast(Me, DataGrid))) Then '-- Only check cells with data.
				Dim cellValue As Object = Me.Item(ht.Row, ht.Column)

				If Not cellValue Is Nothing Then
					exceeding = FdDataGrid.FdIsTextExceedColumnWidth(DirectCast(Me, DataGrid), ht.Row, ht.Column)
				End If
			End If

			If exceeding Then
				' A single shared tooltip is reset on every move: it shows the full cell text
				' while the pointer is over a clipped cell and is cleared anywhere else.
				tltMain.SetToolTip(Me, Me.Item(ht.Row, ht.Column).ToString)
			Else
				tltMain.RemoveAll()
			End If
		End If
	End Sub

#Region " ToolTips "
	'-- Eventi customizzati.
	Public Event FdColumnHeaderClick As FdDataGridColumnHeaderClickEventHandler
	Public Event FdCellClick As FdDataGridCellClickEventHandler
	Public Event FdRowHeaderClick As FdDataGridRowHeaderClickEventHandler

	'RaiseEvent
	Protected Overridable Sub FdOnColumnHeaderClick(ByVal e As FdDataGridColumnHeaderClickEventArgs)
		RaiseEvent FdColumnHeaderClick(Me, e)
	End Sub

	''' <summary>
	''' Matches the delegate signature so it can be passed to Invoke; it only forwards to the
	''' overridable raiser.
	''' </summary>
	Protected Sub FdInvokeOnColumnHeaderClick(ByVal sender As Object, ByVal e As FdDataGridColumnHeaderClickEventArgs)
		FdOnColumnHeaderClick(e)
	End Sub

	Protected Overridable Sub FdOnCellClick(ByVal e As FdDataGridCellClickEventArgs)
		RaiseEvent FdCellClick(Me, e)
	End Sub

	Protected Sub FdInvokeOnCellClick(ByVal sender As Object, ByVal e As FdDataGridCellClickEventArgs)
		FdOnCellClick(e)
	End Sub

	Protected Overridable Sub FdOnRowHeaderClick(ByVal e As FdDataGridRowHeaderClickEventArgs)
		RaiseEvent FdRowHeaderClick(Me, e)
	End Sub

	Protected Sub FdInvokeOnRowHeaderClick(ByVal sender As Object, ByVal e As FdDataGridRowHeaderClickEventArgs)
		FdOnRowHeaderClick(e)
	End Sub

	'-- Override.
	Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
		' Hit-tests at the current cursor position converted to client coordinates rather than at
		' the event's coordinates.
		Dim ht As HitTestInfo = HitTest(Me.PointToClient(System.Windows.Forms.Cursor.Position))

		If ht.Type = DataGrid.HitTestType.ColumnHeader Then
			Dim column As New FdDataGridColumnHeaderClickEventArgs(Me, ht.Column)
			' The event is raised on the control's thread; when called from another thread it is
			' marshalled through Invoke with a delegate to the forwarding method.
			If Me.InvokeRequired Then
				Me.Invoke(New FdDataGridColumnHeaderClickEventHandler(AddressOf Me.FdInvokeOnColumnHeaderClick), New Object() {Me, column})
			Else
				FdOnColumnHeaderClick(column)
			End If

			' A handler can set Cancel to keep the base grid from processing the click, for
			' example to stop sorting on a header or to stop a cell from entering edit.
			If Not column.Cancel Then
				MyBase.OnMouseDown(e)
			End If
			Exit Sub
		ElseIf ht.Type = DataGrid.HitTestType.Cell Then
			Dim cell As New FdDataGridCellClickEventArgs(Me, ht.Row, ht.Column)
			If Me.InvokeRequired Then
				Me.Invoke(New FdDataGridCellClickEventHandler(AddressOf Me.FdInvokeOnCellClick), New Object() {Me, cell})
			Else
				FdOnCellClick(cell)
			End If

			If Not cell.Cancel Then
				MyBase.OnMouseDown(e)
			End If
			Exit Sub
		ElseIf ht.Type = DataGrid.HitTestType.RowHeader Then
			Dim rowHeader As New FdDataGridRowHeaderClickEventArgs(ht.Row)
			If Me.InvokeRequired Then
				Me.Invoke(New FdDataGridRowHeaderClickEventHandler(AddressOf Me.FdInvokeOnRowHeaderClick), New Object() {Me, rowHeader})
			Else
				FdOnRowHeaderClick(rowHeader)
			End If

			' With multi-select off, a row-header click with Shift or Ctrl held never reaches the
			' base grid, so modifier clicks cannot add rows to the selection. A plain click still
			' goes through unless it was cancelled.
			If Not _FdMultiSelect Then
				If ((Control.ModifierKeys And Keys.Shift) = 0) And ((Control.ModifierKeys And Keys.Control) = 0) Then
					If Not rowHeader.Cancel Then
						MyBase.OnMouseDown(e)
					End If
				End If
			Else
				If Not rowHeader.Cancel Then
					MyBase.OnMouseDown(e)
				End If
			End If
			Exit Sub
		ElseIf (ht.Type = DataGrid.HitTestType.ColumnResize) AndAlso (Not _FdAllowResizeColumn) Then
			Exit Sub
		ElseIf (ht.Type = DataGrid.HitTestType.RowResize) AndAlso (Not _FdAllowResizeRow) Then
			Exit Sub
		End If

		MyBase.OnMouseDown(e)
	End Sub
#End Region

#Region " Formato dati e validazione. "
	Public Function FdGetCurrentMappingName() As String
		Return FdGetCurrentMappingName(DirectCast(Me, DataGrid))
	End Function

	Public Shared Function FdGetCurrentMappingName(ByVal dataGrid As DataGrid) As String
		' Asks the grid's BindingContext for the manager of the DataSource and DataMember pair.
		' The list name comes from ITypedList when the list implements it; otherwise the list's
		' type name is used. Table styles are matched on this name.
		Dim bindingManagerBase As BindingManagerBase = dataGrid.BindingContext(dataGrid.DataSource, dataGrid.DataMember)
		Dim currencyManager As CurrencyManager = CType(bindingManagerBase, CurrencyManager)
		If currencyManager Is Nothing Then
			Return Nothing
		End If

		Dim list As IList = currencyManager.List
		Dim typedList As ITypedList = TryCast(list, ITypedList)
		If typedList Is Nothing Then
			Return list.GetType.Name
		End If
		Return typedList.GetListName(Nothing)
	End Function

	Public Function FdGetDataTableBind() As DataTable
		Return FdGetDataTableBind(DirectCast(Me, DataGrid))
	End Function

	Public Shared Function FdGetDataTableBind(ByVal dataGrid As DataGrid) As DataTable
		Dim dataTable As DataTable = Nothing

		If dataGrid.DataSource Is Nothing Then
			Return Nothing
		End If

		Dim mappingName As String = FdGetCurrentMappingName(dataGrid)

		' Resolution depends on the kind of source. A DataTable is returned directly. A DataSet is
		' searched by mapping name. A DataView returns its own table, or a table with the mapping
		' name in its table's DataSet. A DataViewManager is searched by DataMember. Any other
		' source, or a name that isn't found, gives Nothing.
		If TypeOf dataGrid.DataSource Is DataTable Then
			'-- DataTable del DataGrid risulta direttamente assegnato.
			dataTable = DirectCast(dataGrid.DataSource, DataTable)
		ElseIf TypeOf dataGrid.DataSource Is DataSet Then
			Dim dsDataSource As DataSet = DirectCast(dataGrid.DataSource, DataSet)
			If dsDataSource.Tables.IndexOf(mappingName) <> -1 Then
				dataTable = dsDataSource.Tables(mappingName)
			End If
		ElseIf TypeOf dataGrid.DataSource Is DataView Then
			Dim dvDataSource As DataView = DirectCast(dataGrid.DataSource, DataView)
			If dvDataSource.Table IsNot Nothing Then
				If dvDataSource.Table.TableName = mappingName Then
					dataTable = dvDataSource.Table
				Else
					dataTable = dvDataSource.Table.DataSet.Tables(mappingName)
				End If
			End If
		ElseIf TypeOf dataGrid.DataSource Is DataViewManager Then
			Dim dvm As DataViewManager = DirectCast(dataGrid.DataSource, DataViewManager)
			If dvm.DataSet.Tables.IndexOf(dataGrid.DataMember) <> -1 Then
				dataTable = dvm.DataSet.Tables(dataGrid.DataMember)
			End If
		End If

		Return dataTable
	End Function

	Public Function FdGetDataViewBind() As DataView
		Return FdGetDataViewBind(DirectCast(Me, DataGrid))
	End Function

	Public Shared Function FdGetDataViewBind(ByVal dataGrid As DataGrid) As DataView
		If dataGrid.DataSource Is Nothing Then
			Return Nothing
		End If

		Dim bindingManagerBase As BindingManagerBase = dataGrid.BindingContext(dataGrid.DataSource, dataGrid.DataMember)
		Dim currencyManager As CurrencyManager = CType(bindingManagerBase, CurrencyManager)
		If currencyManager Is Nothing Then
			Return Nothing
		End If

		' Returns the bound list only when it is a DataView, which is the case for tables and
		' DataSets bound through a currency manager; other list types give Nothing.
		If TypeOf currencyManager.List Is DataView Then
			Return CType(currencyManager.List, DataView)
		Else
			Return Nothing
		End If
	End Function

	Public Function FdGetDataRowViewBind() As DataRowView
		Return FdGetDataRowViewBind(DirectCast(Me, DataGrid))
	End Function

	Public Function FdGetDataRowViewBind(ByVal row As Integer) As DataRowView
		Return FdGetDataRowViewBind(DirectCast(Me, DataGrid), row)
	End Function

	Public Shared Function FdGetDataRowViewBind(ByVal dataGrid As DataGrid) As DataRowView
		If dataGrid.DataSource Is Nothing Then
			Return Nothing
		End If

		If dataGrid.BindingContext Is Nothing Then
			Return Nothing
		End If

		Dim bindingManagerBase As BindingManagerBase = dataGrid.BindingContext(dataGrid.DataSource, dataGrid.DataMember)
		' Position -1 means the manager has no current item, as with an empty list, so Nothing is
		' returned instead of reading Current.
		If bindingManagerBase.Position = -1 Then
			Return Nothing
		End If

		Return DirectCast(bindingManagerBase.Current, DataRowView)
	End Function

	Public Shared Function FdGetDataRowViewBind(ByVal dataGrid As DataGrid, ByVal row As Integer) As DataRowView
		Dim bindingManagerBase As BindingManagerBase = dataGrid.BindingContext(dataGrid.DataSource, dataGrid.DataMember)
		' Assigning Position moves the grid's current row as a side effect, so calling this
		' changes what the user sees as the current row.
		bindingManagerBase.Position = row
		Return DirectCast(bindingManagerBase.Current, DataRowView)
	End Function


	Default Public Overloads Property Item(ByVal columnStyle As DataGridColumnStyle) As Object
		Get
			Return Me.Item(Me.CurrentRowIndex, columnStyle)
		End Get
		Set(ByVal Value As Object)
			Me.Item(Me.CurrentRowIndex, columnStyle) = Value
		End Set
	End Property

	Default Public Overloads Property Item(ByVal rowIndex As Integer, ByVal columnStyle As DataGridColumnStyle) As Object
		Get
			' Translates the column style into its index within the current table style and then
			' reads the base indexer; this relies on a current table style mapping the bound list.
			Dim columnIndex As Integer = CType(Me.FdGetCurrentTableStyle, DataGridTableStyle).GridColumnStyles.IndexOf(columnStyle)
			Return MyBase.Item(rowIndex, columnIndex)
		End Get
		Set(ByVal Value As Object)
			Dim columnIndex As Integer = CType(Me.FdGetCurrentTableStyle, DataGridTableStyle).GridColumnStyles.IndexOf(columnStyle)
			MyBase.Item(rowIndex, columnIndex) = Value
		End Set
	End Property

	'''<summary>
	'''Reperisce il numero di righe contenute nel DataGrid
	'''</summary>
	'''<returns>Il numero delle righe.</returns>
	'''<example>
	'''Dim numRows As Integer = Me.FdGetRowsCount
	'''</example>
	Public Function FdGetRowsCount() As Integer
		Return FdGetRowsCount(CType(Me, DataGrid))
	End Function

	Public Shared Function FdGetRowsCount(ByVal dataGrid As DataGrid) As Integer
		If dataGrid.DataSource Is Nothing Then
			Return 0
		End If

		If dataGrid.BindingContext Is Nothing Then
			Return 0
		End If

		Dim bindingManagerBase As BindingManagerBase = dataGrid.BindingContext(dataGrid.DataSource, dataGrid.DataMember)
		' The count comes from the binding manager, so it is the number of bound rows and excludes
		' the grid's empty new-row line.
		Return bindingManagerBase.Count
	End Function
#End Region


#Region " Selezione delle righe."
	Public Sub FdSelectRow()
		' Clears every selection first, so exactly one row stays selected afterwards.
		FdUnSelectAllRows()
		Me.Select(MyBase.CurrentRowIndex)
	End Sub

	Public Sub FdSelectRow(ByVal row As Integer)
		FdUnSelectAllRows()
		Me.Select(row)
	End Sub

	Public Sub FdSelectAllRows()
		For i As Integer = 0 To Me.FdGetRowsCount - 1
			Me.Select(i)
		Next i
	End Sub

	Public Sub FdUnSelectAllRows()
		For i As Integer = 0 To Me.FdGetRowsCount - 1
			Me.UnSelect(i)
		Next i
	End Sub

	<Browsable(False)> _
	Public ReadOnly Property FdCountRowsSelected() As Integer
		Get
			Dim count As Integer = 0
			' Counts by testing every bound row, so the cost grows with the row count; the context
			' menu calls this several times per popup.
			For i As Integer = 0 To Me.FdGetRowsCount - 1
				If Me.IsSelected(i) Then
					count += 1
				End If
			Next i
			Return count
		End Get
	End Property

	Public Function FdGetFirstRowSelected() As Integer
		' Passing -1 makes the scan in FdGetNextRowSelected start at row 0.
		Return FdGetNextRowSelected(-1)
	End Function

	Public Function FdGetNextRowSelected(ByVal row As Integer) As Integer
		' Scans forward from the row after the one given and returns -1 when no later row is
		' selected; feeding each result back in walks all selected rows in order.
		For i As Integer = row + 1 To Me.FdGetRowsCount - 1
			If Me.IsSelected(i) Then
				Return i
			End If
		Next i

		Return -1
	End Function

	Public Function FdGetCurrentTableStyle() As DataGridTableStyle
		Return FdGetCurrentTableStyle(DirectCast(Me, DataGrid))
	End Function

	Public Shared Function FdGetCurrentTableStyle(ByVal dataGrid As DataGrid) As DataGridTableStyle
		Dim mapName As String = FdGetCurrentMappingName(dataGrid)

		For Each tableStyle As DataGridTableStyle In dataGrid.TableStyles
			' The first style whose MappingName equals the bound list's name wins; if none match,
			' Nothing is returned.
			If tableStyle.MappingName = mapName Then
				Return tableStyle
			End If
		Next

		Return Nothing
	End Function

	<Browsable(False)> _
	Public ReadOnly Property FdCurrentComponentStyle() As Component
		Get
			Return FdGetComponentStyle(Me)
		End Get
	End Property

	''' <summary>
	''' Falls back to the grid itself when no table style maps the bound list, so format verbs
	''' always receive a component.
	''' </summary>
	Public Shared Function FdGetComponentStyle(ByVal dataGrid As DataGrid) As Component
		Dim tableStyle As DataGridTableStyle = FdGetCurrentTableStyle(dataGrid)
		If tableStyle IsNot Nothing Then
			Return tableStyle
		Else
			Return dataGrid
		End If
	End Function


	Public Function FdGetColumnValue(ByVal columnStyle As System.Windows.Forms.DataGridColumnStyle) As Object
		Return FdGetColumnValue(Me.CurrentRowIndex, columnStyle)
	End Function

	Public Function FdGetColumnValue(ByVal rowIndex As Integer, ByVal columnStyle As System.Windows.Forms.DataGridColumnStyle) As Object
		' The column index is taken from the table style that owns the column style, not
		' necessarily the grid's current one.
		Dim columnIndex As Integer = columnStyle.DataGridTableStyle.GridColumnStyles.IndexOf(columnStyle)
		Return Me.Item(rowIndex, columnIndex)
	End Function


	Public Function FdFindValue(ByVal column As DataGridColumnStyle, ByVal startRowIndex As Integer, ByVal value As Object) As Integer
		Return FdFindValue(DirectCast(Me, DataGrid), column, startRowIndex, value)
	End Function

	Public Shared Function FdFindValue(ByVal dataGrid As DataGrid, ByVal column As DataGridColumnStyle, ByVal startRowIndex As Integer, ByVal value As Object) As Integer
		Dim columnIndex As Integer = column.DataGridTableStyle.GridColumnStyles.IndexOf(column)
		Return FdFindValue(dataGrid, columnIndex, startRowIndex, value)
	End Function

	Public Shared Function FdFindValue(ByVal dataGrid As DataGrid, ByVal columnIndex As Integer, ByVal startRowIndex As Integer, ByVal value As Object) As Integer
		For i As Integer = startRowIndex To FdGetRowsCount(dataGrid) - 1
			' Values are compared through ToString, so for example the integer 5 and the string
			' "5" match. The search includes startRowIndex and returns -1 when no row from there
			' to the end matches.
			If dataGrid.Item(i, columnIndex).ToString = value.ToString Then
				Return i
			End If
		Next i

		Return -1
	End Function
#End Region


	'''<summary>
	'''la proprietà Focused è di sola lettura, perciò non può essere modificata
	'''direttamente e che lo switch focus è automaticamente gestito dalle proprietà Enter e Leave
	'''</summary>
	Public Shared Sub FdDeleteRowsSelected(ByVal dataGrid As DataGrid)
		' SendWait delivers the keystroke to the focused control, so the grid is focused first.
		' The Delete key then goes through ProcessDialogKey, which applies the enabled flag, the
		' confirmation and the delete events.
		If dataGrid.Focused = False Then
			'-- Chiamata al metodo Enter.
			dataGrid.Focus()
		End If
		Call SendKeys.SendWait("{DELETE}")
	End Sub

	Public Sub FdDeleteRowsSelected()
		FdDeleteRowsSelected(DirectCast(Me, DataGrid))
	End Sub

#Region " Context Menu. "
	Private mniEditSeparator As MenuItem
	Private mniClone As MenuItem
	Private mniDelete As MenuItem
	Private mniSelectAll As MenuItem

	<Browsable(False)> _
	Public ReadOnly Property FdMenuItemClone() As MenuItem
		Get
			Return mniClone
		End Get
	End Property

	Private Sub FdMenuItemCloneHandler(ByVal sender As Object, ByVal e As EventArgs)
		Dim cea As New CancelEventArgs
		Dim ea As New EventArgs

		' Handlers of FdCloneBegin can cancel the clone; FdCloneEnd is raised only when the copy
		' actually happened.
		FdOnCloneBegin(Me, cea)

		If Not cea.Cancel Then
			Dim bindingManagerBase As BindingManagerBase = Me.BindingContext(DataSource, DataMember)
			' The source row must be read before AddNew, because AddNew moves Current to the new
			' row; its values are then copied whole through ItemArray.
			Dim sourceRow As DataRowView = DirectCast(bindingManagerBase.Current, DataRowView)
			bindingManagerBase.AddNew()
			Dim newRow As DataRowView = DirectCast(bindingManagerBase.Current, DataRowView)
			newRow.Row.ItemArray = sourceRow.Row.ItemArray

			FdOnCloneEnd(Me, ea)
		End If
	End Sub

	<Browsable(False)> _
	Public ReadOnly Property FdMenuItemDelete() As MenuItem
		Get
			Return mniDelete
		End Get
	End Property

	Private Sub FdMenuItemDeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
		Me.FdDeleteRowsSelected()
	End Sub

	<Browsable(False)> _
	Public ReadOnly Property FdMenuItemSelectAll() As MenuItem
		Get
			Return mniSelectAll
		End Get
	End Property

	Private Sub FdMenuItemSelectAllHandler(ByVal sender As Object, ByVal e As EventArgs)
		FdSelectAllRows()
	End Sub

	Protected Overridable Sub FdInitializeContextMenu()
		' Item texts come from the shared button text table, so the menu shows the same captions
		' as the matching buttons.
		mniClone = New MenuItem(FdButton.FdGetText(FdButton.FdTexts.Duplicate), AddressOf Me.FdMenuItemCloneHandler)
		mniDelete = New MenuItem(FdButton.FdGetText(FdButton.FdTexts.Delete), AddressOf FdMenuItemDeleteHandler)
		mniEditSeparator = New MenuItem("-")
		mniSelectAll = New MenuItem(FdButton.FdGetText(FdButton.FdTexts.SelectAll), AddressOf FdMenuItemSelectAllHandler)
		cmnMain.MenuItems.AddRange(New MenuItem() {mniClone, mniDelete, mniEditSeparator, mniSelectAll})
	End Sub

	Private Sub cmnMain_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles cmnMain.Popup
		' Clone and Delete are shown only when their feature flag is on and the grid is both
		' editable and enabled. The separator is shown only if at least one of them is, so it
		' never stands alone above Select All.
		mniClone.Visible = _FdCloneEnabled And (Not Me.ReadOnly) And MyBase.Enabled
		mniDelete.Visible = _FdDeleteEnabled And (Not Me.ReadOnly) And MyBase.Enabled
		mniEditSeparator.Visible = mniClone.Visible Or mniDelete.Visible

		Dim dataView As DataView = FdGetDataViewBind()
		' Clone needs exactly one selected row and a bound DataView that allows both adding and
		' editing; Delete needs at least one selected row and a view that allows deleting.
		mniClone.Enabled = (FdCountRowsSelected = 1) AndAlso _
		 dataView IsNot Nothing AndAlso _
		 dataView.AllowNew AndAlso _
		 dataView.AllowEdit

		mniDelete.Enabled = (FdCountRowsSelected > 0) AndAlso _
		 dataView IsNot Nothing AndAlso _
		 dataView.AllowDelete

		If Not _FdMultiSelect Then
			mniSelectAll.Enabled = False
		Else
			' Select All is enabled only while at least one bound row is still unselected; for
			' example, with 10 rows and 10 selected it is disabled.
			mniSelectAll.Enabled = (FdGetRowsCount - FdCountRowsSelected) > 0
		End If

		Dim drv As DataRowView = FdGetDataRowViewBind()

		If Not drv Is Nothing Then
			' A detached current row, such as a new row not yet added to its table, can't serve as
			' a clone source, so Clone is disabled for it.
			If drv.Row.RowState = DataRowState.Detached Then
				mniClone.Enabled = False
			End If
		End If

		mniSelectAll.DefaultItem = True
	End Sub
#End Region


#Region " Delete. "
	Private _FdDeleteConfirm As Boolean = True
	<FdCategory(), _
	 Description("Visualizzazione messaggio di conferma per cancellazione righe."), _
	 DefaultValue(True)> _
	Public Property FdDeleteConfirm() As Boolean
		Get
			Return _FdDeleteConfirm
		End Get
		Set(ByVal Value As Boolean)
			_FdDeleteConfirm = Value
		End Set
	End Property

	Private _FdCustomDeleteConfirmMessage As String
	<FdCategory(), _
	 Description("Messaggio di conferma per cancellazione righe personalizzato.")> _
	Public Property FdCustomDeleteConfirmMessage() As String
		Get
			Return _FdCustomDeleteConfirmMessage
		End Get
		Set(ByVal Value As String)
			_FdCustomDeleteConfirmMessage = Value
		End Set
	End Property

	''' <summary>
	''' Lets the designer skip the property when no custom text is set. In VB a Nothing string
	''' compares equal to String.Empty, so both unset and empty give False.
	''' </summary>
	Private Function ShouldSerializeFdCustomDeleteConfirmMessage() As Boolean
		Return (_FdCustomDeleteConfirmMessage <> String.Empty)
	End Function

	Private _FdDeleteEnabled As Boolean = True
	<FdCategory(), _
	 Description("Abilitazione cancellazione righe."), _
	 DefaultValue(True)> _
	Public Property FdDeleteEnabled() As Boolean
		Get
			Return _FdDeleteEnabled
		End Get
		Set(ByVal Value As Boolean)
			_FdDeleteEnabled = Value
		End Set
	End Property


	Public Event FdDeleteBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	Public Event FdDeleteEnd(ByVal sender As Object, ByVal e As EventArgs)


	Protected Overridable Sub FdOnDeleteBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		RaiseEvent FdDeleteBegin(sender, e)
	End Sub

	Protected Overridable Sub FdOnDeleteEnd(ByVal sender As Object, ByVal e As EventArgs)
		RaiseEvent FdDeleteEnd(sender, e)
	End Sub

	Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
		' With multi-select off, Ctrl+A is consumed here so the base grid never selects every row.
		If keyData = (Keys.A Or Keys.Control) Then
			If Not _FdMultiSelect Then
				Return True
			End If
		End If

		' Only a Delete press while the current row is selected is intercepted; every other key,
		' and Delete on an unselected current row, goes straight to the base grid.
		If (keyData = Keys.Delete) AndAlso _
		   (MyBase.CurrentRowIndex <> -1) AndAlso _
		   (MyBase.IsSelected(MyBase.CurrentRowIndex)) Then

			Dim cea As CancelEventArgs = Nothing

			If Not _FdDeleteEnabled Then
				Return True
			End If

			' The previous wait-cursor state is saved and restored after the operation, so nested
			' callers keep their own cursor state.
			Dim oldWaitCursor As Boolean = FdCursor.SetWait(True)

			Dim result As DialogResult

			If _FdDeleteConfirm Then
				Dim confirmMessage As String = _FdCustomDeleteConfirmMessage
				' An unset or empty custom message falls back to the default question, since VB
				' compares Nothing equal to String.Empty.
				If confirmMessage = String.Empty Then confirmMessage = "Confermi la cancellazione delle righe selezionate?"

				result = FdMsgBox.Question(confirmMessage)
				' Focus is returned to the grid after the message box, so the base key processing
				' below acts on the grid.
				Focus()
			End If

			If (Not _FdDeleteConfirm) OrElse (_FdDeleteConfirm AndAlso (result = DialogResult.Yes)) Then
				cea = New CancelEventArgs
				FdOnDeleteBegin(Me, cea)
			End If

			Dim handled As Boolean

			' The row delete happens only when the base grid processes the key. It is skipped if
			' the user answered No or if a FdDeleteBegin handler cancelled. FdDeleteEnd is raised
			' only after the base grid has processed the key.
			If (_FdDeleteConfirm AndAlso (result = DialogResult.No)) OrElse cea.Cancel Then
				handled = True
			Else
				handled = MyBase.ProcessDialogKey(keyData)

				Dim e As New EventArgs
				FdOnDeleteEnd(Me, e)
			End If

			FdCursor.SetWait(oldWaitCursor)

			Return handled
		Else
			Return MyBase.ProcessDialogKey(keyData)
		End If
	End Function
#End Region

#Region " Clone. "
	Public Event FdCloneBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	Public Event FdCloneEnd(ByVal sender As Object, ByVal e As EventArgs)

	Protected Overridable Sub FdOnCloneBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		RaiseEvent FdCloneBegin(sender, e)
	End Sub

	Protected Overridable Sub FdOnCloneEnd(ByVal sender As Object, ByVal e As EventArgs)
		RaiseEvent FdCloneEnd(sender, e)
	End Sub

	Private _FdCloneEnabled As Boolean = True
	<FdCategory(), _
	 Description("Abilitazione duplicazione riga."), _
	 DefaultValue(True)> _
	Public Property FdCloneEnabled() As Boolean
		Get
			Return _FdCloneEnabled
		End Get
		Set(ByVal Value As Boolean)
			_FdCloneEnabled = Value
		End Set
	End Property

#End Region

#Region " EndEdit. "
	Public Sub FdEndEdit()
		FdEndEdit(DirectCast(Me, DataGrid))
	End Sub

	Public Shared Sub FdEndEdit(ByVal grid As DataGrid)
		If grid.ContainsFocus AndAlso grid.CurrentRowIndex <> -1 Then
			' Ctrl+Enter is sent only while the grid holds focus and has a current row; it goes to
			' the focused grid and commits the pending cell edit.
			SendKeys.SendWait("^{ENTER}")
		End If
	End Sub
#End Region

#Region " API. "
	Private _FdHorizontalOffsetPropertyInfo As System.Reflection.PropertyInfo
	Private Const _FdHorizontalOffsetPropertyName As String = "HorizontalOffset"

	Private ReadOnly Property FdHorizontalOffsetPropertyInfo() As System.Reflection.PropertyInfo
		Get
			If _FdHorizontalOffsetPropertyInfo Is Nothing Then
				' The property is looked up once by reflection as a non-public instance property
				' of the base type and then cached. If neither the standard name nor the fallback
				' name is found, a MissingMemberException is thrown.
				_FdHorizontalOffsetPropertyInfo = Me.GetType.BaseType.GetProperty(_FdHorizontalOffsetPropertyName, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.GetProperty)
				' Mono's DataGrid names it HorizPixelOffset (read-only: see the setter below).
				If _FdHorizontalOffsetPropertyInfo Is Nothing Then _FdHorizontalOffsetPropertyInfo = GetType(DataGrid).GetProperty("HorizPixelOffset", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
				If _FdHorizontalOffsetPropertyInfo Is Nothing Then
					Throw New MissingMemberException(Me.GetType.BaseType.Name, _FdHorizontalOffsetPropertyName)
				End If
			End If

			Return _FdHorizontalOffsetPropertyInfo
		End Get
	End Property

	<Browsable(False)> Public Property FdHorizontalOffset() As Integer
		Get
			Return CInt(FdHorizontalOffsetPropertyInfo.GetValue(Me, Nothing))
		End Get
		Set(ByVal Value As Integer)
			' Sets the property directly when it can be written; otherwise it moves the offset by
			' calling the grid's non-public pixel-scroll method with the same value.
			If FdHorizontalOffsetPropertyInfo.CanWrite Then
				FdHorizontalOffsetPropertyInfo.SetValue(Me, Value, Nothing)
			Else
				' Mono's grid moves its offset by scrolling to the pixel.
				GetType(DataGrid).GetMethod("ScrollToColumnInPixels", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(Me, New Object() {Value})
			End If
		End Set
	End Property
#End Region

End Class

End Namespace
