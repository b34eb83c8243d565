' Stand-in for the MSDASC COM type library (OLE DB Service Component, the Data Links dialog):
' only what 007 DAC.FdDataLink calls. The dialog lists the OLE DB providers of Windows, which
' do not exist on Linux.
Namespace MSDASC

    Public Class DataLinks

        ''' <summary>
        ''' Owner window of the dialog.
        ''' </summary>
        Public Property hWnd() As Integer

        ''' <summary>
        ''' Shows the Data Links dialog on the connection (OLE DB providers: not available).
        ''' </summary>
        Public Function PromptEdit(ByRef connection As Object) As Boolean
            Throw New PlatformNotSupportedException("MSDASC.DataLinks.PromptEdit: la finestra Data Links e i provider OLE DB non sono disponibili su questa piattaforma.")
        End Function

    End Class

End Namespace
