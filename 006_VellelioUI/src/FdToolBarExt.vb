' A toolbar that creates a translation manager for itself when its handle is first created outside
' design mode. If FdTranslate is set, it also translates each button's tooltip; the manager is
' disposed along with the toolbar.
Imports System.Windows.Forms
Imports System.ComponentModel
Public Class FdToolBarExt
  Inherits ToolBar

  Private _fdTranslate As Boolean = True
  Private _translationManager As FdTranslationManager
  <Category("VellelioTranslate"), Description("Abilita la traduzione")> _
  Public Property FdTranslate() As Boolean
    Get
      Return _fdTranslate
    End Get
    Set(ByVal value As Boolean)
      _fdTranslate = value
    End Set
  End Property

  Private Sub FdToolBarExt_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
    If Me.DesignMode Then Exit Sub

    ' The null check makes the setup run only once, even if the handle is recreated, so tooltips
    ' are never translated twice.
    If _translationManager Is Nothing Then
      _translationManager = New FdTranslationManager(Me)
      If _fdTranslate Then
        For i As Integer = 0 To Buttons.Count - 1
          Buttons(i).ToolTipText = Shortcut.Traduci(Buttons(i).ToolTipText)
        Next i
      End If
    End If

  End Sub

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If (_translationManager IsNot Nothing) Then
        _translationManager.Dispose()
        _translationManager = Nothing
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Public Sub New()
    MyBase.New()
  End Sub

End Class
