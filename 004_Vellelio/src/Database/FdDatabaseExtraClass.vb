Namespace Database
Public Class FdDatabaseExtraClass


    ''' <summary>
    ''' Points the connection at a companion database named after the current catalog plus
    ''' suffissoExtra, then exits the process with code 1 if that database fails the availability
    ''' check; e.g. "Data Source=S;Initial Catalog=Ditta" with suffix "_X" becomes "Data
    ''' Source=S;Initial Catalog=Ditta_X;".
    ''' </summary>
    Public Shared Function GetConnectionString(ByVal connectionStringOriginal As String, ByVal suffissoExtra As String) As String
        ' The trailing ";" ensures the catalog value always ends at a semicolon, even when Initial
        ' Catalog is the last key.
        If Not connectionStringOriginal.EndsWith(";") Then
            connectionStringOriginal &= ";"
        End If
        Dim pos As Integer
        pos = connectionStringOriginal.ToUpper.IndexOf("INITIAL CATALOG=")

        If pos = -1 Then
            MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione") & _
                             Shortcut.TraApici("FdDatabaseExtraClass.Connect", "'", "'", True) & _
                             Shortcut.CrLfDoppio & _
                             Shortcut.Traduci("Non è stata trovata la clausola 'Initial Catalog=' nella stringa di connessione"), True)

        End If
        Dim databaseEffettivo As String
        ' 16 is the length of "INITIAL CATALOG="; searching an upper-cased copy matches the key in
        ' any case while positions still line up with the original text.
        databaseEffettivo = connectionStringOriginal.Substring(pos + 16)
        pos = databaseEffettivo.ToUpper.IndexOf(";")
        databaseEffettivo = databaseEffettivo.Substring(0, pos)

        Dim databaseDaConnettereEffettivamente As String
        databaseDaConnettereEffettivamente = databaseEffettivo & suffissoExtra
        ' Cuts the old name at the same offset and inserts the suffixed one, leaving every other
        ' key untouched.
        connectionStringOriginal = connectionStringOriginal.Remove(connectionStringOriginal.ToUpper.IndexOf("INITIAL CATALOG=") + 16, databaseEffettivo.Length).Insert(connectionStringOriginal.ToUpper.IndexOf("INITIAL CATALOG=") + 16, databaseDaConnettereEffettivamente)

        If (FdDatabaseIsAvailableClass.Check(connectionStringOriginal, False) = False) Then
            Environment.Exit(1)
        End If

        Return connectionStringOriginal


    End Function


End Class
End Namespace
