Imports System.ComponentModel

Namespace UI
''' <summary>
''' Text box for numeric grid cells. Text is meant to hold the unformatted number.
''' </summary>
<ToolboxItem(False)> _
Public Class FdDataGridNumberBox : Inherits System.Windows.Forms.DataGridTextBox
    Private _FdDecimalPlaces As Integer = 0
    Private _FdThousandsSeparator As Boolean = False
    Private _FdIncludeDecimalZero As Boolean = False
    Private _FdRangeLimit As FdNumberBox.FdRangeLimits = FdNumberBox.FdRangeLimits.Integer


#Region " New "
    Public Sub New()
        Me.TextAlign = Windows.Forms.HorizontalAlignment.Right
        Me.BorderStyle = Windows.Forms.BorderStyle.None

        ' This control seems to work when not in edit or navigate mode!
        ' Normally, use propertry sheet, user controls and SetIsInEdit will
        ' not let previous mode be None.  However if you set it to None in 
        ' Designer, then you can set it to EditOrNavigateMode.None to allow 
        ' this control to work.  So, in our implementation we make sure that
        ' IsInEditOrNavigateMode is always true!
        IsInEditOrNavigateMode = True
    End Sub
#End Region

#Region " Public Properties "

    Public Property FdDecimalPlaces() As Integer
        Get
            Return _FdDecimalPlaces
        End Get
        Set(ByVal value As Integer)
            ' Negative values are ignored and the previous setting is kept.
            If value >= 0 Then
                _FdDecimalPlaces = value
            End If
        End Set
    End Property

    Public Property FdThousandsSeparator() As Boolean
        Get
            Return _FdThousandsSeparator
        End Get
        Set(ByVal value As Boolean)
            _FdThousandsSeparator = value
        End Set
    End Property

    Public Property FdIncludeDecimalZero() As Boolean
        Get
            Return _FdIncludeDecimalZero
        End Get
        Set(ByVal value As Boolean)
            _FdIncludeDecimalZero = value
        End Set
    End Property

    Public Property FdRangeLimit() As FdNumberBox.FdRangeLimits
        Get
            Return _FdRangeLimit
        End Get
        Set(ByVal Value As FdNumberBox.FdRangeLimits)
            _FdRangeLimit = Value
        End Set
    End Property

#End Region

#Region " Public Events "

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        ' Override GotFocus.  Don't want to call Mybase.Focus which selects text.

        ' This should be display only format.  Text property should always be Unformatted
        If Me.Text <> String.Empty Then
            ' Reformatted with both trailing flags False whatever FdThousandsSeparator and
            ' FdIncludeDecimalZero hold, so editing starts from the plain number with
            ' FdDecimalPlaces applied.
            MyBase.Text = FdNumberBox.FdFormatText(Me.Text, _FdDecimalPlaces, _
                                                False, False)
        End If

        ' Called after reformatting, so GotFocus handlers see the edited text.
        MyBase.OnGotFocus(e)

    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The base class runs first. A key it marks as Handled is not filtered by FdOnKeyPress.
        MyBase.OnKeyPress(e)

        If Not e.Handled Then
            FdNumberBox.FdOnKeyPress(Me, _FdDecimalPlaces, _FdRangeLimit, e)
        End If
    End Sub

#End Region

End Class
End Namespace
