' Shows a data grid column whose cells are edited with an FdDataGridNumberBox and painted as
' formatted numbers. The column keeps no formatting state of its own. Its decimal places,
' separator, decimal-zero and range settings are read from and written to the shared edit box, so
' painting and editing use the same settings. Edited text goes back to the grid as a Decimal, and
' blank or non-numeric text goes back as DBNull.
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel

Namespace UI

    Public Class FdDataGridNumberBoxColumn
        Inherits FdDataGridColumnStyleBase

#Region " Component Designer generated code "

        ''' <summary>
        ''' Right alignment and an empty NullText are set here. As a result, null cells paint blank,
        ''' and an emptied box reads back as DBNull in FdGetControlValue.
        ''' </summary>
        Public Sub New()
            MyBase.New(New FdDataGridNumberBox)

            Alignment = HorizontalAlignment.Right
            NullText = String.Empty
        End Sub

#End Region

        <Browsable(False)>
        Public ReadOnly Property FdNumberBox() As FdDataGridNumberBox
            Get
                Return CType(FdControl, FdDataGridNumberBox)
            End Get
        End Property
        <DefaultValue(0)>
        Public Property FdDecimalPlaces() As Integer
            Get
                Return FdNumberBox.FdDecimalPlaces
            End Get
            Set(value As Integer)
                FdNumberBox.FdDecimalPlaces = value
            End Set
        End Property
        <DefaultValue(False)>
        Public Property FdThousandsSeparator() As Boolean
            Get
                Return FdNumberBox.FdThousandsSeparator
            End Get
            Set(value As Boolean)
                FdNumberBox.FdThousandsSeparator = value
            End Set
        End Property
        <DefaultValue(False)>
        Public Property FdIncludeDecimalZero() As Boolean
            Get
                Return FdNumberBox.FdIncludeDecimalZero
            End Get
            Set(value As Boolean)
                FdNumberBox.FdIncludeDecimalZero = value
            End Set
        End Property
        Public Property FdRangeLimit() As Vellelio.UI.FdNumberBox.FdRangeLimits
            Get
                Return FdNumberBox.FdRangeLimit
            End Get
            Set(value As Vellelio.UI.FdNumberBox.FdRangeLimits)
                FdNumberBox.FdRangeLimit = value
            End Set
        End Property
        ''' <summary>
        ''' The designer uses this hook to decide whether to write out the range limit. It is
        ''' written only when it differs from Integer, which makes Integer the default in practice.
        ''' </summary>
        Private Function ShouldSerializeFdRangeLimit() As Boolean
            Return FdRangeLimit <> Vellelio.UI.FdNumberBox.FdRangeLimits.Integer
        End Function

        ''' <summary>
        ''' Nothing and DBNull paint as NullText, which is blank by default. Any other value is
        ''' formatted from its ToString text using the box's current settings.
        ''' </summary>
        Protected Overloads Overrides Function FdGetPaintString(value As Object) As String
            If value Is Nothing OrElse value Is System.Convert.DBNull Then
                Return NullText
            Else
                Return Vellelio.UI.FdNumberBox.FdFormatText(value.ToString, FdNumberBox.FdDecimalPlaces, FdNumberBox.FdThousandsSeparator, FdNumberBox.FdIncludeDecimalZero)
            End If
        End Function
        ''' <summary>
        ''' The grid is passed on to the edit box as well, so the column and its editor refer to the
        ''' same grid.
        ''' </summary>
        Protected Overloads Overrides Sub SetDataGridInColumn(value As DataGrid)
            MyBase.SetDataGridInColumn(value)
            FdNumberBox.SetDataGrid(value)
        End Sub
        Protected Overrides Sub FdSetControlReadOnly(value As Boolean)
            FdNumberBox.ReadOnly = value
        End Sub
        ''' <summary>
        ''' Empty text, which matches NullText, and text that IsNumeric rejects both give DBNull.
        ''' Otherwise the text is converted, so "42" returns 42 as a Decimal.
        ''' </summary>
        Protected Overloads Overrides Function FdGetControlValue() As Object
            If FdNumberBox.Text = NullText Then Return System.Convert.DBNull
            If Not IsNumeric(FdNumberBox.Text) Then Return System.Convert.DBNull
            Return System.Convert.ToDecimal(FdNumberBox.Text)
        End Function

    End Class

End Namespace
