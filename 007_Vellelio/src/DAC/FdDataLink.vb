' Edits an OLE DB connection string in the Data Links dialog. The current ConnectionString seeds
' an ADODB connection, and the edited string is copied back only when the dialog returns True.
Namespace DAC

    Public Class FdDataLink

        Public Property ConnectionString() As String

        Public Function ShowDialog(ByVal owner As Form) As Boolean

            Dim connection As New ADODB.Connection
            Dim datalinks As New MSDASC.DataLinks

            connection.ConnectionString = _ConnectionString
            ' With an owner, the dialog is parented to that window's handle.
            If owner IsNot Nothing Then datalinks.hWnd = owner.Handle.ToInt32()

            Dim dialogResult As Boolean = datalinks.PromptEdit(CObj(connection))
            If dialogResult Then _ConnectionString = connection.ConnectionString

            connection = Nothing
            Return dialogResult
        End Function

    End Class

End Namespace
