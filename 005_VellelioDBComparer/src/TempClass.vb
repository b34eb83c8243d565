''' <summary>
''' Reads the SQL Server name list that the ODBC SQL Server driver offers when a connection is
''' browsed. GetSQLServers allocates an environment and a connection handle, then calls
''' SQLBrowseConnect with only the driver keyword, writing into a 1000-character buffer that is cut
''' to the length the driver reports. It returns the text between the first "Server={" and the first
''' "}"; e.g. "x;Server={a,b};" gives "a,b". It returns an empty string when the marker is missing
''' or the brace comes first. The Finally block disconnects and frees both handles even if parsing
''' throws.
''' </summary>
Public Class TempClass

    Public Const SQL_HANDLE_DBC As Integer = 2
    Declare Function SQLAllocEnv Lib "odbc32.dll" (ByRef phenv As IntPtr) As Integer
    Declare Function SQLAllocHandle Lib "odbc32.dll" (ByVal hType As Short, _
                                                     ByVal hInput As IntPtr, _
                                                     ByRef phOutput As IntPtr) As Integer

    Declare Function SQLBrowseConnect Lib "odbc32.dll" (ByVal hDbc As IntPtr, _
                                                        ByVal szConnStrIn As String, _
                                                        ByVal cbConnStrIn As Integer, _
                                                        ByVal szConnStrOut As String, _
                                                        ByVal cbConnStrOutMax As Integer, _
                                                        ByRef pcbconnstrout As Short) As Short

    Declare Function SQLDisconnect Lib "odbc32.dll" (ByVal hDbc As IntPtr) As Integer
    Declare Function SQLFreeConnect Lib "odbc32.dll" (ByVal hDbc As IntPtr) As Integer
    Declare Function SQLFreeEnv Lib "odbc32.dll" (ByVal hEnv As IntPtr) As Integer


    Public Shared Function GetSQLServers() As String

        Dim sSQLServers As String
        Dim dwRet As Integer
        Dim hdbc, henv As IntPtr
        Dim dwStrLen As Short
        Dim szConnStrIn As String = "DRIVER={SQL Server};"
        sSQLServers = Space(1000)

        dwRet = SQLAllocEnv(henv)
        dwRet = SQLAllocHandle(SQL_HANDLE_DBC, henv, hdbc)
        Try
        dwRet = SQLBrowseConnect(hdbc, szConnStrIn, Len(szConnStrIn), _
                sSQLServers, Len(sSQLServers), dwStrLen)

        sSQLServers = Left(sSQLServers, dwStrLen)
        Dim iStart As Integer = InStr(1, sSQLServers, "Server={") + 8
        Dim iLen As Integer = InStr(1, sSQLServers, "}") - iStart
        If iStart > 8 AndAlso iLen >= 0 Then
            sSQLServers = Mid(sSQLServers, iStart, iLen)
        Else
            sSQLServers = ""
        End If

        GetSQLServers = sSQLServers
        Finally

        dwRet = SQLDisconnect(hdbc)
        dwRet = SQLFreeConnect(hdbc)
        dwRet = SQLFreeEnv(henv)
        End Try

    End Function

End Class
