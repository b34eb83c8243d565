Namespace DAC

    Partial Public Class FdSqlServer

        ''' <summary>
        ''' Connects the server object as it is set and returns the names of its databases, preceded by
        ''' an empty entry when AllowNullValue is True. On error returns Nothing with the reason in
        ''' message. The connection is closed again.
        ''' </summary>
        Public Shared Function GetDBList(ByVal dmoServer As SQLDMO.SQLServer2, ByRef message As String,
                                         Optional ByVal AllowNullValue As Boolean = True) As Object()

            Dim names As New List(Of Object)
            If AllowNullValue Then names.Add(String.Empty)

            Try
                dmoServer.Connect()
                ' Databases are numbered from 1.
                For I As Integer = 1 To dmoServer.Databases.Count
                    names.Add(dmoServer.Databases.Item(I).Name)
                Next
                dmoServer.DisConnect()
            Catch oEx As System.Runtime.InteropServices.COMException
                message = oEx.Message
                Return Nothing
            End Try

            Return names.ToArray()

        End Function

    End Class

End Namespace
