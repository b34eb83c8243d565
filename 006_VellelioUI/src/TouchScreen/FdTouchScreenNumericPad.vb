' A numeric keypad control for touch screens that builds a decimal entry in a text box as digit,
' comma and delete buttons are pressed. The DecimalPlaces and FdDisabilita setters both decide
' whether buttons are shown, so each one checks the field the other stores. Every button click
' goes through one handler. That handler appends to or clears the text, allows only one comma,
' caps the number of decimals, and then re-raises the click to the host. Value reads the text back
' and gives zero when the text is not numeric.
Namespace TouchScreen
Public Class FdTouchScreenNumericPad
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Numero di cifre decimali")> _
    Public Property DecimalPlaces() As Int32
        Get
            Return _decimalPlaces
        End Get
        Set(ByVal Value As Int32)
            ' The comma stays hidden when no decimals are allowed or the pad is disabled. The
            ' order of setting these two properties does not matter, because FdDisabilita checks
            ' _decimalPlaces again when it re-enables the pad.
            If Value = 0 OrElse _fdDisabilita Then
                btnComma.Visible = False
            Else
                btnComma.Visible = True
            End If
            _decimalPlaces = Value
        End Set
    End Property
    Private _decimalPlaces As Int32

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Valore visualizzato")> _
    Public Property Value() As Decimal
        Get
            If IsNumeric(txtText.Text) Then
                ' The text is returned through Visual Basic's implicit String-to-Decimal
                ' conversion.
                Return txtText.Text
            Else
                Return System.Decimal.Zero
            End If
        End Get
        Set(ByVal Value As Decimal)
            ' The value is rounded to DecimalPlaces before it is shown, so 3.456 with
            ' DecimalPlaces 2 is displayed as 3.46.
            txtText.Text = System.Decimal.Round(Value, DecimalPlaces).ToString()
        End Set
    End Property

    Private ReadOnly Property IsCommaVisible() As Boolean
        Get
            Return (txtText.Text.IndexOf(",") >= 0)
        End Get
    End Property

    Private ReadOnly Property NumberOfVisibleDecimals() As Integer
        Get
            Dim intpos As Integer = txtText.Text.IndexOf(",")
            If intpos < 0 Then Return 0
            ' Counts the characters after the comma. For "12,34" the comma is at index 2,
            ' Substring gives ",34", and its length of 3 minus 1 gives 2.
            Return txtText.Text.Substring(intpos).Length - 1
        End Get
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Intestazione del controllo")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property Label() As FdLabelExt
        Get
            Return lblLabel
        End Get
        Set(ByVal Value As FdLabelExt)
            lblLabel = Value
        End Set
    End Property

    Private _fdDisabilita As Boolean = False
    Public Property FdDisabilita() As Boolean
        Get
            Return _fdDisabilita
        End Get
        Set(ByVal Value As Boolean)
            ' Hides or shows all twelve buttons. On re-enable, the comma follows _decimalPlaces in
            ' the same way as in the DecimalPlaces setter.
            Select Case Value
                Case True
                    btn1.Visible = False
                    btn2.Visible = False
                    btn3.Visible = False
                    btn4.Visible = False
                    btn5.Visible = False
                    btn6.Visible = False
                    btn7.Visible = False
                    btn8.Visible = False
                    btn9.Visible = False
                    btn0.Visible = False
                    btnDelete.Visible = False
                    btnComma.Visible = False
                Case False
                    btn1.Visible = True
                    btn2.Visible = True
                    btn3.Visible = True
                    btn4.Visible = True
                    btn5.Visible = True
                    btn6.Visible = True
                    btn7.Visible = True
                    btn8.Visible = True
                    btn9.Visible = True
                    btn0.Visible = True
                    btnDelete.Visible = True
                    If _decimalPlaces = 0 Then
                        btnComma.Visible = False
                    Else
                        btnComma.Visible = True
                    End If
            End Select
            _fdDisabilita = Value
        End Set
    End Property
    Public Event FdTouchScreenButtonClick(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs)

    Private Sub OnButtonClick(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles _
    btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, _
    btn9.Click, btnDelete.Click, btnComma.Click
        Select Case e.KeyType
            Case Enums.TouchScreenKeyType.UserDefined
                If e.UserValue = "," Then
                    ' A second comma is ignored. A comma typed into empty text gets a leading
                    ' zero, so the entry becomes "0,".
                    If IsCommaVisible Then Exit Sub
                    If txtText.Text = "" Then
                        txtText.Text = "0"
                    End If
                ElseIf IsNumeric(e.UserValue) AndAlso IsCommaVisible AndAlso NumberOfVisibleDecimals = DecimalPlaces Then
                    Exit Sub
                End If
                txtText.Text &= e.UserValue
            Case Enums.TouchScreenKeyType.Delete
                ' Delete clears the whole entry, not just the last character.
                If txtText.Text.Length > 0 Then txtText.Text = String.Empty
            Case Else
                ' Any other key type is ignored and is not passed on to the host.
                Exit Sub
        End Select
        ' The event is raised after accepted input and after every Delete, even when the text was
        ' already empty. A rejected comma or digit exits before this line.
        RaiseEvent FdTouchScreenButtonClick(Me, e)
    End Sub
End Class
End Namespace
