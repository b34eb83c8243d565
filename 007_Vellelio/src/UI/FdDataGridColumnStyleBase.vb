' Base for DataGrid column styles that edit cells with one hosted WinForms control, passed to the
' constructor and hidden until a cell is edited. Edit reads the cell value, places the control
' over the cell inside the padding, loads it through FdSetControlValue and focuses it. The
' control's change event marks the column as editing through ColumnStartedEditing, and Commit
' writes FdGetControlValue back with SetColumnValueAtRow. _FdIsEditing links these steps: it is
' set on the first change and cleared by Commit or Abort. Cells not being edited are painted as
' plain text, and subclasses adapt to other controls by overriding the value, handler, read-only
' and size hooks.
Imports System.Windows.Forms.Design
Imports System.Drawing
Imports System.ComponentModel
Imports Vellelio.ComponentModel
Imports System.ComponentModel.Design

Namespace UI
    <ToolboxBitmap(GetType(FdDataGridColumnStyleBase))> _
    Public MustInherit Class FdDataGridColumnStyleBase

        Inherits DataGridColumnStyle

#Region "Declaraciones"

        'Control que servira para editar el Valor de la celda del grid
        Private _FdIsEditing As Boolean = False
        ''' <summary>
        ''' Owned by the column: Dispose disposes it, and SetDataGridInColumn moves it into the
        ''' grid's Controls collection.
        ''' </summary>
        Private _FdControl As Control

        'Padding del control
        Private _FdControlTopPadding As Integer = 2
        Private _FdControlBottomPadding As Integer = 2
        Private _FdControlLeftPadding As Integer = 2
        Private _FdControlRightPadding As Integer = 2

#End Region

#Region "Propiedades Devueltas"

        ''' <summary>
        ''' Lets subclasses reach the hosted control to read or set members beyond Text.
        ''' </summary>
        Protected ReadOnly Property FdControl() As Control
            Get
                Return _FdControl
            End Get
        End Property

#End Region

#Region "Metodos Repetitivos"

        ''' <summary>
        ''' Default change signal is TextChanged. A subclass that overrides this should override the
        ''' remove method as well, so the detach and reattach in Edit stay balanced.
        ''' </summary>
        Protected Overridable Sub FdAddHandlerControlValueChanged()
            AddHandler _FdControl.TextChanged, AddressOf FdControlValueChanged
        End Sub

        Protected Overridable Sub FdRemoveHandlerControlValueChanged()
            RemoveHandler _FdControl.TextChanged, AddressOf FdControlValueChanged
        End Sub

        ''' <summary>
        ''' Only the first change of an edit session calls ColumnStartedEditing; later changes do
        ''' nothing until Commit or Abort clears the flag.
        ''' </summary>
        Protected Overridable Sub FdControlValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not _FdIsEditing Then
                _FdIsEditing = True
                ColumnStartedEditing(_FdControl)
            End If
        End Sub

        ''' <summary>
        ''' Nothing and DBNull both show as NullText; any other value shows its ToString.
        ''' </summary>
        Protected Overridable Sub FdSetControlValue(ByVal value As Object)
            If value Is Nothing OrElse value Is Convert.DBNull Then
                _FdControl.Text = NullText
            Else
                _FdControl.Text = value.ToString
            End If
        End Sub

        ''' <summary>
        ''' The reverse of FdSetControlValue: text equal to NullText is written back as DBNull, and
        ''' anything else is written back as the raw string.
        ''' </summary>
        Protected Overridable Function FdGetControlValue() As Object
            If _FdControl.Text = NullText Then
                Return Convert.DBNull
            Else
                Return _FdControl.Text
            End If
        End Function

        ''' <summary>
        ''' Sizes come from the control's current Height and Width, so resizing the control changes
        ''' the column's preferred size.
        ''' </summary>
        Protected Overridable Function FdGetControlPreferredHeight() As Integer
            Return _FdControl.Height
        End Function

        Protected Overridable Function FdGetControlPreferredWidth() As Integer
            Return _FdControl.Width
        End Function

#End Region
        
#Region "Propiedades Personalizadas"

        ''' <summary>
        ''' The four paddings inset the control from the cell in Edit and are added to the preferred
        ''' width and height.
        ''' </summary>
        Protected Property FdControlTopPadding() As Integer
            Get
                Return _FdControlTopPadding
            End Get
            Set(ByVal value As Integer)
                _FdControlTopPadding = value
            End Set
        End Property

        Protected Property FdControlBottomPadding() As Integer
            Get
                Return _FdControlBottomPadding
            End Get
            Set(ByVal value As Integer)
                _FdControlBottomPadding = value
            End Set
        End Property

        Protected Property FdControlLeftPadding() As Integer
            Get
                Return _FdControlLeftPadding
            End Get
            Set(ByVal value As Integer)
                _FdControlLeftPadding = value
            End Set
        End Property

        Protected Property FdControlRightPadding() As Integer
            Get
                Return _FdControlRightPadding
            End Get
            Set(ByVal value As Integer)
                _FdControlRightPadding = value
            End Set
        End Property

