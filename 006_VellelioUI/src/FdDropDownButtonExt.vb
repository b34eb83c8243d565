Imports System.ComponentModel

''' <summary>
''' Button with a list of actions: a click on the arrow at its right opens the list
''' (FdDropDownButtonForm) under the button, and choosing an item makes it the current action and
''' clicks the button. A click elsewhere clicks the button with the current action, so Click
''' handlers read FdCurrentActionName.
''' </summary>
Public Class FdDropDownButtonExt
    Inherits Button

    ''' <summary>Width of the arrow area at the right edge.</summary>
    Private Const ArrowAreaWidth As Integer = 16

    Private _actionItems() As String = New String() {}
    Private _currentActionName As String = ""
    Private _defaultActionIndex As Integer = 0
    Private _dropDown As FdDropDownButtonForm

    <Description("Elenco delle azioni del bottone"), Category("Vellelio")> _
    Public Property FdActionItems() As String()
        Get
            Return _actionItems
        End Get
        Set(ByVal value As String())
            _actionItems = value
        End Set
    End Property

    <Description("Azione corrente del bottone"), Category("Vellelio"), DefaultValue("")> _
    Public Property FdCurrentActionName() As String
        Get
            Return _currentActionName
        End Get
        Set(ByVal value As String)
            _currentActionName = value
            ' The button shows the action a click runs (013 SetTipoSalvaSuFileVisualized: the last one chosen).
            If value <> "" Then Me.Text = Shortcut.Traduci(value)
        End Set
    End Property

    <Description("Indice dell'azione di default"), Category("Vellelio"), DefaultValue(0)> _
    Public Property FdDefaultActionIndex() As Integer
        Get
            Return _defaultActionIndex
        End Get
        Set(ByVal value As Integer)
            _defaultActionIndex = value
        End Set
    End Property

    <Description("Stile del bottone"), Category("Vellelio")> _
    Public Property FdFlatStype() As FlatStyle
        Get
            Return Me.FlatStyle
        End Get
        Set(ByVal value As FlatStyle)
            Me.FlatStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Makes the default action the current one when none is set (call it after FdActionItems).
    ''' </summary>
    Public Sub FdInitialize()
        CancelDropDown()
        If _currentActionName = "" AndAlso _actionItems IsNot Nothing AndAlso _defaultActionIndex >= 0 AndAlso _defaultActionIndex < _actionItems.Length Then
            FdCurrentActionName = _actionItems(_defaultActionIndex)
        End If
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Closes the list and clicks the button with the current action.
    ''' </summary>
    Public Sub FdPerformAction()
        CancelDropDown()
        Me.PerformClick()
    End Sub

    Public Sub CancelDropDown()
        If _dropDown IsNot Nothing Then
            _dropDown.Close()
            _dropDown.Dispose()
            _dropDown = Nothing
        End If
    End Sub

    Private Sub ShowDropDown()
        CancelDropDown()
        If _actionItems Is Nothing OrElse _actionItems.Length = 0 Then Exit Sub
        _dropDown = New FdDropDownButtonForm
        _dropDown.ParentControl = Me
        _dropDown.RealWidth = Me.Width
        ' Rows are font size + 7 tall, starting at 5 (FdDropDownButtonForm.OnPaintBackground).
        _dropDown.RealHeight = CInt(10 + _actionItems.Length * (Me.Font.Size + 7))
        _dropDown.Location = Me.PointToScreen(New Point(0, Me.Height))
        _dropDown.Size = New Size(_dropDown.RealWidth, _dropDown.RealHeight)
        _dropDown.TopMost = True
        _dropDown.Show()
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal mevent As MouseEventArgs)
        If mevent.Button = MouseButtons.Left AndAlso mevent.X >= Me.Width - ArrowAreaWidth Then
            ' The arrow opens the list instead of clicking the button.
            If _dropDown Is Nothing Then ShowDropDown() Else CancelDropDown()
            Exit Sub
        End If
        MyBase.OnMouseDown(mevent)
    End Sub

    ''' <summary>Mono's button clicks on the release of the arrow's press too: that release opens no action.</summary>
    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        If mevent.Button = MouseButtons.Left AndAlso mevent.X >= Me.Width - ArrowAreaWidth Then Exit Sub
        MyBase.OnMouseUp(mevent)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        If _dropDown IsNot Nothing Then CancelDropDown()
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
        MyBase.OnPaint(pevent)
        Dim x As Integer = Me.Width - ArrowAreaWidth + 4
        Dim y As Integer = Me.Height \ 2 - 2
        Using pen As New Pen(If(Me.Enabled, SystemColors.ControlText, SystemColors.GrayText))
            pevent.Graphics.DrawLine(pen, Me.Width - ArrowAreaWidth, 4, Me.Width - ArrowAreaWidth, Me.Height - 5)
            For i As Integer = 0 To 3
                pevent.Graphics.DrawLine(pen, x + i, y + i, x + 6 - i, y + i)
            Next
        End Using
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then CancelDropDown()
        MyBase.Dispose(disposing)
    End Sub

End Class
