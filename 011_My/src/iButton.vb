Imports iButtonReader

Namespace Vellelio

    ''' <summary>
    ''' The iButton reader (1-Wire adapter) seen by the time-clock programs: Start finds the adapter
    ''' and its code, PoniInAscolto polls the keys touching it every given milliseconds and raises,
    ''' on the UI thread, FdLettoButtonTipo01 while a key of family 01 is on the reader (its code in
    ''' UltimoButtonLetto) and FdNessunButton while none is.
    ''' </summary>
    Public Class iButton

        Public Shared Event FdLettoButtonTipo01(ByVal sender As Object, ByVal e As EventArgs)
        Public Shared Event FdNessunButton(ByVal sender As Object, ByVal e As EventArgs)

        Private Shared _adattatore As OneWireAdapter
        Private Shared _codiceLettore As String = ""
        Private Shared _ultimoErrore As String = ""
        Private Shared _inAscolto As Boolean = False
        Private Shared _famiglie() As String = {"01"}
        Private Shared WithEvents _timer As New Timer

        ''' <summary>
        ''' The last key read; it stays until the caller clears it, also after the key is taken off.
        ''' </summary>
        Public Shared Property UltimoButtonLetto() As String = ""

        ''' <summary>The 1-Wire ID (16 hex digits) of the adapter found by Start.</summary>
        Public Shared ReadOnly Property CodiceLettore() As String
            Get
                Return _codiceLettore
            End Get
        End Property

        Public Shared ReadOnly Property UltimoErrore() As String
            Get
                Return _ultimoErrore
            End Get
        End Property

        Public Shared ReadOnly Property InAscolto() As Boolean
            Get
                Return _inAscolto
            End Get
        End Property

        ''' <summary>
        ''' Opens the adapter and reads its code. False when there is none; UltimoErrore tells why,
        ''' and mostraErrori shows it too.
        ''' </summary>
        Public Shared Function Start(ByVal mostraErrori As Boolean) As Boolean
            Try
                _adattatore = OneWireAdapter.Open()
                _codiceLettore = _adattatore.Address
                _ultimoErrore = ""
                Return True
            Catch ex As Exception
                _adattatore = Nothing
                _codiceLettore = ""
                _ultimoErrore = ex.Message
                If mostraErrori Then MsgBox_Fatto.Error(Nothing, ex.Message, False)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Polls the reader every intervalloMillisecondi for the key families listed in tipiDiIButton
        ''' (two hex digits each, separated by commas or spaces, e.g. "01").
        ''' </summary>
        Public Shared Sub PoniInAscolto(ByVal intervalloMillisecondi As Integer, ByVal tipiDiIButton As String)
            _famiglie = tipiDiIButton.Split(New Char() {","c, " "c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
            _timer.Interval = intervalloMillisecondi
            _inAscolto = True
            _timer.Enabled = True
        End Sub

        Public Shared Sub InterrompiAscolto()
            _inAscolto = False
            _timer.Enabled = False
        End Sub

        ''' <summary>
        ''' One poll. The timer waits while the handlers run (they may show a dialog), and goes on
        ''' only if they left the reader listening. A reader that can't be read counts as no key.
        ''' </summary>
        Private Shared Sub Ascolta(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            _timer.Enabled = False
            Try
                Dim chiavi() As String = {}
                Try
                    If _adattatore Is Nothing Then _adattatore = OneWireAdapter.Open()
                    chiavi = _adattatore.SearchDevices(_famiglie)
                Catch ex As Exception
                    _ultimoErrore = ex.Message
                End Try
                If chiavi.Length > 0 AndAlso chiavi(0).EndsWith("01") Then
                    UltimoButtonLetto = chiavi(0)
                    RaiseEvent FdLettoButtonTipo01(Nothing, EventArgs.Empty)
                ElseIf chiavi.Length = 0 Then
                    RaiseEvent FdNessunButton(Nothing, EventArgs.Empty)
                End If
            Finally
                If _inAscolto Then _timer.Enabled = True
            End Try
        End Sub

    End Class

End Namespace
