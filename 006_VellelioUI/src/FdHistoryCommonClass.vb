''' <summary>
''' Holds shared values for the history tables, namely an operation enum, auto-node values, name
''' constants and the SuffissoTabellaStorico suffix, and removes the triggers bound to those tables.
''' CancellaTriggersInTutteLeTabelle lists user tables from SYSOBJECTS, derives each history table
''' name by appending the suffix and passes it to CancellaTriggers. CancellaTriggers sends one batch
''' that drops each of three triggers only if it exists.
''' </summary>
Public Class FdHistoryCommonClass
    Public Enum StoricoOperazioneEnum
        InizioTracciatura = 0 '  Inizio tracciatura
        InserimentoNuovo = 1 '  Inserimento nuovo record
        Modifica = 2 '  Modifica del record
        Cancellato = 3 '  Record Cancellato
        CancellatoPerDuplicazione = 4 '  il record "precedente" che viene cancellato per poter essere ripristinato prima della cancellazione
        InseritoPerDuplicazione = 5 '  il record "successivo" che viene inserito per essere duplicato prima dell'annullamento
    End Enum

    Public Const ValoreDaImpostareInAutoNodoSuStorico As Integer = -1
    Public Const ValoreDaImpostareInAutoNodoNellOrigineInAllineamento As Integer = 0
    Public Const ValoreDaImpostareInAutoNodoNellaDestinazioneInAllineamento As Integer = 99999999

    Public Const TabellaNome__StoricoOperazione As String = "__StoricoOperazione"
    Public Const TabellaNome__StoricoUtente As String = "__StoricoUtente"
    Public Const TabellaNome__StoricoData As String = "__StoricoData"

    Public Const SuffissoTabellaStorico As String = "__Storico"

    ''' <summary>
    ''' Returns True with a success message once every qualifying table is processed, or False with
    ''' the exception text. message receives the text in both cases, and the silent flags only
    ''' decide whether it is shown. An exception ends the loop, so triggers already dropped for
    ''' earlier tables stay dropped.
    ''' </summary>
    Public Shared Function CancellaTriggersInTutteLeTabelle(ByVal database As Vellelio.Data.FdDatabase, _
                                                            Optional ByVal silentModeOnOK As Boolean = False, _
                                                            Optional ByVal silentModeOnError As Boolean = False, _
                                                            Optional ByRef message As String = "") As Boolean

        Dim q0 As New Data.FdQuery(database)
        Dim i As Integer
        q0.CommandText = "SELECT * "
        q0.CommandText &= " FROM SYSOBJECTS "
        q0.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        Const timeOutInSec As Integer = 30

        Dim qSelUpdate As New Data.FdQuery(database, timeOutInSec)
        Dim qSelDelete As New Data.FdQuery(database, timeOutInSec)
        Dim qSelInsert As New Data.FdQuery(database, timeOutInSec)

        Dim qTriggerDelete As New Data.FdNonQuery(database, timeOutInSec)
        qTriggerDelete.CommandTimeout = Vellelio.Shortcut.Minuti(50)

        Try
            q0.Execute()
            For i = 0 To q0.Count - 1
                q0.MoveAt(i)
                ' Only rows with category 0 or 32 are processed; dtproperties and names starting
                ' with sys are skipped. Example: table Orders leads to CancellaTriggers for
                ' Orders__Storico.
                If q0.Row("category") = 0 Or q0.Row("category") = 32 Then
                    If q0.Row("name").ToString <> "dtproperties" And Not q0.Row("name").ToString.StartsWith("sys") Then
                        CancellaTriggers(database, q0.Row("name").ToString & SuffissoTabellaStorico)
                    End If
                End If
            Next
            message = Shortcut.Traduci("Tutti i triggers dello storico sono stati cancellati correttamente")

            If Not silentModeOnOK Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Information(Nothing, message)
            End If

            CancellaTriggersInTutteLeTabelle = True
        Catch ex As Exception
            message = Shortcut.Traduci("Errore nella cancellazione dei triggers dello storico") & Shortcut.CrLfDoppio & ex.Message
            If Not silentModeOnError Then
                MsgBox_Fatto.Error(Nothing, message, False)
            End If

            CancellaTriggersInTutteLeTabelle = False
        End Try
    End Function

    Public Shared Sub CancellaTriggers(ByVal database As Vellelio.Data.FdDatabase, ByVal nomeTabellaStorico As String)

        Dim q As New Data.FdQuery(database)
        ' Closing brackets are doubled for the bracketed identifiers, and quotes are doubled again
        ' for the N'...' literal given to OBJECT_ID. Example: a]b'c becomes a]]b'c in DROP TRIGGER
        ' and a]]b''c inside the literal. A Nothing name is treated as empty.
        Dim nomeIdentificatore As String = If(nomeTabellaStorico, "").Replace("]", "]]")
        Dim nomeTesto As String = nomeIdentificatore.Replace("'", "''")

        ' Each IF EXISTS guards one DROP, so the batch succeeds whether none, some or all of the
        ' _Aggiorna, _Inserisci and _Cancella triggers exist.
        q.CommandText &= " IF  EXISTS ("
        q.CommandText &= " SELECT * FROM sys.triggers "
        q.CommandText &= " WHERE object_id = OBJECT_ID(N'[dbo].[" & nomeTesto & "_Aggiorna]'))" & Shortcut.CrLf
        q.CommandText &= " DROP TRIGGER [dbo].[" & nomeIdentificatore & "_Aggiorna]" & Shortcut.CrLfDoppio

        q.CommandText &= " IF  EXISTS ("
        q.CommandText &= " SELECT * FROM sys.triggers "
        q.CommandText &= " WHERE object_id = OBJECT_ID(N'[dbo].[" & nomeTesto & "_Inserisci]'))" & Shortcut.CrLf
        q.CommandText &= " DROP TRIGGER [dbo].[" & nomeIdentificatore & "_Inserisci]" & Shortcut.CrLfDoppio

        q.CommandText &= " IF  EXISTS ("
        q.CommandText &= " SELECT * FROM sys.triggers "
        q.CommandText &= " WHERE object_id = OBJECT_ID(N'[dbo].[" & nomeTesto & "_Cancella]'))" & Shortcut.CrLf
        q.CommandText &= " DROP TRIGGER [dbo].[" & nomeIdentificatore & "_Cancella]" & Shortcut.CrLfDoppio

        q.Execute()
    End Sub
End Class
