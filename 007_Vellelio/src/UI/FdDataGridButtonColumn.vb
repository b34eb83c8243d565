' Draws each cell of a DataGrid column as a push button whose caption is the cell value, and
' raises FdClick when the user presses and releases it. When the column joins a grid outside
' design mode, it hooks the grid's MouseDown, MouseUp and MouseMove events. Those handlers share
' _FdRowFocused and _FdButtonPressed with Edit, ConcedeFocus and FdPaint, and FdPaint uses the two
' fields to choose a raised, focused or pressed face. The mouse handlers repaint the affected cell
' at once, on a Graphics taken from the grid's handle. Cell data is never edited: Edit only
' records the row, and Commit and Abort leave the data alone.
Imports System.Windows.Forms.Design
Imports System.Drawing
Imports System.ComponentModel
Imports Vellelio.ComponentModel
Imports System.ComponentModel.Design

Namespace UI
    Public Class FdDataGridButtonColumn

        Inherits DataGridColumnStyle

#Region "Declarations"
        ''' <summary>
        ''' Row last passed to Edit, or -1 for none; ConcedeFocus resets it. FdPaint draws the
        ''' focused or pressed face only on this row, and the mouse-up and mouse-move handlers
        ''' repaint this row.
        ''' </summary>
        Private _FdRowFocused As Integer = -1
        ''' <summary>
        ''' Set by a mouse-down inside this column. Cleared by mouse-up, or when the pointer moves
        ''' out of the column. Together with _FdRowFocused it decides whether FdClick fires.
        ''' </summary>
        Private _FdButtonPressed As Boolean = False
        ''' <summary>
        ''' Keeps the grid mouse handlers from being attached twice if SetDataGridInColumn runs
        ''' again, and tells Dispose whether there are handlers to detach.
        ''' </summary>
        Private _FdEventInitialize As Boolean = False

        ''' <summary>
        ''' Fill colour for all three button faces.
        ''' </summary>
        Private _FdButtonBackColor As Color = Control.DefaultBackColor
        ''' <summary>
        ''' Caption colour on editable columns; read-only columns draw with system colours in
        ''' FdDrawButtonText instead.
        ''' </summary>
        Private _FdButtonForeColor As Color = Control.DefaultForeColor

        ''' <summary>
        ''' Raised on the grid's UI thread after a press and release on a column that is not
        ''' read-only.
        ''' </summary>
        Public Event FdClick As EventHandler

#End Region

#Region "Propiedades Personalizadas"

        ''' <summary>
        ''' The setter does not repaint, so a new colour shows on the cell's next paint.
        ''' </summary>
        <FdCategory()> _
        Public Property FdButtonBackColor() As Color
            Get
                Return _FdButtonBackColor
            End Get
            Set(ByVal Value As Color)
                _FdButtonBackColor = Value
            End Set
        End Property

        ''' <summary>
        ''' Follows the designer's ShouldSerialize&lt;Property&gt; convention: it returns False
        ''' while the colour equals Control.DefaultBackColor, so the default value is not written to
        ''' designer code.
        ''' </summary>
        Private Function ShouldSerializeFdButtonBackColor() As Boolean
            Return Not FdButtonBackColor.Equals(Control.DefaultBackColor)
        End Function

        <FdCategory()> _
        Public Property FdButtonForeColor() As Color
            Get
                Return _FdButtonForeColor
            End Get
            Set(ByVal Value As Color)
                _FdButtonForeColor = Value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as ShouldSerializeFdButtonBackColor, compared against
        ''' Control.DefaultForeColor.
        ''' </summary>
        Private Function ShouldSerializeFdButtonForeColor() As Boolean
            Return Not FdButtonForeColor.Equals(Control.DefaultForeColor)
        End Function

#End Region

#Region "Constructor"

        Public Sub New()
            MyBase.New()
            ' Paint shows NullText for Nothing or DBNull values, so null cells get a blank
            ' caption.
            NullText = String.Empty
        End Sub

#End Region

