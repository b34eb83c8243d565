' Chooses an OLE DB connection string for reading a workbook, based on the file extension and the
' Excel version found in the registry. GetConnectionString calls GetVersion only for .xlsx files.
' If that version is missing or older than 2007, it shows a warning instead of returning a
' provider.
#Region " Imports "

Imports Microsoft.Win32

#End Region

Namespace Configuration
Public Class Excel

    ''' <summary>
    ''' Reads the default value of the CurVer key and keeps the text after its last dot, so
    ''' "Excel.Application.16" becomes "16" and maps to 2016. A missing key or any exception gives
    ''' -1. A number not listed falls through the Select, and the function then yields the Integer
    ''' default, 0.
    ''' </summary>
    Public Shared Function GetVersion() As Integer

        Try

            Dim strVersion As String = "\Excel.Application\CurVer"
            Using Reg As RegistryKey = Registry.ClassesRoot.OpenSubKey(strVersion, False)

            If Reg IsNot Nothing Then

                Dim Version As String

                Version = Reg.GetValue(String.Empty).ToString

                Version = Version.Substring(Version.LastIndexOf(".") + 1)

                Select Case Version

                    Case "7"
                        Return 95
                    Case "8"
                        Return 97
                    Case "9"
                        Return 2000
                    Case "10"
                        Return 2002
                    Case "11"
                        Return 2003
                    Case "12"
                        Return 2007
                    Case "14"
                        Return 2010
                    Case "15"
                        Return 2013
                    Case "16"
                        Return 2016

                End Select

            Else

                Return -1

            End If
            End Using

        Catch ex As Exception

            Return -1

        End Try

    End Function

    Public Shared Function GetConnectionString(ByVal pathFile As String) As String

        ' Single quotes are doubled because the path is placed inside single quotes in the Data
        ' Source part.
        pathFile = pathFile.Replace("'", "''")

        ' Any name not ending in .xlsx, in any letter case, gets the Jet provider. A .xlsx file
        ' gets the ACE provider only with Excel 2007 or later; otherwise an empty string is
        ' returned after the warning.
        If Not pathFile.ToLower.EndsWith(".xlsx") Then
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data source='" & pathFile & "';Extended Properties=""Excel 8.0; IMEX=1;"""
        Else

            Dim intVersion As Integer = GetVersion()
            If intVersion = -1 Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Warning(Nothing, Traduci("Nessuna versione di Excel è installata su questo computer") & CrLf() & Traduci("I file con estensione '.xlsx' non possono essere gestiti."))
                Return ""
            ElseIf intVersion < 2007 Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Warning(Nothing, Traduci("La versione di Excel installata su questo computer è inferiore a '2007'") & CrLf() & Traduci("I file con estensione '.xlsx' non possono essere gestiti."))
                Return ""
            Else
                Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & pathFile & "';Extended Properties=""Excel 12.0 Xml"";"
            End If
        End If

    End Function

End Class
End Namespace
