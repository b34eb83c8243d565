' Plain structure pairing tag and encoding strings with Integer sizes, plus a reserved Integer.
Namespace SimpleMAPI

#Region " Structures "

    Public Structure FdFileTagExt
        Public Reserved As Integer
        Public TagSize As Integer
        Public Tag As String
        Public EncodingSize As Integer
        Public Encoding As String
    End Structure

#End Region

End Namespace
