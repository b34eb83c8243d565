Imports System.IO

Namespace Data.Odbc
    Public Class FdConnection
        ''' <summary>
        ''' Restituisce la stringa di connessione leggendola dal file .dsn
        ''' </summary>
        ''' <param name="fileDSN">Percorso al file .dsn</param>
        Public Shared Function GetConnectionString(ByVal fileDSN As String) As String
            Dim connectionString As String
            Dim line As String

            connectionString = ""

            Dim sr As StreamReader = File.OpenText(fileDSN)

            sr.ReadLine()

            While True
                line = sr.ReadLine()

                If line <> String.Empty Then
                    connectionString += line & ";"
                Else
                    Exit While

                End If
            End While

            sr.Close()

            Return connectionString
        End Function

        ''' <summary>
        ''' Restituisce la stringa di connessione con solo il riferimento al file .dsn
        ''' </summary>
        ''' <param name="fileDSN">Percorso al file .dsn</param>
        Public Shared Function GetConnectionStringFileDSN(ByVal fileDSN As String) As String
            ' The ODBC driver manager reads the file itself. For example, "a.dsn" gives
            ' "FileDSN=a.dsn;".
            Return "FileDSN=" & fileDSN & ";"

        End Function

    End Class

End Namespace
