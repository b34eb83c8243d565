''' <summary>
''' In the root namespace so that the designer's Api.GetLoWord finds it before 007's namespace
''' Vellelio.Api. Word helpers for the Win32 message parameters read by the designer's message filter
''' (key code in WParam, mouse point in LParam: x in the low word, y in the high word).
''' </summary>
Friend NotInheritable Class Api

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Low 16 bits as a signed value (screen points of non-client messages may be negative).
    ''' </summary>
    Friend Shared Function GetLoWord(ByVal value As Integer) As Integer
        Return ToSigned(value And &HFFFF)
    End Function

    Friend Shared Function GetHiWord(ByVal value As Integer) As Integer
        Return ToSigned((value >> 16) And &HFFFF)
    End Function

    Private Shared Function ToSigned(ByVal word As Integer) As Integer
        If word >= &H8000 Then Return word - &H10000
        Return word
    End Function

End Class
