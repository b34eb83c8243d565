' Backs a configuration editor dialog that shows items in the grid dgrMain, with toolbar buttons
' to move the selected item up or down and OK/Cancel buttons that set the dialog result and close
' the form. Derived forms supply the collection and the actual behaviour by overriding the FdOn*
' hooks. These hooks are reached from button clicks, column-header clicks and a press-and-hold
' timer on the toolbar. The timer and the ButtonClick handler share _invalidateButtonClick, so
' that a held button does not also fire one extra move on release. Separate mouse and key handlers
' make check box cells toggle with a single click or a space.
Imports Vellelio.FrameworkBase
Imports System.ComponentModel.Design

Public Class FdConfigEditorBaseForm
    Inherits FdExtensionBaseForm

#Region " Costruttore"
    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub
#End Region

#Region "Proprieta"
    ''' <summary>
    ''' The base form returns Nothing and discards assignments; a derived form overrides this
    ''' property to expose the collection it edits.
    ''' </summary>
    Public Overridable Property FdCollection() As FdSearchConfiguration.ConfigBaseCollection
        Get
            Return Nothing
        End Get
        Set(ByVal value As FdSearchConfiguration.ConfigBaseCollection)

        End Set
    End Property

    Private _showRealColumnNameColumn As Boolean = False
    Public Property FdShowRealColumnNameColumn() As Boolean
        Get
            Return _showRealColumnNameColumn
        End Get
        Set(ByVal value As Boolean)
            _showRealColumnNameColumn = value
        End Set
    End Property
#End Region

