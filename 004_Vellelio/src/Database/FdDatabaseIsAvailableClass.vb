Imports SelveLia.DB

Namespace Database
Public Class FdDatabaseIsAvailableClass

    ''' <summary>
    ''' Returns True only when the connection initialises over OleDb and VellelioVersione.Read(1)
    ''' then completes without an exception; either failure returns False, with a warning unless
    ''' silenzioso is True.
    ''' </summary>
    Public Shared Function Check(ByVal connectionString As String, ByVal silenzioso As Boolean) As Boolean
        ' Without a closing ";" the appended timeout would merge into the previous key's value.
        If Not connectionString.EndsWith(";") Then
            connectionString &= ";"
        End If

        Dim m_DBCommon As AdDBSelveLia

        m_DBCommon = New AdDBSelveLia()

        Dim connectionStringModificata As String
        connectionStringModificata = connectionString
        ' A one-second timeout makes an unreachable server fail quickly; only this copy carries
        ' it, so warnings show the caller's string.
        connectionStringModificata &= "Connection Timeout=1;"

        Try
            m_DBCommon.InitializeWithConnectionString(connectionStringModificata, Global.Vellelio.Data.FdDatabase.ConnectionTypes.OleDb)
        Catch ex As Exception
            If Not silenzioso Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Il database richiesto con stringa di connessione:") & Shortcut.CrLf & _
                                 connectionString & Shortcut.CrLf & _
                                 Shortcut.Traduci("non è stato trovato.") & Shortcut.CrLfDoppio & _
                                 ex.Message, False)
            End If
            Return False
        End Try

        ' A database that accepts the connection but on which this read throws still counts as
        ' unavailable.
        Try
            m_DBCommon.VellelioVersione.Read(1)

        Catch ex As Exception
            If Not silenzioso Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Il database richiesto con stringa di connessione:") & Shortcut.CrLf & _
                                 connectionString & Shortcut.CrLf & _
                                 Shortcut.Traduci("non è stato trovato.") & Shortcut.CrLfDoppio & _
                                 ex.Message, False)
            End If
            Return False
        End Try

        Return True
    End Function

End Class
End Namespace
