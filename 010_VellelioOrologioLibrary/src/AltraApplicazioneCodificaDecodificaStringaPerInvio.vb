''' <summary>
''' A string sent from another application through window messages (WM_USER): one message per
''' character, its code in LParam, then a message with LParam 0 that closes the string.
''' CodificaPerInvio gives the sender the LParam values; BuildString, fed with each LParam received,
''' raises StringOK with the whole string once its closing message arrives.
''' </summary>
Public Class AltraApplicazioneCodificaDecodificaStringaPerInvio

    Public Event StringOK(ByVal Result As String)

    Private ReadOnly _ricevuti As New System.Text.StringBuilder

    Public Shared Function CodificaPerInvio(ByVal testo As String) As IntPtr()
        Dim valori(testo.Length) As IntPtr
        For i As Integer = 0 To testo.Length - 1
            valori(i) = New IntPtr(AscW(testo(i)))
        Next
        valori(testo.Length) = IntPtr.Zero
        Return valori
    End Function

    Public Sub BuildString(ByVal lParam As IntPtr)
        Dim codice As Integer = lParam.ToInt32()
        If codice = 0 Then
            Dim risultato As String = _ricevuti.ToString()
            _ricevuti.Length = 0
            RaiseEvent StringOK(risultato)
        Else
            _ricevuti.Append(ChrW(codice))
        End If
    End Sub

End Class
