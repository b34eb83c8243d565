Namespace Common

    ''' <summary>
    ''' Several parameters in one string, for instance one command-line argument of a process
    ''' started in parallel (PopupManagementClass, 008, 012), and back: the values are joined with a
    ''' separator that they are not expected to hold. Empty values and their number are kept.
    ''' </summary>
    Public Class ParametriInUnicaStringaConSeparatori

        Public Const Separatore As String = "#§#"

        Public Shared Function VettoreInStringa(ByVal vettore() As String) As String
            If vettore Is Nothing Then Return ""
            Return String.Join(Separatore, vettore)
        End Function

        Public Shared Function StringaInVettore(ByVal stringa As String) As String()
            If stringa Is Nothing Then Return New String() {}
            Return stringa.Split(New String() {Separatore}, StringSplitOptions.None)
        End Function

    End Class

End Namespace
