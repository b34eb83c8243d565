Imports Vellelio.Api
Namespace Util
    Public MustInherit Class FdKeyboard

#Region " Methods "

#Region " Shared "

        ''' <summary>
        ''' Verifica se è premuto il tasto indicato.
        ''' </summary>
        Public Shared Function IsPressed(ByVal key As Windows.Forms.Keys) As Boolean
            Dim result As Integer = Api.FdKeyboard.GetKeyState(key)
            ' True if bit 0 or bit 7 is set: a state of 1 or 128 gives True, and 0 gives False.
            Return CBool(result And 1) = True Or CBool(result And 1 << 7) = True
        End Function
#End Region

#End Region

    End Class
End Namespace
