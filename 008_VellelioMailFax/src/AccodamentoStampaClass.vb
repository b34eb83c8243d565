' Queues a file for printing on a Windows print server. Accoda resolves the server (the one given
' or the default), checks the server, printer and source file against the spool tables, then
' writes a header row to SpoolStampe and a detail row to SpoolStampeDettaglio holding the file's
' bytes. Both rows share one tick-based ID, which Accoda returns. Inizializza runs at the start of
' every call and fills the shared default-server fields the first time only. The header must
' commit before the detail is written, and the original file is deleted, when asked, only after
' both commits.
Option Explicit On
Option Strict On

Imports System
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography

Imports Vellelio.Utilities

Imports FAXCOMEXLib

Public Class AccodamentoStampaClass

    ''' <summary>
    ''' Set to True at the end of Inizializza, so the default-server lookup runs once per shared
    ''' lifetime, even when no active print server is found.
    ''' </summary>
    Shared inizializzato As Boolean = False
    ''' <summary>
    ''' Name of the first active print server by Sequenza, or empty when none qualifies; Accoda uses
    ''' it when its server argument is empty.
    ''' </summary>
    Shared defaultServer As String = ""
    ''' <summary>
    ''' Written by Inizializza and again by every Accoda call for the server actually used, so it
    ''' reflects the most recent call.
    ''' </summary>
    Shared defaultServerTipo As AccodamentoClass.StampaServerTipoEnum


    ''' <summary>
    ''' Returns the ID shared by the header and detail rows. The copies, orientation, duplex,
    ''' description and scheduled time are stored on the header row unchanged.
    ''' </summary>
    Public Shared Function Accoda(server As String, stampanteNome As String, descrizione As String, pathENomeOriginale As String, _
                                            utenteNome As String, _
                                            Optional cancellaOriginale As Boolean = False, _
                                            Optional popupNotifica As Boolean = False, Optional popupColore As String = "Verde", _
                                            Optional popupTitolo As String = "VellelioSpool - Eseguito invio eMail", _
                                            Optional popupIntestazione As String = "Esecuzione", Optional popupDescrizione As String = "Invio eMail", _
                                            Optional copieNumero As Integer = 1, _
                                            Optional orientamento As String = "Verticale", Optional fronteRetro As Boolean = False, _
                                            Optional ByVal eseguiILAlle As DateTime = #1/1/2000# _
                                     ) As Decimal


        Dim id As Decimal

        Dim tentativo As Integer

        Dim fs As FileStream
        Dim br As BinaryReader
        Dim dati As Byte()

        Inizializza()
        Dim serverNome As String = server


        ' An empty server falls back to the default, which is itself empty when Inizializza found
        ' no active print server.
        If server = "" Then
            If defaultServer = "" Then
                MsgBox.Stop(Nothing, "Non è stato specificato il server" + CrLf() + "Nessun server di default attivo", "VellelioSpool - Funzione di accodamento Stampa", True)
            End If
            serverNome = defaultServer
        End If

        If Not dbSpool.SpoolServer.Read(serverNome) Then
            MsgBox.Stop(Nothing, "Non è stato trovato il server di Stampa specificato" + server.TraApici("'", "'", True), "VellelioSpool - Funzione di accodamento Stampa", True)
        End If

        If Not dbSpool.SpoolServer.Row.Attivo Then
            MsgBox.Stop(Nothing, "Il server di Stampa specificato" + server.TraApici("'", "'", True) + "in questo momento non è attivo", "VellelioSpool - Funzione di accodamento Stampa", True)
        End If

        If dbSpool.SpoolServer.Row.StampaServerTipo = "" Then
            MsgBox.Stop(Nothing, "Il server specificato" + _
                       server.TraApici("'", "'", True) + _
                       "non è configurato come server di Stampa", "VellelioSpool - Funzione di accodamento Stampa", True)
        End If

        ' Windows is the only server type recognised here; any other non-empty value reaches the
        ' Stop message.
        If dbSpool.SpoolServer.Row.StampaServerTipo = AccodamentoClass.StampaServerTipoEnum.Windows.ToString Then
            defaultServerTipo = AccodamentoClass.StampaServerTipoEnum.Windows
        Else
            MsgBox.Stop(Nothing, "Il server specificato" + _
                   server.TraApici("'", "'", True) + _
                  "del tipo server di Stampa" + _
                  dbSpool.SpoolServer.Row.StampaServerTipo.TraApici("'", "'", True) + _
                  "non è tra quelli riconosciuti da 'VellelioSpool'", "VellelioSpool - Funzione di accodamento Stampa", True)
        End If

        If Not dbSpool.SpoolStampanti.Read(serverNome, stampanteNome) Then
            MsgBox.Stop(Nothing, "La stampante specificata" + _
                  stampanteNome.TraApici("'", "'", True) + _
                  CrLf() + _
                  "Non è configurata per il server di Stampa" + _
                  serverNome.TraApici("'", "'", True), "VellelioSpool - Funzione di accodamento Stampa", True)
        End If

        If Not dbSpool.SpoolStampanti.Row.Attiva Then
            MsgBox.Stop(Nothing, "La stampante specificata" + _
                  stampanteNome.TraApici("'", "'", True) + _
                  CrLf() + _
                  "Per il server di Stampa" + _
                  serverNome.TraApici("'", "'", True) + _
                  CrLf() + _
                  "Attualmente non è attiva", "VellelioSpool - Funzione di accodamento Stampa", True)
        End If

        ' The existence check also rejects an empty path.
            If Not IO.File.Exists(pathENomeOriginale) Then
                MsgBox.Stop(Nothing, "Il file specificato" + _
                      pathENomeOriginale.TraApici("'", "'", True) + _
                      CrLf() + _
                      "Per l'accodamento sulla Stampante" + _
                      stampanteNome.TraApici("'", "'", True) + _
                      CrLf() + _
                      "Per il server di Stampa" + _
                      serverNome.TraApici("'", "'", True) + _
                      CrLf() + _
                      "Non è stato trovato", "VellelioSpool - Funzione di accodamento Stampa", True)

            End If

        ' Counts failed header commits for the retry loop below.
        tentativo = 0

        Do
        ' Each attempt takes a fresh Now.Ticks value, so a retry never reuses the ID of a failed
        ' commit.
        id = Now.Ticks
        dbSpool.SpoolStampe.NewRow(False, True)

        dbSpool.SpoolStampe.Row.ID = id
        dbSpool.SpoolStampe.Row.Server = serverNome
        dbSpool.SpoolStampe.Row.Stampante = stampanteNome
        dbSpool.SpoolStampe.Row.EseguiILAlle = eseguiILAlle

        ' PopupNotificato is filled with the current time only when no popup is requested;
        ' otherwise it is left unset.
        If Not popupNotifica Then
            dbSpool.SpoolStampe.Row.PopupNotificato = Now()
        End If
        dbSpool.SpoolStampe.Row.CopieNumero = copieNumero
        dbSpool.SpoolStampe.Row.Orientamento = orientamento
        dbSpool.SpoolStampe.Row.FronteRetro = fronteRetro

        dbSpool.SpoolStampe.Row.Descrizione = descrizione

        dbSpool.SpoolStampe.Row.UtenteCreazione = utenteNome
        dbSpool.SpoolStampe.Row.DataCreazione = Now()
        dbSpool.SpoolStampe.Add()

        Try
            ' Any exception from the commit leads to a retry, whatever its cause.
            dbSpool.SpoolStampe.Commit()
            Exit Do
        Catch ex0 As Exception
            ' Clearing the table discards the uncommitted row, so the next pass starts from a
            ' single new row instead of adding a second one.
            dbSpool.SpoolStampe.Table.Clear()
            tentativo += 1

            ' The check comes after the increment, so the 11th failure rethrows. That allows at
            ' most 11 commit attempts with 10 pauses of 100 ms, about one second of waiting.
            If tentativo > 10 Then
                MsgBox.Warning(Nothing, "Errore:" + CrLfDoppio() + ex0.Message, "VellelioSpool - Funzione di accodamento Stampa", False)
                Throw
            End If
            Thread.Sleep(100)

        End Try
        Loop

        ' The detail row reuses the committed header ID with Progressivo 1, so each queued file
        ' has exactly one detail row.
        dbSpool.SpoolStampeDettaglio.NewRow(False, True)

        dbSpool.SpoolStampeDettaglio.Row.ID = id
        dbSpool.SpoolStampeDettaglio.Row.Progressivo = 1
        dbSpool.SpoolStampeDettaglio.Row.PathENomeOriginale = pathENomeOriginale

        ' The file is opened read-only. These constructor arguments keep the default share mode,
        ' so other readers can still open it.
        fs = New FileStream(pathENomeOriginale, FileMode.Open, FileAccess.Read)
        br = New BinaryReader(fs)
        ' The whole file is loaded into memory. CInt limits the length to Integer.MaxValue bytes,
        ' and a longer file raises an OverflowException, the file closed first.
        Try
            dati = br.ReadBytes(CInt(fs.Length))
        Finally
            br.Close()
        End Try
        br = Nothing

        dbSpool.SpoolStampeDettaglio.Row.Dati = dati

        dbSpool.SpoolStampeDettaglio.Row.UtenteCreazione = utenteNome
        dbSpool.SpoolStampeDettaglio.Row.DataCreazione = Now()
        dbSpool.SpoolStampeDettaglio.Add()
        ' The header is already committed at this point, so a failure here leaves a header row
        ' with no detail behind it.
        dbSpool.SpoolStampeDettaglio.Commit()

        ' The delete runs only after both commits have succeeded, so the bytes are stored before
        ' the source file is removed.
        If cancellaOriginale Then
            Try
                File.Delete(pathENomeOriginale)
            Catch ex2 As Exception
                MsgBox.Warning(Nothing, "Il file specificato" + _
                      pathENomeOriginale.TraApici("'", "'", True) + _
                      "accodato sulla stampante" + _
                      stampanteNome.TraApici("'", "'", True) + _
                      "per il server di stampa" + _
                      serverNome.TraApici("'", "'", True) + _
                      CrLf() + _
                      "Non è stato cancellato", "VellelioSpool - Funzione di accodamento stampa", False)
            End Try
        End If


        Return id

    End Function
    ''' <summary>
    ''' AccodamentoClass.Inizializza runs on every call, before the guard. Only the default-server
    ''' lookup is skipped after the first run.
    ''' </summary>
    Friend Shared Sub Inizializza()


        AccodamentoClass.Inizializza(False, "")

        If inizializzato Then Exit Sub
        ' The filter admits only active servers with a non-empty print-server type. Ordering by
        ' Sequenza makes row 0 the default.
        If dbSpool.SpoolServer.Load("StampaServerTipo <> '' AND Attivo = 1", "Sequenza") > 0 Then
            dbSpool.SpoolServer.MoveAt(0)
            defaultServer = dbSpool.SpoolServer.Row.Server

            If dbSpool.SpoolServer.Row.StampaServerTipo = AccodamentoClass.StampaServerTipoEnum.Windows.ToString Then
                defaultServerTipo = AccodamentoClass.StampaServerTipoEnum.Windows
            Else
                ' An unrecognised type for the default server still leaves defaultServer set and
                ' inizializzato becomes True, so the lookup is not repeated.
                MsgBox.Stop(Nothing, "Il tipo di server di Stampa" + _
                      dbSpool.SpoolServer.Row.StampaServerTipo.TraApici("'", "'", True) + _
                      "non è tra quelli riconosciuti da 'VellelioSpool'", True)
            End If

        End If
        inizializzato = True

    End Sub

End Class
