Imports Vellelio.Configuration
''' <summary>
''' Class a supporto della comunicazione seriale R232 in modo Asincrono
'''     per  la lettura di una sequenza di trasmissioni da seriale
'''     le interrompe se trova la riga con 'STOP" 
'''     o PREMENDO CANCELLA NEL DIALOGO
''' </summary>
''' <remarks></remarks>
Public Class LetturaDaSerialeConInterrompi
    Private readRs232 As ThreadPerLetturaAsincrona
    Private threadReadRs232 As System.Threading.Thread
    Private wait As Vellelio.UI.FdWaitDialog
    Private timerAbort As System.Windows.Forms.Timer
    Private finitoNormalmente As Boolean

    ''' <summary>
    ''' Starts the reading: opens the port (porta: COM1, /dev/ttyS0, ...; 8 data bits, no
    ''' parity, one stop bit), reads records of 59 characters on a separate thread and shows the
    ''' wait dialog with its Abort button over owner. Every record is handed on by ElaboraRiga;
    ''' the record STOP ends the reading with ElaborazioneCompletata, Abort with
    ''' ElaborazioneInterrotta (the timer checks both every 200 milliseconds).
    ''' </summary>
    Public Sub Avvia(ByVal owner As System.Windows.Forms.Form, ByVal porta As String, ByVal velocita As Integer)
        finitoNormalmente = False
        readRs232 = New ThreadPerLetturaAsincrona
        readRs232.rs232.Port = porta
        readRs232.rs232.BaudRate = velocita
        readRs232.rs232.Open()
        AddHandler ThreadPerLetturaAsincrona.LettaRiga, AddressOf LettaRiga
        threadReadRs232 = New System.Threading.Thread(AddressOf readRs232.LeggiSeriale)
        threadReadRs232.IsBackground = True
        threadReadRs232.Start()
        wait = New Vellelio.UI.FdWaitDialog
        wait.FdTitle = "Lettura da seriale"
        wait.FdMessage = "Lettura in corso dalla porta " & porta & "..."
        wait.FdShowProgressBar = False
        wait.FdShowButtonAbort = True
        wait.FdShow(owner)
        timerAbort = New System.Windows.Forms.Timer
        timerAbort.Interval = 200
        AddHandler timerAbort.Tick, AddressOf WaitStop
        timerAbort.Enabled = True
    End Sub

    ''' <summary>
    ''' Esegue stop nel caso lanci eccezioni di chiude per segnalare 
    ''' agli ascoltatori l'interruzione.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Arresta()

        If Not threadReadRs232 Is Nothing Then
            threadReadRs232.Abort()
            If Not readRs232.rs232 Is Nothing Then
                If readRs232.rs232.IsOpen Then readRs232.rs232.Close()
            End If
        End If
        Try
            ' Any failure here, such as a timer or dialog never created, is ignored.
            RemoveHandler timerAbort.Tick, AddressOf WaitStop
            RemoveHandler ThreadPerLetturaAsincrona.LettaRiga, AddressOf LettaRiga
            wait.FdClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WaitStop(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The timer stays off during the check and is re-enabled only while the run is still
        ' going, so each outcome is raised once.
        timerAbort.Enabled = False
        If wait.FdIsAborted Then
            If Not threadReadRs232 Is Nothing Then
                threadReadRs232.Abort()
            End If
            If readRs232.rs232.IsOpen Then
                readRs232.rs232.Close()
            End If
            RemoveHandler timerAbort.Tick, AddressOf WaitStop
            ' The events are Shared, so handlers must be removed or they outlive this instance.
            RemoveHandler ThreadPerLetturaAsincrona.LettaRiga, AddressOf LettaRiga
            RaiseEvent ElaborazioneInterrotta()
        Else
            If finitoNormalmente Then
                If threadReadRs232.IsAlive Then threadReadRs232.Abort()
                If readRs232.rs232.IsOpen Then readRs232.rs232.Close()
                wait.FdClose()
                RemoveHandler timerAbort.Tick, AddressOf WaitStop
                RemoveHandler ThreadPerLetturaAsincrona.LettaRiga, AddressOf LettaRiga
                RaiseEvent ElaborazioneCompletata()
            Else
                timerAbort.Enabled = True
            End If
        End If
    End Sub
    Private Sub LettaRiga(ByVal inputString As String)
        ' Keeps 55 characters from index 2; a record shorter than 57 characters makes Substring
        ' throw.
        inputString = inputString.Substring(2, 55)
        If inputString.StartsWith("STOP") Then
            ' The STOP record is not passed on; the flag is acted on at the next timer tick.
            finitoNormalmente = True
        Else
            RaiseEvent ElaboraRiga(inputString)
        End If
    End Sub
   
    Public Delegate Sub ElaboraRigaEventHandler(ByVal inputString As String)
    Public Shared Event ElaboraRiga As ElaboraRigaEventHandler
    Public Delegate Sub ElaborazioneInterrottaEventHandler()
    Public Shared Event ElaborazioneInterrotta As ElaborazioneInterrottaEventHandler
    Public Delegate Sub ElaborazioneCompletataEventHandler()
    Public Shared Event ElaborazioneCompletata As ElaborazioneCompletataEventHandler

End Class