#Region "Metodos Propiedades"

        Protected Overrides Function GetPreferredSize( _
                   ByVal g As Graphics, _
                   ByVal value As Object) As Size

            ' Width is fixed at 100 whatever the value; height comes from GetMinimumHeight, so all
            ' three sizing methods agree on 25 pixels.
            Return New Size(100, GetMinimumHeight())

        End Function

        Protected Overrides Function GetMinimumHeight() As Integer

            Return 25

        End Function

        Protected Overrides Function GetPreferredHeight( _
                   ByVal g As Graphics, _
                   ByVal value As Object) As Integer

            Return GetMinimumHeight()

        End Function

#End Region

#Region "Metodos Overridables"

        ''' <summary>
        ''' Hooks the grid owned by DataGridTableStyle. In design mode nothing is attached and the
        ''' flag stays False, so a later call outside design mode can still attach the handlers.
        ''' </summary>
        Protected Overrides Sub SetDataGridInColumn(ByVal value As DataGrid)
            MyBase.SetDataGridInColumn(value)
            If Not _FdEventInitialize Then
                'Si no hemos incializado el DataGrid, su columna y sus eventos, ahora lo hacemos
                If Not MyBase.DesignMode Then
                    AddHandler DataGridTableStyle.DataGrid.MouseDown, AddressOf FdMouseDownHandler
                    AddHandler DataGridTableStyle.DataGrid.MouseUp, AddressOf FdMouseUpHandler
                    AddHandler DataGridTableStyle.DataGrid.MouseMove, AddressOf FdMouseMoveHandler
                    _FdEventInitialize = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' AddressOf on the same method of the same instance gives equal delegates, which is how
        ''' RemoveHandler finds the handlers that SetDataGridInColumn added.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If _FdEventInitialize Then
                    'Si estamos disponiendo y ya habiamos establecido los enlaces de los eventos, los deshacemos
                    RemoveHandler DataGridTableStyle.DataGrid.MouseDown, AddressOf FdMouseDownHandler
                    RemoveHandler DataGridTableStyle.DataGrid.MouseUp, AddressOf FdMouseUpHandler
                    RemoveHandler DataGridTableStyle.DataGrid.MouseMove, AddressOf FdMouseMoveHandler
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        '----------------------------------------------------------------------------------------
        'OnClick ES UN EVENTO PERSONALIZADO EN EL CUAL ELIMINAMOS UN POSIBLE PROBLEMA DE BLOQUEO
        'DE APLICACION AL DE HACER CLICK SOBRE EL BOTON CREADO PUES ES UN DATAGRIDCOLUMNSTYLE, 
        'POR LO QUE UTILIZAMOS EL INVOKE DEL DATAGRID QUE LO CONTIENE EL CUAL NO CAUSA PROBLEMAS 
        '----------------------------------------------------------------------------------------

        Protected Overridable Sub FdOnClick(ByVal e As EventArgs)
            ' Single point where FdClick is raised; subclasses can override it to act before or
            ' instead of the event.
            RaiseEvent FdClick(Me, e)
        End Sub

        ''' <summary>
        ''' Has the EventHandler signature so it can be wrapped in the delegate passed to
        ''' Control.Invoke; it ignores sender and forwards e.
        ''' </summary>
        Protected Sub FdInvokeOnClick(ByVal sender As Object, ByVal e As EventArgs)
            FdOnClick(e)
        End Sub

        ''' <summary>
        ''' No control is hosted, so editing only records the row. If the grid edits row 3,
        ''' _FdRowFocused becomes 3 and FdPaint draws that row's button as focused.
        ''' </summary>
        Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
            'El control nunca se visualiza en modo de edicion, por eso siempre esta vacio
            If _FdRowFocused <> rowNum Then
                _FdRowFocused = rowNum
            End If
        End Sub

        ''' <summary>
        ''' Nothing was changed by Edit, so there is nothing to roll back.
        ''' </summary>
        Protected Overrides Sub Abort(ByVal rowNum As Integer)
        End Sub

        ''' <summary>
        ''' Always reports success so the grid can leave the cell; no value is ever written back.
        ''' </summary>
        Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
            Return True
        End Function

        Protected Overrides Sub ConcedeFocus()
            MyBase.ConcedeFocus()
            ' -1 matches no row in FdPaint, so every button goes back to the raised face on its
            ' next paint.
            _FdRowFocused = -1
        End Sub

#End Region

#Region "Metodos Personalizados"

        ''' <summary>
        ''' Hit-tests the press point against this column's index in GridColumnStyles. Row &gt; -1
        ''' keeps out headers and the area outside the rows.
        ''' </summary>
        Private Sub FdMouseDownHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
            If DataGridTableStyle Is Nothing OrElse DataGridTableStyle.DataGrid Is Nothing Then Return
            Dim FdCurrentGrid As DataGrid = DataGridTableStyle.DataGrid
            Dim FdHitTestInfo As DataGrid.HitTestInfo = FdCurrentGrid.HitTest(New Point(e.X, e.Y))
            'Obtenemos el numero de columna del grid
            Dim FdGridColumn As Integer = DataGridTableStyle.GridColumnStyles.IndexOf(Me)
            'Si se encuentra en el area del boton
            If FdHitTestInfo.Column = FdGridColumn And FdHitTestInfo.Row > -1 Then
                ' Set before painting so that FdPaint picks the pressed face, but only when the
                ' pressed row is also _FdRowFocused; otherwise the raised face is drawn.
                _FdButtonPressed = True
                'Nos posicionamos en esa celda
                DataGridTableStyle.DataGrid.CurrentCell = _
                New DataGridCell(FdHitTestInfo.Row, FdHitTestInfo.Column)
                'Obtenemos donde esta el boton y lo pintamos
                Dim g As Graphics
                ' Drawing on a Graphics from the grid handle shows the pressed look at once,
                ' without waiting for a grid repaint; it is disposed right after use.
                g = Graphics.FromHwnd(FdCurrentGrid.Handle)
                Dim FdCellBounds As Rectangle = FdCurrentGrid.GetCellBounds(FdHitTestInfo.Row, FdHitTestInfo.Column)
                FdPaint(g, FdCellBounds, FdHitTestInfo.Row, FdCurrentGrid(FdHitTestInfo.Row, FdHitTestInfo.Column).ToString)
                g.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Uses the stored focused row and this column's index, not the release point, so the
        ''' repainted cell is the one that was pressed.
        ''' </summary>
        Private Sub FdMouseUpHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
            If DataGridTableStyle Is Nothing OrElse DataGridTableStyle.DataGrid Is Nothing Then Return
            Dim FdCurrentGrid As DataGrid = DataGridTableStyle.DataGrid
            Dim FdHitTestInfo As DataGrid.HitTestInfo = FdCurrentGrid.HitTest(New Point(e.X, e.Y))
            'Obtenemos el numero de columna del grid
            Dim FdGridColumn As Integer = DataGridTableStyle.GridColumnStyles.IndexOf(Me)
            ' Not applies to the comparison first, so this reads "a row is focused and the button
            ' is down". Example: row 2 focused and pressed, so the cell is redrawn and FdClick may
            ' fire. If MouseMove left the column first, the flag is already False and no click
            ' fires.
            If Not _FdRowFocused = -1 And _FdButtonPressed Then
                ' Cleared before FdPaint so the redraw shows the focused, unpressed face.
                _FdButtonPressed = False
                Dim g As Graphics
                g = Graphics.FromHwnd(FdCurrentGrid.Handle)
                Dim FdCellBounds As Rectangle = FdCurrentGrid.GetCellBounds(_FdRowFocused, FdGridColumn)
                FdPaint(g, FdCellBounds, _FdRowFocused, FdCurrentGrid(_FdRowFocused, FdGridColumn).ToString)
                g.Dispose()
                'Realizamos el evento siempre y cuando la columa no sea de solo lectura
                If Not Me.ReadOnly Then
                    '-------------------------------------------------------------------------------------------
                    'Verificamos si el grid ha sido modificado en otro Thread y si esto sucede saltamos, 
                    'al Thread propio del Control(GUI), donde invocamos su evento para ejecutarlo
                    '-------------------------------------------------------------------------------------------
                    If FdCurrentGrid.InvokeRequired Then
                        ' Invoke runs FdInvokeOnClick on the grid's thread, with Me and a new
                        ' EventArgs as the EventHandler arguments.
                        FdCurrentGrid.Invoke(New EventHandler(AddressOf FdInvokeOnClick), Me, _
                          New EventArgs)
                    Else
                        'Como no hay medios multihilos, ejecutamos el evento de manera normal
                        FdOnClick(New EventArgs)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only the column is compared, not the row, so dragging up or down inside the column keeps
        ''' the press alive. Leaving the column cancels it.
        ''' </summary>
        Private Sub FdMouseMoveHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
            If DataGridTableStyle Is Nothing OrElse DataGridTableStyle.DataGrid Is Nothing Then Return
            Dim FdCurrentGrid As DataGrid = DataGridTableStyle.DataGrid
            Dim FdHitTestInfo As DataGrid.HitTestInfo = FdCurrentGrid.HitTest(New Point(e.X, e.Y))
            'Obtenemos el numero de columna del grid
            Dim FdGridColumn As Integer = DataGridTableStyle.GridColumnStyles.IndexOf(Me)
            'Si no se encuentra en el area del boton y ademas, estaba presionado
            If FdHitTestInfo.Column <> FdGridColumn Then
                If Not _FdRowFocused = -1 And _FdButtonPressed Then
                    ' Clearing the flag here means the next mouse-up neither repaints nor fires
                    ' FdClick.
                    _FdButtonPressed = False
                    Dim g As Graphics
                    g = Graphics.FromHwnd(FdCurrentGrid.Handle)
                    Dim FdCellBounds As Rectangle = FdCurrentGrid.GetCellBounds(_FdRowFocused, FdGridColumn)
                    FdPaint(g, FdCellBounds, _FdRowFocused, FdCurrentGrid(_FdRowFocused, FdGridColumn).ToString)
                    g.Dispose()
                End If
            End If
        End Sub

        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer)
            ' Overload chain: this one passes alignToRight False, the next builds brushes from the
            ' table style's colours, and the last one draws.
            Paint(g, bounds, source, rowNum, False)
        End Sub

        Protected Overrides Sub Paint(ByVal g As Graphics, _
          ByVal bounds As Rectangle, ByVal source As CurrencyManager, _
          ByVal rowNum As Integer, ByVal alignToRight As Boolean)
            ' Using disposes both brushes after the inner Paint returns.
            Using FdBackBrush As New SolidBrush(DataGridTableStyle.BackColor), FdForeBrush As New SolidBrush(DataGridTableStyle.ForeColor)
                Paint(g, bounds, source, rowNum, _
                FdBackBrush, _
                FdForeBrush, _
                alignToRight)
            End Using
        End Sub

        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
            Dim objColumnValue As Object = GetColumnValueAtRow(source, rowNum)
            Dim StrText As String
            ' Nothing or DBNull shows NullText; any other value shows its ToString as the caption.
            If objColumnValue Is Nothing OrElse objColumnValue Is Convert.DBNull Then
                StrText = NullText
            Else
                StrText = objColumnValue.ToString
            End If
            ' All face and caption choices are made in FdPaint, which the mouse handlers also call
            ' directly.
            FdPaint(g, bounds, rowNum, StrText)
        End Sub

        ''' <summary>
        ''' Three looks: pressed (sunken face, caption moved 1 pixel) for the focused row while
        ''' pressed; focused face for the focused row otherwise; raised face for every other row and
        ''' for every row of a read-only column.
        ''' </summary>
        Protected Sub FdPaint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal rowNum As Integer, ByVal text As String)
            'Fila con foco
            If _FdRowFocused = rowNum AndAlso Not Me.ReadOnly Then
                'Presionado?
                If _FdButtonPressed Then
                    FdDrawButtonFacePressed(g, bounds)
                    FdDrawButtonText(g, bounds, text, True)
                Else
                    FdDrawButtonFaceFocused(g, bounds)
                    FdDrawButtonText(g, bounds, text, False)
                End If
            Else
                FdDrawButtonFaceUnPressed(g, bounds)
                FdDrawButtonText(g, bounds, text, False)
            End If
        End Sub

        ''' <summary>
        ''' Raised bevel two pixels deep: light lines along top and left, dark lines along bottom
        ''' and right. The -1 and -2 offsets place the outer and inner lines inside the cell's right
        ''' and bottom edges.
        ''' </summary>
        Private Sub FdDrawButtonFaceUnPressed(ByVal g As Graphics, ByVal bounds As Rectangle)
            Dim FdBackBrush As New SolidBrush(_FdButtonBackColor)
            Dim FdWhitePen As New Pen(SystemColors.ControlLightLight)
            Dim FdLightPen As New Pen(SystemColors.ControlLight)
            Dim FdDarkPen As New Pen(SystemColors.ControlDarkDark)
            Dim FdShadowPen As New Pen(SystemColors.ControlDark)
            g.FillRectangle(FdBackBrush, bounds)
            g.DrawLine(FdWhitePen, bounds.Left, bounds.Top, bounds.Right, bounds.Top)
            g.DrawLine(FdLightPen, bounds.Left + 1, bounds.Top + 1, bounds.Right - 2, bounds.Top + 1)
            g.DrawLine(FdDarkPen, bounds.Left, bounds.Bottom - 1, bounds.Right, bounds.Bottom - 1)
            g.DrawLine(FdShadowPen, bounds.Left + 1, bounds.Bottom - 2, bounds.Right, bounds.Bottom - 2)
            g.DrawLine(FdDarkPen, bounds.Right - 1, bounds.Bottom - 1, bounds.Right - 1, bounds.Top)
            g.DrawLine(FdShadowPen, bounds.Right - 2, bounds.Bottom - 2, bounds.Right - 2, bounds.Top + 1)
            g.DrawLine(FdWhitePen, bounds.Left, bounds.Bottom - 1, bounds.Left, bounds.Top)
            g.DrawLine(FdLightPen, bounds.Left + 1, bounds.Bottom - 2, bounds.Left + 1, bounds.Top + 1)
            FdWhitePen.Dispose()
            FdLightPen.Dispose()
            FdDarkPen.Dispose()
            FdShadowPen.Dispose()
            FdBackBrush.Dispose()
        End Sub

        ''' <summary>
        ''' Sunken look: a flat fill with a dark outer rectangle and a shadow rectangle one pixel
        ''' inside it; the Width - 1 and Width - 3 sizes keep both within bounds.
        ''' </summary>
        Private Sub FdDrawButtonFacePressed(ByVal g As Graphics, ByVal bounds As Rectangle)
            If Not Me.ReadOnly Then
                Dim FdBackBrush As New SolidBrush(_FdButtonBackColor)
                Dim FdDarkPen As New Pen(SystemColors.ControlDarkDark)
                Dim FdShadowPen As New Pen(SystemColors.ControlDark)
                g.FillRectangle(FdBackBrush, bounds)
                g.DrawRectangle(FdDarkPen, bounds.Left, bounds.Top, bounds.Width - 1, bounds.Height - 1)
                g.DrawRectangle(FdShadowPen, bounds.Left + 1, bounds.Top + 1, bounds.Width - 3, bounds.Height - 3)
                FdDarkPen.Dispose()
                FdShadowPen.Dispose()
                FdBackBrush.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Focused look: a dark outer frame around an inner raised bevel (white top-left, dark and
        ''' shadow bottom-right), set one and two pixels in.
        ''' </summary>
        Private Sub FdDrawButtonFaceFocused(ByVal g As Graphics, ByVal bounds As Rectangle)
            If Not Me.ReadOnly Then
                Dim FdBackBrush As New SolidBrush(_FdButtonBackColor)
                Dim FdWhitePen As New Pen(SystemColors.ControlLightLight)
                Dim FdDarkPen As New Pen(SystemColors.ControlDarkDark)
                Dim FdShadowPen As New Pen(SystemColors.ControlDark)
                g.FillRectangle(FdBackBrush, bounds)
                g.DrawRectangle(FdDarkPen, bounds.Left, bounds.Top, bounds.Width - 1, bounds.Height - 1)
                g.DrawLine(FdWhitePen, bounds.Left + 1, bounds.Top + 1, bounds.Right - 3, bounds.Top + 1)
                g.DrawLine(FdWhitePen, bounds.Left + 1, bounds.Top + 1, bounds.Left + 1, bounds.Bottom - 4)
                g.DrawLine(FdDarkPen, bounds.Left + 1, bounds.Bottom - 2, bounds.Right - 2, bounds.Bottom - 2)
                g.DrawLine(FdDarkPen, bounds.Right - 2, bounds.Bottom - 2, bounds.Right - 2, bounds.Top + 1)
                g.DrawLine(FdShadowPen, bounds.Left + 2, bounds.Bottom - 3, bounds.Right - 3, bounds.Bottom - 3)
                g.DrawLine(FdShadowPen, bounds.Right - 3, bounds.Bottom - 3, bounds.Right - 3, bounds.Top + 2)
                FdWhitePen.Dispose()
                FdDarkPen.Dispose()
                FdShadowPen.Dispose()
                FdBackBrush.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Measures the caption with a wrap width of bounds.Width - 4, then centres it. Example:
        ''' bounds 100x25 and text 40x13 give left = Left + 30 and top = Top + 6. Math.Max keeps
        ''' left from going past bounds.Left when the text is wider than the cell.
        ''' </summary>
        Private Sub FdDrawButtonText(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal text As String, ByVal facePressed As Boolean)
            'Obtenemos el numero de columna del grid en la que estamos
            Dim FdGridColumn As Integer = DataGridTableStyle.GridColumnStyles.IndexOf(Me)
            'Cogemos la fuente
            Dim FdFont As Font = DataGridTableStyle.DataGrid.Font
            'Medimos
            Dim FdContentSize As SizeF = g.MeasureString(text, FdFont, bounds.Width - 4,
              StringFormat.GenericTypographic)
            'Obtenemos los limites
            Dim FdStringLeft As Integer = _
             CInt(bounds.Left + Math.Max(0, (bounds.Width - FdContentSize.Width) / 2))
            ' If the measured text is not shorter than the cell, no caption is drawn at all.
            If FdContentSize.Height < bounds.Height Then
                Dim FdForeBrush As New SolidBrush(_FdButtonForeColor)
                Dim FdStringTop As Integer = _
                 CInt(bounds.Top + (bounds.Height - FdContentSize.Height) / 2)
                'Colocamos el texto del boton segun las posiciones obtenidas
                If Me.ReadOnly Then
                    ' Read-only columns draw a light copy one pixel down and right, then the dark
                    ' copy over it, which gives an engraved look.
                    FdForeBrush.Color = SystemColors.ControlLightLight
                    g.DrawString(text, FdFont, FdForeBrush, FdStringLeft + 1, _
                       FdStringTop + 1)
                    FdForeBrush.Color = SystemColors.ControlDark
                Else
                    If facePressed Then
                        ' Moves the caption one pixel down and right so it follows the sunken
                        ' face.
                        FdStringLeft = FdStringLeft + 1
                        FdStringTop = FdStringTop + 1
                    End If
                End If
                g.DrawString(text, FdFont, FdForeBrush, FdStringLeft, FdStringTop)
                FdForeBrush.Dispose()
            End If
        End Sub

#End Region

    End Class
End Namespace
