' Draws a bound column of a Windows Forms DataGrid as a check box, optionally followed by a text
' label, and changes its value on a mouse click. A MouseDown handler on the owning grid records
' that a click landed in this column. The next Edit call uses that record to move the cell's value
' through the False, True and optional Null values, repaint the cell and raise FdCheckedChanged.
' _FdRowFocused holds the row being edited. Abort, Commit and ConcedeFocus clear it, and Paint
' uses it to highlight that row.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Drawing

Imports Vellelio.UI.PropertyGridInternal

Namespace UI
<PropertyTab(GetType(FdVellelioPropertiesTab))> _
Public Class FdDataGridBoolColumn 
	Inherits DataGridColumnStyle

	''' <summary>
	''' Largest check box edge in pixels; smaller cells shrink the box to fit.
	''' </summary>
	Private _FdCheckBoxSize As Integer = 13
	''' <summary>
	''' Ensures the grid's MouseDown handler is attached only once, however often the column is
	''' moved to a grid.
	''' </summary>
	Private _FdEventInitialize As Boolean = False

	''' <summary>
	''' Row currently in edit, or -1 when none; Paint fills that row's cell with the selection
	''' color.
	''' </summary>
	Private _FdRowFocused As Integer = -1
	''' <summary>
	''' Set only by the mouse handler, then consumed and cleared by Edit, so entering edit by
	''' keyboard or code never toggles the value.
	''' </summary>
	Private _FdCellClicked As Boolean = False

#Region " Codice generato da Progettazione componenti "

	' Richiesto da Progettazione componenti
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Registering in the container lets the container dispose this column.
	''' </summary>
	Public Sub New(ByVal Container As IContainer)
		Me.New()
		Container.Add(Me)
	End Sub

	''' <summary>
	''' An empty NullText means a null cell shows no label even when FdDisplayText is on.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
		NullText = String.Empty

	End Sub

	'Eseguire l'override del metodo Dispose per pulire l'elenco dei componenti.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()

				' The MouseDown handler is detached only on this path, when disposing with a
				' container present and the column still bound to a grid.
				If Not Me.DesignMode AndAlso Not DataGridTableStyle Is Nothing AndAlso _
					   Not DataGridTableStyle.DataGrid Is Nothing Then
					RemoveHandler DataGridTableStyle.DataGrid.MouseDown, AddressOf FdMouseDownHandler
				End If
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'NOTA: la procedura che segue è richiesta da Progettazione componenti
	'Può essere modificata in Progettazione componenti 
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
	End Sub