#End Region

#Region "Constructor"

        'En el constructor le pasamos que control este disponible de esta clase, asi no es tan 
        'narica para el programador, tiene el control disponible para un Textbox, Combobox, NumericUpDown...
        Public Sub New(ByVal control As Control)
            MyBase.New()
            ' The control is hidden at once so it only appears when Edit places it over a cell.
            _FdControl = control
            'Controlamos que no se visualice su control
            _FdControl.Visible = False
            'Forzamos el enlace del evento del control, para saber cual es su valor
            If Not MyBase.DesignMode Then
                ' Attached here so the first user change, even before any Edit call, sets
                ' _FdIsEditing.
                FdAddHandlerControlValueChanged()
            End If

        End Sub

#End Region

#Region "Metodos Overrides"

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not _FdControl Is Nothing Then
                    If Not MyBase.DesignMode Then
                        ' Detached before disposal; setting the field to Nothing makes a second
                        ' Dispose skip this block.
                        FdRemoveHandlerControlValueChanged()
                    End If
                    _FdControl.Dispose()
                    _FdControl = Nothing
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub Abort(ByVal rowNum As Integer)
            ' Empty bounds hide the control by giving it zero size; the pending edit is dropped
            ' without writing, and Invalidate repaints the cell's text.
            _FdControl.Bounds = Rectangle.Empty
            _FdIsEditing = False
            Invalidate()
        End Sub

        ''' <summary>
        ''' The control is hidden first in every case. With no pending change it returns True
        ''' without writing. Position -1 means an empty list, so the write is skipped but the edit
        ''' still ends.
        ''' </summary>
        Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
            _FdControl.Bounds = Rectangle.Empty
            If Not _FdIsEditing Then Return True
            _FdIsEditing = False
            If dataSource.Position <> -1 Then
                SetColumnValueAtRow(dataSource, rowNum, FdGetControlValue())
            End If
            Invalidate()
            Return True
        End Function

        Protected Overrides Sub ConcedeFocus()
            ' While an edit is pending the control stays in place, so uncommitted text is not
            ' hidden.
            If Not _FdIsEditing Then
                _FdControl.Bounds = Rectangle.Empty
                Invalidate()
            End If
        End Sub


        Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
            ' Repeated Edit calls during a pending edit return here, so reloading the cell value
            ' never overwrites the user's typing.
            If _FdIsEditing Then Return
            'Primero descargamos el evento de cambio de texto ,despues ponemos los valores y progresivamente 
            'le ponemos el valor 
            FdRemoveHandlerControlValueChanged()
            ' The change handler is detached around this point so loading the value from code does
            ' not count as a user edit.
            Dim objValue As Object = GetColumnValueAtRow(source, rowNum)
            'Posicionamiento del control y seteamos el valor
            If cellIsVisible Then
                ' Example: cell bounds (0,0,100,25) with all paddings at 2 give control bounds
                ' (2,2,98,23).
                _FdControl.Bounds = New Rectangle(bounds.X + _FdControlLeftPadding, _
                 bounds.Y + _FdControlTopPadding, bounds.Width - _FdControlRightPadding, _
                 bounds.Height - _FdControlBottomPadding)
                FdSetControlValue(objValue)
                _FdControl.Visible = True
            Else
                ' Off-screen cells still load the value, but the control stays hidden and gets no
                ' focus.
                FdSetControlValue(objValue)
                _FdControl.Visible = False
            End If
            ' The control is locked if the grid call, the column or the table style is read-only.
            FdSetControlReadOnly([readOnly] OrElse Me.ReadOnly OrElse MyBase.DataGridTableStyle.ReadOnly)
            'Solo le damos foco si esta visible el control
            If _FdControl.Visible Then
                If TypeOf _FdControl Is TextBoxBase Then
                    ' Selecting all text means the first keystroke replaces the value instead of
                    ' appending to it.
                    CType(_FdControl, TextBoxBase).SelectAll()
                End If
                _FdControl.Focus()
                ' Repaints the cell area under the newly shown control.
                MyBase.DataGridTableStyle.DataGrid.Invalidate(bounds)
            End If

            'Ahora establecemos otra vez el evento
            FdAddHandlerControlValueChanged()

        End Sub

        ''' <summary>
        ''' Default locking disables the control; subclasses can use a control's own read-only
        ''' property instead.
        ''' </summary>
        Protected Overridable Sub FdSetControlReadOnly(ByVal value As Boolean)
            _FdControl.Enabled = Not value
        End Sub

        Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal value As Object) As Size
            ' Example: control width 120 with left and right padding 2 gives a preferred width of
            ' 124.
            Return New Size(FdGetControlPreferredWidth() + _FdControlLeftPadding + _
              _FdControlRightPadding, Me.GetPreferredHeight(g, value))
        End Function

        Protected Overrides Function GetMinimumHeight() As Integer
            ' Example: control height 21 with top and bottom padding 2 gives 25;
            ' GetPreferredHeight uses the same formula.
            Return FdGetControlPreferredHeight() + _FdControlTopPadding + _FdControlBottomPadding
        End Function

        Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal value As Object) As Integer
            Return FdGetControlPreferredHeight() + _FdControlTopPadding + _FdControlBottomPadding
        End Function

        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer)
            ' Same overload chain as other column styles: no right-to-left, then brushes from the
            ' table style, then the drawing overload.
            Paint(g, bounds, source, rowNum, False)
        End Sub

        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal alignToRight As Boolean)
            Using backBrush As New SolidBrush(MyBase.DataGridTableStyle.BackColor), foreBrush As New SolidBrush(MyBase.DataGridTableStyle.ForeColor)
                Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
            End Using
        End Sub

        ''' <summary>
        ''' Fills the cell, moves the text area down 2 pixels and shrinks it by 2, then draws one
        ''' line of text with the column's Alignment.
        ''' </summary>
        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
            'Creamos un rectangulo con los datos facilitados Bounds de Margenes
            Dim FdRect As Rectangle = bounds
            'Pinta el fondo de la celda con el color por defecto
            g.FillRectangle(backBrush, FdRect)
            'Obliga a que el Texto salga en la parte inferior
            FdRect.Offset(0, 2)
            FdRect.Height -= 2
            'StringFormat
            Dim FdStrFormat As New StringFormat
            If alignToRight Then
                ' Right-to-left is assigned first, so the NoWrap flag added below is OR-ed onto it
                ' rather than replacing it.
                FdStrFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
            End If
            Select Case Alignment
                Case HorizontalAlignment.Left
                    FdStrFormat.Alignment = StringAlignment.Near 'Alinea en izquierda
                Case HorizontalAlignment.Right
                    FdStrFormat.Alignment = StringAlignment.Far 'Alinea en derecha
                Case HorizontalAlignment.Center
                    FdStrFormat.Alignment = StringAlignment.Center 'Alinea en centro
            End Select
            'Opcion para que no pase a la linea siguiente
            FdStrFormat.FormatFlags = FdStrFormat.FormatFlags Or StringFormatFlags.NoWrap
            'Dibuja el texto typo String, Fondo y Opciones de alineamiento
            g.DrawString( _
                FdGetPaintString(source, rowNum), _
                MyBase.DataGridTableStyle.DataGrid.Font, _
                foreBrush, RectangleF.FromLTRB(FdRect.X, _
                FdRect.Y, FdRect.Right, FdRect.Bottom), _
                FdStrFormat)
            'Libera la memoria de la variable
            FdStrFormat.Dispose()
            FdStrFormat = Nothing

        End Sub

        ''' <summary>
        ''' Reads the cell value and passes it to the overridable formatter, so Paint and subclasses
        ''' share one display rule.
        ''' </summary>
        Protected Function FdGetPaintString(ByVal source As CurrencyManager, ByVal rowNum As Integer) As String

            Dim objValue As Object = GetColumnValueAtRow(source, rowNum)
            Return FdGetPaintString(objValue)

        End Function

        ''' <summary>
        ''' Override this to format values, such as dates or numbers, differently from their
        ''' ToString.
        ''' </summary>
        Protected Overridable Function FdGetPaintString(ByVal value As Object) As String
            If value Is Nothing OrElse value Is Convert.DBNull Then
                Return NullText
            Else
                Return value.ToString
            End If
        End Function

        ''' <summary>
        ''' Moves the hosted control into the new grid's Controls so it can be shown over that
        ''' grid's cells; a Nothing grid just detaches it.
        ''' </summary>
        Protected Overrides Sub SetDataGridInColumn(ByVal value As System.Windows.Forms.DataGrid)
            MyBase.SetDataGridInColumn(value)

            If Not _FdControl.Parent Is Nothing Then
                _FdControl.Parent.Controls.Remove(_FdControl)
            End If

            If Not value Is Nothing Then
                value.Controls.Add(_FdControl)
            End If

        End Sub

        ''' <summary>
        ''' Takes the control out of its parent when the grid releases hosted controls.
        ''' </summary>
        Protected Overrides Sub ReleaseHostedControl()
            MyBase.ReleaseHostedControl()
            If Not _FdControl.Parent Is Nothing Then
                _FdControl.Parent.Controls.Remove(_FdControl)
            End If

        End Sub

#End Region

    End Class
End Namespace
