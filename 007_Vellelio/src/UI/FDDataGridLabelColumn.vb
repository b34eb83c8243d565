' Shows a grid column's cells in a read-only label, optionally applying a format string when
' painting and when filling the label. The label receives formatted text rather than the raw
' value. Value-changed wiring and read-only switching are empty because the label is never edited.
' Edit matches the label's background and alignment to the row it covers.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Vellelio.ComponentModel

Namespace UI
Public Class FdDataGridLabelColumn : Inherits Vellelio.UI.FdDataGridColumnStyleBase
    ''' <summary>
    ''' Holds a .NET format string for dates and numbers; Nothing or empty falls back to base
    ''' painting.
    ''' </summary>
    Private _FdFormat As String

    Public Sub New()
        MyBase.New(New FdDataGridLabel)

        ' Forced on here, and shadowed below as get-only, so it cannot be turned off through this
        ' class.
        MyBase.ReadOnly = True
        NullText = String.Empty
        FdControlLeftPadding = 0
    End Sub

#Region " Public Properties "

    <Browsable(False)> _
    Public ReadOnly Property FdLabel() As FdDataGridLabel
        Get
            Return CType(Me.FdControl, FdDataGridLabel)
        End Get
    End Property

    <FdCategory()> _
    Public Property FdFormat() As String
        Get
            Return _FdFormat
        End Get
        Set(ByVal value As String)
            _FdFormat = value
        End Set
    End Property
    Private Function ShouldSerializeFdFormat() As Boolean
        ' In VB, Nothing compares equal to an empty string, so both cases skip persistence.
        If _FdFormat Is Nothing OrElse _FdFormat = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function

    <Browsable(False)> _
    Public Shadows ReadOnly Property [ReadOnly]() As Boolean
        Get
            Return MyBase.ReadOnly
        End Get
    End Property

#End Region

#Region " Public Functions "

    Protected Overrides Function FdGetPaintString(ByVal value As Object) As String
        ' For numeric values, 1234.5 with format "N2" paints "1,234.50" under a culture with comma
        ' grouping. Strings that parse as dates or numbers are converted too, because IsDate and
        ' IsNumeric accept text. A Nothing format equals empty here and goes to the base.
        If _FdFormat <> String.Empty AndAlso Not value Is System.Convert.DBNull AndAlso Not value Is Nothing Then
            If IsDate(value) Then
                Dim d As Date = CType(value, Date)
                Return d.ToString(_FdFormat)
            ElseIf IsNumeric(value) Then
                Dim dec As Decimal = CType(value, Decimal)
                Return dec.ToString(_FdFormat)
            Else
                Return value.ToString
            End If
        Else
            Return MyBase.FdGetPaintString(value)
        End If
    End Function

    Protected Overrides Sub FdSetControlValue(ByVal value As Object)
        ' The label is given the formatted text, so the editing label matches the painted cell.
        MyBase.FdSetControlValue(FdGetPaintString(value))
    End Sub

    ''' <summary>
    ''' The label cannot be edited, so there is nothing to toggle or listen to.
    ''' </summary>
    Protected Overrides Sub FdSetControlReadOnly(ByVal value As Boolean)

    End Sub

    Protected Overrides Sub FdAddHandlerControlValueChanged()

    End Sub
    Protected Overrides Sub FdRemoveHandlerControlValueChanged()

    End Sub

    Protected Overrides Sub Edit(ByVal source As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer, ByVal bounds As System.Drawing.Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        MyBase.Edit(source, rowNum, bounds, [readOnly], instantText, cellIsVisible)
        If cellIsVisible Then
            ' Even rows take BackColor and odd rows take AlternatingBackColor; for example, row 0
            ' is plain and row 1 is alternate, so the label blends into the grid's row stripes.
            If rowNum Mod 2 = 0 Then
                Me.FdControl.BackColor = Me.DataGridTableStyle.BackColor
            Else
                Me.FdControl.BackColor = Me.DataGridTableStyle.AlternatingBackColor
            End If

            ' The column's horizontal alignment is mapped to the top-row ContentAlignment values.
            Select Case Me.Alignment
                Case HorizontalAlignment.Left
                    FdLabel.TextAlign = ContentAlignment.TopLeft
                Case HorizontalAlignment.Center
                    FdLabel.TextAlign = ContentAlignment.TopCenter
                Case HorizontalAlignment.Right
                    FdLabel.TextAlign = ContentAlignment.TopRight
            End Select
        End If
    End Sub

#End Region

End Class
End Namespace