#End Region

	''' <summary>
	''' When true, a True cell moves to FdNullValue on click instead of FdFalseValue.
	''' </summary>
	Private _FdAllowNull As Boolean = False
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(False)> _
	Public Property [FdAllowNull]() As Boolean
		Get
			Return _FdAllowNull
		End Get
		Set(ByVal Value As Boolean)
			_FdAllowNull = Value
		End Set
	End Property

	''' <summary>
	''' Cell values are matched against this with Equals, so the stored object's type must match
	''' what the data source returns; setters call Invalidate to redraw.
	''' </summary>
	Private _FdTrueValue As Object = True
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(True), TypeConverter(GetType(StringConverter))> _
	Public Property [FdTrueValue]() As Object
		Get
			Return _FdTrueValue
		End Get
		Set(ByVal Value As Object)
			_FdTrueValue = Value
			Invalidate()
		End Set
	End Property

	Private _FdFalseValue As Object = False
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(False), TypeConverter(GetType(StringConverter))> _
	Public Property [FdFalseValue]() As Object
		Get
			Return _FdFalseValue
		End Get
		Set(ByVal Value As Object)
			_FdFalseValue = Value
			Invalidate()
		End Set
	End Property

	Private _FdNullValue As Object = Convert.DBNull
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(""), TypeConverter(GetType(StringConverter))> _
	Public Property [FdNullValue]() As Object
		Get
			Return _FdNullValue
		End Get
		Set(ByVal Value As Object)
			_FdNullValue = Value
			Invalidate()
		End Set
	End Property

	Private _FdDisplayText As Boolean = False
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(False)> _
	Public Property [FdDisplayText]() As Boolean
		Get
			Return _FdDisplayText
		End Get
		Set(ByVal value As Boolean)
			_FdDisplayText = value
			Invalidate()
		End Set
	End Property

	Private Const _FdTrueTextDefault As String = "True"
	Private _FdTrueText As String = _FdTrueTextDefault
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(_FdTrueTextDefault)> _
	Public Property [FdTrueText]() As String
		Get
			Return _FdTrueText
		End Get
		Set(ByVal value As String)
			_FdTrueText = value
			Invalidate()
		End Set
	End Property

	Private Const _FdFalseTextDefault As String = "False"
	Private _FdFalseText As String = _FdFalseTextDefault
	<Vellelio.ComponentModel.FdCategory(), DefaultValue(_FdFalseTextDefault)> _
	Public Property [FdFalseText]() As String
		Get
			Return _FdFalseText
		End Get
		Set(ByVal value As String)
			_FdFalseText = value
			Invalidate()
		End Set
	End Property

	''' <summary>
	''' Every row height request returns the table's preferred row height, whatever the value.
	''' </summary>
	Protected Overrides Function GetMinimumHeight() As Integer
		Return DataGridTableStyle.PreferredRowHeight
	End Function

	Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal value As Object) As Integer
		Return GetMinimumHeight()
	End Function

	Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal value As Object) As Size
		Return New Size(DataGridTableStyle.PreferredColumnWidth, GetMinimumHeight())
	End Function

	''' <summary>
	''' Records rowNum as the edit row, then changes the value only if a mouse click in this column
	''' preceded the call and the cell is writable.
	''' </summary>
	Protected Overrides Sub Edit(ByVal source As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer, ByVal bounds As System.Drawing.Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
		If _FdRowFocused <> rowNum Then _FdRowFocused = rowNum

		If _FdCellClicked AndAlso Not [readOnly] Then
			Dim currentVal As Object = GetColumnValueAtRow(source, rowNum)

			' Cycle: False goes to True; True goes to Null if FdAllowNull, else to False; any
			' other value, including Null, goes to False. With FdAllowNull on, three clicks give
			' True, Null, False.
			If currentVal.Equals(_FdFalseValue) Then
				SetColumnValueAtRow(source, rowNum, _FdTrueValue) 'Cella CheckBox Checked
			ElseIf currentVal.Equals(_FdTrueValue) Then
				If _FdAllowNull Then
					SetColumnValueAtRow(source, rowNum, _FdNullValue) 'Cella CheckBox Inactive
				Else
					SetColumnValueAtRow(source, rowNum, _FdFalseValue) 'Cella CheckBox Unchecked
				End If
			Else
				SetColumnValueAtRow(source, rowNum, _FdFalseValue) 'Cella CheckBox Unchecked
			End If

			' La funzione di Paint non ottiene correttamente  
			' lo stato delle celle se si passa il Graphic della Colonna
			Dim g As Graphics = DataGridTableStyle.DataGrid.CreateGraphics()
			' Repaints at once on a fresh grid Graphics so the new state shows before the grid's
			' next paint.
			Paint(g, bounds, source, rowNum)
			g.Dispose()
			g = Nothing

			_FdCellClicked = False

			' The event is raised on the grid's UI thread; FdInvokeOnCheckedChanged adapts the
			' call to the EventHandler delegate that Invoke needs.
			If DataGridTableStyle.DataGrid.InvokeRequired Then
				DataGridTableStyle.DataGrid.Invoke(New EventHandler(AddressOf FdInvokeOnCheckedChanged), Me, New System.EventArgs)
			Else
				FdOnCheckedChanged(New EventArgs())
			End If
		End If
	End Sub

	Protected Overrides Sub Abort(ByVal rowNum As Integer)
		' Ending or cancelling edit clears the highlighted row; Commit stores nothing because Edit
		' already wrote the value.
		_FdRowFocused = -1
	End Sub

	Protected Overrides Function Commit(ByVal dataSource As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer) As Boolean
		_FdRowFocused = -1

		Return True
	End Function

	Protected Overrides Sub ConcedeFocus()
		MyBase.ConcedeFocus()
		_FdRowFocused = -1
	End Sub

	Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal bounds As System.Drawing.Rectangle, ByVal source As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer)
		Paint(g, bounds, source, rowNum, False)
	End Sub

	Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal bounds As System.Drawing.Rectangle, ByVal source As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer, ByVal alignToRight As Boolean)
		' The brushes are created from the table colors here and disposed after the full overload
		' draws.
		Using backBrush As New SolidBrush(Me.DataGridTableStyle.BackColor), foreBrush As New SolidBrush(Me.DataGridTableStyle.ForeColor)
			Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
		End Using
	End Sub

	''' <summary>
	''' Draws the background, a square check box and an optional label for the cell value.
	''' </summary>
	Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal bounds As System.Drawing.Rectangle, ByVal source As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As System.Drawing.Brush, ByVal foreBrush As System.Drawing.Brush, ByVal alignToRight As Boolean)
		Dim cellVal As Object = GetColumnValueAtRow(source, rowNum)

		' The edit row gets a dashed selection border if read-only, else a selection-colored fill.
		If _FdRowFocused = rowNum Then
			If [ReadOnly] = True Then
				g.FillRectangle(backBrush, bounds)
				ControlPaint.DrawBorder(g, bounds, DataGridTableStyle.SelectionBackColor, ButtonBorderStyle.Dashed)
			Else
				Dim sb As New SolidBrush(DataGridTableStyle.SelectionBackColor)
				g.FillRectangle(sb, bounds)
				sb.Dispose()
				sb = Nothing
			End If
		Else
			g.FillRectangle(backBrush, bounds)
		End If

		Dim centeredRect As New Rectangle(bounds.X, bounds.Y, 0, 0)

		' Box side is the smaller bounds side minus 2, capped at _FdCheckBoxSize. For a 100x20
		' cell: 18, capped to 13. Y offset (20-13)/2 = 3.5 rounds to 4. X offset (100-13)/2 = 43.5
		' rounds to 44, or 2 when text is shown.
		If bounds.Width <= bounds.Height Then
			centeredRect.Width = bounds.Width - 2
		Else
			centeredRect.Width = bounds.Height - 2
		End If

		If centeredRect.Width > _FdCheckBoxSize Then centeredRect.Width = _FdCheckBoxSize

		centeredRect.Height = centeredRect.Width

		centeredRect.Y = centeredRect.Y + Convert.ToInt32((bounds.Height - centeredRect.Height) / 2)

		If _FdDisplayText Then
			centeredRect.X = centeredRect.X + 2
		Else
			centeredRect.X = centeredRect.X + Convert.ToInt32((bounds.Width - centeredRect.Width) / 2)
		End If

		' A value matching none of the three leaves the cell with background only, no box and no
		' label.
		If cellVal.Equals(_FdTrueValue) Then
			ControlPaint.DrawCheckBox(g, centeredRect, ButtonState.Checked)
		ElseIf cellVal.Equals(_FdFalseValue) Then
			ControlPaint.DrawCheckBox(g, centeredRect, ButtonState.Normal)
		ElseIf cellVal.Equals(_FdNullValue) Then
			ControlPaint.DrawCheckBox(g, centeredRect, ButtonState.Checked Or ButtonState.Inactive)
		End If

		' The label starts 2 pixels right of the box and reaches 2 pixels short of the cell's
		' right edge.
		Dim textRect As New RectangleF(centeredRect.X + centeredRect.Width + 2, centeredRect.Y, 0, 0)
		textRect.Height = centeredRect.Height
		textRect.Width = bounds.Right - textRect.Right - 2

		Dim disposeBrush As Boolean = False

        ' Only a brush created here is disposed; the caller's foreBrush and the system brush are
        ' not owned by this method.
        Dim newForeBrush As Brush
		If [ReadOnly] Then
			newForeBrush = SystemBrushes.ControlDark
		ElseIf _FdRowFocused = rowNum Then
			newForeBrush = New SolidBrush(Me.DataGridTableStyle.SelectionForeColor)
			disposeBrush = True
		Else
			newForeBrush = foreBrush
		End If

		If _FdDisplayText Then
			If cellVal.Equals(_FdTrueValue) Then
				g.DrawString(_FdTrueText, DataGridTableStyle.DataGrid.Font, newForeBrush, textRect)
			ElseIf cellVal.Equals(_FdFalseValue) Then
				g.DrawString(_FdFalseText, DataGridTableStyle.DataGrid.Font, newForeBrush, textRect)
			ElseIf cellVal.Equals(_FdNullValue) Then
				g.DrawString(Me.NullText, DataGridTableStyle.DataGrid.Font, newForeBrush, textRect)
			End If
		End If

		If disposeBrush Then
			newForeBrush.Dispose()
			newForeBrush = Nothing
		End If
	End Sub

	''' <summary>
	''' Attaching waits for this call because DesignMode and the owning grid are not yet known in
	''' the constructor.
	''' </summary>
	Protected Overrides Sub SetDataGridInColumn(ByVal value As System.Windows.Forms.DataGrid)
		MyBase.SetDataGridInColumn(value)
		'Le opzioni legate al DesignMode non funzionano all'interno del costruttore()
		If Not _FdEventInitialize Then
			If Not Me.DesignMode AndAlso Not DataGridTableStyle Is Nothing AndAlso _
					   Not DataGridTableStyle.DataGrid Is Nothing Then
				AddHandler DataGridTableStyle.DataGrid.MouseDown, AddressOf FdMouseDownHandler
				_FdEventInitialize = True
			End If
		End If
	End Sub

	Private Sub FdMouseDownHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		If [ReadOnly] Then Return

		Dim dgr As DataGrid = DataGridTableStyle.DataGrid
		Dim ht As DataGrid.HitTestInfo = dgr.HitTest(New Point(e.X, e.Y))
		Dim colIndex As Integer = DataGridTableStyle.GridColumnStyles.IndexOf(Me)

		' Row > -1 excludes hits outside data rows, such as column headers.
		If ht.Column = colIndex And ht.Row > -1 Then _FdCellClicked = True
	End Sub

	Public Event FdCheckedChanged As EventHandler
	Protected Overridable Sub FdOnCheckedChanged(ByVal e As EventArgs)
		RaiseEvent FdCheckedChanged(Me, e)
	End Sub
	Protected Sub FdInvokeOnCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
		FdOnCheckedChanged(e)
	End Sub

End Class
End Namespace
