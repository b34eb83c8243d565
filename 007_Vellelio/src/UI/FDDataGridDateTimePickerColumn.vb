' Hosts a date-time picker as a grid column's editing control, mapping design-time properties to
' the picker and converting values between cell and picker. A null cell is shown as an unchecked
' box when ShowCheckBox is on, or by clearing the text otherwise; reading back yields DBNull only
' in the check-box case. Painting formats the value with the pattern that matches the picker's
' Format, so idle cells look like the picker.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Globalization
Imports System.ComponentModel
Imports Vellelio.ComponentModel

Namespace UI
Public Class FdDataGridDateTimePickerColumn : Inherits Vellelio.UI.FdDataGridColumnStyleBase

    Public Sub New()
        ' The picker goes to the base class as FdControl; the column then defaults to a width of
        ' 100 and centred text.
        MyBase.New(New FdDataGridDateTimePicker)

        Me.Width = 100

        Me.Alignment = HorizontalAlignment.Center
    End Sub

#Region " Public Properties "

    <Browsable(False)> _
    Public ReadOnly Property FdDateTimePicker() As DateTimePicker
        Get
            Return CType(Me.FdControl, DateTimePicker)
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only governs designer persistence and reset; it does not set the picker's
    ''' initial state.
    ''' </summary>
    <FdCategory(), DefaultValue(False)> _
    Public Property FdShowCheckBox() As Boolean
        Get
            Return Me.FdDateTimePicker.ShowCheckBox
        End Get
        Set(ByVal value As Boolean)
            Me.FdDateTimePicker.ShowCheckBox = value
        End Set
    End Property

    <FdCategory(), DefaultValue(True)> _
    Public Property FdShowUpDown() As Boolean
        Get
            Return Me.FdDateTimePicker.ShowUpDown
        End Get
        Set(ByVal value As Boolean)
            Me.FdDateTimePicker.ShowUpDown = value
        End Set
    End Property

    <FdCategory()> _
    Public Property FdFormat() As DateTimePickerFormat
        Get
            Return Me.FdDateTimePicker.Format
        End Get
        Set(ByVal value As DateTimePickerFormat)
            Me.FdDateTimePicker.Format = value
        End Set
    End Property
    ''' <summary>
    ''' Short is treated as the default format and is not persisted.
    ''' </summary>
    Private Function ShouldSerializeFdFormat() As Boolean
        If Me.FdFormat = DateTimePickerFormat.Short Then
            Return False
        Else
            Return True
        End If
    End Function

    <FdCategory()> _
    Public Property FdCustomFormat() As String
        Get
            Return Me.FdDateTimePicker.CustomFormat
        End Get
        Set(ByVal value As String)
            Me.FdDateTimePicker.CustomFormat = value
        End Set
    End Property
    ''' <summary>
    ''' An empty custom format is not persisted.
    ''' </summary>
    Private Function ShouldSerializeFdCustomFormat() As Boolean
        If Me.FdCustomFormat = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function

    <FdCategory()> _
    Public Property FdValue() As Date
        Get
            Return Me.FdDateTimePicker.Value
        End Get
        Set(ByVal value As Date)
            Me.FdDateTimePicker.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Only the date part is compared, so a value anywhere on today's date is not persisted.
    ''' </summary>
    Private Function ShouldSerializeFdValue() As Boolean
        If Me.FdValue.Date = System.DateTime.Today Then
            Return False
        Else
            Return True
        End If
    End Function

    <FdCategory()> _
    Public Property FdMinDate() As Date
        Get
            Return Me.FdDateTimePicker.MinDate
        End Get
        Set(ByVal value As Date)
            Me.FdDateTimePicker.MinDate = value
        End Set
    End Property
    ''' <summary>
    ''' MinDate is persisted only when it is narrower than the picker's own lower limit.
    ''' </summary>
    Private Function ShouldSerializeFdMinDate() As Boolean
        If Me.FdMinDate = System.Windows.Forms.DateTimePicker.MinDateTime Then
            Return False
        Else
            Return True
        End If
    End Function

    <FdCategory()> _
    Public Property FdMaxDate() As Date
        Get
            Return Me.FdDateTimePicker.MaxDate
        End Get
        Set(ByVal value As Date)
            Me.FdDateTimePicker.MaxDate = value
        End Set
    End Property
    ''' <summary>
    ''' MaxDate is persisted only when it is narrower than the picker's own upper limit.
    ''' </summary>
    Private Function ShouldSerializeFdMaxDate() As Boolean
        If Me.FdMaxDate = System.Windows.Forms.DateTimePicker.MaxDateTime Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

#Region " Public Functions "

    Protected Overrides Sub FdAddHandlerControlValueChanged()
        AddHandler Me.FdDateTimePicker.ValueChanged, AddressOf FdControlValueChanged
    End Sub
    Protected Overrides Sub FdRemoveHandlerControlValueChanged()
        RemoveHandler Me.FdDateTimePicker.ValueChanged, AddressOf FdControlValueChanged
    End Sub

    ''' <summary>
    ''' Nothing and DBNull are both treated as null. With a check box, unchecking keeps the old
    ''' Value but marks it as absent.
    ''' </summary>
    Protected Overrides Sub FdSetControlValue(ByVal value As Object)
        If value Is Nothing OrElse value Is System.Convert.DBNull Then
            If Me.FdDateTimePicker.ShowCheckBox Then
                Me.FdDateTimePicker.Checked = False
            Else
                Me.FdDateTimePicker.Text = String.Empty
            End If
        Else
            If Me.FdDateTimePicker.ShowCheckBox Then
                ' The box is ticked before the value is assigned so that FdGetControlValue returns
                ' the date instead of DBNull.
                Me.FdDateTimePicker.Checked = True
            End If
            ' Convert.ToDateTime accepts a Date or a parsable string. A date outside
            ' MinDate..MaxDate is rejected by the picker with ArgumentOutOfRangeException.
            Me.FdDateTimePicker.Value = System.Convert.ToDateTime(value)
        End If
    End Sub
    ''' <summary>
    ''' Only check-box mode can return DBNull. Without it, a null written earlier reads back as the
    ''' picker's current Value.
    ''' </summary>
    Protected Overrides Function FdGetControlValue() As Object
        If Me.FdDateTimePicker.ShowCheckBox Then
            If Me.FdDateTimePicker.Checked Then
                Return Me.FdDateTimePicker.Value
            Else
                Return System.Convert.DBNull
            End If
        Else
            Return Me.FdDateTimePicker.Value
        End If
    End Function

    ''' <summary>
    ''' Null cells paint NullText. Otherwise the pattern is chosen per Format: Long and Short use
    ''' the current culture's date patterns, Time uses its long time pattern, and Custom uses
    ''' CustomFormat.
    ''' </summary>
    Protected Overrides Function FdGetPaintString(ByVal value As Object) As String
        If value Is Nothing OrElse value Is System.Convert.DBNull Then
            Return NullText
        Else
            Dim dateString As String = ""

            Select Case Me.FdDateTimePicker.Format
                Case System.Windows.Forms.DateTimePickerFormat.Long
                    dateString = DateTimeFormatInfo.CurrentInfo.LongDatePattern
                Case System.Windows.Forms.DateTimePickerFormat.Short
                    dateString = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
                Case System.Windows.Forms.DateTimePickerFormat.Time
                    dateString = DateTimeFormatInfo.CurrentInfo.LongTimePattern
                Case System.Windows.Forms.DateTimePickerFormat.Custom
                    dateString = Me.FdDateTimePicker.CustomFormat
            End Select

            ' CType requires value to convert to Date; the VB Format function then applies the
            ' chosen pattern.
            Return Format(CType(value, Date), dateString)
        End If
    End Function

#End Region

End Class
End Namespace
