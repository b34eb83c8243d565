Imports System.ComponentModel
Imports Vellelio.Configuration
Imports Vellelio.ComponentModel

''' <summary>
''' Text box for whole numbers, like FdDecimalBoxExt with no decimal places: only digits and a
''' leading minus sign are accepted, and the value is read and written through FdValue.
''' </summary>
Public Class FdIntegerBoxExt
    Inherits FdTextBoxBase

    ''' <summary>Digits of an Int32.</summary>
    Private Const FdPrecisionInteger As Integer = 10

    Private _descrizione As String = ""
    Private _allowNull As Boolean = True
    Private _minLength As Integer = 0
    Private _maxLengthManualSet As Boolean = False
    Private _disableRestoreSavedData As Boolean = False

    Public Event FdKeyDown As FdKeyDownEventHandler
    Delegate Sub FdKeyDownEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    Public Sub New()
        MyBase.New()
        MyBase.TextAlign = HorizontalAlignment.Right
    End Sub

#Region " Proprieta' "

    <Description("Valore numerico."), FdCategory()> _
    Public Property FdValue() As Decimal
        Get
            ' Empty and non-numeric text both read as zero, as in FdDecimalBoxExt.
            Dim value As Decimal
            If Decimal.TryParse(Me.Text, Globalization.NumberStyles.Integer, Globalization.CultureInfo.CurrentCulture, value) Then Return value
            Return Decimal.Zero
        End Get
        Set(ByVal value As Decimal)
            Me.Text = Decimal.Truncate(value).ToString("0")
        End Set
    End Property

    Private Function ShouldSerializeFdValue() As Boolean
        Return Me.FdValue <> Decimal.Zero
    End Function

    <Description("Descrizione TextBox")> _
    Public Property FdDescrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

    <FdCategory(), DefaultValue(True), Description("Ammetti valore Null.")> _
    Public Property FdAllowNull() As Boolean
        Get
            Return _allowNull
        End Get
        Set(ByVal value As Boolean)
            _allowNull = value
        End Set
    End Property

    ''' <summary>
    ''' Minimum number of digits of a value that is not empty; 0 means no minimum.
    ''' </summary>
    <FdCategory(), DefaultValue(0), Description("Numero minimo di cifre.")> _
    Public Property FdMinLength() As Integer
        Get
            Return _minLength
        End Get
        Set(ByVal value As Integer)
            If value >= 0 Then _minLength = value
        End Set
    End Property

    <Browsable(True)> _
    Public Property FdMaxLengthManualSet() As Boolean
        Get
            Return _maxLengthManualSet
        End Get
        Set(ByVal value As Boolean)
            _maxLengthManualSet = value
        End Set
    End Property

    <FdCategory(), DefaultValue(False), Description("Disabilitazione ripristino dati salvati dall'utente")> _
    Public Property FdDisableRestoreSavedData() As Boolean
        Get
            Return _disableRestoreSavedData
        End Get
        Set(ByVal value As Boolean)
            _disableRestoreSavedData = value
        End Set
    End Property

#End Region

    Protected Overrides Sub OnCreateControl()
        If Vellelio.Configuration.Env.IsInitialized Then FdActiveBackColor = Vellelio.Configuration.Env.User.Settings.ObjectActiveBackColor
        MyBase.OnCreateControl()
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Me.ReadOnly Then Exit Sub
        If Me.SelectionLength > 0 AndAlso (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c OrElse e.KeyChar = ControlChars.Back) Then
            ' The selection is replaced by the key, as in FdDecimalBoxExt.
            Dim pos As Integer = Me.SelectionStart
            Me.Text = Me.Text.Remove(pos, Me.SelectionLength)
            Me.SelectionStart = pos
            If e.KeyChar = ControlChars.Back Then
                e.Handled = True
                Exit Sub
            End If
        End If
        FdDecimalBoxExt.FdOnKeyPress(Me, 0, FdPrecisionInteger, e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim wasModified As Boolean = Me.FdModified
        MyBase.OnKeyDown(e)
        If Not wasModified AndAlso Not Me.ReadOnly Then
            Vellelio.UI.Common.Base.TextBoxCheckAndUpdateFdModified(Me, e)
        End If
        RaiseEvent FdKeyDown(Me, e)
    End Sub

    ''' <summary>
    ''' Text that is not a whole number in the Int32 range is undone, as in FdDecimalBoxExt; a value
    ''' with fewer digits than FdMinLength keeps the focus.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim value As Integer
        If Me.Text <> String.Empty AndAlso Not Integer.TryParse(Me.Text, Globalization.NumberStyles.Integer, Globalization.CultureInfo.CurrentCulture, value) Then
            Me.Undo()
            Me.ClearUndo()
        ElseIf Me.Text <> String.Empty AndAlso Me.Text.TrimStart("-"c).Length < _minLength Then
            e.Cancel = True
            Beep()
        End If
        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        ' Paste and cut bypass OnKeyPress: the text they leave is checked in OnValidating.
        If m.Msg = &H302 OrElse m.Msg = &H300 Then ''WM_PASTE, WM_CUT
            Me.Modified = True
            Me.FdModified = True
        End If
    End Sub

End Class
