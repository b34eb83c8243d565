' Dialog that wraps a numeric pad control with OK and Cancel buttons. On load it empties the pad's
' text, and either button then copies that text into FdNumero, sets the dialog result, raises its
' event and closes. Callers read FdNumero or Value, which comes from the pad instead.
Imports System.Windows.Forms

Namespace TouchScreen
Public Class FdTouchScreenNumericPadForm
    'Variabili di Classe
    Public Event FdConferma(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdAnnulla(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Both buttons set this, so it holds the typed number even after Cancel; empty text gives 0.
    ''' </summary>
    Public FdNumero As Decimal

    Public ReadOnly Property FdTouchScreenNumericPad() As FdTouchScreenNumericPad
        Get
            Return cntNumericPad
        End Get
    End Property

    Public ReadOnly Property FdButtonOk() As TouchScreenMediumButton
        Get
            Return btnOK
        End Get
    End Property

    Public ReadOnly Property FdButtonCancel() As TouchScreenMediumButton
        Get
            Return btnCancel
        End Get
    End Property

    'Costruttore
    Public Sub New()
        'Chiamo il metodo inizializza componenti
        MyBase.New()
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Read straight from the pad control, not from FdNumero.
    ''' </summary>
    Public ReadOnly Property Value() As Decimal
        Get
            Return cntNumericPad.Value
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As TouchScreenKeyEventArgs) Handles btnOK.Click
        If cntNumericPad.txtText.Text = "" Then
            Me.FdNumero = 0
        Else
            FdNumero = CDec(cntNumericPad.txtText.Text)
        End If
        ' Set before raising FdConferma, so handlers already see FdNumero and the OK result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        RaiseEvent FdConferma(sender, e)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As TouchScreenKeyEventArgs) Handles btnCancel.Click
        If cntNumericPad.txtText.Text = "" Then
            Me.FdNumero = 0
        Else
            FdNumero = CDec(cntNumericPad.txtText.Text)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        RaiseEvent FdAnnulla(sender, e)
        Me.Close()
    End Sub


    Private Sub NumericPadForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The pad starts empty, so pressing OK without typing yields FdNumero 0.
        cntNumericPad.txtText.Text = String.Empty
    End Sub
End Class
End Namespace
