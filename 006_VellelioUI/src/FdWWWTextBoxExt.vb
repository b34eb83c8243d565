' A text box that opens its text as a web page through FdWWWExt on double-click and sets Modified
' after paste or cut messages.
Imports System.Windows.Forms
Imports Vellelio.ComponentModel
Imports Vellelio.Configuration
Public Class FdWWWTextBoxExt
  Inherits TextBox

#Region " Proprietà "

  Private _disableRestoreSavedData As Boolean = False
  <FdCategoryAttribute(), System.ComponentModel.Description("Disabilitazione ripristino dati salvati dall'utente"), System.ComponentModel.DefaultValue(False)> _
  Public Property FdDisableRestoreSavedData() As Boolean
    Get
      Return _disableRestoreSavedData
    End Get
    Set(ByVal value As Boolean)
      _disableRestoreSavedData = value
    End Set
  End Property

#End Region

  Protected Overrides Sub OnDoubleClick(ByVal e As System.EventArgs)
    FdWWWExt.OpenPage(Me.Text, True)
  End Sub

  Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
    MyBase.WndProc(m)
    ' The base handler runs first, so the paste or cut has been applied before Modified is set.
    If m.Msg = &H302 Then ' WM_PASTE
      Me.Modified = True
    ElseIf m.Msg = &H300 Then ' WM_CUT
      Me.Modified = True
    End If
  End Sub

End Class