#Region "Metodi"
    ''' <summary>
    ''' Calls the hook only when the grid has a bound row view with a row behind it. When there is
    ''' no row view at all, the empty first branch also skips the hook.
    ''' </summary>
    Protected Sub FdMoveItemUp()
        If dgrMain.FdGetDataRowViewBind Is Nothing Then

        ElseIf dgrMain.FdGetDataRowViewBind.Row Is Nothing Then
            Exit Sub
        Else
            FdOnMoveItemUp(EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same guard as FdMoveItemUp, but for the downward move.
    ''' </summary>
    Protected Sub FdMoveItemDown()
        If dgrMain.FdGetDataRowViewBind Is Nothing Then

        ElseIf dgrMain.FdGetDataRowViewBind.Row Is Nothing Then
            Exit Sub
        Else
            FdOnMoveItemDown(EventArgs.Empty)
        End If
    End Sub

#End Region

#Region "Gestione Eventi"
    ''' <summary>
    ''' The hook sets DialogResult before Close, so the result the caller sees is whatever the hook,
    ''' or an override of it, leaves.
    ''' </summary>
    Protected Overridable Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        FdOnButtonOkClick(e)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        FdOnButtonCancelClick(e)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set by the timer once a held button starts repeating, so the ButtonClick raised on release
    ''' does not add one more move. Each toolbar mouse-down clears it.
    ''' </summary>
    Private _invalidateButtonClick As Boolean = False
    Private Sub tlbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick
        If _invalidateButtonClick Then
            _invalidateButtonClick = False
            Return
        End If

        If e.Button Is tbbMoveUp Then
            FdMoveItemUp()
        ElseIf e.Button Is tbbMoveDown Then
            FdMoveItemDown()
        End If
    End Sub

    Public Overridable Sub FdOnButtonOkClick(ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Protected Overridable Sub FdOnButtonCancelClick(ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Protected Overridable Sub FdOnMoveItemUp(ByVal e As System.EventArgs)

    End Sub
    Protected Overridable Sub FdOnMoveItemDown(ByVal e As System.EventArgs)

    End Sub
    Protected Overridable Sub FdOnColumnHeaderClick(ByVal columnName As String)

    End Sub
    Private Sub dgrMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrMain.Click
        ' Click carries no coordinates, so the current screen mouse position is converted to grid
        ' client coordinates for the hit test.
        Dim pt As System.Drawing.Point = dgrMain.PointToClient(Control.MousePosition)

        Dim myHitTest As DataGrid.HitTestInfo = dgrMain.HitTest(pt)

        If myHitTest.Type = DataGrid.HitTestType.ColumnHeader Then
            If dgrMain.TableStyles.Count > 0 Then
                ' Only the first table style is consulted; the hit-test column index selects its
                ' column style, and that style's MappingName is passed on.
                Dim clickedColName As String = dgrMain.TableStyles(0).GridColumnStyles(myHitTest.Column).MappingName
                FdOnColumnHeaderClick(clickedColName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mono's grid hands a click on to a check box only in the cell already current (.NET's in any):
    ''' the clicked cell becomes current first, so one click ticks it.
    ''' </summary>
    Private Sub dgrMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrMain.MouseDown
        Dim myHitTest As DataGrid.HitTestInfo = dgrMain.HitTest(e.X, e.Y)
        If myHitTest.Type = DataGrid.HitTestType.Cell Then dgrMain.CurrentCell = New DataGridCell(myHitTest.Row, myHitTest.Column)
    End Sub

    ''' <summary>
    ''' Mono's grid hands no key on to its columns (.NET's hands the space to a check box): the space,
    ''' seen first by the form, goes to the current check box column's own key handler, which Mono's has.
    ''' </summary>
    Private Sub FdConfigEditorBaseForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Looked up by reflection because OnKeyDown is not public; if the runtime's class has no
        ' such method, the lookup is Nothing and the handler exits.
        Dim onKeyDown As Reflection.MethodInfo = GetType(DataGridColumnStyle).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' Acts only on a space while the grid or one of its children has focus and a table style
        ' exists.
        If e.KeyCode <> Keys.Space OrElse onKeyDown Is Nothing OrElse Not dgrMain.ContainsFocus OrElse dgrMain.TableStyles.Count = 0 Then Exit Sub
        Dim column As DataGridColumnStyle = dgrMain.TableStyles(0).GridColumnStyles(dgrMain.CurrentCell.ColumnNumber)
        If Not TypeOf column Is DataGridBoolColumn Then Exit Sub
        onKeyDown.Invoke(column, New Object() {e, dgrMain.CurrentCell.RowNumber, dgrMain.CurrentCell.ColumnNumber})
        ' Stops the space from also being processed as a key press after the column has handled
        ' it.
        e.SuppressKeyPress = True
    End Sub

#End Region

#Region " "
    ''' <summary>
    ''' Drives press-and-hold repeat: the first tick comes after 1000 ms, and later ticks every 100
    ''' ms.
    ''' </summary>
    Private WithEvents iterationTimer As New Timer
    Private _iterationActivationInterval As Integer = 1000
    Private _iterationInterval As Integer = 100
    Private _iterationButton As ToolBarButton
    Private Sub tlbMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tlbMain.MouseDown
        Dim iterStarted As Boolean = False
        _invalidateButtonClick = False
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The buttons are hit-tested by hand against their rectangles, with edges inclusive;
            ' only the left mouse button starts the timer.
            If tbbMoveUp.Rectangle.Left <= e.X AndAlso e.X <= tbbMoveUp.Rectangle.Right Then
                If tbbMoveUp.Rectangle.Top <= e.Y AndAlso e.Y <= tbbMoveUp.Rectangle.Bottom Then
                    iterStarted = True
                    _iterationButton = tbbMoveUp
                End If
            ElseIf tbbMoveDown.Rectangle.Left <= e.X AndAlso e.X <= tbbMoveDown.Rectangle.Right Then
                If tbbMoveDown.Rectangle.Top <= e.Y AndAlso e.Y <= tbbMoveDown.Rectangle.Bottom Then
                    iterStarted = True
                    _iterationButton = tbbMoveDown
                End If
            End If
        End If
        If iterStarted Then
            iterationTimer.Interval = _iterationActivationInterval
            iterationTimer.Start()
        End If


    End Sub

    Private Sub tlbMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tlbMain.MouseUp
        ' If the button is released before the first tick, the flag is still False, so ButtonClick
        ' performs the single move as usual.
        If iterationTimer.Enabled Then
            iterationTimer.Stop()
            _iterationButton = Nothing
        End If
    End Sub

    Private Sub myTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles iterationTimer.Tick
        ' The first tick is recognised by the interval still being the activation value. Holding
        ' for 1.35 s gives ticks at 1000, 1100, 1200 and 1300 ms, which means four moves, and the
        ' ButtonClick on release is then ignored.
        If iterationTimer.Interval = _iterationActivationInterval Then
            iterationTimer.Interval = _iterationInterval
            _invalidateButtonClick = True
        End If

        If _iterationButton Is tbbMoveDown Then
            FdMoveItemDown()
        ElseIf _iterationButton Is tbbMoveUp Then
            FdMoveItemUp()
        End If

    End Sub
#End Region

End Class
