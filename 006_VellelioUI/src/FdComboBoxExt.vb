Imports System.Windows.Forms

''' <summary>
''' ComboBox that keeps its own enabled flag. The base Enabled is left unchanged, so the control can
''' show its own colours while input is filtered.
''' </summary>
Public Class FdComboBoxExt
    Inherits ComboBox

    Private _disableRestoreSavedData As Boolean = False

    Public Sub New()
        MyBase.New()
    End Sub

    <System.ComponentModel.Description("Disabilitazione ripristino dati salvati dall'utente"), System.ComponentModel.DefaultValue(False), ComponentModel.FdCategoryAttribute()> Public Property FdDisableRestoreSavedData() As Boolean
        Get
            Return _disableRestoreSavedData
        End Get
        Set(ByVal value As Boolean)
            _disableRestoreSavedData = value
        End Set
    End Property

    Private _Enabled As Boolean = True

    ''' <summary>
    ''' Overloads only shadows: setting Enabled through a Control or ComboBox reference reaches the
    ''' base property and skips this flag.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal Value As Boolean)
            If _Enabled <> Value Then
                _Enabled = Value
                ' Raised by hand because the base Enabled does not change; the override then
                ' applies ToggleEnabled.
                OnEnabledChanged(New EventArgs)
            End If
        End Set
    End Property

    ' Track the on / disabledbackcolor
    Private _enabledBackcolor As System.Drawing.Color = MyBase.BackColor
    ''' <summary>
    ''' Shown only while the flag is False; the enabled colour is kept apart so it can be restored.
    ''' </summary>
    Private _disabledBackColor As System.Drawing.Color = System.Drawing.SystemColors.Control

    Public Property DisabledBackColor() As System.Drawing.Color
        Get
            Return _disabledBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _disabledBackColor = value
            ' if we are disabled set control BackColor so it draws correctly
            ' Note interesting that text is always drawn disabled when
            ' you change the backcolor in this way?
            If Not _Enabled Then
                ' While enabled, the new colour is only stored and takes effect at the next
                ' disable.
                MyBase.BackColor = _disabledBackColor
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shadowed so the getter always returns the enabled colour, even while the disabled colour is
    ''' displayed.
    ''' </summary>
    Public Overloads Property BackColor() As System.Drawing.Color
        Get
            Return _enabledBackcolor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            If Not _enabledBackcolor.Equals(Value) Then
                _enabledBackcolor = Value
                If _Enabled Then MyBase.BackColor = _enabledBackcolor
            End If
        End Set
    End Property

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        ToggleEnabled()
        MyBase.OnEnabledChanged(e)
    End Sub

    ' Pre screens the messages sent to this control
    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        ' Is this message hitting the window?
        If Not _Enabled AndAlso msg.Msg = &H100 Then

            Dim wParam As IntPtr = msg.WParam

            Select Case wParam.ToInt32
                Case Keys.Tab, Keys.Left, Keys.Right

                    ' Nope
                Case Else
                    ' Returning True marks the message as handled so the base never sees it. Only
                    ' Tab, Left and Right reach the base while disabled.
                    Return True
            End Select
        End If

        Return MyBase.PreProcessMessage(msg)
    End Function

    ' Override the wndProc function, do not call the base class when ver disabled.
    ' This stops the listbox in the combo from managing the keyboard.
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' While disabled, these two message codes are dropped before the base window procedure;
        ' all others go through.
        If Not _Enabled AndAlso (m.Msg = &H201 OrElse m.Msg = &H203) Then Exit Sub
        MyBase.WndProc(m)

    End Sub

    ' If our parents are disabled change the buttons
    Protected Overrides Sub OnParentEnabledChanged(ByVal e As System.EventArgs)
        ' The parent's state overwrites the flag. Re-enabling the parent therefore re-enables this
        ' combo even if it was disabled on its own.
        _Enabled = Me.Parent.Enabled
        If _Enabled Then
            MyBase.OnParentEnabledChanged(e)
        Else
            ToggleEnabled()
        End If
    End Sub

    Private Sub ToggleEnabled()

        ' Make sure the combobox does not get the focus
        Me.TabStop = _Enabled

        If Not _Enabled Then
            MyBase.BackColor = _disabledBackColor
        Else
            MyBase.BackColor = _enabledBackcolor
        End If

        ' This way we de-select any visible selection, otherwise the background drawing
        ' of the selection may replace the color setting of the backcolor
        Me.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Default indexer. It returns "" for an empty list, an index past the end or any exception,
    ''' such as a negative index. String items are returned as they are. A DataRowView gives column
    ''' 1 when the row has two or more columns, otherwise column 0. Only Items(0) is tested for the
    ''' item type.
    ''' </summary>
    Default Public ReadOnly Property FdGetDisplayMemberByIndex(ByVal index As Int32) As String
        Get
            Try
                If Items.Count = 0 OrElse index > Items.Count - 1 Then
                    Return ""
                End If

                If TypeOf (Items(0)) Is String Then
                    Return Items(index).ToString
                Else
                    If CType(Items(index), DataRowView).Row.ItemArray.Length < 2 Then
                        Return CType(Items(index), DataRowView).Item(0).ToString
                    Else
                        Return CType(Items(index), DataRowView).Item(1).ToString
                    End If
                End If

            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Same lookup rules and "" results as the default indexer, including column 1 for rows with
    ''' two or more columns.
    ''' </summary>
    Public ReadOnly Property FdGetValueMemberByIndex(ByVal index As Int32) As String
        Get
            Try
                If Items.Count = 0 OrElse index > Items.Count - 1 Then
                    Return ""
                End If

                If TypeOf (Items(0)) Is String Then
                    Return Items(index).ToString
                Else
                    If CType(Items(index), DataRowView).Row.ItemArray.Length < 2 Then
                        Return CType(Items(index), DataRowView).Item(0).ToString
                    Else
                        Return CType(Items(index), DataRowView).Item(1).ToString
                    End If
                End If

            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property FdIsSelectedValueNULL As Boolean
        Get
            ' Both Nothing and DBNull count as no value.
            If Not Me.SelectedValue Is Nothing AndAlso Not Me.SelectedValue Is DBNull.Value Then
                Return False
            End If

            Return True
        End Get
    End Property

End Class
