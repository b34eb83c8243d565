' Stand-in for the ADODB COM type library (ActiveX Data Objects): only what 007 DAC.FdDataLink
' uses, the connection string of a Connection handed to the Data Links dialog.
Namespace ADODB

    Public Class Connection

        Public Property ConnectionString() As String = String.Empty

    End Class

End Namespace
