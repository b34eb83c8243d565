' Error thrown by the Excel sheet operations, keeping the underlying failure as its inner
' exception.
Namespace Data.ExcelDb
    Public Class FdExcelDbException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
            MyBase.New(message, innerException)

        End Sub

    End Class
End Namespace
