Imports System.ComponentModel

Namespace UI

    ''' <summary>
    ''' Text box for numbers. Text holds the plain number while editing and the formatted one
    ''' (decimal places, thousands separator) when the box is left. The Shared FdFormatText and
    ''' FdOnKeyPress are also used by FdDataGridNumberBox.
    ''' </summary>
    Public Class FdNumberBox
        Inherits TextBox

        ''' <summary>
        ''' The range a typed value must stay in.
        ''' </summary>
        Public Enum FdRangeLimits
            [Short]
            [Integer]
            [Long]
            [Decimal]
        End Enum

        Private _FdDecimalPlaces As Integer = 0
        Private _FdThousandsSeparator As Boolean = False
        Private _FdIncludeDecimalZero As Boolean = False
        Private _FdRangeLimit As FdRangeLimits = FdRangeLimits.Integer

        Public Sub New()
            MyBase.New()
            Me.TextAlign = HorizontalAlignment.Right
        End Sub

#Region " Properties "

        <Vellelio.ComponentModel.FdCategory(), DefaultValue(0)> _
        Public Property FdDecimalPlaces() As Integer
            Get
                Return _FdDecimalPlaces
            End Get
            Set(ByVal value As Integer)
                If value >= 0 Then _FdDecimalPlaces = value
            End Set
        End Property

        <Vellelio.ComponentModel.FdCategory(), DefaultValue(False)> _
        Public Property FdThousandsSeparator() As Boolean
            Get
                Return _FdThousandsSeparator
            End Get
            Set(ByVal value As Boolean)
                _FdThousandsSeparator = value
            End Set
        End Property

        <Vellelio.ComponentModel.FdCategory(), DefaultValue(False)> _
        Public Property FdIncludeDecimalZero() As Boolean
            Get
                Return _FdIncludeDecimalZero
            End Get
            Set(ByVal value As Boolean)
                _FdIncludeDecimalZero = value
            End Set
        End Property

        <Vellelio.ComponentModel.FdCategory(), DefaultValue(FdRangeLimits.Integer)> _
        Public Property FdRangeLimit() As FdRangeLimits
            Get
                Return _FdRangeLimit
            End Get
            Set(ByVal value As FdRangeLimits)
                _FdRangeLimit = value
            End Set
        End Property

#End Region

#Region " Events "

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            If Me.Text <> String.Empty Then MyBase.Text = FdFormatText(Me.Text, _FdDecimalPlaces, False, False)
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            If Me.Text <> String.Empty Then MyBase.Text = FdFormatText(Me.Text, _FdDecimalPlaces, _FdThousandsSeparator, _FdIncludeDecimalZero)
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled Then FdOnKeyPress(Me, _FdDecimalPlaces, _FdRangeLimit, e)
        End Sub

#End Region

#Region " Shared "

        ''' <summary>
        ''' The number in text rounded to decimalPlaces, with the culture's thousands separator
        ''' when thousandsSeparator and with trailing decimal zeros when includeDecimalZero.
        ''' Text that is not a number comes back unchanged. Example: "1234.5", 2, True, True gives
        ''' "1.234,50" in an Italian culture.
        ''' </summary>
        Public Shared Function FdFormatText(ByVal text As String, ByVal decimalPlaces As Integer, ByVal thousandsSeparator As Boolean, ByVal includeDecimalZero As Boolean) As String
            If Not IsNumeric(text) Then Return text
            Dim format As String = If(thousandsSeparator, "#,##0", "0")
            If decimalPlaces > 0 Then format &= "." & New String(If(includeDecimalZero, "0"c, "#"c), decimalPlaces)
            Return Math.Round(CDec(text), decimalPlaces, MidpointRounding.AwayFromZero).ToString(format)
        End Function

        ''' <summary>
        ''' Lets through control keys, digits, one leading minus sign and (when decimalPlaces &gt; 0)
        ''' one decimal separator; any other key, or one that would give more decimals than
        ''' decimalPlaces or a value outside rangeLimit, is refused (e.Handled = True).
        ''' </summary>
        Public Shared Sub FdOnKeyPress(ByVal textBox As TextBoxBase, ByVal decimalPlaces As Integer, ByVal rangeLimit As FdRangeLimits, ByVal e As KeyPressEventArgs)
            If Char.IsControl(e.KeyChar) Then Exit Sub
            Dim decimalSeparator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim key As String = e.KeyChar.ToString
            If key = "." OrElse key = "," Then key = decimalSeparator
            If Not Char.IsDigit(e.KeyChar) AndAlso key <> "-" AndAlso key <> decimalSeparator Then
                e.Handled = True
                Exit Sub
            End If
            Dim proposed As String = textBox.Text.Substring(0, textBox.SelectionStart) & key & textBox.Text.Substring(textBox.SelectionStart + textBox.SelectionLength)
            Dim separatorAt As Integer = proposed.IndexOf(decimalSeparator)
            If proposed.LastIndexOf("-") > 0 Then
                e.Handled = True
            ElseIf separatorAt >= 0 AndAlso (decimalPlaces = 0 OrElse proposed.LastIndexOf(decimalSeparator) <> separatorAt OrElse proposed.Length - separatorAt - decimalSeparator.Length > decimalPlaces) Then
                e.Handled = True
            ElseIf IsNumeric(proposed) AndAlso Not InRange(CDec(proposed), rangeLimit) Then
                e.Handled = True
            End If
            If Not e.Handled AndAlso key <> e.KeyChar.ToString Then
                ' "." or "," typed for the culture's separator: the separator goes in instead.
                e.Handled = True
                textBox.SelectedText = key
            End If
        End Sub

        Private Shared Function InRange(ByVal value As Decimal, ByVal rangeLimit As FdRangeLimits) As Boolean
            Select Case rangeLimit
                Case FdRangeLimits.Short
                    Return value >= Short.MinValue AndAlso value <= Short.MaxValue
                Case FdRangeLimits.Integer
                    Return value >= Integer.MinValue AndAlso value <= Integer.MaxValue
                Case FdRangeLimits.Long
                    Return value >= Long.MinValue AndAlso value <= Long.MaxValue
                Case Else
                    Return True
            End Select
        End Function

#End Region

    End Class

End Namespace
