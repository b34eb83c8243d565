' A text box for time-of-day values that shows its text as a Date, along with its hour, minute and
' second parts. On validation, FdParseTime normalizes the typed text, showing seconds or not
' according to FdVisualizeSeconds. Paste, cut and keystrokes mark the control as modified.
Imports System.ComponentModel
Imports Vellelio.ComponentModel
Imports Vellelio.Configuration
Imports Vellelio.UI.Common
Imports System.Windows.Forms

Public Class FdTimeBoxExt
  Inherits FdTextBoxBase

#Region " Proprietà "

  Private _disableRestoreSavedData As Boolean = False
  <DefaultValue(False), FdCategoryAttribute(), System.ComponentModel.Description("Disabilitazione ripristino dati salvati dall'utente")> _
  Public Property FdDisableRestoreSavedData() As Boolean
    Get
      Return _disableRestoreSavedData
    End Get
    Set(ByVal value As Boolean)
      _disableRestoreSavedData = value
    End Set
  End Property

  Private _descrizione As String = ""
  <System.ComponentModel.Description("Descrizione TextBox")> _
  Public Property FdDescrizione() As String
    Get
      Return _descrizione
    End Get
    Set(ByVal Value As String)
      _descrizione = Value
    End Set
  End Property

  Private _visualizeSeconds As Boolean = True
  <System.ComponentModel.Description("Imposta il tipo di visualizzazione dell'ora")> _
  Public Property FdVisualizeSeconds() As Boolean
    Get
      Return _visualizeSeconds
    End Get
    Set(ByVal Value As Boolean)
      _visualizeSeconds = Value
    End Set
  End Property

  ''' <summary>
  ''' Get parses the text with Convert.ToDateTime, so text that is not a date throws; empty text and
  ''' design mode give the default Date, at midnight. Set writes only the time of day, formatted by
  ''' FdParseTime.
  ''' </summary>
  <Browsable(False)> Public Property FdValue() As Date
    Get
      Dim _ora As Date
      If Not DesignMode Then
        If Me.Text <> String.Empty Then
          _ora = Convert.ToDateTime(Me.Text)
        Else
          _ora = Nothing
        End If
      End If
      Return _ora
    End Get
    Set(ByVal Value As Date)
      If Not DesignMode Then Me.Text = FdParseTime(Value.ToLongTimeString, _visualizeSeconds)
    End Set
  End Property

  ''' <summary>
  ''' The part properties read FdValue on each call, so they return 0 for empty text and in design
  ''' mode.
  ''' </summary>
  <Browsable(False)> Public ReadOnly Property FdHours() As Integer
    Get
      Dim _hours As Integer
      If Not DesignMode Then _hours = FdValue.Hour
      Return _hours
    End Get
  End Property
  <Browsable(False)> Public ReadOnly Property FdMinutes() As Integer
    Get
      Dim _minutes As Integer
      If Not DesignMode Then _minutes = FdValue.Minute
      Return _minutes
    End Get
  End Property
  <Browsable(False)> Public ReadOnly Property FdSeconds() As Integer
    Get
      Dim _seconds As Integer
      If Not DesignMode Then _seconds = FdValue.Second
      Return _seconds
    End Get
  End Property

  Private _maxLengthManualSet As Boolean = False
  <Browsable(True)> Public Property FdMaxLengthManualSet() As Boolean
    Get
      Return _maxLengthManualSet
    End Get
    Set(ByVal Value As Boolean)
      _maxLengthManualSet = Value
    End Set
  End Property

#End Region

#Region " Eventi "
  Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
    If Not DesignMode Then
      If Me.Text <> String.Empty Then
        ' Both '.' and ':' become the culture's separator before parsing, so "14.30" is accepted
        ' where the separator is ':'.
        Me.Text = Me.Text.Replace(".", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator)
        Me.Text = Me.Text.Replace(":", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator)
        Dim tempTime As String = FdParseTime(Me.Text, _visualizeSeconds)
        ' An empty result means the text is not a valid time, so the text is cleared and e.Cancel
        ' keeps the focus in the control.
        If tempTime = String.Empty Then
          MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Formato ora non corretta"), False)
          Me.Text = String.Empty
          e.Cancel = True
        Else
          Me.Text = tempTime
        End If
      End If
    End If
    MyBase.OnValidating(e)
  End Sub

  Protected Overrides Sub OnCreateControl()
    If Env.IsInitialized Then Me.FdActiveBackColor = Env.User.Settings.ObjectActiveBackColor
    ' Text that IsDate rejects is cleared at creation, so FdValue starts from parsable or empty
    ' text.
    If Not IsDate(Me.Text) Then Me.Text = ""
    MyBase.OnCreateControl()
  End Sub

  Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
    MyBase.WndProc(m)
    If m.Msg = &H302 Then ' WM_PASTE
      Me.Modified = True
      Me.FdModified = True
    ElseIf m.Msg = &H300 Then ' WM_CUT
      Me.Modified = True
      Me.FdModified = True
    End If
  End Sub

  Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
    ' FdModified is sampled before the base handler runs, so the check runs only for a key that
    ' arrives while the control is unmodified and editable.
    Dim _oldModified As Boolean = Me.FdModified
    MyBase.OnKeyDown(e)
    'Codice per il salvataggio automatico del controllo in base a FdModified
    If Not _oldModified AndAlso Not Me.ReadOnly Then TextBoxCheckAndUpdateFdModified(Me, e)
  End Sub

#End Region

End Class
