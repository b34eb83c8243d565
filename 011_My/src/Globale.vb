' Starts a single-instance time-clock program. It exits if another copy is running, locates and
' decrypts a connection file (offering licence activation if the file is missing), and points both
' local and library database adapters at the resulting connection string. It then builds the
' shared Query, measures how far the server clock is from the PC clock, and runs TimbratureForm.
' The form's labels show the version and where punches are recorded. Query must exist before
' GetOraServer runs, because GetOraServer uses it.
Imports OrologioFULL.DB
Imports Vellelio.Data

''' <summary>
''' Process-wide state: db and dbRO are both initialised by Main with the same connection string.
''' </summary>
Public Class Globale
    Public Shared db As New AdDBOrologioFULL
    Public Shared dbRO As New AdDBOrologioFULL

    Public Shared negozio As Integer
    Public Shared test As Boolean = False
    Public Shared versione As String = "Versione 3.5 del 28-06-2017"
End Class

Module Main
    ''' <summary>
    ''' OraPC, OraServer and DifferenzaSecondi are set together by GetOraServer.
    ''' </summary>
    Public OraPC As Date
    Public OraServer As Date
    Public DifferenzaSecondi As Decimal
    Public Query As FdQuery


    ''' <summary>
    ''' True when the connection string came from the decrypted file; Main uses it to choose the
    ''' form's storage label.
    ''' </summary>
    Public RegistroSulCloud As Boolean

    Public Function Main() As Integer
        Dim ConnectionString As String

        Dim NomeProcesso As String = Process.GetCurrentProcess().ProcessName
        ' Swapping "32Bit" for "64Bit" lets the 32-bit and 64-bit builds count each other, so only
        ' one of them can run at a time.
        Dim NomeProcesso64 As String = NomeProcesso.Replace("32Bit", "64Bit")
        Dim Processi32() As Process = Process.GetProcessesByName(NomeProcesso)
        ' The 64-bit name is looked up only when it differs, else the running process counts twice.
        Dim Processi64() As Process = If(NomeProcesso64 = NomeProcesso, New Process() {}, Process.GetProcessesByName(NomeProcesso64))

        ' The current process is always in Processi32, so a total above 1 means another copy
        ' exists.
        If Processi32.Length + Processi64.Length > 1 Then
            Vellelio.MsgBox.Information(Nothing, "E' già in esecuzione un'altra copia di questo programma" & Vellelio.Shortcut.CrLf() & _
                                        "(questo è un programma ad istanza singola)")
            Environment.Exit(0) 'la buona uscita 
        End If

        If True Then
            Dim NomeFile As String = "Connessione.txt_Criptato"
            Dim Cartella As String = IO.Directory.GetCurrentDirectory()
            Dim PercorsoFile As String = IO.Path.Combine(Cartella, NomeFile)
            Dim FileTrovato As Boolean = True

            If Not IO.File.Exists(PercorsoFile) Then
                ' ToUpper makes the "\BIN" check case-insensitive; the fallback folder is tried
                ' only when running from a Bin directory.
                If IO.Directory.GetCurrentDirectory().ToUpper().EndsWith("\BIN") Then
                    PercorsoFile = IO.Path.Combine("Y:\Vellelio__2015.Orologio\Bin.Applications", NomeFile)
                    If Not IO.File.Exists(PercorsoFile) Then FileTrovato = False
                Else
                    FileTrovato = False
                End If
            End If

            ' Answering No, or a failed import, ends the program with exit code -1. After a
            ' successful import, the file is read from PercorsoFile exactly as computed above.
            If Not FileTrovato Then
                Vellelio.MsgBox_Fatto.AutoSize = True
                If Vellelio.MsgBox_Fatto.Question(Nothing, "Manca il file della licenza 'Vellelio' per avere il diritto di eseguire questo programma" & _
                                                        Vellelio.Shortcut.CrLf() & _
                                                        "Se disponi del file della licenza puoi attivarla adesso" & _
                                                        Vellelio.Shortcut.CrLfDoppio() & _
                                                        "Vuoi attivare la licenza?") = DialogResult.No Then
                    Environment.Exit(-1)
                End If
                Vellelio.Configuration.Env.VersioneFramework = Vellelio.Orologio.Library.Globale.MessaggioApplicazioneIButton
                If Not Vellelio.Orologio.Library.FunzioniSharedClass.ImportazioneDellaLicenza(Vellelio.Configuration.Env.VersioneFramework) Then
                    Environment.Exit(-1)
                End If
            End If

            ConnectionString = Vellelio.Orologio.Library.FunzioniSharedClass.GetContenutoDelFileDecriptato(PercorsoFile)
            RegistroSulCloud = True
        Else
            RegistroSulCloud = False
            ConnectionString = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=Vellelio_Orologio;Data Source=dbserver.example\SQLINSTANCE"
        End If

        Globale.db.InitializeWithConnectionString(ConnectionString)
        Globale.dbRO.InitializeWithConnectionString(ConnectionString)

        ' The library's adapters get the same string, so library code reaches the same database.
        Vellelio.Orologio.Library.Globale.db.InitializeWithConnectionString(ConnectionString)
        Vellelio.Orologio.Library.Globale.dbRO.InitializeWithConnectionString(ConnectionString)

        Query = New FdQuery(Globale.db.Database, 30)

        ' Must come after Query is created.
        GetOraServer()
        Dim f As New TimbratureForm
        f.lblVersione.Text = Globale.versione
        If RegistroSulCloud Then
            f.lblDoveRegistro.Text = "Registrazione timbrature sul cloud"
        Else
            f.lblDoveRegistro.Text = "Registrazione timbrature in locale"
        End If
        f.ShowInTaskbar = False
        Application.Run(f)
    End Function

    Public Sub GetOraServer()
        Query.CommandText = "SELECT GETDATE()"

        Try
            Query.Execute()
            Query.MoveAt(0)
            OraServer = Query.Row(0)
            OraPC = Now()
            ' Ticks are 100 ns units, so dividing by 10,000,000 gives seconds. For example, a
            ' server 90 s ahead gives 900,000,000 ticks, which is 90. A positive value means the
            ' server is ahead. CInt rounds to a whole second.
            DifferenzaSecondi = CInt((OraServer.Ticks - OraPC.Ticks) / 10000000)
        Catch ex As Exception
            Vellelio.MsgBox_Fatto.Stop(Nothing, "Connessione ad Internet non disponibile" & _
                                       Vellelio.Shortcut.CrLfDoppio() & _
                                       "Riprovare più tardi" & _
                                       Vellelio.Shortcut.CrLfDoppio() & _
                                       ex.Message, True)
        End Try
    End Sub

End Module
