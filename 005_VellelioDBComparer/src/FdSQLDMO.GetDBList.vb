Imports SQLDMO

Partial Public Class FdSQLDMO

    ''' <summary>
    ''' Connects the server object as it is set and returns the names of its databases, with an empty
    ''' name first when AllowNullValue is True. On error returns Nothing with the reason in message.
    ''' The connection is closed again.
    ''' </summary>
    Public Shared Function GetDBList(ByVal server As SQLServer2, ByRef message As String, Optional ByVal AllowNullValue As Boolean = True) As Object()
        Dim names As New List(Of Object)
        If AllowNullValue Then names.Add(String.Empty)
        Try
            server.Connect()
            For i As Integer = 1 To server.Databases.Count
                names.Add(server.Databases.Item(i).Name)
            Next
            server.DisConnect()
        Catch ex As Runtime.InteropServices.COMException
            message = ex.Message
            Return Nothing
        End Try
        Return names.ToArray()
    End Function

End Class
