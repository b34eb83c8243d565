Namespace Common

    ''' <summary>
    ''' Several parameters in one string, for instance one command-line argument of a process
    ''' started in parallel (PopupManagementClass, 008) or the Parametri of a SharePointEtichette
    ''' record (012), and back. The format is the one 012 EtichettaClass.FdGetStringaParametriDecodificata
    ''' reads: the separator's character code in digits, the separator, then the values joined by it
    ''' ("124|a|b" for {"a", "b"}). The separator is a character that no value holds; empty values and
    ''' their number are kept.
    ''' </summary>
    Public Class ParametriInUnicaStringaConSeparatori

        Private Const SeparatoriPreferiti As String = "|;~^§¤"

        Public Shared Function VettoreInStringa(ByVal vettore() As String) As String
            If vettore Is Nothing OrElse vettore.Length = 0 Then Return ""
            Dim tutti As String = String.Concat(vettore)
            Dim sep As Char = Nothing
            For Each c As Char In SeparatoriPreferiti
                If tutti.IndexOf(c) < 0 Then sep = c : Exit For
            Next
            ' Past the preferred ones, the private-use characters, which no text is expected to hold.
            Dim codice As Integer = &HE000
            Do While sep = Nothing AndAlso codice <= &HF8FF
                If tutti.IndexOf(ChrW(codice)) < 0 Then sep = ChrW(codice)
                codice += 1
            Loop
            Return AscW(sep).ToString & sep & String.Join(sep, vettore)
        End Function

        Public Shared Function StringaInVettore(ByVal stringa As String) As String()
            If String.IsNullOrEmpty(stringa) Then Return New String() {}
            Dim i As Integer = 0
            Do While i < stringa.Length AndAlso Char.IsDigit(stringa(i))
                i += 1
            Loop
            If i = stringa.Length Then Return New String() {}
            Return stringa.Substring(i + 1).Split(stringa(i))
        End Function

    End Class

End Namespace
