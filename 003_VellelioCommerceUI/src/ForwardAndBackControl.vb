''' <summary>
''' Keeps a current record position within 1 to the record count and shows it in a text field, with
''' an "of" label for the count. Toolbar clicks, leaving the text field, arrow keys and the two
''' properties all change the private position and then call Visualizza. Visualizza clamps the
''' position, enables or disables the navigation buttons and raises FdPositionChanged with the new
''' value.
''' </summary>
Public Class ForwardAndBackControl

  Public Event FdPositionChanged(ByVal sender As Object, ByVal e As Integer)

  Private _numeroDiRecord As Integer = -1
  ''' <summary>
  ''' The setter refreshes the display only once the position is positive, so the two properties can
  ''' be set in either order without clamping against the default -1.
  ''' </summary>
  Public Property FdNumeroDiRecord() As Integer
    Get
      Return _numeroDiRecord
    End Get
    Set(ByVal Value As Integer)
      _numeroDiRecord = Value
      lblOf.Text = "di " & Value.ToString()
      If _record > 0 Then
        Visualizza()
      End If
    End Set
  End Property

  Private _record As Integer = -1
  Public Property FdRecord() As Integer
    Get
      Return _record
    End Get
    Set(ByVal Value As Integer)
      _record = Value
      txtRecord.Text = Value.ToString
      If _numeroDiRecord > 0 Then
        Visualizza()
      End If
    End Set
  End Property

  Private Sub tlb_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbStart.ButtonClick, tlbFinish.ButtonClick
    If e.Button Is tbbStart Then
      _record = 1
    ElseIf e.Button Is tbbBack Then
      _record -= 1
    ElseIf e.Button Is tbbForward Then
      _record += 1
    ElseIf e.Button Is tbbFinish Then
      _record = _numeroDiRecord
    End If
    Visualizza()
  End Sub

  ''' <summary>
  ''' Clamping to 1 happens before clamping to the count, so with a count of 0 the position ends at
  ''' 0. Example: with a count of 5 and a position of 7, the position becomes 5, Forward and Finish
  ''' are disabled, Start and Back stay enabled, and the event reports 5.
  ''' </summary>
  Private Sub Visualizza()
    If _record < 1 Then
      _record = 1
    End If
    If _record > _numeroDiRecord Then
      _record = _numeroDiRecord
    End If
    If _record <= 1 Then
      tlbStart.Enabled = False
      tbbBack.Enabled = False
    Else
      tlbStart.Enabled = True
      tbbBack.Enabled = True
    End If
    If _record >= _numeroDiRecord Then
      tlbFinish.Enabled = False
      tbbForward.Enabled = False
    Else
      tlbFinish.Enabled = True
      tbbForward.Enabled = True
    End If
    txtRecord.FdValue = _record
    RaiseEvent FdPositionChanged(Me, CInt(txtRecord.FdValue))
  End Sub

  Private Sub txtRecord_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecord.Leave
    If txtRecord.FdValue <= 1 Then
      ' The 0 here is raised to 1 by Visualizza.
      _record = 0
    ElseIf txtRecord.FdValue >= _numeroDiRecord + 1 Then
      _record = _numeroDiRecord
    Else
      _record = CInt(txtRecord.FdValue)
    End If
    Visualizza()
  End Sub

  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    ' Returning True consumes the arrow key. Up and Down jump to the first and last record, since
    ' the 0 is clamped to 1; other keys pass to the base handler.
    If keyData = Keys.Up Then
      _record = 0
      Visualizza()
      Return True
    ElseIf keyData = Keys.Left Then
      _record -= 1
      Visualizza()
      Return True
    ElseIf keyData = Keys.Down Then
      _record = _numeroDiRecord
      Visualizza()
      Return True
    ElseIf keyData = Keys.Right Then
      _record += 1
      Visualizza()
      Return True
    End If

    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

  Public Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

End Class
